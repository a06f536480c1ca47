Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The splash shows until frmMain_Load hides it. The database settings come from the
        ''' registry before frmMain is made, since its DAO fields take the connection string then.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Global.JALRATIX.frmStartup.Show()
            Using settings As New Global.JALRATIX.frmMain
                settings.checkClientOrServer()
            End Using
        End Sub

    End Class

End Namespace
