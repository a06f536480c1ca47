''' <summary>
''' Declares the form class with no fields, methods or event handlers of its own.
''' </summary>
Public Class frmMaintainProduts

End Class
