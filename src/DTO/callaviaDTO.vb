Namespace DTO
''' <summary>
''' Declares no members, so instances carry no data.
''' </summary>
Public Class callaviaDTO

End Class
End Namespace
