Namespace DTO.Staff
''' <summary>
''' Declares no members, so an instance carries no data.
''' </summary>
Public Class loginExportDTO

End Class
End Namespace
