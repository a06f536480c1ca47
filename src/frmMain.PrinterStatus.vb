' Polls Windows Management Instrumentation (WMI) for local printers and their queued print jobs,
' and shows the results in the main form's printer widgets. It also handles clicks on those
' widgets and on the main order buttons. checkPrinterStatus does its work in order: it hides the
' single alert, finds the first configured and displayed printer in a problem state, resets the
' eight per-printer slots through showHidePrinters, then shows each slot again for every queued
' job it finds. Shared form state ties these together: the optionsDTO printer names,
' isPrinterDisplay (0 means shown), printerNames for the labels, and barcodeFlag, which every
' click handler checks first.
Imports JALRATIX.Common
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices
Imports JALRATIX.Common.text.TextFormatter
Imports JALRATIX.Common.text.contextConstant
Imports JALRATIX.Common.text.contextConstant.PSCheckerType
Imports System.Management
Imports JALRATIX.Common.ProjectUtil

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Printer Status"

    ''' <summary>
    ''' Uses late-bound WMI objects through untyped variables, so every member access such as
    ''' pr.Name or dPrinter.TotalPages is resolved at run time. A property missing on the returned
    ''' object fails only when that line runs.
    ''' </summary>
    Sub checkPrinterStatus()
        Dim PrinterList, pr, dPrinter
        Dim strPrinterStatusTemp As String

        Dim PrintJobList, allPrinters

        ' The alert starts hidden on each pass, so it stays visible only when this pass finds a
        ' printer in a problem state.
        printerStatus_Main.Visible = False
        printerName_Main.Visible = False
        printerLink_Main.Visible = False

        strPrinterStatusTemp = String.Empty

        lblTimeNow.Text = Now.ToString("hh:mm tt")
        lblTimeNowFloor.Text = Now.ToString("hh:mm tt")

        ' The right-hand printer log is refreshed only on wide screens; below 1280 it is left as
        ' it was.
        If screenSize >= 1280 Then
            refreshPrinterLogsRight()
        End If

        ' GetObject with a winmgmts moniker returns a WMI services object, and InstancesOf
        ' enumerates every Win32_Printer on this machine.
        Dim strGetPrinters As String = "winmgmts://localhost"
        Dim WMILocator = GetObject(strGetPrinters)
        PrinterList = WMILocator.InstancesOf("win32_Printer")

        For Each pr In PrinterList
            ' In VB, And binds tighter than Or, so each line pairs one configured printer name
            ' with its own isPrinterDisplay slot (index 0 to 7 in the same order as the slots
            ' below). Names are upper-cased on both sides, so the match ignores case. The plain
            ' And/Or operators do not short-circuit, so all sixteen comparisons run for every
            ' printer.
            If pr.Name.ToString.ToUpper = optionsDTO.T_printerNameProperty.ToUpper And isPrinterDisplay(0) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.T_sentToPrinterBarProperty.ToUpper And isPrinterDisplay(1) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.T_sentToPrinterPizzaProperty.ToUpper And isPrinterDisplay(2) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.t_printerAProperty.ToUpper And isPrinterDisplay(3) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.t_printerBProperty.ToUpper And isPrinterDisplay(4) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.t_printerCProperty.ToUpper And isPrinterDisplay(5) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.t_printerDProperty.ToUpper And isPrinterDisplay(6) = 0 Or
               pr.Name.ToString.ToUpper = optionsDTO.t_printerEProperty.ToUpper And isPrinterDisplay(7) = 0 Then

                'Get printer status
                strPrinterStatusTemp = returnError(pr.PrinterStatus)

                ' Any text other than these three raises the alert, and that includes the empty
                ' string returned for an unmapped code. For example, PrinterStatus 7 becomes
                ' "Offline", the alert shows the upper-cased name with link "1+", and Exit For
                ' stops the scan, so only the first problem printer is reported.
                If strPrinterStatusTemp <> "Idle" And strPrinterStatusTemp <> "Printing" And strPrinterStatusTemp <> "Warming Up" Then
                    printerStatus_Main.Visible = True
                    printerName_Main.Visible = True
                    printerLink_Main.Visible = True
                    printerName_Main.Text = pr.Name.ToString.ToUpper
                    printerLink_Main.Text = "1+"
                    Exit For
                End If

            End If
        Next

        ' The slots must be reset before the job loop. The loop below only turns slots on, so a
        ' slot whose jobs have cleared would otherwise stay visible.
        showHidePrinters()


        'Check printer jobs
        Dim WMIAllLocator = GetObject("winmgmts:")
        ' Each Win32_PrintJob's Name has the form "printer, job id", which is why the printer part
        ' is cut off at the first comma below.
        allPrinters = WMIAllLocator.InstancesOf("Win32_PrintJob")

        For Each dPrinter In allPrinters
            Dim printerName As String = String.Empty
            ' For example, "KITCHEN, 12" becomes "KITCHEN", which can then be compared with the
            ' upper-cased configured names.
            printerName = dPrinter.Name.ToString.ToUpper

            ' An empty or blank name, or one with no comma, is used as it is and matches a slot
            ' only if a configured name is the same.
            If printerName.Trim.Length > 0 Then

                If printerName.Contains(",") Then
                    printerName = printerName.Substring(0, printerName.IndexOf(","))
                End If

            End If

            ' Slot 1 shows for any queued job on the main printer. With several jobs on one
            ' printer, the last job enumerated sets the link text, e.g. TotalPages 3 gives "3+".
            ' The offline image is set whenever a job exists, whatever the printer's state.
            If printerName = optionsDTO.T_printerNameProperty.ToUpper And isPrinterDisplay(0) = 0 Then
                printerStatus1.Image = My.Resources.printerOffline
                printerStatusLink1.Text = dPrinter.TotalPages & "+"
                printerStatus1.Visible = True
                printerStatusName1.Visible = True
                printerStatusLink1.Visible = True
                printerStatusName1.Text = printerNames(0).ToString
            End If

            ' Slot 2 follows the same steps for the T_sentToPrinterBarProperty printer and index
            ' 1.
            If printerName = optionsDTO.T_sentToPrinterBarProperty.ToUpper And isPrinterDisplay(1) = 0 Then
                printerStatus2.Image = My.Resources.printerOffline
                printerStatusLink2.Text = dPrinter.TotalPages & "+"
                printerStatus2.Visible = True
                printerStatusName2.Visible = True
                printerStatusLink2.Visible = True
                printerStatusName2.Text = printerNames(1).ToString
            End If

            ' Slot 3 follows the same steps for the T_sentToPrinterPizzaProperty printer and index
            ' 2.
            If printerName = optionsDTO.T_sentToPrinterPizzaProperty.ToUpper And isPrinterDisplay(2) = 0 Then
                printerStatus3.Image = My.Resources.printerOffline
                printerStatusLink3.Text = dPrinter.TotalPages & "+"
                printerStatus3.Visible = True
                printerStatusName3.Visible = True
                printerStatusLink3.Visible = True
                printerStatusName3.Text = printerNames(2).ToString
            End If

            ' Slots 4 to 8 repeat the same steps for t_printerA to t_printerE and indexes 3 to 7.
            If printerName = optionsDTO.t_printerAProperty.ToUpper And isPrinterDisplay(3) = 0 Then
                printerStatus4.Image = My.Resources.printerOffline
                printerStatusLink4.Text = dPrinter.TotalPages & "+"
                printerStatus4.Visible = True
                printerStatusName4.Visible = True
                printerStatusLink4.Visible = True
                printerStatusName4.Text = printerNames(3).ToString
            End If

            If printerName = optionsDTO.t_printerBProperty.ToUpper And isPrinterDisplay(4) = 0 Then
                printerStatus5.Image = My.Resources.printerOffline
                printerStatusLink5.Text = dPrinter.TotalPages & "+"
                printerStatus5.Visible = True
                printerStatusName5.Visible = True
                printerStatusLink5.Visible = True
                printerStatusName5.Text = printerNames(4).ToString
            End If

            If printerName = optionsDTO.t_printerCProperty.ToUpper And isPrinterDisplay(5) = 0 Then
                printerStatus6.Image = My.Resources.printerOffline
                printerStatusLink6.Text = dPrinter.TotalPages & "+"
                printerStatus6.Visible = True
                printerStatusName6.Visible = True
                printerStatusLink6.Visible = True
                printerStatusName6.Text = printerNames(5).ToString
            End If

            If printerName = optionsDTO.t_printerDProperty.ToUpper And isPrinterDisplay(6) = 0 Then
                printerStatus7.Image = My.Resources.printerOffline
                printerStatusLink7.Text = dPrinter.TotalPages & "+"
                printerStatus7.Visible = True
                printerStatusName7.Visible = True
                printerStatusLink7.Visible = True
                printerStatusName7.Text = printerNames(6).ToString
            End If

            If printerName = optionsDTO.t_printerEProperty.ToUpper And isPrinterDisplay(7) = 0 Then
                printerStatus8.Image = My.Resources.printerOffline
                printerStatusLink8.Text = dPrinter.TotalPages & "+"
                printerStatus8.Visible = True
                printerStatusName8.Visible = True
                printerStatusLink8.Visible = True
                printerStatusName8.Text = printerNames(7).ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object. Select Case on a String compares exact
    ''' text, so a numeric status such as 4 is converted to "4" and matches. Any value outside "1"
    ''' to "18", such as "0" or "19", leaves the result as the empty string.
    ''' </summary>
    Function returnError(ByVal errorID As String)
        Dim strPrinterStatus = String.Empty

        ' The labels "Idle", "Printing" and "Warming Up" must stay spelled exactly as they are,
        ' because checkPrinterStatus compares against those literal strings to decide whether to
        ' raise the alert.
        Select Case errorID
            Case "1"
                strPrinterStatus = "Other"
            Case "2"
                strPrinterStatus = "Unknown"
            Case "3"
                strPrinterStatus = "Idle"
            Case "4"
                strPrinterStatus = "Printing"
            Case "5"
                strPrinterStatus = "Warming Up"
            Case "6"
                strPrinterStatus = "Stopped Printing"
            Case "7"
                strPrinterStatus = "Offline"
            Case "8"
                strPrinterStatus = "Paused"
            Case "9"
                strPrinterStatus = "Error"
            Case "10"
                strPrinterStatus = "Busy"
            Case "11"
                strPrinterStatus = "Not Available"
            Case "12"
                strPrinterStatus = "Waiting"
            Case "13"
                strPrinterStatus = "Processing"
            Case "14"
                strPrinterStatus = "Initialization"
            Case "15"
                strPrinterStatus = "Power Save"
            Case "16"
                strPrinterStatus = "Pending Deletion"
            Case "17"
                strPrinterStatus = "I/O Active"
            Case "18"
                strPrinterStatus = "Manual Feed"
        End Select

        Return strPrinterStatus
    End Function

    ''' <summary>
    ''' Hides the image, name and link of all eight slots. Any exception is swallowed, so a failure
    ''' part-way leaves the remaining slots as they were.
    ''' </summary>
    Public Sub showHidePrinters()
        Try
            printerStatus1.Visible = False
            printerStatusName1.Visible = False
            printerStatusLink1.Visible = False

            printerStatus2.Visible = False
            printerStatusName2.Visible = False
            printerStatusLink2.Visible = False

            printerStatus3.Visible = False
            printerStatusName3.Visible = False
            printerStatusLink3.Visible = False

            printerStatus4.Visible = False
            printerStatusName4.Visible = False
            printerStatusLink4.Visible = False

            printerStatus5.Visible = False
            printerStatusName5.Visible = False
            printerStatusLink5.Visible = False

            printerStatus6.Visible = False
            printerStatusName6.Visible = False
            printerStatusLink6.Visible = False

            printerStatus7.Visible = False
            printerStatusName7.Visible = False
            printerStatusLink7.Visible = False

            printerStatus8.Visible = False
            printerStatusName8.Visible = False
            printerStatusLink8.Visible = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every click handler here applies the same barcode guard: while barcodeFlag is 1, the click
    ''' only shows the barcode error when enterKeyPressed returns 1 and otherwise does nothing. The
    ''' normal action runs only when the flag is not 1.
    ''' </summary>
    Private Sub printerStatusLink1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink1.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' The dialog opens unless the link text is exactly "0". Text set by checkPrinterStatus
            ' always ends in "+", so it never equals "0".
            If printerStatusLink1.Text <> "0" Then
                ' Sizes the cover panel to the floor panel before hiding the floor panel, so the
                ' cover fills the same area while the dialog is open.
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                ' The printer name must be set on the shared dialog instance before ShowDialog,
                ' because that property is how the dialog knows which printer's queue to show.
                frmPrinterStatus.printerName = optionsDTO.T_printerNameProperty
                frmPrinterStatus.ShowDialog()
                ' ShowDialog is modal, so the floor map reloads only after the dialog closes.
                doLoadFloorMap()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same flow as slot 1, but opens the dialog for the T_sentToPrinterBarProperty printer.
    ''' </summary>
    Private Sub printerStatusLink2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink2.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink2.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.T_sentToPrinterBarProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for the T_sentToPrinterPizzaProperty printer.
    ''' </summary>
    Private Sub printerStatusLink3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink3.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink3.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.T_sentToPrinterPizzaProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for t_printerAProperty.
    ''' </summary>
    Private Sub printerStatusLink4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink4.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink4.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.t_printerAProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for t_printerBProperty.
    ''' </summary>
    Private Sub printerStatusLink5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink5.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink5.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.t_printerBProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for t_printerCProperty.
    ''' </summary>
    Private Sub printerStatusLink6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink6.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink6.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.t_printerCProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for t_printerDProperty.
    ''' </summary>
    Private Sub printerStatusLink7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink7.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink7.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.t_printerDProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow, for t_printerEProperty.
    ''' </summary>
    Private Sub printerStatusLink8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerStatusLink8.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            If printerStatusLink8.Text <> "0" Then
                panelToHideFloor.Size = New Point(xPanel_Floor.Width, xPanel_Floor.Height)
                xPanel_Floor.Visible = False
                frmPrinterStatus.printerName = optionsDTO.t_printerEProperty
                frmPrinterStatus.ShowDialog()
                doLoadFloorMap()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the slot links, the main alert link opens no dialog. It goes back to the floor map.
    ''' </summary>
    Private Sub printerLink_Main_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles printerLink_Main.LinkClicked
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' numberOfPeople is cleared before showFloorMap runs, so the floor map starts with no
            ' party size carried over.
            numberOfPeople = 0
            showFloorMap()
        End If
    End Sub

    ''' <summary>
    ''' Runs the kitchen preview only when no barcode entry is pending, using the same guard as the
    ''' printer links.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            DoKitchenPreview()
        End If
    End Sub

#End Region

#Region "Main Buttons"

    ''' <summary>
    ''' The four main buttons share doLoadSearch and differ only in the isOrder code they set first:
    ''' 1 view, 2 reprint, 3 delete, 4 merge, going by the handler names.
    ''' </summary>
    Private Sub btnViewOrder_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewOrder_Main.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' isOrder has to be set before doLoadSearch is called, because the shared search reads
            ' it to choose its mode.
            isOrder = 1
            doLoadSearch()
        End If
    End Sub

    Private Sub btnReprintTable_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprintTable_Main.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' Code 2 is the reprint-table mode of the shared search.
            isOrder = 2
            doLoadSearch()
        End If
    End Sub

    Private Sub btnDeleteOrder_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteOrder_Main.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' Code 3 is the delete-order mode of the shared search.
            isOrder = 3
            doLoadSearch()
        End If
    End Sub

    Private Sub btnMergeOrder_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMergeOrder_Main.Click
        If barcodeFlag = 1 Then
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
        Else
            ' Code 4 is the merge-order mode. It must stay distinct from codes 1 to 3 so that
            ' doLoadSearch can tell the four buttons apart.
            isOrder = 4
            doLoadSearch()
        End If
    End Sub

#End Region

End Class
