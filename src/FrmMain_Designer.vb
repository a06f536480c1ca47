' Declares the form's controls as Friend WithEvents fields, so handler methods can bind to their
' events with Handles clauses and stay bound when a field is reassigned to a new control. The
' controls form three groups: a login area with a digit keypad, a clear button and clock-in,
' clock-out and order buttons; a cost label with a preview button; and numbered printer status
' indicators built from picture boxes, name labels and link labels.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnOrderOnline_Login_New As System.Windows.Forms.Button
    Friend WithEvents btnClockOut_Login_New As System.Windows.Forms.Button
    Friend WithEvents btnClockIn_Login_New As System.Windows.Forms.Button
    Friend WithEvents Panel2_Login_New As System.Windows.Forms.Panel
    Friend WithEvents lblLogin_Login_New As System.Windows.Forms.Label
    Friend WithEvents btnClear_Login_New As System.Windows.Forms.Button
    ''' <summary>
    ''' Each digit key is its own field, so any per-key handler must name every button it serves;
    ''' the field order has no effect on the on-screen layout.
    ''' </summary>
    Friend WithEvents btn_7_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_8_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_9_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_0_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_4_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_3_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_5_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_2_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_6_Login_New As System.Windows.Forms.Button
    Friend WithEvents btn_1_Login_New As System.Windows.Forms.Button
    ''' <summary>
    ''' These fields are declared out of numeric order, which does not matter because Visual Basic
    ''' field order does not set position or tab order.
    ''' </summary>
    Friend WithEvents printerStatus1 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus2 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus5 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus4 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus3 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus8 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus7 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatus6 As System.Windows.Forms.PictureBox
    Friend WithEvents printerStatusName1 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName2 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName8 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName7 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName6 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName5 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName4 As System.Windows.Forms.Label
    Friend WithEvents printerStatusName3 As System.Windows.Forms.Label
    ''' <summary>
    ''' LinkLabel raises LinkClicked, and WithEvents lets a handler respond to it through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents printerStatusLink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents printerStatusLink8 As System.Windows.Forms.LinkLabel
    Friend WithEvents printerStatusLink7 As System.Windows.Forms.LinkLabel
    Friend WithEvents printerStatusLink6 As System.Windows.Forms.LinkLabel
    Friend WithEvents printerStatusLink5 As System.Windows.Forms.LinkLabel
    Friend WithEvents printerStatusLink4 As System.Windows.Forms.LinkLabel

End Class
