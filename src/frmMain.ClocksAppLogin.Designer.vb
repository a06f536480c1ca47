Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClocksApp As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseClocksApp As System.Windows.Forms.Button
    Friend WithEvents btnClocks_9 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_8 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_7 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_6 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_5 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_4 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_3 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_2 As System.Windows.Forms.Button
    Friend WithEvents btnClocks_1 As System.Windows.Forms.Button
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents btnClocks_out As System.Windows.Forms.Button
    Friend WithEvents btnClocks_in As System.Windows.Forms.Button
    Friend WithEvents btnClocks_0 As System.Windows.Forms.Button
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents lnkGoClocksApp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLoginClocksApp As System.Windows.Forms.Button
    Friend WithEvents t_appPasscode As System.Windows.Forms.TextBox
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents t_appID As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents t_branchCode As System.Windows.Forms.TextBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents lblClocksStars As System.Windows.Forms.Label
    Friend WithEvents pnlClocksLoggedIn As System.Windows.Forms.Panel
    Friend WithEvents btnLogoutClocksApp As System.Windows.Forms.Button
    Friend WithEvents lblAppID As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents pnlClocksLogin As System.Windows.Forms.Panel
    Friend WithEvents btnClocks_clear As System.Windows.Forms.Button
    Friend WithEvents btnWastage As System.Windows.Forms.Button
    Friend WithEvents btnHurry As System.Windows.Forms.Button
    Friend WithEvents btn5Append As System.Windows.Forms.Button
    Friend WithEvents btn4Append As System.Windows.Forms.Button
    Friend WithEvents btn3Append As System.Windows.Forms.Button
    Friend WithEvents customize_btn_decimal As System.Windows.Forms.Button
    Friend WithEvents btnUnion As System.Windows.Forms.Button
    Friend WithEvents btnUnion_2 As System.Windows.Forms.Button
    Friend WithEvents btn7Append As System.Windows.Forms.Button
    Friend WithEvents btn6Append As System.Windows.Forms.Button
    Friend WithEvents btnJCB_2 As System.Windows.Forms.Button
    Friend WithEvents btnDiners_2 As System.Windows.Forms.Button
    Friend WithEvents btnMulitpay_2 As System.Windows.Forms.Button
    Friend WithEvents tbl151 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents tbl152 As System.Windows.Forms.Button

End Class
