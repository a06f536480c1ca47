Namespace DTO.SimplyTouchForTakeaway
Public Class tableNamesDTO

End Class
End Namespace
