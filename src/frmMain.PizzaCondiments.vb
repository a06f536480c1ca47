' Keeps a running extra-charge total for the custom pizza as 25 condiment check boxes are ticked
' and cleared, all wired to one CheckedChanged handler. A pending barcode scan, marked by
' barcodeFlag, is dealt with first, and then the handler calls itself to price the change. For an
' ordinary change, only the box that holds keyboard focus is priced: its Name is read as a number
' and added to or taken from the total. The label lblExtraCharges_CustomPizza is the only store of
' that total, so each call reads the last value back, adjusts it and writes it again in currency
' format.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports JALRATIX.dsElrodex
Imports JALRATIX.Common

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every condiment box. sender and e are passed on unchanged when the handler calls
    ''' itself, and are not otherwise read.
    ''' </summary>
    Private Sub all_condiments_CustomPizza_CheckedChanged(sender As Object, e As EventArgs) Handles chk_condiments_CustomPizza_1.CheckedChanged, chk_condiments_CustomPizza_2.CheckedChanged, chk_condiments_CustomPizza_3.CheckedChanged, chk_condiments_CustomPizza_4.CheckedChanged, chk_condiments_CustomPizza_5.CheckedChanged, chk_condiments_CustomPizza_6.CheckedChanged, chk_condiments_CustomPizza_7.CheckedChanged, chk_condiments_CustomPizza_8.CheckedChanged, chk_condiments_CustomPizza_9.CheckedChanged, chk_condiments_CustomPizza_10.CheckedChanged, chk_condiments_CustomPizza_11.CheckedChanged, chk_condiments_CustomPizza_12.CheckedChanged, chk_condiments_CustomPizza_13.CheckedChanged, chk_condiments_CustomPizza_14.CheckedChanged, chk_condiments_CustomPizza_15.CheckedChanged, chk_condiments_CustomPizza_16.CheckedChanged, chk_condiments_CustomPizza_17.CheckedChanged, chk_condiments_CustomPizza_18.CheckedChanged, chk_condiments_CustomPizza_19.CheckedChanged, chk_condiments_CustomPizza_20.CheckedChanged, chk_condiments_CustomPizza_21.CheckedChanged, chk_condiments_CustomPizza_22.CheckedChanged, chk_condiments_CustomPizza_23.CheckedChanged, chk_condiments_CustomPizza_24.CheckedChanged, chk_condiments_CustomPizza_25.CheckedChanged
        ' When barcodeFlag is 1 the scan is handled first. The box's Checked state has already
        ' changed by the time CheckedChanged fires, and enterKeyPressed clears the flag, so the
        ' second run prices this change as any other.
        If barcodeFlag = 1 Then
            ' Only a return of exactly 1 shows the barcode error. Any other return skips the
            ' error, and the repeat call below runs either way.
            If enterKeyPressed() = 1 Then
                showBarcodeError()
            End If
            ' The repeat call is what prices the change, because this branch itself touches
            ' neither the label nor the radio buttons.
            all_condiments_CustomPizza_CheckedChanged(sender, e)
        Else

        ' This test runs on every ordinary change, not once per form. ToUpper makes the match
        ' case-insensitive, so any business name containing these letters in any case disables the
        ' three rd*_CustomPizza radio buttons. Nothing in this handler enables them again, so they
        ' stay disabled for later changes.
        If Constants.invoiceDTO.t_businessNameProperty.ToUpper().Contains("LUIGIS") Then
            rd1_CustomPizza.Enabled = False
            rd2_CustomPizza.Enabled = False
            rd3_CustomPizza.Enabled = False
        End If

        ' Focused decides which box changed, since sender is ignored. Only one control can hold
        ' focus, so at most one of the 25 blocks runs per event. A box whose Checked state is set
        ' from code while focus sits on another control is not priced and leaves the total as it
        ' was.
        If chk_condiments_CustomPizza_1.Focused = True Then
            Dim value As Double
            ' The Name property serves as the price. It is converted to Double by the implicit
            ' string conversion, so it must hold text that parses as a number in the current
            ' culture, or the conversion throws before the total changes.
            value = chk_condiments_CustomPizza_1.Name
            If chk_condiments_CustomPizza_1.Checked = True Then
                ' Text is a String and value a Double, so += adds numerically rather than joining
                ' text. The label's text is taken as a number, value is added, and the sum is
                ' written back as plain text, to be reformatted at the end of the handler.
                lblExtraCharges_CustomPizza.Text += value
            Else
                ' Clearing a box subtracts the same Name value, so checking and then unchecking a
                ' box returns the total to where it started. Nothing here keeps the total from
                ' going below zero.
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_2.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_2.Name
            If chk_condiments_CustomPizza_2.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_3.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_3.Name
            If chk_condiments_CustomPizza_3.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_4.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_4.Name
            If chk_condiments_CustomPizza_4.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_5.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_5.Name
            If chk_condiments_CustomPizza_5.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_6.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_6.Name
            If chk_condiments_CustomPizza_6.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_7.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_7.Name
            If chk_condiments_CustomPizza_7.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_8.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_8.Name
            If chk_condiments_CustomPizza_8.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_9.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_9.Name
            If chk_condiments_CustomPizza_9.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_10.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_10.Name
            If chk_condiments_CustomPizza_10.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_11.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_11.Name
            If chk_condiments_CustomPizza_11.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        ' The blocks are tested in number order, but with a single focused box the order does not
        ' affect the result.
        If chk_condiments_CustomPizza_12.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_12.Name
            If chk_condiments_CustomPizza_12.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_13.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_13.Name
            If chk_condiments_CustomPizza_13.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_14.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_14.Name
            If chk_condiments_CustomPizza_14.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_15.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_15.Name
            If chk_condiments_CustomPizza_15.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_16.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_16.Name
            If chk_condiments_CustomPizza_16.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_17.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_17.Name
            If chk_condiments_CustomPizza_17.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_18.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_18.Name
            If chk_condiments_CustomPizza_18.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_19.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_19.Name
            If chk_condiments_CustomPizza_19.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_20.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_20.Name
            If chk_condiments_CustomPizza_20.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_21.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_21.Name
            If chk_condiments_CustomPizza_21.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_22.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_22.Name
            If chk_condiments_CustomPizza_22.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_23.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_23.Name
            If chk_condiments_CustomPizza_23.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        If chk_condiments_CustomPizza_24.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_24.Name
            If chk_condiments_CustomPizza_24.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        ' This is the last block. A new condiment box needs its own copy of this pattern and an
        ' entry in the Handles list, or its ticks are never priced.
        If chk_condiments_CustomPizza_25.Focused = True Then
            Dim value As Double
            value = chk_condiments_CustomPizza_25.Name
            If chk_condiments_CustomPizza_25.Checked = True Then
                lblExtraCharges_CustomPizza.Text += value
            Else
                lblExtraCharges_CustomPizza.Text -= value
            End If
        End If

        ' Runs after every ordinary change, even when no block matched, so the label is always
        ' left in currency form. Trace: with "$2.00" shown and a focused box named "1.5" checked,
        ' the += line leaves "3.5", CDbl makes it 3.5, and {0:C} writes "$3.50" under a US
        ' culture; unchecking brings it back to "$2.00". The symbol and separators follow the
        ' current culture, and the next change must be able to read this text back as a number.
        lblExtraCharges_CustomPizza.Text = String.Format("{0:C}", CDbl(lblExtraCharges_CustomPizza.Text))
        End If
    End Sub


End Class
