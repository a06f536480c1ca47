Imports JALRATIX.Common

''' <summary>
''' Points the program at the database of test.sh's stand-ins the way the start does: frmMain's
''' checkClientOrServer reads the registry's serverIP.
''' </summary>
Public Module ProgramDatabase
    Public Sub UseProgramDatabase()
        Using form As New JALRATIX.frmMain
            form.checkClientOrServer()
        End Using
    End Sub
End Module
