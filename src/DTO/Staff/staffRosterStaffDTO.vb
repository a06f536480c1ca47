Namespace DTO.Staff
''' <summary>
''' Empty class: no fields or properties, so nothing is stored.
''' </summary>
Public Class staffRosterStaffDTO

End Class
End Namespace
