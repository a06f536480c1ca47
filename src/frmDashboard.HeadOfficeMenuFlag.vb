Partial Public Class frmDashboard

    ''' <summary>
    ''' Set to 1 once checkHeadOffice has added its menu to frmBack. Shared, because frmBack keeps
    ''' its menu while dashboards are closed and opened again.
    ''' </summary>
    Public Shared isHeadOfficeMenuCreated As Integer = 0

End Class
