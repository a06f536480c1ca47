Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_P2 As System.Windows.Forms.Button
    Friend WithEvents btn_P1 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_7 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_8 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_9 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_4 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_5 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_6 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_1 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_2 As System.Windows.Forms.Button
    Friend WithEvents customize_btn_3 As System.Windows.Forms.Button
    Friend WithEvents customize_btnMinus As System.Windows.Forms.Button
    Friend WithEvents customize_btnPlus As System.Windows.Forms.Button
    Friend WithEvents customize_btnDelete As System.Windows.Forms.Button
    Friend WithEvents t_qty As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents customize_t_sellingPrice As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents customize_btnCancel As System.Windows.Forms.Button
    Friend WithEvents customize_btnOK As System.Windows.Forms.Button

    Friend WithEvents customize_Button1 As Button
    Friend WithEvents customize_Button31 As Button
    Friend WithEvents customize_Button32 As Button
    Friend WithEvents customize_Button33 As Button
    Friend WithEvents customize_Button34 As Button
    Friend WithEvents customize_Button35 As Button
    Friend WithEvents customize_Button36 As Button
    Friend WithEvents customize_Button37 As Button
    Friend WithEvents customize_Button38 As Button
    Friend WithEvents customize_Button39 As Button
    Friend WithEvents customize_Button28 As Button
    Friend WithEvents customize_Button27 As Button
    Friend WithEvents customize_Button25 As Button
    Friend WithEvents customize_Button13 As Button
    Friend WithEvents customize_Button26 As Button
    Friend WithEvents customize_Button12 As Button
    Friend WithEvents customize_Button3 As Button
    Friend WithEvents customize_Button14 As Button
    Friend WithEvents customize_Button17 As Button
    Friend WithEvents customize_Button11 As Button
    Friend WithEvents customize_Button4 As Button
    Friend WithEvents customize_Button15 As Button
    Friend WithEvents customize_Button18 As Button
    Friend WithEvents customize_Button10 As Button
    Friend WithEvents customize_Button5 As Button
    Friend WithEvents customize_Button16 As Button
    Friend WithEvents customize_Button19 As Button
End Class
