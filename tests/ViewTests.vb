Imports System.Windows.Forms

Public Class ViewTests

    Private Shared Function ctl(ByVal form As Form, ByVal name As String) As Control
        ' Searches every level of nested controls and returns the first match; a missing name
        ' throws when indexing the empty array.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub click(ByVal button As Control)
        ' Invokes Control's protected OnClick through reflection, raising Click even though the
        ' form is never shown.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LoginPadMasksEachDigitAndClearEmptiesIt()
        Dim f As New frmMain
        For Each d In "2580"
            click(ctl(f, "btn_" & d & "_Login_New"))
        Next
        Assert.Equal("****", ctl(f, "lblNumberEntered_Login_New").Text)
        ' The digit keys sit directly on Panel1_Login_New.
        Assert.Same(ctl(f, "Panel1_Login_New"), ctl(f, "btn_0_Login_New").Parent)
        click(ctl(f, "btnClear_Login_New"))
        Assert.Equal("", ctl(f, "lblNumberEntered_Login_New").Text)
    End Sub

    <Fact>
    Public Sub CustomerSearchKeyboardTypesTheKeysPressed()
        Dim f As New frmMain
        ' Only direct children of inner_Customer are searched. Keys are then picked by caption,
        ' and Single fails if a caption is missing or repeated.
        Dim keys = ctl(f, "inner_Customer").Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("customer_Button")).ToList()
        For Each k In {"B", "O", "B", "SPACE", "7"}
            click(keys.Single(Function(b) b.Text = k))
        Next
        ' The SPACE key types a space between the letters and the digit.
        Assert.Equal("BOB 7", ctl(f, "t_search_customer").Text)
    End Sub

    ''' <summary>Logs in and opens bar tab 'table', its name and number typed on the tab panel's keys.</summary>
    Private Shared Function openTab(ByVal table As String, ByVal name As String, ByVal number As String) As JALRATIX.frmMain
        Dim main = startProgram()
        login(main, "1234")
        ProgramDriver.click(main, "btn5", "tbl" & table)
        ' Each space-separated word is a key name, such as Backspace or SPACE, clicked as btnKey_
        ' plus that word.
        For Each k In name.Split(" "c)
            ProgramDriver.click(main, "btnKey_" & k)
        Next
        ' Focusing the number box first sends the key clicks that follow to it instead of the
        ' name.
        control(main, "t_number").Focus()
        For Each k In number
            ProgramDriver.click(main, "btnKey_" & k)
        Next
        ProgramDriver.click(main, "btnCovers_2", "btnGo")
        Return main
    End Function

    <Fact>
    Public Sub TabIsNamedAndNumberedOnTheScreenKeysAlone()
        ' J, O, X are typed, Backspace drops the X, SPACE adds a space, and Z, 9 finish it: 'JO
        ' Z9'.
        Dim main = openTab("108", "J O X Backspace SPACE Z 9", "42")
        ' Reads a field of any visibility, static or instance, by name through reflection.
        Dim field = Function(n As String) main.GetType().GetField(n, Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(main)
        Assert.Equal("JO Z9", field("tapName"))
        Assert.Equal("42", field("tapNumber"))
        Assert.Equal("TABLE: 108", control(main, "btnSelectTable").Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PosSettingsOpenFromTheFloorAndGoBackToIt()
        Dim main = startProgram()
        login(main, "1234")
        Dim floor = control(main, "xPanel_Floor")
        Dim floorShownUnder As Boolean = True
        ' Records whether the floor was visible while the options form was open, then closes that
        ' form.
        StartLoginTests.answer("frmOptions", Sub(f)
                                                 floorShownUnder = floor.Visible
                                                 f.Close()
                                             End Sub)
        ProgramDriver.click(main, "btnPOSSettings")
        Assert.Same(floor, control(main, "btnPOSSettings").Parent)
        ' The floor must be hidden under the options form and shown again once it closes.
        Assert.False(floorShownUnder)
        Assert.True(floor.Visible)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub MessageFromTheDeliveryOptionShowsWholeInFrontOfIt()
        Dim main = openTab("109", "A", "1")
        ProgramDriver.click(main, "btnDelivery")
        Dim delivery = control(main, "inner_Delivery")
        ' Choosing Delivery relabels a field as Suburb:. Only the second address line is filled,
        ' so saving must ask for the first.
        delivery.Controls.OfType(Of RadioButton)().Single(Function(r) r.Text = "Delivery").Checked = True
        Assert.Equal("Suburb:", control(main, "Label3_delivery").Text)
        control(main, "t_address2_delivery").Text = "5 HIGH STREET"
        ProgramDriver.click(main, "Button105")
        Dim info = CType(control(main, "lblInformation"), Label)
        Assert.StartsWith("First line must be entered", info.Text)
        ' The message must fit the label, measured with the label's own font, so none of it is
        ' clipped.
        Dim needed = TextRenderer.MeasureText(info.Text, info.Font)
        Assert.True(needed.Width <= info.Width And needed.Height <= info.Height, needed.ToString())
        Dim middle = delivery.PointToScreen(New Drawing.Point(delivery.Width \ 2, delivery.Height \ 2))
        ' GetChildAtPoint checks only main's direct children, so the information panel must lie on
        ' top at the centre of the delivery panel.
        Assert.Same(control(main, "xPanel_Information"), main.GetChildAtPoint(main.PointToClient(middle)))
        main.Dispose()
    End Sub
End Class
