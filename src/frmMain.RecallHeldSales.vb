' Handles the recall panel's buttons. Each button from btn_recall_pro_4 to btn_recall_pro_31 asks
' for confirmation through the shared frmError dialog. If confirmed, it asks a new orderDAOImpl to
' re-open the invoice identified by that button's Name, then refreshes the panel with
' doRefresh_Recall. Every handler first checks the shared barcodeFlag, and while it equals 1 the
' click does nothing beyond possibly calling showBarcodeError. Two more buttons either hide the
' recall panel or raise recallLevel by one and refresh it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Text
Imports Tyro.Integ
Imports System.ServiceModel
Imports JALRATIX.DBConnect
Imports System.Management
Imports System.Drawing.Printing
Imports Core.util.textToSpeech
Imports Microsoft.Office.Interop

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "DAO Impl"

    ''' <summary>
    ''' Re-opens the invoice whose number is the Name of btn_recall_pro_4. The same Name is shown in
    ''' the prompt and passed to reOpenInvoice, so what the user confirms and what gets re-opened
    ''' always match. The steps run in a fixed order: barcode guard, confirmation, DAO call,
    ''' refresh.
    ''' </summary>
    Private Sub btn_recall_pro_4_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_4.Click
        ' While barcodeFlag is 1 the click is consumed and the method always leaves here. The
        ' barcode error appears only when enterKeyPressed() also returns 1. For example, a flag of
        ' 1 with a result of 0 exits silently, with no dialog and no DAO call.
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        ' The label is set on every click because the same frmError instance serves every handler.
        ' Without this, the text from an earlier prompt would stay. A Name of 1042 gives "You are
        ' about to re-open Invoice#: 1042", a blank line, then the question.
        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_4.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        ' ShowDialog blocks until frmError closes. The panel is disabled only for that span and
        ' re-enabled before the answer is checked, so a cancelled dialog still leaves the panel
        ' usable.
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        ' Only a returnClick of 2 stops the re-open. Any other value, for example 1, goes on to
        ' the DAO call. On the stop path the refresh is skipped as well, so the panel is left
        ' exactly as it was.
        If frmError.returnClick = 2 Then Exit Sub

        ' A fresh orderDAOImpl is built on each confirmed click, so nothing from one re-open
        ' carries over to the next in these handlers.
        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_4.Name)

        ' Runs only after reOpenInvoice has returned, so the panel is rebuilt after the re-open
        ' has been requested rather than before it.
        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Same flow as the handler for button 4, bound to btn_recall_pro_5. The invoice key comes from
    ''' btn_recall_pro_5.Name in both the prompt and the DAO call. If this body is copied for
    ''' another button, both references must be changed, or the wrong invoice is shown or re-opened.
    ''' </summary>
    Private Sub btn_recall_pro_5_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_5.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_5.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        ' A returnClick of 2 here leaves invoice btn_recall_pro_5.Name untouched and the panel
        ' already re-enabled.
        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_5.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_6. The sender and e arguments are not read; the button is reached
    ''' through its field name, so each button has its own method and Handles clause.
    ''' </summary>
    Private Sub btn_recall_pro_6_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_6.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_6.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        ' The disable happens only after the prompt text is in place, so the dialog always opens
        ' with this button's invoice number.
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_6.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_7. After confirmation, reOpenInvoice and doRefresh_Recall run one
    ''' after the other inside the click event. The form therefore gives no response to further
    ''' input until both have returned.
    ''' </summary>
    Private Sub btn_recall_pro_7_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_7.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_7.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_7.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_8. A click while barcodeFlag is 1 never reaches the dialog, so no
    ''' confirmation is shown and no invoice is re-opened.
    ''' </summary>
    Private Sub btn_recall_pro_8_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_8.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_8.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        ' Cancelling with returnClick 2 exits after the panel is re-enabled, because the re-enable
        ' comes before this check.
        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_8.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_9, identical in order and effect to the others except for the
    ''' Name it reads.
    ''' </summary>
    Private Sub btn_recall_pro_9_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_9.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_9.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        ' The DAO object is local to this handler and goes out of scope when the method ends.
        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_9.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_10. Its confirmation text and DAO argument both read
    ''' btn_recall_pro_10.Name.
    ''' </summary>
    Private Sub btn_recall_pro_10_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_10.Click
        If barcodeFlag = 1 Then
            ' showBarcodeError is called only in this guarded branch. Once this path is taken, the
            ' rest of the method is unreachable for this click.
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_10.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_10.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_11. A confirmed click leads to exactly one reOpenInvoice call
    ''' followed by one doRefresh_Recall call.
    ''' </summary>
    Private Sub btn_recall_pro_11_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_11.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_11.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_11.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_12. Nothing in this method checks the Name before use, so the
    ''' value in that Name goes into the message and the DAO call exactly as it stands.
    ''' </summary>
    Private Sub btn_recall_pro_12_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_12.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_12.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_12.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_13, following the same guard, prompt, DAO call and refresh
    ''' sequence.
    ''' </summary>
    Private Sub btn_recall_pro_13_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_13.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_13.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_13.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_14. The dialog's answer is read from frmError.returnClick after
    ''' ShowDialog returns, not from the DialogResult of ShowDialog.
    ''' </summary>
    Private Sub btn_recall_pro_14_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_14.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_14.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_14.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_15. If the user confirms twice in a row, reOpenInvoice is called
    ''' twice with the same Name. These handlers add no check between the two calls.
    ''' </summary>
    Private Sub btn_recall_pro_15_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_15.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_15.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_15.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_16, re-opening the invoice named by that button after
    ''' confirmation.
    ''' </summary>
    Private Sub btn_recall_pro_16_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_16.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_16.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_16.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_17. Disabling and re-enabling xPanel_Recall brackets only the
    ''' dialog; the DAO call and the refresh run with the panel enabled.
    ''' </summary>
    Private Sub btn_recall_pro_17_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_17.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_17.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_17.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_18. When barcodeFlag is 1, enterKeyPressed() is called exactly
    ''' once per click, whatever its result.
    ''' </summary>
    Private Sub btn_recall_pro_18_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_18.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_18.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_18.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_19, with the same confirmation rule: 2 stops, any other
    ''' returnClick proceeds.
    ''' </summary>
    Private Sub btn_recall_pro_19_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_19.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_19.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_19.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_20. Its body differs from its neighbours only in the button field
    ''' it names, in the prompt and in the DAO call.
    ''' </summary>
    Private Sub btn_recall_pro_20_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_20.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_20.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_20.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_21. The refresh is reached only on the confirmed path, never
    ''' after a cancel or a barcode-guard exit.
    ''' </summary>
    Private Sub btn_recall_pro_21_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_21.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_21.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_21.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_22. Changing the prompt wording here changes only this button's
    ''' dialog; the other handlers hold their own copies of the text.
    ''' </summary>
    Private Sub btn_recall_pro_22_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_22.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_22.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_22.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_23, which re-opens the invoice keyed by btn_recall_pro_23.Name
    ''' once the user confirms.
    ''' </summary>
    Private Sub btn_recall_pro_23_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_23.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_23.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_23.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_24. The label text is rebuilt on each click, so a changed Name is
    ''' picked up the next time the button is pressed.
    ''' </summary>
    Private Sub btn_recall_pro_24_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_24.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_24.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_24.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_25. It has three exits: the barcode guard, a returnClick of 2, or
    ''' the normal end after the refresh.
    ''' </summary>
    Private Sub btn_recall_pro_25_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_25.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_25.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_25.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_26, using the shared dialog and a new DAO instance in the same
    ''' order as the others.
    ''' </summary>
    Private Sub btn_recall_pro_26_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_26.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_26.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_26.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_27. The panel is disabled before the dialog opens, so it already
    ''' looks inactive while the modal form is showing.
    ''' </summary>
    Private Sub btn_recall_pro_27_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_27.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_27.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_27.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_28. Any exception from reOpenInvoice propagates out of this
    ''' handler, and doRefresh_Recall is then not reached.
    ''' </summary>
    Private Sub btn_recall_pro_28_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_28.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_28.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_28.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_29, passing btn_recall_pro_29.Name as the invoice key.
    ''' </summary>
    Private Sub btn_recall_pro_29_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_29.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_29.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_29.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_30. Like every recall button, it leaves recallLevel unchanged;
    ''' only btnRecallMore raises it.
    ''' </summary>
    Private Sub btn_recall_pro_30_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_30.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_30.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_30.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Handler for btn_recall_pro_31, the last of the per-invoice buttons, with the same guard,
    ''' prompt, DAO call and refresh.
    ''' </summary>
    Private Sub btn_recall_pro_31_Click(sender As Object, e As EventArgs) Handles btn_recall_pro_31.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
            Exit Sub
        End If

        frmError.lblError.Text = "You are about to re-open Invoice#: " & btn_recall_pro_31.Name & vbNewLine & vbNewLine & "Are you sure you wish to continue?"
        xPanel_Recall.Enabled = False
        frmError.ShowDialog()
        xPanel_Recall.Enabled = True

        If frmError.returnClick = 2 Then Exit Sub

        Dim tmp As JALRATIX.DAO.Order.orderDAOImpl = New JALRATIX.DAO.Order.orderDAOImpl()
        tmp.reOpenInvoice(btn_recall_pro_31.Name)

        doRefresh_Recall()
    End Sub

    ''' <summary>
    ''' Closes the recall panel through doHideRecall. It uses If/Else instead of an early Exit Sub,
    ''' but the effect is the same: nothing is hidden while barcodeFlag is 1.
    ''' </summary>
    Private Sub btnCancelRecall_Click(sender As Object, e As EventArgs) Handles btnCancelRecall.Click
        If barcodeFlag = 1 Then
            ' With barcodeFlag at 1, the error is shown only if enterKeyPressed() returns 1, and
            ' the panel stays open either way.
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            ' Reached only when barcodeFlag is not 1. No confirmation is asked, since hiding the
            ' panel changes no invoice.
            doHideRecall()
        End If
    End Sub

    ''' <summary>
    ''' Loads more recall entries by raising recallLevel and refreshing. It is guarded by
    ''' barcodeFlag in the same way as every other handler here.
    ''' </summary>
    Private Sub btnRecallMore_Click(sender As Object, e As EventArgs) Handles btnRecallMore.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then showBarcodeError()
        Else
            ' Each press adds exactly one, so a starting value of 0 becomes 1, then 2 on the next
            ' press. No handler here lowers it again.
            recallLevel += 1
            ' The refresh follows the increment so that the panel is rebuilt after recallLevel has
            ' its new value.
            doRefresh_Recall()
        End If
    End Sub

#End Region

End Class
