' Keeps a running extra-charge total for the custom pizza screen as any of 25 topping checkboxes
' is ticked or cleared. One handler serves every checkbox. It reads a price from the focused
' checkbox's Name, adds or subtracts it from the number held in lblExtraCharges_CustomPizza, and
' then rewrites that label as currency. The label is the only state carried between calls, so its
' text must stay numeric for the next event. While barcodeFlag is 1, the handler does no pricing
' and may report a barcode error instead.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports JALRATIX.Common
Imports JALRATIX.Common.Constants
Imports JALRATIX.Common.ELRODEXSecurity
Imports TYRO.IntegApplication
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Management
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports JALRATIX.Common.BackUpManager

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every one of the 25 checkboxes, listed here in no particular order. The sender
    ''' argument is never read, so the checkbox to price is found through focus instead.
    ''' </summary>
    Private Sub all_additional_CustomPizza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_additional_CustomPizza_1.CheckedChanged, chk_additional_CustomPizza_9.CheckedChanged, _
                        chk_additional_CustomPizza_8.CheckedChanged, chk_additional_CustomPizza_7.CheckedChanged, chk_additional_CustomPizza_6.CheckedChanged, _
                        chk_additional_CustomPizza_5.CheckedChanged, chk_additional_CustomPizza_4.CheckedChanged, chk_additional_CustomPizza_3.CheckedChanged, _
                        chk_additional_CustomPizza_2.CheckedChanged, chk_additional_CustomPizza_25.CheckedChanged, chk_additional_CustomPizza_24.CheckedChanged, _
                        chk_additional_CustomPizza_23.CheckedChanged, chk_additional_CustomPizza_22.CheckedChanged, chk_additional_CustomPizza_21.CheckedChanged, _
                        chk_additional_CustomPizza_20.CheckedChanged, chk_additional_CustomPizza_19.CheckedChanged, chk_additional_CustomPizza_18.CheckedChanged, _
                        chk_additional_CustomPizza_17.CheckedChanged, chk_additional_CustomPizza_16.CheckedChanged, chk_additional_CustomPizza_15.CheckedChanged, _
                        chk_additional_CustomPizza_14.CheckedChanged, chk_additional_CustomPizza_13.CheckedChanged, chk_additional_CustomPizza_12.CheckedChanged, _
                        chk_additional_CustomPizza_11.CheckedChanged, chk_additional_CustomPizza_10.CheckedChanged

        ' A barcodeFlag of 1 stops the handler before any total changes. When enterKeyPressed also
        ' returns 1, the barcode error is shown. Either way, a checkbox change that happens during
        ' barcode entry leaves the label exactly as it was.
        If barcodeFlag = 1 Then

            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If

            Exit Sub
        End If

        ' ToUpper makes the business-name match ignore case, so a name containing that word in any
        ' casing disables the three rd*_CustomPizza radio buttons. This runs on every checkbox
        ' change, before pricing, and nothing in this handler enables them again.
        If invoiceDTO.t_businessNameProperty.ToUpper().Contains("BELLAVISTA") Then
            rd1_CustomPizza.Enabled = False
            rd2_CustomPizza.Enabled = False
            rd3_CustomPizza.Enabled = False
        End If

        ' Holds the price of the one checkbox being handled. It stays 0 when none of the 25 boxes
        ' has focus, and in that case every block below is skipped.
        Dim price As Double

        ' Only the focused checkbox is priced. At most one control can have focus, so at most one
        ' of the 25 blocks runs. A Checked change made from code to a box without focus leaves the
        ' total untouched.
        If chk_additional_CustomPizza_1.Focused Then

            ' The price comes from the control's Name, converted implicitly from String to Double.
            ' Each checkbox's Name must therefore be numeric text such as 1.5. A non-numeric Name
            ' makes this conversion throw before the label is touched.
            price = chk_additional_CustomPizza_1.Name

            ' Because one operand is a String and the other a Double, the label text is converted
            ' to a number and added rather than concatenated. For example, a label of 2 and a Name
            ' of 1.5 give 3.5 when the box is checked, before the final formatting.
            If chk_additional_CustomPizza_1.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                ' Clearing the box subtracts the same amount it added, so checking and then
                ' clearing one box returns the total to where it started (2 + 1.5 - 1.5 = 2).
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        ' Same pattern as the block above, applied to checkbox 2. Blocks 3 to 25 repeat it and
        ' differ only in the control they test.
        If chk_additional_CustomPizza_2.Focused Then

            price = chk_additional_CustomPizza_2.Name

            If chk_additional_CustomPizza_2.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_3.Focused Then

            price = chk_additional_CustomPizza_3.Name

            If chk_additional_CustomPizza_3.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_4.Focused Then

            price = chk_additional_CustomPizza_4.Name

            If chk_additional_CustomPizza_4.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_5.Focused Then

            price = chk_additional_CustomPizza_5.Name

            If chk_additional_CustomPizza_5.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_6.Focused Then

            price = chk_additional_CustomPizza_6.Name

            If chk_additional_CustomPizza_6.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_7.Focused Then

            price = chk_additional_CustomPizza_7.Name

            If chk_additional_CustomPizza_7.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_8.Focused Then

            price = chk_additional_CustomPizza_8.Name

            If chk_additional_CustomPizza_8.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_9.Focused Then

            price = chk_additional_CustomPizza_9.Name

            If chk_additional_CustomPizza_9.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_10.Focused Then

            price = chk_additional_CustomPizza_10.Name

            If chk_additional_CustomPizza_10.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_11.Focused Then

            price = chk_additional_CustomPizza_11.Name

            If chk_additional_CustomPizza_11.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_12.Focused Then

            price = chk_additional_CustomPizza_12.Name

            If chk_additional_CustomPizza_12.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_13.Focused Then

            price = chk_additional_CustomPizza_13.Name

            If chk_additional_CustomPizza_13.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_14.Focused Then

            price = chk_additional_CustomPizza_14.Name

            If chk_additional_CustomPizza_14.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_15.Focused Then

            price = chk_additional_CustomPizza_15.Name

            If chk_additional_CustomPizza_15.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_16.Focused Then

            price = chk_additional_CustomPizza_16.Name

            If chk_additional_CustomPizza_16.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_17.Focused Then

            price = chk_additional_CustomPizza_17.Name

            If chk_additional_CustomPizza_17.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_18.Focused Then

            price = chk_additional_CustomPizza_18.Name

            If chk_additional_CustomPizza_18.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_19.Focused Then

            price = chk_additional_CustomPizza_19.Name

            If chk_additional_CustomPizza_19.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_20.Focused Then

            price = chk_additional_CustomPizza_20.Name

            If chk_additional_CustomPizza_20.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_21.Focused Then

            price = chk_additional_CustomPizza_21.Name

            If chk_additional_CustomPizza_21.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_22.Focused Then

            price = chk_additional_CustomPizza_22.Name

            If chk_additional_CustomPizza_22.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_23.Focused Then

            price = chk_additional_CustomPizza_23.Name

            If chk_additional_CustomPizza_23.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        If chk_additional_CustomPizza_24.Focused Then

            price = chk_additional_CustomPizza_24.Name

            If chk_additional_CustomPizza_24.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        ' Last block in the chain. A new checkbox needs both a block like this and an entry in the
        ' Handles list; without both, its changes are never priced.
        If chk_additional_CustomPizza_25.Focused Then

            price = chk_additional_CustomPizza_25.Name

            If chk_additional_CustomPizza_25.Checked Then
                lblExtraCharges_CustomPizza.Text += price
            Else
                lblExtraCharges_CustomPizza.Text -= price
            End If

        End If

        ' Rewrites the running total in the current culture's currency format with two decimals.
        ' This formatted text is what the next call reads back as its starting total.
        lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))

    End Sub

End Class
