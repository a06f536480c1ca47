' Drives a back-office dashboard that shows today's sales figures and top products and categories,
' and builds a store-switching menu on the parent window. On load, a BackgroundWorker fetches
' today's figures through dashboardDAOImpl into the form's fields. Its completion handler resets
' the labels and grids once and then fills them, and Timer1 re-runs the worker whenever it is
' idle. Separately, registry values under the software key decide whether the support code is
' shown or offered and which head-office menu is added. Clicking an entry in that menu resolves
' the store's address and opens frmHeadOffice for that store.
Imports JALRATIX.Common.Constants
Imports JALRATIX.ElrodexSupportWS
Imports JALRATIX.DAO
Imports System.ServiceModel
Imports System.ComponentModel

Public Class frmDashboard
    ''' <summary>
    ''' Written by WorkerDoWork and read by doPopulateDashboard, which expects exactly three entries
    ''' in the order sales, profit, GST.
    ''' </summary>
    Dim todaySales As New List(Of DTO.mainIntegerDTO)
    ''' <summary>
    ''' Today's sales grouped by payment type, bucketed into cash, card and other in
    ''' doPopulateDashboard.
    ''' </summary>
    Dim allPaymentTypes As New List(Of DTO.Page1.TopSalesByType)
    ''' <summary>
    ''' Today's top products, bound directly to dg_Product by dgProduct_Search.
    ''' </summary>
    Dim allRecords As New List(Of DTO.Page1.page1TopProduct)
    ''' <summary>
    ''' Today's top categories, bound to dg_Category only when the list is non-empty.
    ''' </summary>
    Dim allRecordsCategory As New List(Of DTO.Page1.page1TopCategory)
    Dim totalDiscount As Double
    ''' <summary>
    ''' Created in OnLoad; Timer1_Tick depends on it already existing.
    ''' </summary>
    Public _worker As BackgroundWorker
    ''' <summary>
    ''' Stays 0 until the first worker completion, so doReset runs exactly once.
    ''' </summary>
    Dim isAlreadyDone As Integer
    ''' <summary>
    ''' Read from the registry value isHead by checkHeadOffice and reused by headOffice_click to
    ''' look up the clicked store's address.
    ''' </summary>
    Dim headOfficeID As Integer

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character 27 is Escape; marking it handled keeps the key press from being processed
        ' further before the form closes.
        If e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F11 opens the head-office activation prompt, but only when the registry does not already
        ' hold a nonzero isHead value.
        If e.KeyCode = Keys.F11 Then

            ' Stays 0 when the key or value is missing, because the exception below is swallowed,
            ' so such a machine is treated as not yet activated.
            Dim thecheck As Integer
            Try
                Dim regKey As Microsoft.Win32.RegistryKey
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)


                thecheck = regKey.GetValue("isHead")


            Catch ex As Exception

            End Try


            If thecheck = 0 Then

                Dim theID As String = ""
                ' Shadows the form-level field, so a typed ID here does not reach headOffice_click
                ' until checkHeadOffice reloads it from the registry.
                Dim headOfficeID As Integer
                ' InputBox returns an empty string on Cancel, which skips activation further down.
                theID = InputBox("Please enter Head Office ID:" & vbNewLine & "Tip: click cancel to ignore.", "Head Office Activation", "", -1, -1)
                Try
                    ' Implicit string-to-integer conversion; non-numeric text throws, shows the
                    ' message, and leaves headOfficeID at 0.
                    headOfficeID = theID
                Catch ex As Exception
                    MsgBox("Only numbers are allowed.")
                End Try
                If theID = "" Then
                Else
                    ' headOfficeKey returns 1 only for an accepted ID, and it has already written
                    ' that ID to the registry before checkHeadOffice rereads it.
                    If headOfficeKey(headOfficeID) > 0 Then
                        checkHeadOffice()
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub frmBack_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the dashboard hides the parent's menu and puts the login form back up as an MDI
        ' child of frmBack.
        frmBack.MenuStrip1.Visible = False
        frmBackLogin.MdiParent = frmBack
        frmBackLogin.Show()
    End Sub

    Private Sub frmBack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An icon failure is ignored so that the support and head-office checks below still run.
        Try
            Dim getIcon As New Common.mainFunctions
            Me.Icon = getIcon.doReturnIconForBackOffice
        Catch ex As Exception

        End Try

        checkIfSupportOK()
        checkHeadOffice()

    End Sub

    ''' <summary>
    ''' Picks which of three states the support panel shows. A stored support code is displayed.
    ''' With no stored code, an empty or "." serverIP counts as the server machine and gets the
    ''' reveal link. Any other machine gets "N/A". Any registry failure, including a missing key, is
    ''' swallowed and leaves the labels as designed.
    ''' </summary>
    Public Sub checkIfSupportOK()
        Try
            Dim regKey As Microsoft.Win32.RegistryKey


            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)

            ' Opened writable but only read; when the key itself is missing, GetValue on Nothing
            ' throws and the outer Catch ends the method.
            Dim getSupportCode = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True).GetValue("supportCode")


            If getSupportCode Is Nothing Then
                Dim serverIP As String = ""
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                Try
                    serverIP = regKey.GetValue("serverIP")
                Catch ex As Exception

                End Try

                ' An empty value is also the result when serverIP is absent, because the
                ' conversion below falls into the empty Catch.
                If serverIP = "" Or serverIP = "." Then
                    lblActivateOrView.Text = "Click below to get your code:"
                    lblYourCode.Text = ""
                    lnkRevealCode.Visible = True
                Else
                    lblActivateOrView.Text = "You can only activate support" & vbNewLine & "on server back office!"
                    lblYourCode.Text = "N/A"
                    lnkRevealCode.Visible = False
                End If
            Else
                lblActivateOrView.Text = "Your code to activate support is:"
                lblYourCode.Text = getSupportCode
                lnkRevealCode.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub doPopulateDashboard()
        Me.Text = "Dashboard | " & frmMain.theStaffName

        ' isShiftManager is shared state set elsewhere; nonzero hides the money figures and the
        ' parent's management menus, but the top-product grids still populate.
        If isShiftManager = 0 Then
            ' The labels are filled only when the DAO returned all three values, so a short result
            ' leaves the previous or reset text.
            If Me.todaySales.Count = 3 Then
                lblSales.Text = String.Format("{0:C}", CDbl(todaySales(0).t_nameProperty))
                lblProfit.Text = String.Format("{0:C}", CDbl(todaySales(1).t_nameProperty))
                lblGST.Text = String.Format("{0:C}", CDbl(todaySales(2).t_nameProperty))
            End If

            lblDiscount.Text = String.Format("{0:C}", CDbl(totalDiscount))

            Dim cash As Double
            Dim eftpos As Double
            Dim other As Double
            If allPaymentTypes.Count > 0 Then
                ' Type names are compared upper-cased, so "Visa" and "VISA" both count as card.
                ' For example, CASH 50, Visa 30 and Voucher 20 give cash 50, eftpos 30 and other
                ' 20.
                For index = 0 To allPaymentTypes.Count - 1
                    Dim thecheck As String = allPaymentTypes(index).t_typeProperty.ToUpper
                    If thecheck = "CASH" Then
                        cash = cash + allPaymentTypes(index).t_salesProperty
                    ElseIf thecheck = "EFTPOS" Or thecheck = "MASTERCARD" Or thecheck = "VISA" Or thecheck = "AMEX" Or thecheck = "MULTIPAY" Or thecheck = "DINERS" Or thecheck = "JCB" Then
                        eftpos = eftpos + allPaymentTypes(index).t_salesProperty
                    Else
                        other = other + allPaymentTypes(index).t_salesProperty
                    End If
                Next

                ' These labels are only refreshed when at least one payment type exists, so a day
                ' with no sales keeps the reset "$0.00" values.
                lblCash.Text = String.Format("{0:C}", CDbl(cash))
                lblEftpos.Text = String.Format("{0:C}", CDbl(eftpos))
                lblOther.Text = String.Format("{0:C}", CDbl(other))
            End If

            frmBack.ToolStripMenuItem9.Visible = True
            frmBack.OrderToolStripMenuItem.Visible = True
            frmBack.ReportToolStripMenuItem.Visible = True
            frmBack.ToolStripMenuItem11.Visible = True
            frmBack.ToolsToolStripMenuItem.Visible = True
        Else
            frmBack.ToolStripMenuItem9.Visible = False
            frmBack.OrderToolStripMenuItem.Visible = False
            frmBack.ReportToolStripMenuItem.Visible = False
            frmBack.ToolStripMenuItem11.Visible = False
            frmBack.ToolsToolStripMenuItem.Visible = False
        End If

        'populate top products and categories
        dgProduct_Search()
        dgCategory_Search()
    End Sub

    ''' <summary>
    ''' Called once before the first population; sets placeholder label text and gives both grids a
    ''' read-only, header-less dark style, then later data binding keeps it.
    ''' </summary>
    Sub doReset()
        Me.Text = "ELRODEX Dashboard"

        lblSales.Text = "$0.00"
        lblProfit.Text = "$0.00"
        lblGST.Text = "$0.00"
        lblDiscount.Text = "$0.00"
        lblCash.Text = "$0.00"
        lblEftpos.Text = "$0.00"
        lblOther.Text = "$0.00"

        ' 51,51,51 matches the background colour set for the rows so the grid and empty area
        ' blend.
        dg_Product.BackgroundColor = Color.FromArgb(51, 51, 51)
        dg_Product.RowsDefaultCellStyle.BackColor = Color.FromArgb(51, 51, 51)
        dg_Product.BorderStyle = BorderStyle.None
        dg_Product.CellBorderStyle = DataGridViewCellBorderStyle.None
        dg_Product.ColumnHeadersVisible = False
        dg_Product.RowHeadersVisible = False
        dg_Product.AllowDrop = True
        dg_Product.AllowUserToAddRows = False
        dg_Product.AllowUserToDeleteRows = False
        dg_Product.AllowUserToOrderColumns = True
        dg_Product.AllowUserToResizeColumns = False
        dg_Product.AllowUserToResizeRows = False
        dg_Product.ColumnHeadersHeightSizeMode = AutoSize
        dg_Product.ReadOnly = True
        dg_Product.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        dg_Category.BackgroundColor = Color.FromArgb(51, 51, 51)
        dg_Category.RowsDefaultCellStyle.BackColor = Color.FromArgb(51, 51, 51)
        dg_Category.BorderStyle = BorderStyle.None
        dg_Category.CellBorderStyle = DataGridViewCellBorderStyle.None
        dg_Category.ColumnHeadersVisible = False
        dg_Category.RowHeadersVisible = False
        dg_Category.AllowDrop = True
        dg_Category.AllowUserToAddRows = False
        dg_Category.AllowUserToDeleteRows = False
        dg_Category.AllowUserToOrderColumns = True
        dg_Category.AllowUserToResizeColumns = False
        dg_Category.AllowUserToResizeRows = False
        dg_Category.ColumnHeadersHeightSizeMode = AutoSize
        dg_Category.ReadOnly = True
        dg_Category.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' Binds even an empty list, so the grid clears when there are no products, unlike
    ''' dgCategory_Search.
    ''' </summary>
    Sub dgProduct_Search()
        Dim daoDashboard As New dashboardDAOImpl
        dg_Product.DataSource = allRecords
        If allRecords.Count > 0 Then
            ' Column widths are strings converted implicitly. The third column drops from 99 to 82
            ' once more than 10 rows are bound, as in dgCategory_Search.
            dg_Product.Columns(0).Width = "175"
            dg_Product.Columns(1).Width = "100"
            If allRecords.Count > 10 Then
                dg_Product.Columns(2).Width = "82"
            Else
                dg_Product.Columns(2).Width = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' With an empty list the binding and widths are left untouched, so the grid keeps whatever it
    ''' showed on the previous refresh.
    ''' </summary>
    Sub dgCategory_Search()
        Dim got_Something As Integer = 0
        Dim got_Data_Scrolling As Integer = 0

        Dim daoDashboard As New dashboardDAOImpl

        If allRecordsCategory.Count > 0 Then
            got_Something = 1
            dg_Category.DataSource = allRecordsCategory
        End If

        ' Above 10 rows the third column is narrowed to 82, matching the flag named for scrolling.
        If allRecordsCategory.Count > 10 Then
            got_Data_Scrolling = 1
        End If

        If got_Something = 1 Then

            dg_Category.Columns(0).Width = "175"
            dg_Category.Columns(1).Width = "100"
            If got_Data_Scrolling = 1 Then
                dg_Category.Columns(2).Width = "82"
            Else
                dg_Category.Columns(2).Width = "99"
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Skips a tick while a fetch is still running, so fetches never overlap and the shared lists
    ''' are written by one worker at a time.
    ''' </summary>
    Public Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (Not _worker.IsBusy) Then
            _worker.RunWorkerAsync()
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' Loading is skipped while the form is not visible, so no worker exists and no fetch
        ' starts in that case.
        If Visible Then
            MyBase.OnLoad(e)
            _worker = New BackgroundWorker()
            AddHandler _worker.DoWork, AddressOf WorkerDoWork
            AddHandler _worker.RunWorkerCompleted, AddressOf WorkerCompleted
            _worker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and only replaces the fields; no controls are touched here. Each
    ''' call queries the current day, month and year, with an empty first argument to every DAO
    ''' call.
    ''' </summary>
    Sub WorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim daoDB As New dashboardDAOImpl
        todaySales = daoDB.getPage1SalesTop("", Now.Day, Now.Month, Now.Year)
        allPaymentTypes = daoDB.getPage1TypeSalesByType("", Now.Day, Now.Month, Now.Year)
        allRecords = daoDB.getPage1TypeSalesByProduct("", Now.Day, Now.Month, Now.Year)
        allRecordsCategory = daoDB.getPage1TypeSalesByCategory("", Now.Day, Now.Month, Now.Year)
        totalDiscount = daoDB.getTotalDiscount("", Now.Day, Now.Month, Now.Year)
    End Sub

    ''' <summary>
    ''' Raised on the UI thread after DoWork finishes, which is why all control updates happen from
    ''' here.
    ''' </summary>
    Sub WorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        If isAlreadyDone = 0 Then
            isAlreadyDone = 1
            doReset()
        End If

        doPopulateDashboard()
    End Sub

    ''' <summary>
    ''' Adds a "|" spacer and one dropdown menu to frmBack's menu strip. A positive isHead ID gets a
    ''' "Head Office" menu listing that ID's stores. Otherwise an "Other Stores" menu holds only
    ''' this business's name. The shared isHeadOfficeMenuCreated flag stops repeat calls from adding
    ''' duplicate menus.
    ''' </summary>
    Sub checkHeadOffice()
        Try
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
            ' If the value is missing, the swallowed exception keeps the field's previous value,
            ' which is 0 on first load.
            headOfficeID = regKey.GetValue("isHead")
        Catch ex As Exception
        End Try

        If isHeadOfficeMenuCreated = 0 Then
            If headOfficeID > 0 Then
                Dim listHeadOffices As New List(Of String)
                listHeadOffices = doReturnHeadOffice(headOfficeID, 1, "")
                ' When the ID has no store list, the flag stays 0, so a later call after
                ' activation can still build the menu.
                If listHeadOffices.Count > 0 Then
                    Dim defaultMenu As New ToolStripMenuItem
                    defaultMenu.Text = "|"

                    frmBack.MenuStrip1.Items.Add(defaultMenu)

                    Dim headOffice As New ToolStripMenuItem
                    headOffice.Text = "Head Office"

                    For i = 0 To listHeadOffices.Count - 1
                        headOffice.DropDownItems.Add(listHeadOffices(i).ToString)
                    Next

                    frmBack.MenuStrip1.Items.Add(headOffice)
                    ' Every store entry routes through headOffice_click, which receives the
                    ' clicked entry's text as the store name.
                    AddHandler headOffice.DropDownItemClicked, AddressOf headOffice_click
                    isHeadOfficeMenuCreated = 1
                End If

            Else
                Dim defaultMenu As New ToolStripMenuItem
                defaultMenu.Text = "|"

                frmBack.MenuStrip1.Items.Add(defaultMenu)

                Dim headOffice As New ToolStripMenuItem
                headOffice.Text = "Other Stores"

                ' invoiceDTO is shared business data; its name is also the key doReturnHeadOffice
                ' matches for ID 0.
                headOffice.DropDownItems.Add(invoiceDTO.t_businessNameProperty)

                frmBack.MenuStrip1.Items.Add(headOffice)

                AddHandler headOffice.DropDownItemClicked, AddressOf headOffice_click
                isHeadOfficeMenuCreated = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 and stores the ID as the registry value isHead when it is one of the fixed IDs
    ''' listed. For any other value the function result is never assigned, so it returns the Integer
    ''' default 0 and the registry is untouched.
    ''' </summary>
    Function headOfficeKey(ByVal theID As Integer) As Integer

        If theID = 159332 Then
            headOfficeKey = 1
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("isHead", 159332)
            Key.Close()
        ElseIf theID = 95423 Then
            headOfficeKey = 1
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("isHead", 95423)
            Key.Close()
        ElseIf theID = 95137 Then
            headOfficeKey = 1
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("isHead", 95137)
            Key.Close()
        ElseIf theID = 65942 Then
            headOfficeKey = 1
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("isHead", 65942)
            Key.Close()
        ElseIf theID = 1548 Then
            headOfficeKey = 1
            Dim Key As Microsoft.Win32.RegistryKey
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("isHead", 1548)
            Key.Close()
        End If

    End Function


    ''' <summary>
    ''' Resolves the clicked store name to an address and opens frmHeadOffice for it. An address
    ''' containing "." gets port 43279, with any text from a comma onward dropped, so
    ''' "server.name,5000" becomes "server.name". An address without "." gets port 0. An unknown
    ''' name yields an empty list and does nothing.
    ''' </summary>
    Private Sub headOffice_click(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim listHeadOffices As New List(Of String)
        listHeadOffices = doReturnHeadOffice(headOfficeID, 0, e.ClickedItem.Text)

        If listHeadOffices.Count > 0 Then
            lblHeadOffice.Text = ""
            ' Assigned first so a plain address keeps its full text; only the comma case
            ' overwrites it.
            frmHeadOffice.storeIP = listHeadOffices(0)
            If listHeadOffices(0).ToString.Contains(".") Then
                If listHeadOffices(0).ToString.Contains(",") Then
                    frmHeadOffice.storeIP = listHeadOffices(0).Substring(0, listHeadOffices(0).IndexOf(","))
                    frmHeadOffice.storePortNumber = 43279
                Else
                    frmHeadOffice.storePortNumber = 43279
                End If
            Else
                frmHeadOffice.storePortNumber = 0
            End If
            frmHeadOffice.storeName = e.ClickedItem.Text
            frmHeadOffice.MdiParent = frmBack
            frmHeadOffice.Show()

        End If

    End Sub

    ''' <summary>
    ''' Acts as a fixed lookup table keyed by head-office ID. With ipOrName 1 it returns the store
    ''' names for the menu. With any other value it returns a one-item list holding the named
    ''' store's address, or an empty list when the name does not match. An ID not listed here always
    ''' gives an empty list.
    ''' </summary>
    Function doReturnHeadOffice(ByVal index As Integer, ByVal ipOrName As Integer, ByVal storeName As String) As List(Of String)
        Dim listHeadOffices As New List(Of String)

        If index = 159332 Then
            If ipOrName = 1 Then

                listHeadOffices.Add("Store A")

                listHeadOffices.Add("Store B")
                listHeadOffices.Add("Store C")

            Else
                If storeName = "Store B" Then
                    listHeadOffices.Add("203.0.113.12")
                ElseIf storeName = "Store A" Then
                    listHeadOffices.Add("203.0.113.11")
                ElseIf storeName = "Store C" Then
                    listHeadOffices.Add("203.0.113.13")
                End If
            End If
        ElseIf index = 644758 Then
            If ipOrName = 1 Then
                listHeadOffices.Add("Store D")
                listHeadOffices.Add("New Store")
            Else
                If storeName = "Store D" Then
                    listHeadOffices.Add("203.0.113.21")
                ElseIf storeName = "New Store" Then
                    listHeadOffices.Add("203.0.113.22")
                End If
            End If
        ElseIf index = 95137 Then
            If ipOrName = 1 Then
                listHeadOffices.Add("Store E")
            Else

                If storeName = "Store E" Then
                    listHeadOffices.Add("203.0.113.31")
                End If
            End If
        ElseIf index = 65942 Then
            If ipOrName = 1 Then
                listHeadOffices.Add("Store F")
            Else

                If storeName = "Store F" Then
                    listHeadOffices.Add("203.0.113.41")
                End If

            End If
        ElseIf index = 1548 Then
            If ipOrName = 1 Then
                listHeadOffices.Add("Store G")

            Else

                If storeName = "Store G" Then
                    listHeadOffices.Add("203.0.113.51")
                End If

            End If
        ElseIf index = 95423 Then

            If ipOrName = 1 Then
                listHeadOffices.Add("Store H")
                listHeadOffices.Add("Store I")
                listHeadOffices.Add("Store J")

                listHeadOffices.Add("Store K")
                listHeadOffices.Add("Store L")
                listHeadOffices.Add("Store M")
                listHeadOffices.Add("Store N")
                listHeadOffices.Add("Store O")

            Else
                If storeName = "Store H" Then
                    listHeadOffices.Add("203.0.113.61")
                ElseIf storeName = "Store I" Then
                    listHeadOffices.Add("203.0.113.62")
                ElseIf storeName = "Store J" Then
                    listHeadOffices.Add("203.0.113.63")

                ElseIf storeName = "Store K" Then
                    listHeadOffices.Add("203.0.113.64")
                ElseIf storeName = "Store L" Then
                    listHeadOffices.Add("203.0.113.65")
                ElseIf storeName = "Store M" Then
                    listHeadOffices.Add("203.0.113.66")
                ElseIf storeName = "Store N" Then
                    listHeadOffices.Add("203.0.113.67")
                ElseIf storeName = "Store O" Then
                    listHeadOffices.Add("203.0.113.68")
                End If

            End If
        ElseIf index = 0 Then

            If ipOrName = 1 Then
                listHeadOffices.Add(invoiceDTO.t_businessNameProperty)
            Else

                If storeName = invoiceDTO.t_businessNameProperty Then
                    listHeadOffices.Add(serverIP)
                End If

            End If
        End If

        doReturnHeadOffice = listHeadOffices

    End Function

    ''' <summary>
    ''' Opens the reports app's store page in the default browser through the shell.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("https://itunes.apple.com/ca/app/elrodex-pos-reports/idREPORTS_APP_ID")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("https://play.google.com/store/apps/details?id=REPORTS_APP_ID")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("https://itunes.apple.com/ca/app/elrodex-pos-reports/idREPORTS_APP_ID")
    End Sub

    ''' <summary>
    ''' Only hides Panel2; nothing here brings it back.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Panel2.Visible = False
    End Sub

    Private Sub btnIOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIOS.Click
        System.Diagnostics.Process.Start("https://itunes.apple.com/au/app/elrodex-live-chat/idCHAT_APP_ID?mt=8")
    End Sub

    Private Sub btnAndroid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAndroid.Click
        System.Diagnostics.Process.Start("https://play.google.com/store/apps/details?id=CHAT_APP_ID&hl=en_AU")
    End Sub

    ''' <summary>
    ''' Asks the support web service for a code using the business name and address. Single quotes
    ''' are doubled and "&amp;" becomes "and" before sending. Any exception, or an empty reply,
    ''' shows the failure message. A code is shown and saved to the registry value supportCode, so
    ''' checkIfSupportOK displays it on later loads without another call.
    ''' </summary>
    Private Sub lnkRevealCode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRevealCode.LinkClicked
        Dim itemSupport As String = String.Empty
        Try
            Dim ws_Support As New ElrodexSupportWS.ElrodexSupport_WSSoapClient
            ' The operation timeout is five hours, so a slow service blocks this UI-thread handler
            ' for that long before failing.
            ws_Support.InnerChannel.OperationTimeout = New TimeSpan(5, 0, 0)
            itemSupport = ws_Support.doGetSupportCode(457690, invoiceDTO.t_businessNameProperty.Replace("'", "''").Replace("&", "and"), invoiceDTO.t_addressProperty.Replace("'", "''").Replace("&", "and"))
        Catch ex As Exception
            itemSupport = ""
        End Try
        If itemSupport = "" Then
            MsgBox("Sorry, we could not activate. Check Internet and try again!")
        Else
            lblActivateOrView.Text = "Your code to activate support is:"
            lblYourCode.Text = itemSupport
            lnkRevealCode.Visible = False

            Dim Key As Microsoft.Win32.RegistryKey
            ' Registry errors here are not caught, unlike the service call above.
            Key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
            Key.SetValue("supportCode", itemSupport)
            Key.Close()
        End If
    End Sub

End Class
