''' <summary>
''' The radius of each corner of a rounded outline (frmMain.DrawCurv); 0 gives a square corner.
''' </summary>
Public Structure CornerRadius
    Public Property TopLeft As Integer
    Public Property TopRight As Integer
    Public Property BottomRight As Integer
    Public Property BottomLeft As Integer
End Structure
