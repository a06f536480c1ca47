Imports System.Data.OleDb
Imports JALRATIX.Common

Public Class frmQuestion
    ''' <summary>
    ''' Shared, so the answer outlives the closed form: 1 for Yes, 2 for No. Load does not reset it,
    ''' so it holds whatever was last set.
    ''' </summary>
    Public Shared returnClick As Integer

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'This segment will handles when user click escape it will close the form.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            ' Escape reports the same answer as No.
            returnClick = 2
            Close()
        End If
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        returnClick = 1
        Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        returnClick = 2
        Close()
    End Sub

    Private Sub frmQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Simply change the border style of the form if FO is installed.
        If Constants.softwareName = "Simply POS by Elrodex Front Office" Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If

    End Sub
End Class
