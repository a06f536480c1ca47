' Shared helpers for the main POS screen: switching between table and takeaway modes, enabling and
' showing frmMain buttons by user level, filtering keystrokes in text boxes, and trimming
' order-line descriptions. The mode and the user level live in Constants.restType and
' Constants.isAdmin. restrictAccess reads the stored mode, so the button state depends on which
' mode was stored before it runs. The key filters take a TextBox sender and KeyPress args, and
' they block a key by setting e.Handled to True. The string helpers cut or strip text and return
' the input unchanged when the cut cannot be made.
Imports System.Windows.Forms
Imports JALRATIX.ConstantsAndEnums

Namespace Common
Partial Public Class mainFunctions
    Public Shared weightProduct As String
    Public Shared weightTotal As Double

    ''' <summary>
    ''' Stores the new mode before calling frmMain.setTableOrTakeaway, so the mode is in place when
    ''' the form updates; the buttons that depend on user level are not recomputed here.
    ''' </summary>
    Public Sub changeRestType(ByVal newValue As Integer)
        Constants.restType = newValue


        frmMain.setTableOrTakeaway()

        Dim showAction As Integer = 0
        If Constants.isAdmin = Enums.User.Manager Then
            If newValue = Enums.RestType.Table Then
                showAction = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' isManager holds an Enums.User level, not a flag. The shift-manager flag is reset to 0 on
    ''' each call and set to 1 only at the end for ShiftManager. showAction is 1 only for a Manager
    ''' while in table mode.
    ''' </summary>
    Public Sub restrictAccess(ByVal isManager As Integer)
        Constants.isAdmin = isManager
        Constants.isShiftManager = 0
        Dim showAction As Integer = 0
        If isManager = Enums.User.Manager Then
            If Constants.restType = Enums.RestType.Table Then
                showAction = 1
            End If
            frmMain.btnPOSSettings.Enabled = True
            frmMain.btnNoSale.Enabled = True
        Else
            frmMain.btnPOSSettings.Enabled = False
            frmMain.btnNoSale.Enabled = False
        End If

        ' NoSale users get the no-sale button back, even though the non-manager branch above
        ' disabled it.
        If Constants.isAdmin = Enums.User.NoSale Then
            frmMain.btnNoSale.Enabled = True
        End If

        ' In the manager-in-table case the discount button is always shown. Otherwise it shows for
        ' Manager, StaffWithAllowRights or NoSale, and for plain Staff only when the business-name
        ' check below passes.
        If showAction = 1 Then
            frmMain.btnAddDiscount.Visible = True
        Else
            If Constants.isAdmin = Enums.User.Manager Then
                frmMain.btnAddDiscount.Visible = True
            ElseIf Constants.isAdmin = Enums.User.StaffWithAllowRights Or Constants.isAdmin = Enums.User.NoSale Then
                frmMain.btnAddDiscount.Visible = True
            Else
                frmMain.btnAddDiscount.Visible = False
            End If
            ' The name is upper-cased first, so the match ignores case. This check can only turn
            ' the button on. Constants.invoiceDTO and its business name must already be set,
            ' because nothing here guards against them being missing.
            If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("FOYS") Then
                If Constants.isAdmin = Enums.User.Staff Then
                    frmMain.btnAddDiscount.Visible = True
                End If
            End If
        End If

        ' Integer locals start at 0, so any flag not assigned in a branch below counts as off.
        Dim showAllButtonsStaff As Integer
        Dim showAllButtonsStaffMergeButton As Integer
        Dim showAllButtonsStaffViewButton As Integer
        Dim showAllButtonsStaffPrintButton As Integer
        Dim showAllButtonsStaffDeleteButton As Integer
        Dim showAllButtonsStaffTillReportButton As Integer

        ' When showAction is 0, merge and view stay on and print stays off, whatever the user
        ' level.
        If showAction = 1 Then
            showAllButtonsStaff = 1
            showAllButtonsStaffDeleteButton = 1
            showAllButtonsStaffMergeButton = 1
            showAllButtonsStaffTillReportButton = 1
            showAllButtonsStaffPrintButton = 1
            showAllButtonsStaffViewButton = 1
        Else
            If Constants.isAdmin = Enums.User.Manager Then
                showAllButtonsStaff = 1
            ElseIf Constants.isAdmin = Enums.User.StaffWithAllowRights Or Constants.isAdmin = Enums.User.NoSale Then
                showAllButtonsStaff = 1
            Else
                showAllButtonsStaff = 0
            End If
            showAllButtonsStaffMergeButton = 1
            showAllButtonsStaffViewButton = 1
            showAllButtonsStaffPrintButton = 0
            showAllButtonsStaffDeleteButton = 0
            showAllButtonsStaffTillReportButton = 0
            If Constants.isAdmin = Enums.User.NoSale Then
                showAllButtonsStaffTillReportButton = 1
            End If
        End If



        If showAllButtonsStaffMergeButton = 1 Then
            frmMain.btnMergeOrder_Main.Enabled = True
        Else
            frmMain.btnMergeOrder_Main.Enabled = False
        End If

        If showAllButtonsStaffViewButton = 1 Then
            frmMain.btnViewOrder_Main.Enabled = True
        Else
            frmMain.btnViewOrder_Main.Enabled = False
        End If

        ' The print flag is 1 only in the manager-in-table-mode case, so recall is enabled only
        ' then.
        If showAllButtonsStaffPrintButton = 1 Then
            frmMain.btnReCallOrder_Main.Enabled = True
        Else
            frmMain.btnReCallOrder_Main.Enabled = False
        End If

        ' Sets a baseline before the role checks below re-enable items. Later assignments win, so
        ' the order of these blocks matters.
        frmMain.btnReprintTable_Main.Enabled = True
        frmMain.btnDeleteOrder_Main.Enabled = False
        frmMain.btnTillReport_Main.Enabled = False
        frmMain.btnTillExpenses_Main.Enabled = False
        frmMain.btn_show_options.Enabled = False

        If isManager = Enums.User.Manager Then
            frmMain.btnDeleteOrder_Main.Enabled = True
        Else
            frmMain.btnDeleteOrder_Main.Enabled = False
        End If

        ' Till report, expenses and options open only in table mode for Manager or NoSale. For
        ' example, a Manager in takeaway mode keeps all three disabled.
        If Constants.restType = Enums.RestType.Table Then
            If isManager = Enums.User.Manager Or isManager = Enums.User.NoSale Then
                frmMain.btnTillReport_Main.Enabled = True
                frmMain.btnTillExpenses_Main.Enabled = True
                frmMain.btn_show_options.Enabled = True
            End If
        End If

        ' ShiftManager gets these in either mode. It also gets delete, which the earlier check
        ' granted only to Manager.
        If isManager = Enums.User.ShiftManager Then
            Constants.isShiftManager = 1
            frmMain.btnDeleteOrder_Main.Enabled = True
            frmMain.btnTillReport_Main.Enabled = True
            frmMain.btnTillExpenses_Main.Enabled = True
            frmMain.btn_show_options.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Accepts digits, minus and backspace, and lets a dot through only when the box has no dot
    ''' yet. Any exception, such as a sender that is not a TextBox, is swallowed, and the key keeps
    ''' whatever Handled value it had reached.
    ''' </summary>
    Public Sub checkIfNumberIsDouble(ByRef sender As Object, ByRef e As KeyPressEventArgs)
        Try

            Dim tb As TextBox = CType(sender, TextBox)

            ' Codes 48 to 57 are the digits 0 to 9, and 45 is minus. A dot (46) is blocked here
            ' first and may be re-allowed below.
            If (Asc(e.KeyChar) < 48 And Asc(e.KeyChar) <> 45) Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If

            ' checks to make sure only 1 decimal is allowed
            If Asc(e.KeyChar) = 46 Then
                ' For example, text "12" accepts a dot, while "1.2" does not, because Handled
                ' stays True from the check above.
                If (tb.Text.Count > 0) Then
                    If Not tb.Text.Contains(".") Then
                        e.Handled = False
                    End If
                Else
                    e.Handled = False
                End If
            End If

            ' Code 8 is backspace, so deleting always works.
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only digits and backspace pass. The tb cast throws if the sender is not a TextBox.
    ''' </summary>
    Public Sub checkIfNumberIsInteger(ByRef sender As Object, ByRef e As KeyPressEventArgs)
        'This is if checks to make sure only numeric characters are allowed
        Dim tb As TextBox = CType(sender, TextBox)
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If

        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    Public Sub checkIfNumberIsIntegerMinus(ByRef sender As Object, ByRef e As KeyPressEventArgs)
        'This is if checks to make sure only numeric characters are allowed
        Dim tb As TextBox = CType(sender, TextBox)
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.Handled = True
        End If

        ' Minus is accepted in any position and any number of times.
        If (e.KeyChar = "-") Then
            e.Handled = False
        End If

        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' The allowed set holds only digits and uppercase A to Z. IndexOf on a Char is ordinal, so
    ''' lowercase letters and spaces are blocked.
    ''' </summary>
    Public Sub checkIfNormalText(ByRef sender As Object, ByRef e As KeyPressEventArgs)
        Dim str As String = "0123456789ZXCVBNMASDFGHJKLQWERTYUIOP"

        If (str.IndexOf(e.KeyChar) = -1) Then
            e.Handled = True
        End If

        If e.KeyChar = Chr(8) Then
            e.Handled = False
        End If

    End Sub
    ''' <summary>
    ''' Removes every occurrence of each listed character. Because str is passed ByRef, the caller's
    ''' variable changes too. A Nothing input throws inside the Try and comes back unchanged.
    ''' </summary>
    Public Shared Function removeSpecialCharacters(ByRef str As String) As String
        Try
            Dim withoutSpecChar As String = "%^&*{}[]""_'"
            For Each c As Char In withoutSpecChar
                str = str.Replace(c, "")
            Next
            Return str
        Catch ex As Exception
            Return str
        End Try
    End Function

    ''' <summary>
    ''' Allows digits, both letter cases, spaces and a small set of punctuation, plus backspace.
    ''' </summary>
    Public Sub checkIfNormalTextSMS(ByRef sender As Object, ByRef e As KeyPressEventArgs)
        Dim str As String = " 0123456789ZXCVBNMASDFGHJKLQWERTYUIOP zxcvbnmasdfghjklqwertyuiop/.,[]!@#$%"

        If (str.IndexOf(e.KeyChar) = -1) Then
            e.Handled = True
        End If

        If e.KeyChar = Chr(8) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the text before the first " •• " marker. When the marker is missing, IndexOf gives -1,
    ''' Substring throws, and the catch returns the original. For example, "Burger •• no onion"
    ''' becomes "Burger".
    ''' </summary>
    Public Shared Function removeNotesFromInvoice(ByVal theDescription As String) As String
        Dim newDescription As String = theDescription
        Try
            newDescription = newDescription.Substring(0, newDescription.IndexOf(" •• "))
            Return newDescription
        Catch ex As Exception
            Return theDescription
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with "NO: ". The kept part includes any space before the marker, so "Pizza NO:
    ''' olives" becomes "Pizza ".
    ''' </summary>
    Public Shared Function removeNotesNoFromInvoice(ByVal theDescription As String) As String
        Dim newDescription As String = theDescription
        Try
            newDescription = newDescription.Substring(0, newDescription.IndexOf("NO: "))
            Return newDescription
        Catch ex As Exception
            Return theDescription
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with "EX: ". For example, "Chips EX: cheese" becomes "Chips ".
    ''' </summary>
    Public Shared Function removeNotesExtraFromInvoice(ByVal theDescription As String) As String
        Dim newDescription As String = theDescription
        Try
            newDescription = newDescription.Substring(0, newDescription.IndexOf("EX: "))
            Return newDescription
        Catch ex As Exception
            Return theDescription
        End Try
    End Function

    ''' <summary>
    ''' A description that starts with "(" is returned whole; otherwise it is cut before the first
    ''' "(". An empty string makes Substring(0, 1) throw, so it is returned as is. For example, "Tea
    ''' (large)" becomes "Tea ".
    ''' </summary>
    Public Shared Function removeNotesBracketsFromInvoice(ByVal theDescription As String) As String
        Dim newDescription As String = theDescription
        Try
            If (theDescription.Substring(0, 1) <> "(") Then
                newDescription = newDescription.Substring(0, newDescription.IndexOf("("))
            Else
                newDescription = theDescription
            End If

            Return newDescription

        Catch ex As Exception
            Return theDescription
        End Try
    End Function

    ''' <summary>
    ''' vbNewLine is CR LF, so a description split only by a bare LF is not cut and comes back
    ''' whole.
    ''' </summary>
    Public Shared Function removeNotesNewLineFromInvoice(ByVal theDescription As String) As String
        Dim newDescription As String = theDescription
        Try
            newDescription = newDescription.Substring(0, newDescription.IndexOf(vbNewLine))
            Return newDescription
        Catch ex As Exception
            Return theDescription
        End Try
    End Function

    ''' <summary>
    ''' Deletes fixed instruction phrases and separator banners anywhere in the text, in both
    ''' mixed-case and upper-case forms. Any failure returns the untouched input.
    ''' </summary>
    Public Shared Function removeAddText(ByVal oldProduct As String) As String
        Dim newProduct As String = oldProduct

        Try
            newProduct = newProduct.Replace("= = = = = = =", "")
            newProduct = newProduct.Replace("Go with main", "")
            newProduct = newProduct.Replace("Hold order", "")
            newProduct = newProduct.Replace("Main away", "")
            newProduct = newProduct.Replace("In a hurry", "")
            newProduct = newProduct.Replace("Halal meal only", "")
            ' The longer Automatic banner is removed before the shorter one it contains. The
            ' reverse order would leave "=  =" fragments behind.
            newProduct = newProduct.Replace("= = = = Automatic = = = =", "")
            newProduct = newProduct.Replace("= = = Automatic = = =", "")
            newProduct = newProduct.Replace("@@@@@@@", "")
            newProduct = newProduct.Replace("All together", "")
            newProduct = newProduct.Replace("= = = = = = =", "")
            newProduct = newProduct.Replace("GO WITH MAIN", "")
            newProduct = newProduct.Replace("HOLD ORDER", "")
            newProduct = newProduct.Replace("MAIN AWAY", "")
            newProduct = newProduct.Replace("IN A HURRY", "")
            newProduct = newProduct.Replace("HALAL MEAL ONLY", "")
            newProduct = newProduct.Replace("= = = = AUTOMATIC = = = =", "")
            newProduct = newProduct.Replace("= = = AUTOMATIC = = =", "")
            newProduct = newProduct.Replace("@@@@@@@", "")
            newProduct = newProduct.Replace("ALL TOGETHER", "")
            newProduct = newProduct.Replace("= - = - =", "")
            newProduct = newProduct.Replace("= = = AUTOMATIC = = =", "")
            newProduct = newProduct.Replace("**一起來**", "")
            newProduct = newProduct.Replace("!!叫起 !!", "")
            ' This runs after the longer upper-case phrases, so "HOLD ORDER" has already been
            ' removed whole; this step strips any remaining "HOLD" substring.
            newProduct = newProduct.Replace("HOLD", "")
            newProduct = newProduct.Replace("GO WITH MAIN", "")
            newProduct = newProduct.Replace("ENTERTAINMENT CARD (1)", "")
            newProduct = newProduct.Replace("= = = Hurry = = =", "")

            Return newProduct

        Catch ex As Exception
            Return oldProduct
        End Try
    End Function

End Class
End Namespace
