Namespace DTO.SimplyTouchForTakeaway
Public Class happyHourDTO

End Class
End Namespace
