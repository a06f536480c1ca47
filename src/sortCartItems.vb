''' <summary>
''' Sorts cart items by the one property named at construction. For each comparison it looks that
''' property up by reflection on x's runtime type, reads it from both items and compares the two
''' values with Comparer.DefaultInvariant, so the values must be comparable. A name the type lacks
''' throws on the first comparison, not in the constructor.
''' </summary>
Public Class sortCartItems
    Implements IComparer(Of DTO.Product.cartDTO)
    Private _propertyName As String
    Public Sub New(ByVal p_propertyName As String)
        PropertyName = p_propertyName
    End Sub

    Public Property PropertyName() As String
        Get
            Return _propertyName
        End Get
        Set(ByVal p_val As String)
            _propertyName = p_val
        End Set
    End Property
    Public Function Compare(ByVal x As DTO.Product.cartDTO, ByVal y As DTO.Product.cartDTO) As Integer Implements System.Collections.Generic.IComparer(Of DTO.Product.cartDTO).Compare
        Dim t As Type = x.GetType()
        Dim prop As System.Reflection.PropertyInfo = t.GetProperty(PropertyName)
        If Not prop Is Nothing Then
            Return Comparer.DefaultInvariant.Compare(prop.GetValue(x, Nothing), prop.GetValue(y, Nothing))
        End If
        Throw New Exception(PropertyName + " is not a valid property to sort on! ")
    End Function
End Class
