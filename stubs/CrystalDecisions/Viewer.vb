' Stands in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms): it shows the
' text of its ReportSource as the report would print it.
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Control

        Private _source As Object

        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As BorderStyle
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' Unlike the real viewer, which shows the report in pages under a toolbar, this stub only
        ''' draws the RenderText string, and ShowCloseButton and the like change nothing.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim report As ReportDocument = TryCast(_source, ReportDocument)
            If report IsNot Nothing Then
                Using f As New Font(FontFamily.GenericMonospace, 9)
                    e.Graphics.DrawString(report.RenderText(), f, Brushes.Black, 4, 4)
                End Using
            End If
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
        End Sub
    End Class
End Namespace
