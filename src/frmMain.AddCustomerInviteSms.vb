' Declares the main form's controls and one background worker as Friend WithEvents fields, and has
' no logic of its own. Because every field is WithEvents, any method whose Handles clause names
' one of them is attached to that field's events, and assigning a different object to the field
' moves those handlers to the new object. Friend access lets any code in the same assembly reach
' these controls directly.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Components and Controls"

    Friend WithEvents btnPrintOrder_1_OnlineLogs As System.Windows.Forms.Button
    Friend WithEvents btnSwitch As System.Windows.Forms.Button
    ''' <summary>
    ''' The DoWork event runs on a thread-pool thread, so its handler must not touch the form's
    ''' controls directly. ProgressChanged and RunWorkerCompleted are raised on the UI thread when
    ''' the worker is started from the UI thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnAddNewCustomer As System.Windows.Forms.Button
    Friend WithEvents xPanel_AddCustomer As System.Windows.Forms.Panel
    Friend WithEvents inner_AddCustomer As System.Windows.Forms.Panel
    Friend WithEvents btnCancelAddCustomer As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents btnDoAddNewCustomer As System.Windows.Forms.Button
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents t_company As System.Windows.Forms.TextBox
    Friend WithEvents t_salut As System.Windows.Forms.TextBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents t_loyaltyID As System.Windows.Forms.TextBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents t_add1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents t_city_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents t_loyaltyDiscount As System.Windows.Forms.TextBox
    Friend WithEvents t_nameNewCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents t_surname As System.Windows.Forms.TextBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents t_mobile As System.Windows.Forms.TextBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents t_phone As System.Windows.Forms.TextBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents t_email As System.Windows.Forms.TextBox
    Friend WithEvents t_isDeliveryNow As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A LinkLabel reports a click on its link through LinkClicked, so a handler bound only to
    ''' Click will not receive the link's LinkArgs.
    ''' </summary>
    Friend WithEvents lnkCustomerStatement As System.Windows.Forms.LinkLabel
    Friend WithEvents btnInviteSMS As System.Windows.Forms.Button
    Friend WithEvents xPanel_InviteSMS As System.Windows.Forms.Panel
    Friend WithEvents inner_InviteSMS As System.Windows.Forms.Panel
    Friend WithEvents lblInviteNumber As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ten digit buttons are separate fields rather than an array, so one shared handler must
    ''' name each field in its Handles clause or be attached to each with AddHandler.
    ''' </summary>
    Friend WithEvents btn_Invite_7 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_8 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_9 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_4 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_5 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_6 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_1 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_2 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_3 As System.Windows.Forms.Button
    Friend WithEvents btn_Invite_0 As System.Windows.Forms.Button
#End Region

End Class
