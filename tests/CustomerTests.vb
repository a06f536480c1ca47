Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' Customers on the order screen: add one, find it again, deliver to it, top up its account and
''' reload its usual order; each modal dialog is answered as a person would.
''' </summary>
Public Class CustomerTests

    ''' <summary>
    ''' Drives customer features on the order screen from end to end, checking the results in the
    ''' database and in frmMain's shared state. scalar runs raw SQL through the program's own
    ''' connection string, both to seed rows and to read back what the screens saved. answering
    ''' starts a UI-thread timer that answers each modal dialog once for each time it is shown, so
    ''' dialogs that block a click can't stall a test. Each test makes a customer name with a random
    ''' six-character suffix, so it finds its own rows by name across runs.
    ''' </summary>
    Private Shared Function scalar(ByVal sql As String) As Object
        Using cn As New SqlConnection(Constants.dbConnectionString), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Answers each modal dialog by the given action each time it shows; lists them in seen.</summary>
    Private Shared Function answering(ByVal answer As Action(Of Form), ByVal seen As List(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim answered As New List(Of Form)
        AddHandler t.Tick, Sub()
                               ' A dialog that has been hidden or closed is dropped from answered,
                               ' so the same form shown again is answered again.
                               answered.RemoveAll(Function(f) Not f.Visible)
                               ' The list is copied before the loop because answer may close
                               ' forms, which changes OpenForms.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal And f.Visible And Not answered.Contains(f) Then
                                       answered.Add(f)
                                       seen.Add(f)
                                       answer(f)
                                   End If
                               Next
                           End Sub
        ' The caller's Using disposes the returned timer, which stops it once the block ends.
        t.Start()
        Return t
    End Function

    Private Shared Sub linkClick(ByVal main As Form, ByVal name As String)
        Dim link = control(main, name)
        ' Raises LinkClicked through the protected OnLinkClicked, with no Link in the event args.
        link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub

    ''' <summary>Opens Select Customer, types the name and takes the customer found.</summary>
    Private Shared Sub findCustomer(ByVal main As Form, ByVal name As String, ByVal id As Integer)
        click(main, "btnMyCustomer")
        ' Panels are shown by moving them to (147, 68) and hidden at (5000, 5000), so the position
        ' tells whether Select Customer is open.
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Customer").Location)
        control(main, "t_search_customer").Text = name
        Dim dg = CType(control(main, "dgSearchResults"), DataGridView)
        ' Typing the name runs the search. Exactly one row must match, and its first cell is the
        ' customer ID.
        Assert.Equal(id, CInt(dg.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
        dg.CurrentCell = dg.Rows(0).Cells(0)
        dg.Rows(0).Selected = True
        click(main, "btnSave_customer")
    End Sub

    <Fact>
    Public Sub AddsACustomerFindsItAgainAndDeliversToIt()
        UseProgramDatabase()
        Dim main = startProgram()
        ' A till whose serverIP is "." adds the delivery address table at its start (addNewDBFields).
        If Constants.isServer = 1 Then main.addNewDBFields()
        ' Seeds the three streets of postcode 3053 only when none exist, so reruns don't add
        ' duplicates.
        If CInt(scalar("select count(*) from deliveryAddress where t_postcode = '3053'")) = 0 Then
            scalar("insert into deliveryAddress (t_street, t_suburb, t_postcode) values ('LYGON', 'CARLTON', '3053'); insert into deliveryAddress (t_street, t_suburb, t_postcode) values ('DRUMMOND', 'CARLTON', '3053'); insert into deliveryAddress (t_street, t_suburb, t_postcode) values ('ROYAL PDE', 'PARKVILLE', '3053')")
        End If
        login(main, "1234")
        Dim name As String = "ANNA" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Dim seen As New List(Of Form)
        Using answering(Sub(f) f.Close(), seen)
            main.showMainPanel()
            click(main, "btnAddNewCustomer", "btnDoAddNewCustomer")
            ' The empty form must raise exactly one dialog, whose lblError names the missing
            ' field. seen.Single fails if any other dialog appeared.
            Assert.Equal("Please enter at least a Customer Name!", control(seen.Single(), "lblError").Text)
            control(main, "t_nameNewCustomer").Text = name
            control(main, "t_surname").Text = "SMITH"
            ' The postcode gives its suburbs, the suburb its streets.
            control(main, "t_postcode").Text = "3053"
            linkClick(main, "lnkValidate")
            ' Two CARLTON streets must give CARLTON once, and the suburbs come back in
            ' alphabetical order.
            Assert.Equal({"CARLTON", "PARKVILLE"}, CType(control(main, "cboSuburb"), ComboBox).Items.Cast(Of String).ToArray())
            linkClick(main, "lnkPopulateStreets")
            ' With CARLTON as the suburb, PARKVILLE's ROYAL PDE is left out and the streets are in
            ' alphabetical order.
            Assert.Equal({"DRUMMOND", "LYGON"}, CType(control(main, "cboStreet"), ComboBox).Items.Cast(Of String).ToArray())
            CType(control(main, "cboStreet"), ComboBox).SelectedItem = "LYGON"
            control(main, "t_no").Text = "12"
            click(main, "btnDoAddNewCustomer")
        End Using
        Dim id As Integer = CInt(scalar("select t_customerID from customers where t_name = '" & name & "'"))
        ' The street line is number, street and "Street"; the city line is suburb and postcode.
        Assert.Equal("12 LYGON Street|CARLTON 3053", scalar("select t_add1_1 + '|' + t_city_1 from customers where t_customerID = " & id))
        Assert.Equal(name & " SMITH", control(main, "btnMyCustomer").Text)

        main.startNewOrder()
        main.showMainPanel()
        ' A new order starts with customer ID 1000 until a customer is chosen.
        Assert.Equal(1000, JALRATIX.frmMain.customerID)
        findCustomer(main, name, id)
        Assert.Equal(id, JALRATIX.frmMain.customerID)
        Assert.Equal(name & " SMITH", control(main, "btnMyCustomer").Text)

        click(main, "btnDelivery")
        Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_Delivery").Location)
        CType(control(main, "rd3_delivery"), RadioButton).Checked = True
        control(main, "t_address1_delivery").Text = "12"
        control(main, "t_address4_delivery").Text = "LYGON ST"
        control(main, "t_address2_delivery").Text = "CARLTON"
        control(main, "t_address3_delivery").Text = "3053"
        control(main, "cboStaff_delivery").Text = "Admin"
        click(main, "Button105")
        ' The delivery sets the first address line as number, dash and street, and makes Admin's
        ' staff ID the driver. It also stores the suburb and postcode in the customer's second and
        ' third address fields and adds one DELIVERY CHARGE line.
        Assert.Equal("12- LYGON ST", JALRATIX.frmMain.deliveryAdd1)
        Assert.Equal(CInt(scalar("select t_staffID from staff where t_name = 'Admin'")), JALRATIX.frmMain.theDriver)
        Assert.Equal("CARLTON|3053", scalar("select t_add2_1 + '|' + t_add3_1 from customers where t_customerID = " & id))
        Assert.Single(JALRATIX.frmMain.cartDTO, Function(c) c.t_productProperty = "DELIVERY CHARGE")
        click(main, "btnDelivery")
        CType(control(main, "rd3_delivery"), RadioButton).Checked = True
        click(main, "Button105")
        ' A second delivery on the same order must not add a second charge line.
        Assert.Single(JALRATIX.frmMain.cartDTO, Function(c) c.t_productProperty = "DELIVERY CHARGE")
        main.Dispose()
    End Sub

    ''' <summary>Pumps messages until the test is met or 20 s have passed.</summary>
    Private Shared Sub waitFor(ByVal test As Func(Of Boolean))
        ' The loop ends when the test passes or the time runs out, without failing, so callers
        ' check with their own assertions afterwards. And evaluates the test on every round.
        Dim until As Date = Now.AddSeconds(20)
        While Not test() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub TopsUpAnAccountPaysFromItAndSavesAndReloadsUsuals()
        Dim main = startProgram()
        login(main, "1234")
        Dim name As String = "BEN" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        ' The customer is inserted directly with account flag 1 and show 1, and scope_identity
        ' returns its ID.
        Dim id As Integer = CInt(scalar("insert into customers (t_name, t_surname, t_company, t_phone, t_mobile, t_email, t_loyaltyDiscount, t_account, t_show) values ('" & name & "', 'JONES', '', '', '', '', '0', 1, 1); select scope_identity()"))
        Dim order As Integer = CInt(scalar("insert into orders (t_customer, t_staff, t_staffString, t_orderNotes, t_discount, t_orderTotal, t_date, t_customerID, t_show) values ('" & name & "', 1, 'Admin', 'TABLE: 3', 0, 9, {fn now()}, " & id & ", 1); select scope_identity()"))
        ' One line of 2 Coffee at 8.18, which reloading the usual must bring back as a single cart
        ' line of quantity 2.
        scalar("insert into orderItems (t_orderID, t_productID, t_dsca, t_qana, t_amta, t_copr, t_tax) values (" & order & ", 1, 'Coffee', 2, 8.18, 0, 10)")
        scalar("insert into customerUsuals (t_customerID, t_orderID, t_name, t_date) values (" & id & ", " & order & ", 'Morning', {fn now()})")
        Call New JALRATIX.DAO.Cache.cacheDAOImpl().doCustomers()
        Dim seen As New List(Of Form)
        ' The recharge dialog is given 50, paid in cash, then its invoices button is pressed.
        ' Every other modal dialog is simply closed.
        Using answering(Sub(f)
                            If TypeOf f Is JALRATIX.frmRechargeLoyaltyFrontend Then
                                f.Controls.Find("txtAmount", True)(0).Text = "50"
                                CType(f.Controls.Find("btnCash", True)(0), Button).PerformClick()
                                CType(f.Controls.Find("btnInvoices", True)(0), Button).PerformClick()
                            Else
                                f.Close()
                            End If
                        End Sub, seen)
            JALRATIX.frmMain.TableTakeawaySelected = 51
            main.showMainPanel()

            ' The customer's usual is offered and reloaded into the cart.
            findCustomer(main, name, id)
            Assert.Equal(New Drawing.Point(147, 68), control(main, "xPanel_SelectUsual").Location)
            Dim dg = CType(control(main, "dgAll_SelectUsual"), DataGridView)
            dg.CurrentCell = dg.Rows(0).Cells(3)
            dg.Rows(0).Selected = True
            click(main, "btnSkip_SelectUsual")
            Assert.Equal("Coffee", JALRATIX.frmMain.cartDTO.Single().t_productProperty)
            Assert.Equal(2.0, JALRATIX.frmMain.cartDTO.Single().t_qtyProperty)

            ' The statement tops the account up; its invoices are listed (search mode 5).
            linkClick(main, "lnkCustomerStatement")
            ' The button shows "Account", a line break, then the 50 credit in the current
            ' culture's currency format.
            Assert.Equal("Account" & vbCrLf & String.Format("{0:C}", 50), control(main, "btnLoyalty").Text)
            Assert.Equal("Remaining", control(main, "lbl5_customer_Search").Text)
            Assert.Equal(order, CInt(CType(control(main, "dg_Search"), DataGridView).Rows(0).Cells(0).Value))
            click(main, "btnCloseSearch")

            ' Paid from the account: the credit falls by the total.
            Dim total As Double = JALRATIX.frmMain.orderTotal
            click(main, "btn_show_pay", "btnLoyalty")
            ' Paying from the account empties the cart when it finishes, so the test waits for
            ' that. It then checks that the credit fell by the total read just before, to 2
            ' decimal places.
            waitFor(Function() JALRATIX.frmMain.cartDTO.Count = 0)
            Assert.Equal(50 - total, New JALRATIX.DAO.Customer.CustomerDAOImpl().getTotalCreditRemaining(id), 2)

            ' With no usual saved in the shop, a new order of this customer is still offered as one (on
            ' a till whose serverIP is ".", as test.sh sets it without JALRATIX_LISTEN); the next order
            ' can't take a name in use.
            Constants.isServer = 0
            ' Deletes the saved usuals of every customer, not only this one.
            scalar("delete from customerUsuals")
            For Each usual As String In {"Morning", "Lunch"}
                findCustomer(main, name, id)
                ' Skips the usual prompt, adds a product and pays from the account, after which
                ' the usuals panel slides on screen.
                click(main, "btnCancelSelectUsual", "btn_pro_1", "btn_show_pay", "btnLoyalty")
                waitFor(Function() control(main, "xPanel_Usuals").Location.X = 147)
                ' The newest order of this customer is the one just paid, and the usual saved
                ' below must point to it.
                Dim paid As Integer = CInt(scalar("select max(t_orderID) from orders where t_customerID = " & id))
                ' The first pass tries an empty name and must be refused. The second pass tries
                ' "Morning", saved in the first pass, and must be told it already exists. Each
                ' pass then saves its own name, and the panel moves off to (5000, 5000).
                control(main, "t_name_Usuals").Text = If(usual = "Lunch", "Morning", "")
                click(main, "btnSave_Usuals")
                Assert.Contains(If(usual = "Lunch", "already exists", "Please enter a Friendly Name."), control(main, "lblInformation").Text)
                click(main, "btnOkInformation")
                control(main, "t_name_Usuals").Text = usual
                click(main, "btnSave_Usuals")
                Assert.Equal(New Drawing.Point(5000, 5000), control(main, "xPanel_Usuals").Location)
                Assert.Equal(paid, CInt(scalar("select t_orderID from customerUsuals where t_customerID = " & id & " and t_name = '" & usual & "'")))
            Next
        End Using
        main.Dispose()
    End Sub
End Class
