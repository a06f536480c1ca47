''' <summary>
''' Declares data access for the quick layout: categories, products placed by ID and column, and
''' separate calls to clear a category's items and to re-add them one DTO at a time.
''' </summary>
Public Interface quickDAO

    ''' <summary>
    ''' This has the same signature as productDAO.getAllCategories, and a class implementing both
    ''' interfaces can bind one method to both through its Implements clause.
    ''' </summary>
    Function getAllCategories() As List(Of String)
    Function updateCategory(ByVal category As String, ByVal ID As Integer) As Integer

    Function getAllProductForCategory(ByVal category As String) As List(Of DTO.Product.productDTO)

    Function updateProduct(ByVal ID As Integer, ByVal Column As Integer, ByVal productID As Integer, ByVal Product As String, ByVal Price As Double) As Integer

    Function doesLocationExist(ByVal product As String) As Integer
    Function deleteLocation(ByVal product As String, ByVal category As String) As Integer

    Function getListByCategoryID(ByVal catID As Integer) As List(Of DTO.Product.quickProductsDTO)
    Function DeleteAllItemsOnCategory(ByVal catID As Integer) As Integer
    Function reAddProductsByCategory(ByVal product As DTO.Product.quickProductsDTO, ByVal cateID As Integer, ByVal ID As Integer) As Integer

End Interface
