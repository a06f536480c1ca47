Namespace DTO.Ingredients
''' <summary>
''' Declares no fields or properties, so its instances carry no data.
''' </summary>
Public Class ingredientLogDTO

End Class
End Namespace
