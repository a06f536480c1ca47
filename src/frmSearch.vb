Imports JALRATIX.DAO.Customer

Public Class frmSearch

    ''' <summary>
    ''' Set by the caller while the search is open: fromHomepage 1 when opened from the main
    ''' screen, isCustomer 1 to search customers, isCustomerMain 1 to hand the chosen customer
    ''' back through frmMain.selectCustomer.
    ''' </summary>
    Public fromHomepage As Integer = 0
    Public isCustomer As Integer = 0
    Public isCustomerMain As Integer = 0

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSearch.Text = ""
        doSearch("Show All")
        txtSearch.Select()
    End Sub

    ''' <summary>
    ''' Lists the customers matching the text (name, surname, company, phone or mobile).
    ''' </summary>
    Sub doSearch(ByVal searchOption As String)
        If isCustomer <> 1 Then Exit Sub
        Dim customers = New CustomerDAOImpl().getCustomer(txtSearch.Text, searchOption, 0, 0)
        dg_Search.DataSource = customers.Select(Function(c) New With {.ID = c.t_customerIDProperty, .Name = (c.t_nameProperty & " " & c.t_surnameProperty).Trim, .Company = c.t_companyProperty, .Phone = c.t_phoneProperty, .Mobile = c.t_mobileProperty}).ToList()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        doSearch(If(txtSearch.Text.Trim = "", "Show All", ""))
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click, dg_Search.CellDoubleClick
        If dg_Search.SelectedRows.Count = 0 Then Exit Sub
        If isCustomerMain = 1 Then
            frmMain.selectCustomer = CInt(dg_Search.SelectedRows(0).Cells(0).Value)
        End If
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
