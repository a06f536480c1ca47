Namespace DTO.SimplyTouchForTakeaway
Public Class otherSettingsDTO

End Class
End Namespace
