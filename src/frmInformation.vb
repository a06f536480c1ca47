Imports System.Data.OleDb
Imports JALRATIX.Common

Public Class frmInformation

    ''' <summary>
    ''' KeyPreview lets the form see Escape before the focused button, and marking it handled stops
    ''' the key from going any further.
    ''' </summary>
    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'This segment will handles when user click escape it will close the form.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        Me.Close()
    End Sub

    Private Sub frmInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Simply change the border style of the form if FO is installed.
        If Constants.softwareName = "Simply POS by Elrodex Front Office" Then
            ' Only an exact match of the edition name removes the border.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
    End Sub

End Class
