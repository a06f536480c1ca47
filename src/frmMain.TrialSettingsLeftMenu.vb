' Startup configuration for the main form. checkIfTrial reads an install marker and an install
' date from the application's key under HKLM, works out the elapsed days and, once the marker's
' limit is passed, overwrites the marker with the expired value and shows the error and activation
' dialogs, setting shared flags in Common.Constants. SetSettings copies more registry values into
' Common.Constants with fallbacks, then resets the current customer and loads settings through the
' DAO layer. attachedDatabase attaches data files to a local SQL Server instance, and the two
' left-menu methods assign category ids and product button slots in rows of five.
Imports System
Imports System.IO

Imports System.Security
Imports System.Security.Cryptography


Imports System.Drawing

Imports Microsoft.Win32
Imports System.Data
Imports JALRATIX.DTO
Imports System.Math
Imports System.Windows.Forms



Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared across all frmMain instances; SetSettings resets it to 1000 together with the "Cash
    ''' Sale" customer name.
    ''' </summary>
    Public Shared customerID As Integer

    Friend WithEvents btnEftpos As System.Windows.Forms.Button
    Friend WithEvents btnEftpos_2_2 As System.Windows.Forms.Button


    ''' <summary>
    ''' Runs inside an outer Try with an empty Catch, so any exception not handled by an inner block
    ''' ends the check silently and leaves the isTrial and isExpired flags unchanged.
    ''' </summary>
    Public Sub checkIfTrial()
        Try
            Dim registry_path, local_date, install_date As String
            registry_path = ""
            Dim software_key_local As RegistryKey
            Try
                ' The key is opened read-only. If the key is missing, OpenSubKey returns Nothing
                ' and GetValue throws, so the error dialog is shown and End stops the whole
                ' process.
                software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                registry_path = software_key_local.GetValue("exe_path")
            Catch ex As Exception

                frmError.btnCancel.Visible = False
                frmError.lblError.Text = "Registry Error, please contact Support!"
                frmError.ShowDialog()
                End
            End Try


            local_date = software_key_local.GetValue("local_date")

            Dim install_date_Converted As Date


            ' Three parse attempts are made, each falling back to a date 100 days ago. The first
            ' uses the raw text with the current culture. The second drops everything from the
            ' first space. The third swaps the day and month, so "25/12/2013 10:00" on a
            ' month-first culture becomes "12-25-2013".
            Try
                install_date_Converted = local_date
            Catch ex As Exception
                ' The 100-day fallback means an unparseable date is treated as already past the 31
                ' and 91 day limits, but not the 180 or 270 day limits.
                install_date_Converted = Now.AddDays(-100)
                ' If the text has no space, IndexOf returns -1 and Substring throws inside this
                ' Catch. That exception reaches the outer handler, and the rest of the check is
                ' skipped.
                local_date = local_date.Substring(0, local_date.IndexOf(" "))
                Try
                    install_date_Converted = local_date
                Catch ex2 As Exception
                    install_date_Converted = Now.AddDays(-100)
                    Try

                        local_date = local_date.Replace("/", "-")
                        Dim day_part As String
                        day_part = local_date.Substring(0, local_date.IndexOf("-"))   'get day
                        Dim month_part As String
                        ' The month length is the gap between the two dashes. For "25-12-2013",
                        ' IndexOf is 2 and LastIndexOf is 5, so this is Substring(3, 2) = "12",
                        ' and the next line gives Substring(6, 4) = "2013".
                        month_part = local_date.Substring(local_date.IndexOf("-") + 1, local_date.LastIndexOf("-") - (local_date.IndexOf("-") + 1))   'get month
                        Dim year_part As String
                        year_part = local_date.Substring(local_date.LastIndexOf("-") + 1, local_date.Length - (local_date.LastIndexOf("-") + 1))
                        local_date = month_part & "-" & day_part & "-" & year_part

                        install_date_Converted = local_date
                    Catch ex4 As Exception
                        install_date_Converted = Now.AddDays(-100)
                    End Try
                End Try
            End Try


            ' The read-only key stays open until parsing is done and is closed before the branches
            ' below reopen it for writing.
            software_key_local.Close()


            ' The markers are compared as exact strings. Any value that matches none of them,
            ' including Nothing, falls to the final Else, which hides the activate menu and sets
            ' isTrial to 1.
            If registry_path = "wilplda.dll" Then
                'do nothing, it is paid version
            ElseIf registry_path = "wilpldd.dll" Then
                '31 days trial version
                frmBack.ActivateToolStripMenuItem.Visible = True
                Common.Constants.isTrial = 0
                ' Days counts whole elapsed days, so at 31 days and some hours the result is still
                ' 31 and the software stays usable; it expires from 32 days on.
                Dim Days31 As Integer = (Convert.ToDateTime(Now())).Subtract(install_date_Converted).Days
                If Days31 > 31 Then
                    ' The key is reopened writable, which needs write access to HKLM. If that
                    ' fails, the outer handler swallows the exception, and neither dialog appears
                    ' nor is isExpired set.
                    software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                    ' Writing the expired marker makes every later start take the unconditional
                    ' expired branch further down, whatever the stored date.
                    software_key_local.SetValue("exe_path", "wilpldc.dll")
                    software_key_local.Close()
                    frmError.btnCancel.Visible = False
                    frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS " & vbCrLf & "to get a serial key to activate it. (www.elrodex.com.au)"
                    frmError.ShowDialog()
                    ' The main form is sent back before the modal activation dialog. isExpired is
                    ' set only after that dialog closes.
                    Me.SendToBack()
                    frmActivate.ShowDialog()
                    Common.Constants.isExpired = 1
                End If
            ElseIf registry_path = "wilplde.dll" Then
                '91 days trial version
                frmBack.ActivateToolStripMenuItem.Visible = True
                Common.Constants.isTrial = 0
                Dim Days91 As Integer = (Convert.ToDateTime(Now())).Subtract(install_date_Converted).Days
                ' Same steps as the 31-day branch, with a 91-day limit.
                If Days91 > 91 Then
                    software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                    software_key_local.SetValue("exe_path", "wilpldc.dll")
                    software_key_local.Close()
                    frmError.btnCancel.Visible = False
                    frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS " & vbCrLf & "to get a serial key to activate it. (www.elrodex.com.au)"
                    frmError.ShowDialog()
                    Me.SendToBack()
                    frmActivate.ShowDialog()
                    Common.Constants.isExpired = 1

                End If
            ElseIf registry_path = "wilpldf.dll" Then
                '180 days trial version
                frmBack.ActivateToolStripMenuItem.Visible = True
                Common.Constants.isTrial = 0
                Dim Days180 As Integer = (Convert.ToDateTime(Now())).Subtract(install_date_Converted).Days
                ' Same steps again, with a 180-day limit.
                If Days180 > 180 Then
                    software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                    software_key_local.SetValue("exe_path", "wilpldc.dll")
                    software_key_local.Close()
                    frmError.btnCancel.Visible = False
                    frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS " & vbCrLf & "to get a serial key to activate it. (www.elrodex.com.au)"
                    frmError.ShowDialog()
                    Me.SendToBack()
                    frmActivate.ShowDialog()
                    Common.Constants.isExpired = 1

                End If
            ElseIf registry_path = "wilpldg.dll" Then
                '270 days trial version
                frmBack.ActivateToolStripMenuItem.Visible = True
                Common.Constants.isTrial = 0
                Dim Days270 As Integer = (Convert.ToDateTime(Now())).Subtract(install_date_Converted).Days
                ' Same steps again, with a 270-day limit.
                If Days270 > 270 Then
                    software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                    software_key_local.SetValue("exe_path", "wilpldc.dll")
                    software_key_local.Close()
                    frmError.btnCancel.Visible = False
                    frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS " & vbCrLf & "to get a serial key to activate it. (www.elrodex.com.au)"
                    frmError.ShowDialog()
                    Me.SendToBack()
                    frmActivate.ShowDialog()
                    Common.Constants.isExpired = 1

                End If
            ElseIf registry_path = "wilpldc.dll" Then
                ' No date is checked here: the expiry message and activation dialog appear on
                ' every run while this marker is stored.
                frmBack.ActivateToolStripMenuItem.Visible = True
                Common.Constants.isTrial = 0
                frmError.btnCancel.Visible = False
                frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS to get " & vbCrLf & "a serial key to activate it. (www.elrodex.com.au)"
                frmError.ShowDialog()
                Me.SendToBack()
                frmActivate.ShowDialog()
                Common.Constants.isExpired = 1

            Else
                frmBack.ActivateToolStripMenuItem.Visible = False
                Common.Constants.isTrial = 1

            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The whole body sits in a Try with an empty Catch. A failure in any later step, such as a DAO
    ''' call, silently skips the steps after it, including the customer defaults.
    ''' </summary>
    Public Sub SetSettings()

        Dim simplyTouchForTakeaway As DAO.simplyTouchForTakeaway.simplyTouchDAOImpl = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
        Dim main As Common.mainFunctions = Nothing
        Dim deliveryAddressDAO As DAO.Order.deliveryAddressDAOImpl = Nothing
        Try
            main = New Common.mainFunctions

            Try
                Dim ResType As Integer = 0

                Dim restTypeKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
                ' A missing isMobile value is written back as "0" so later starts find it. Any
                ' stored value other than "0" to "3" leaves ResType at 0.
                Dim Value_RestType As Object = restTypeKey.GetValue("isMobile")
                restTypeKey.Close()

                If Value_RestType Is Nothing Then
                    ResType = 0
                    Dim RegistryKey As Microsoft.Win32.RegistryKey
                    Try
                        RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", True)
                        RegistryKey.SetValue("isMobile", "0")
                        RegistryKey.Close()
                    Catch ex As Exception

                    End Try
                Else
                    If Value_RestType = "0" Then
                        ResType = 0
                    ElseIf Value_RestType = "1" Then
                        ResType = 1
                    ElseIf Value_RestType = "2" Then
                        ResType = 2
                    ElseIf Value_RestType = "3" Then
                        ResType = 3
                    End If
                End If

                ' The numeric type is passed on to changeRestType. Type 0 is used both for "0" and
                ' for unknown values.
                If ResType = 1 Then
                    main.changeRestType(1)
                ElseIf ResType = 2 Then
                    main.changeRestType(2)
                ElseIf ResType = 3 Then
                    main.changeRestType(3)
                Else
                    main.changeRestType(0)
                End If

            Catch ex As Exception
                ' main is created before this inner Try so the fallback can still call it after a
                ' registry failure.
                main.changeRestType(0)
            End Try


            Dim software_key_local As RegistryKey
            Try
                software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                ' A missing value does not throw: GetValue returns Nothing and reportPassword
                ' becomes Nothing. The fallback in the Catch applies only when the key itself
                ' can't be opened.
                Common.Constants.reportPassword = software_key_local.GetValue("report")
                software_key_local.Close()

            Catch ex As Exception
                Common.Constants.reportPassword = "54321"
            End Try


            Try
                software_key_local = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
                ' Follows the same rule as the report value: a missing iTakeOut entry yields
                ' Nothing, not the "0" fallback.
                Common.Constants.iTakeOut = software_key_local.GetValue("iTakeOut")
                software_key_local.Close()

            Catch ex As Exception
                Common.Constants.iTakeOut = "0"
            End Try

            Try
                ' The flag is reset first, so a missing value or any string other than "0" or "1"
                ' leaves holidays off.
                Common.Constants.isHoliday = 0
                Dim holidayKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\POS Inc.", False)
                Dim Value_ishoilday As Object = holidayKey.GetValue("isHoliday")
                holidayKey.Close()

                If Value_ishoilday Is Nothing Then
                ElseIf Value_ishoilday = "0" Then
                    Common.Constants.isHoliday = 0
                ElseIf Value_ishoilday = "1" Then
                    Common.Constants.isHoliday = 1
                End If
            Catch ex As Exception

            End Try

            Common.Constants.happyHour = simplyTouchForTakeaway.getHappyHour(0)


            deliveryAddressDAO = New DAO.Order.deliveryAddressDAOImpl
            ' The mapping is inverted: a result of 0 from checkIfDeliveryAddressExist turns
            ' delivery on, and any other result turns it off.
            If deliveryAddressDAO.checkIfDeliveryAddressExist = 0 Then
                Common.Constants.isDeliveryEnabled = 1
            Else
                Common.Constants.isDeliveryEnabled = 0
            End If

            ' Resets the session to the default cash-sale customer, with id 1000, and clears the
            ' delivery and postal address fields.
            Common.Constants.isLoggedIn = 1
            Me.btnMyCustomer.Text = "Select Customer"
            customerName = "Cash Sale"
            customerID = 1000

            deliveryAdd1 = ""
            deliveryAdd2 = ""
            deliveryAdd3 = ""
            postalAdd2 = ""
            postalAdd3 = ""

            simplyTouchForTakeaway.setAllSettings()

            ' The business-name checks below read invoiceDTO after setAllSettings runs. Matching
            ' is a case-insensitive substring test done through ToUpper.
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("STAR CAR WASH") Then
                Common.Constants.isCarWash = 1
            End If

            ' A match recolours the three EFTPOS buttons on this form and the one on the pay-order
            ' form to the same red.
            If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("HAPPY CHEF") Or Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Or Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                Me.btnEftpos_2.BackColor = Color.FromArgb(243, 73, 74)
                Me.btnEftpos_2_2.BackColor = Color.FromArgb(243, 73, 74)
                Me.btnEftpos.BackColor = Color.FromArgb(243, 73, 74)
                frmPayOrder.btnEftpos.BackColor = Color.FromArgb(243, 73, 74)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 when the attach batch runs, and 1 on any exception, such as no server being
    ''' reachable or the database already existing.
    ''' </summary>
    Public Function attachedDatabase() As Integer
        Dim fault As Integer = 0
        Dim program_path As String = ""

        Dim win_system_path As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
        ' Takes the drive letter of the Windows system folder, so "C:\Windows\system32" gives "C".
        Dim drive_name As String = Split(win_system_path, ":")(0)
        If Directory.Exists(drive_name & ":" & "\Program Files (x86)") Then
            program_path = "Program Files (x86)"
        Else
            program_path = "Program Files"
        End If


        Dim sql As String = ""

        sql = sql & vbCrLf & "USE [master] "
        sql = sql & vbCrLf & "CREATE DATABASE [simplyTouch] ON PRIMARY "
        ' The data and log files are expected at the root of that drive, for example C:\run.mdf
        ' and C:\run_log.ldf.
        sql = sql & vbCrLf & "( NAME = N'run', FILENAME = N'" & drive_name & ":" & "\run.mdf" & "' , SIZE = 167936KB , MAXSIZE = UNLIMITED, FILEGROWTH = 16384KB ) "
        sql = sql & vbCrLf & " LOG ON  "
        sql = sql & vbCrLf & "( NAME = N'run_log', FILENAME = N'" & drive_name & ":" & "\run_log.ldf" & "' , SIZE = 2048KB , MAXSIZE = 2048GB , FILEGROWTH = 16384KB) "
        sql = sql & vbCrLf & "FOR ATTACH"

        ' The batch runs against master on the local named instance, since CREATE DATABASE ... FOR
        ' ATTACH must not run inside the target database.
        Dim cmd2 As New SqlClient.SqlCommand(sql, New SqlClient.SqlConnection("Data Source=.\SIMPLYTOUCH;Initial Catalog=master;Persist Security Info=True;User ID=sa;Password=YOUR_DB_PASSWORD"))


        Try
            cmd2.Connection.Open()

            ' The read loop only drains any result sets. Success is judged purely by whether an
            ' exception occurs.
            Dim reader2 As SqlClient.SqlDataReader = cmd2.ExecuteReader
            While reader2.Read
            End While

        Catch ex As Exception
            fault = 1
        Finally
            ' Finally closes the connection on both success and failure.
            cmd2.Connection.Close()
        End Try

        Return fault

    End Function

    ''' <summary>
    ''' Compares the business name against a fixed list; only the "CAVE " entry has a date check.
    ''' Once the cutoff is reached, it writes the expired marker, shows the message and ends the
    ''' process. Exceptions are swallowed.
    ''' </summary>
    Public Sub checkSoftwareInstallment()
        Try


            Dim companyFromDB() As String
            ' Entries are compared against the upper-cased business name, so only entries written
            ' in upper case can match.
            companyFromDB = New String() {"CAVE ", "dajkdnkasks"}

            Dim flagComp As Integer = 0
            Dim str As String = Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper
            For Each item As String In companyFromDB
                If str.Contains(item) Then
                    flagComp = 1
                End If

            Next


            If flagComp = 1 Then
                Dim software_key_local2 As RegistryKey

                Dim ifYearOver As Integer = 0
                ' The nested year, month and day tests set ifYearOver once today falls on or after
                ' the cutoff date they encode.
                If Common.Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CAVE ") Then
                    If DateAndTime.Year(Now) > 2014 Then
                        ifYearOver = 1
                    ElseIf DateAndTime.Year(Now) = 2014 Then
                        If Now.Month > 9 Then
                            ifYearOver = 1
                        ElseIf Now.Month = 9 Then
                            If Now.Day >= 8 Then
                                ifYearOver = 1
                            End If
                        End If
                    End If

                End If
                If ifYearOver = 1 Then
                    software_key_local2 = Registry.LocalMachine.OpenSubKey("Software\POS Inc.", True)
                    software_key_local2.SetValue("exe_path", "wilpldc.dll")
                    software_key_local2.Close()
                    frmError.btnCancel.Visible = False
                    frmError.lblError.Text = "Your software has expired, please contact ELRODEX POS " & vbCrLf & "to get a serial key to activate it." & vbCrLf & vbCrLf & "(Have you paid all installments?)"
                    frmError.ShowDialog()
                    End
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Creates the restaurant tables first, then rewrites category ids and product slots.
    ''' Categories at positions 0 to 22 keep their names with ids 1 to 23; every later one is
    ''' renamed "Other" with id 24. So 30 categories give 23 named ones and 7 updates to "Other".
    ''' </summary>
    Public Sub autoCreateLeftMenu()
        Dim categoryName As String = ""

        Dim retVal As Integer = 0
        Dim columnCount As Integer

        Dim firstName As String = ""
        Dim counter As Integer = 0
        Dim categoryFromDB As List(Of String)
        Dim productFromDB As List(Of DTO.Product.productDTO)
        Dim quickDAO As DAO.Quick.quickDAOImpl

        Dim dbFieldsDAO As DAO.DB.dbFieldsDAOImpl
        dbFieldsDAO = New DAO.DB.dbFieldsDAOImpl
        dbFieldsDAO.createRestaurantTables()

        quickDAO = New DAO.Quick.quickDAOImpl()
        categoryFromDB = New List(Of String)
        categoryFromDB = quickDAO.getAllCategories()
        productFromDB = New List(Of DTO.Product.productDTO)

        For i = 0 To categoryFromDB.Count - 1


            ' Counters reset only up to index 23. From index 24 on, products from all the folded
            ' categories keep numbering on within id 24, one after another.
            If i <= 23 Then
                columnCount = 0
                counter = 0
            End If
            If i >= 23 Then
                categoryName = "Other"
                retVal = 24
            Else
                categoryName = categoryFromDB(i).ToString
                retVal = i + 1
            End If
            quickDAO.updateCategory(categoryName, retVal)
            productFromDB = New List(Of DTO.Product.productDTO)
            ' Products are fetched by the category's original name, even when that category was
            ' just written as "Other".
            productFromDB = quickDAO.getAllProductForCategory(categoryFromDB(i).ToString)
            For j As Integer = 0 To productFromDB.Count - 1
                ' Once counter reaches 701, no more products are placed for this id.
                If counter < 701 Then
                    ' Only a product whose name matches the one placed just before it is skipped,
                    ' so non-adjacent duplicates are still placed. Single quotes are doubled both
                    ' for the comparison and for the name passed to updateProduct.
                    If Trim(firstName) <> Trim(productFromDB(j).t_productProperty.Replace("'", "''")) Then
                        counter = counter + 1
                        quickDAO.updateProduct(counter, retVal, productFromDB(j).t_productIDProperty, productFromDB(j).t_productProperty.Replace("'", "''"), productFromDB(j).t_IncTax_sProperty)
                        firstName = productFromDB(j).t_productProperty.Replace("'", "''")
                        columnCount = columnCount + 1
                    End If

                    ' columnCount is the position within the current row of five, wrapping back to
                    ' 0 after the fifth button.
                    If columnCount = 5 Then
                        columnCount = 0
                    End If
                    ' A line-break flag pads counter to the end of the current row after this
                    ' product is placed. For example, with columnCount at 2, counter grows by 3,
                    ' and the next product starts a new row.
                    If productFromDB(j).t_line1Property.Replace("'", "''") = "1" Then
                        If columnCount > 0 Then
                            counter = counter + (5 - columnCount)
                            columnCount = 0
                        End If

                    End If

                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' A single-category version: it uses index directly as the category id, folds nothing into
    ''' "Other", skips table creation, and uses retVal as the column counter. The loop runs exactly
    ''' once.
    ''' </summary>
    Public Sub autoCreateLeftMenuOnlyOneCategory(index As Integer, categoryName As String)

        Dim retVal As Integer = 0

        Dim firstName As String = ""
        Dim counter As Integer = 0
        Dim productFromDB As List(Of DTO.Product.productDTO)
        Dim quickDAO As DAO.Quick.quickDAOImpl

        quickDAO = New DAO.Quick.quickDAOImpl()
        productFromDB = New List(Of DTO.Product.productDTO)

        For i = index To index

            ' The counters start fresh, so this category's slots are numbered from 1 whatever
            ' other categories hold.
            retVal = 0
            counter = 0
            quickDAO.updateCategory(categoryName, index)
            productFromDB = New List(Of DTO.Product.productDTO)
            productFromDB = quickDAO.getAllProductForCategory(categoryName)
            For j As Integer = 0 To productFromDB.Count - 1
                If counter < 701 Then
                    If Trim(firstName) <> Trim(productFromDB(j).t_productProperty.Replace("'", "''")) Then
                        counter = counter + 1
                        quickDAO.updateProduct(counter, index, productFromDB(j).t_productIDProperty, productFromDB(j).t_productProperty.Replace("'", "''"), productFromDB(j).t_IncTax_sProperty)
                        firstName = productFromDB(j).t_productProperty.Replace("'", "''")
                        retVal = retVal + 1
                    End If

                    ' Wraps the column count after five buttons, the same as in
                    ' autoCreateLeftMenu.
                    If retVal = 5 Then
                        retVal = 0
                    End If
                    ' Pads to the end of the row when the line-break flag is "1", using the same
                    ' arithmetic as the full rebuild.
                    If productFromDB(j).t_line1Property.Replace("'", "''") = "1" Then
                        If retVal > 0 Then
                            counter = counter + (5 - retVal)
                            retVal = 0
                        End If

                    End If

                End If
            Next

        Next
    End Sub

End Class
