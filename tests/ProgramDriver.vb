Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the program as a person would: frmMain made by the start (My.MyApplication: Startup, then
''' OnCreateMainForm) against test.sh's stand-ins, its controls found by name and clicked.
''' </summary>
Public Module ProgramDriver
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Function startProgram() As JALRATIX.frmMain
        Dim appType As Type = GetType(JALRATIX.frmMain).Assembly.GetType("JALRATIX.My.MyApplication", True)
        Dim app As Object = Activator.CreateInstance(appType, True)
        appType.GetMethod("MyApplication_Startup", Flags).Invoke(app, New Object() {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {}))})
        appType.GetMethod("OnCreateMainForm", Flags).Invoke(app, Nothing)
        Dim main As JALRATIX.frmMain = CType(appType.GetProperty("MainForm", Flags).GetValue(app), JALRATIX.frmMain)
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Types the passcode on the login keypad and presses Login.</summary>
    Public Sub login(ByVal main As Form, ByVal passcode As String)
        For Each digit As Char In passcode
            click(main, "btn_" & digit & "_Login_New")
        Next
        click(main, "btnLogin_Login_New")
    End Sub

    Public Function control(ByVal form As Object, ByVal name As String) As Control
        Return CType(form.GetType().GetProperty(name, Flags).GetValue(form), Control)
    End Function

    Public Sub click(ByVal form As Object, ByVal ParamArray names As String())
        For Each n As String In names
            CType(control(form, n), Button).PerformClick()
            Application.DoEvents()
        Next
    End Sub
End Module
