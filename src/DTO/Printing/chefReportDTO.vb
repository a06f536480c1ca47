Namespace DTO.Printing
''' <summary>
''' Declares no members, so an instance holds no data of its own.
''' </summary>
Public Class chefReportDTO

End Class
End Namespace
