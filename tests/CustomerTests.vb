Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' Customers on the order screen: add one, find it again, deliver to it, top up its account and
''' reload its usual order; each modal dialog is answered as a person would.
''' </summary>
Public Class CustomerTests

    Private Shared Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function answering(ByVal answer As Action(Of Form), ByVal seen As List(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal And Not seen.Contains(f) Then
                                       seen.Add(f)
                                       answer(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Opens Select Customer, types the name and takes the customer found.</summary>
    Private Shared Sub findCustomer(ByVal main As Form, ByVal name As String, ByVal id As Integer)
        click(main, "btnMyCustomer")
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Customer").Location)
        control(main, "t_search_customer").Text = name
        Dim dg = CType(control(main, "dgSearchResults"), DataGridView)
        Assert.Equal(id, CInt(dg.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
        dg.CurrentCell = dg.Rows(0).Cells(0)
        dg.Rows(0).Selected = True
        click(main, "btnSave_customer")
    End Sub

    <Fact>
    Public Sub AddsACustomerFindsItAgainAndDeliversToIt()
        UseProgramDatabase()
        If CInt(scalar("select count(*) from products where t_product = 'DELIVERY CHARGE'")) = 0 Then
            scalar("insert into products (t_product, t_product_long, t_product_invoice, t_barcode, t_line1, t_line2, t_category, t_supplier, t_location, t_stock, t_notify, t_Tax_c, t_ExTax_c, t_IncTax_c, t_Tax_s, t_ExTax_s, t_IncTax_s, t_Tax_h, t_ExTax_h, t_IncTax_h, t_IncTax_hh, t_picture, t_ignoreStock, t_date, lastUpdate, t_show, t_sentToPrinter, t_sentToPrinterBar, t_sentToPrinterPizza, t_sentToPrinter_a, t_sentToPrinter_b, t_sentToPrinter_c, t_sentToPrinter_d, t_sentToPrinter_e, t_popupID, t_itemCategory, t_half, doNotDiscount, isPizza, t_scale) VALUES (N'DELIVERY CHARGE', N'DELIVERY CHARGE', N'', N'', N'', N'', N'Delivery', N'', N'', 99, 0, 10, 0, 0, 10, 4.5455, 5.0, 10, 4.5455, 5.0, 5.0, N'', 1, {fn now()}, {fn now()}, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 99, 0, 0, 0)")
        End If
        Dim main = startProgram()
        login(main, "1234")
        Dim name As String = "ANNA" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Dim seen As New List(Of Form)
        Using answering(Sub(f) f.Close(), seen)
            main.showMainPanel()
            click(main, "btnAddNewCustomer", "btnDoAddNewCustomer")
            Assert.Equal("Please enter at least a Customer Name!", control(seen.Single(), "lblError").Text)
            control(main, "t_nameNewCustomer").Text = name
            control(main, "t_surname").Text = "SMITH"
            control(main, "t_no").Text = "12"
            control(main, "cboStreet").Text = "LYGON"
            control(main, "cboSuburb").Text = "CARLTON"
            control(main, "t_postcode").Text = "3053"
            click(main, "btnDoAddNewCustomer")
        End Using
        Dim id As Integer = CInt(scalar("select t_customerID from customers where t_name = '" & name & "'"))
        Assert.Equal("12 LYGON Street|CARLTON 3053", scalar("select t_add1_1 + '|' + t_city_1 from customers where t_customerID = " & id))
        Assert.Equal(name & " SMITH", control(main, "btnMyCustomer").Text)

        main.startNewOrder()
        Assert.Equal(1000, JALRATIX.frmMain.customerID)
        findCustomer(main, name, id)
        Assert.Equal(id, JALRATIX.frmMain.customerID)
        Assert.Equal(name & " SMITH", control(main, "btnMyCustomer").Text)

        ' The pay panel shows the Delivery button (setTableOrTakeaway).
        main.setTableOrTakeaway()
        click(main, "btnDelivery")
        CType(control(main, "rd3_delivery"), RadioButton).Checked = True
        control(main, "t_address1_delivery").Text = "12"
        control(main, "t_address4_delivery").Text = "LYGON ST"
        control(main, "t_address2_delivery").Text = "CARLTON"
        control(main, "t_address3_delivery").Text = "3053"
        control(main, "cboStaff_delivery").Text = "Admin"
        click(main, "Button105")
        Assert.Equal("12- LYGON ST", JALRATIX.frmMain.deliveryAdd1)
        Assert.Equal(CInt(scalar("select t_staffID from staff where t_name = 'Admin'")), JALRATIX.frmMain.theDriver)
        Assert.Equal("CARLTON|3053", scalar("select t_add2_1 + '|' + t_add3_1 from customers where t_customerID = " & id))
        Assert.Single(JALRATIX.frmMain.cartDTO, Function(c) c.t_productProperty = "DELIVERY CHARGE")
        click(main, "btnDelivery")
        CType(control(main, "rd3_delivery"), RadioButton).Checked = True
        click(main, "Button105")
        Assert.Single(JALRATIX.frmMain.cartDTO, Function(c) c.t_productProperty = "DELIVERY CHARGE")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TopsUpACustomersAccountAndReloadsItsUsual()
        Dim main = startProgram()
        login(main, "1234")
        Dim name As String = "BEN" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Dim id As Integer = CInt(scalar("insert into customers (t_name, t_surname, t_company, t_phone, t_mobile, t_email, t_loyaltyDiscount, t_account, t_show) values ('" & name & "', 'JONES', '', '', '', '', '0', 1, 1); select scope_identity()"))
        Dim order As Integer = CInt(scalar("insert into orders (t_customer, t_staff, t_staffString, t_orderNotes, t_discount, t_orderTotal, t_date, t_customerID, t_show) values ('" & name & "', 1, 'Admin', 'TABLE: 3', 0, 9, {fn now()}, " & id & ", 1); select scope_identity()"))
        scalar("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (" & order & ", 1, 'Coffee', 2, 8.18, 0, 10)")
        scalar("insert into customerUsuals (t_customerID, t_orderID, t_name, t_date) values (" & id & ", " & order & ", 'Morning', {fn now()})")
        Call New JALRATIX.DAO.Cache.cacheDAOImpl().doCustomers()
        main.showMainPanel()

        findCustomer(main, name, id)
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_SelectUsual").Location)
        Dim dg = CType(control(main, "dgAll_SelectUsual"), DataGridView)
        dg.CurrentCell = dg.Rows(0).Cells(3)
        dg.Rows(0).Selected = True
        click(main, "btnSkip_SelectUsual")
        Assert.Equal("Coffee", JALRATIX.frmMain.cartDTO.Last().t_productProperty)

        Dim seen As New List(Of Form)
        Using answering(Sub(f)
                            f.Controls.Find("txtAmount", True)(0).Text = "50"
                            CType(f.Controls.Find("btnCash", True)(0), Button).PerformClick()
                            CType(f.Controls.Find("btnInvoices", True)(0), Button).PerformClick()
                        End Sub, seen)
            CType(control(main, "lnkCustomerStatement"), LinkLabel).GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control(main, "lnkCustomerStatement"), New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
        End Using
        Assert.Equal("Account" & vbCrLf & String.Format("{0:C}", 50), control(main, "btnLoyalty").Text)
        Assert.Equal(50.0, New JALRATIX.DAO.Customer.CustomerDAOImpl().getTotalCreditRemaining(id))
        ' Show Invoices lists the customer's invoices (search mode 5).
        Assert.Equal(New Drawing.Point(15, 20), control(main, "xPanel_Search").Location)
        Assert.Equal("Remaining", control(main, "lbl5_customer_Search").Text)
        main.Dispose()
    End Sub
End Class
