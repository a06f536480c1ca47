Public Class frmNumberOfPeople

End Class
