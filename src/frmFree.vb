''' <summary>
''' Declares a class that adds no fields, methods or event handlers of its own.
''' </summary>
Public Class frmFree

End Class
