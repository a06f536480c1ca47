Namespace Common
Public Class Enums

    ''' <summary>
    ''' Staff roles as stored in staff.t_admin and held in Constants.isAdmin. Only Manager (1)
    ''' sees every order; 0, 2 and 3 are the restricted roles (orderDAOImpl.UpdateCoversReprint.vb searchReprint).
    ''' </summary>
    Public Enum User
        Staff = 0
        Manager = 1
        StaffWithAllowRights = 2
        NoSale = 3
        ShiftManager = 4
    End Enum

    ''' <summary>
    ''' Constants.restType: 0 is the till that takes table payments; 1 to 3 are the registry
    ''' isMobile modes without cash buttons (frmMain.setTableOrTakeaway).
    ''' </summary>
    Public Enum RestType
        Table = 0
    End Enum

End Class
End Namespace
