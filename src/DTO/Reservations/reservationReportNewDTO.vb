Namespace DTO.Reservations
''' <summary>
''' Declares no members, so instances hold no data of their own.
''' </summary>
Public Class reservationReportNewDTO

End Class
End Namespace
