Imports System.Windows.Forms

Public Class ViewTests

    Private Shared Function ctl(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub click(ByVal button As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LoginPadMasksEachDigitAndClearEmptiesIt()
        Dim f As New frmMain
        For Each d In "2580"
            click(ctl(f, "btn_" & d & "_Login_New"))
        Next
        Assert.Equal("****", ctl(f, "lblNumberEntered_Login_New").Text)
        Assert.Same(ctl(f, "Panel1_Login_New"), ctl(f, "btn_0_Login_New").Parent)
        click(ctl(f, "btnClear_Login_New"))
        Assert.Equal("", ctl(f, "lblNumberEntered_Login_New").Text)
    End Sub

    <Fact>
    Public Sub CustomerSearchKeyboardTypesTheKeysPressed()
        Dim f As New frmMain
        Dim keys = ctl(f, "inner_Customer").Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("customer_Button")).ToList()
        For Each k In {"B", "O", "B", "SPACE", "7"}
            click(keys.Single(Function(b) b.Text = k))
        Next
        Assert.Equal("BOB 7", ctl(f, "t_search_customer").Text)
    End Sub
End Class
