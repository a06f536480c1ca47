Imports System.Windows.Forms
Imports JALRATIX.Common

''' <summary>
''' The customer display, switched on in POS settings: shown at the next login, it follows the
''' order's total after a discount and on the pay-table screen.
''' </summary>
Public Class CustomerDisplayTests

    ''' <summary>
    ''' Switches the customer display on through POS settings, logs out and back in, then checks
    ''' that the display window copies the total the till shows. display finds the window only while
    ''' it is visible and expects at most one such window. openTable waits for the floor to show
    ''' table 12 in the expected colour before touching it. The Finally switches the option off both
    ''' in the options table and in the cached options, so later tests start without the display.
    ''' </summary>
    Private Shared Function display() As Form
        Return Application.OpenForms.Cast(Of Form)().SingleOrDefault(Function(f) f.Name = "frmCustomerDisplay" AndAlso f.Visible)
    End Function

    ''' <summary>Touches table 12 once the floor shows it free (grey) or taken (blue).</summary>
    Private Shared Sub openTable(ByVal main As Form, ByVal taken As Boolean)
        Dim table As Control = control(main, "tbl12")
        ' And evaluates both sides on every poll. Waiting for the colour avoids touching the table
        ' before the floor has refreshed after the last order.
        StartLoginTests.waitFor(Function() control(main, "xPanel_Floor").Visible And table.BackColor = If(taken, Drawing.Color.FromArgb(0, 173, 238), Drawing.Color.FromArgb(51, 51, 51)))
        click(main, "tbl12")
    End Sub

    <Fact>
    Public Sub TheDisplayShowsTheTotalAfterADiscountAndOnThePayTableScreen()
        Dim main = startProgram()
        Try
            login(main, "1234")
            StartLoginTests.answer("frmOptions", Sub(f)
                                                     CType(CType(control(f, "pgOptions"), PropertyGrid).SelectedObject, JALRATIX.DTO.SimplyTouchForTakeaway.optionsDTO).customerDisplayProperty = 1
                                                     click(f, "btnSave")
                                                 End Sub)
            click(main, "btnPOSSettings", "btnLogoutFromFloor")
            ' The setting takes effect at the next login: no display after logging out, one after
            ' logging in again.
            Assert.Null(display())
            login(main, "1234")
            Assert.NotNull(display())

            openTable(main, False)
            click(main, "btn_2_covers", "btn_pro_1", "btnAddDiscount", "btn10_Discount", "btnOK_Discount")
            Assert.Equal("$4.05", control(main, "lblTotal").Text)
            Assert.Equal("$4.05", control(display(), "lblTotal").Text)

            click(main, "btn_pro_2", "btnAccount_2")
            openTable(main, True)
            click(main, "btn_show_pay", "btnPayTableOrder")
            ' A second product was added to the table, so the pay screen's total must differ from
            ' 4.05, and the display must follow the new figure.
            Assert.NotEqual("$4.05", control(main, "txtTotal_2").Text)
            Assert.Equal(control(main, "txtTotal_2").Text, control(display(), "lblTotal").Text)
        Finally
            StartLoginTests.sql("update options set customerDisplay = 0; select 1")
            Constants.optionsDTO.customerDisplayProperty = 0
            If display() IsNot Nothing Then display().Close()
            main.Dispose()
        End Try
    End Sub
End Class
