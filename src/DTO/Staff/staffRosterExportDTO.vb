Namespace DTO.Staff
''' <summary>
''' Declares no members yet, so instances carry no data.
''' </summary>
Public Class staffRosterExportDTO

End Class
End Namespace
