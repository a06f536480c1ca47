Namespace DAO
''' <summary>
''' Dashboard page 1 figures for a store and a day.
''' </summary>
Public Interface dashboardDAO

    ''' <summary>
    ''' Each figure is asked for by the store's IP text and a day given as separate day, month and
    ''' year integers, so callers pass the three parts rather than a date value.
    ''' </summary>
    Function getPage1SalesTop(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.mainIntegerDTO)
    ''' <summary>
    ''' The three sales breakdowns share that signature and differ only in the DTO list they return:
    ''' by type, by product and by category.
    ''' </summary>
    Function getPage1TypeSalesByType(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.TopSalesByType)
    Function getPage1TypeSalesByProduct(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.page1TopProduct)
    Function getPage1TypeSalesByCategory(ByVal storeIP As String, ByVal day As Integer, ByVal month As Integer, ByVal year As Integer) As System.Collections.Generic.List(Of JALRATIX.DTO.Page1.page1TopCategory)

End Interface
End Namespace
