Namespace DTO.Reservations
''' <summary>
''' Has no members; an instance carries only what Object provides.
''' </summary>
Public Class searchReservationDTO

End Class
End Namespace
