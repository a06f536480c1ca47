Imports System.Data.OleDb
Imports JALRATIX.Common

Public Class frmPrintOnlyVoucher
    ''' <summary>
    ''' Shared, so the choice outlives the closed form: 0 means print and apply, 1 means apply only.
    ''' </summary>
    Public Shared returnClick As Integer

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'This segment will handles when user click escape it will close the form.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Simply change the border style of the form if FO is installed.
        If Constants.softwareName = "Simply POS by Elrodex Front Office" Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
        ' Reset on each showing so a previous Apply does not carry over; Escape and Print both
        ' leave 0.
        returnClick = 0
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        returnClick = 1
        Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        returnClick = 0
        Close()
    End Sub
End Class
