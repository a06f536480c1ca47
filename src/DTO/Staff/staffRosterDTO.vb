Namespace DTO.Staff
''' <summary>
''' Has no fields or properties; an instance holds no values.
''' </summary>
Public Class staffRosterDTO

End Class
End Namespace
