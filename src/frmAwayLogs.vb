''' <summary>
''' Holds no code of its own beyond the declaration of the form class.
''' </summary>
Public Class frmAwayLogs

End Class
