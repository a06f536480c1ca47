Namespace DTO.Page5
''' <summary>
''' Declares no members, so an instance carries nothing beyond what Object provides.
''' </summary>
Public Class page5StaffReport

End Class
End Namespace
