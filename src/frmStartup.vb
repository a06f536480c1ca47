''' <summary>
''' The class adds no fields, handlers or methods of its own.
''' </summary>
Public Class frmStartup

End Class
