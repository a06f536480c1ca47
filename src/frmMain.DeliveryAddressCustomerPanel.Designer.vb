Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents delivery_Button8 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button7 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button23 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button21 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button22 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button40 As System.Windows.Forms.Button
    Friend WithEvents delivery_Button41 As System.Windows.Forms.Button
    Friend WithEvents rd4_delivery As System.Windows.Forms.RadioButton
    Friend WithEvents t_address4_delivery As System.Windows.Forms.TextBox
    Friend WithEvents Label1_delivery As System.Windows.Forms.Label
    Friend WithEvents cboStaff_delivery As System.Windows.Forms.ComboBox
    Friend WithEvents lblDriver_delivery As System.Windows.Forms.Label
    Friend WithEvents Label3_delivery As System.Windows.Forms.Label
    Friend WithEvents Label2_delivery As System.Windows.Forms.Label
    Friend WithEvents rd3_delivery As System.Windows.Forms.RadioButton
    Friend WithEvents rd2_delivery As System.Windows.Forms.RadioButton
    Friend WithEvents rd1_delivery As System.Windows.Forms.RadioButton
    Friend WithEvents t_address3_delivery As System.Windows.Forms.TextBox
    Friend WithEvents t_address2_delivery As System.Windows.Forms.TextBox
    Friend WithEvents t_address1_delivery As System.Windows.Forms.TextBox
    Friend WithEvents lbl1_delivery As System.Windows.Forms.Label
    Friend WithEvents xPanel_Customer As System.Windows.Forms.Panel
    Friend WithEvents btnCancel_customer As System.Windows.Forms.Button
    Friend WithEvents btnSave_customer As System.Windows.Forms.Button
    Friend WithEvents customer_Button1 As System.Windows.Forms.Button
    Friend WithEvents customer_Button31 As System.Windows.Forms.Button
    Friend WithEvents customer_Button32 As System.Windows.Forms.Button
    Friend WithEvents customer_Button33 As System.Windows.Forms.Button
    Friend WithEvents customer_Button34 As System.Windows.Forms.Button
    Friend WithEvents customer_Button35 As System.Windows.Forms.Button
    Friend WithEvents customer_Button36 As System.Windows.Forms.Button
    Friend WithEvents customer_Button37 As System.Windows.Forms.Button
    Friend WithEvents customer_Button38 As System.Windows.Forms.Button
    Friend WithEvents customer_Button39 As System.Windows.Forms.Button
    Friend WithEvents customer_Button28 As System.Windows.Forms.Button
    Friend WithEvents customer_Button27 As System.Windows.Forms.Button
    Friend WithEvents customer_Button25 As System.Windows.Forms.Button
    Friend WithEvents customer_Button13 As System.Windows.Forms.Button
    Friend WithEvents customer_Button26 As System.Windows.Forms.Button
    Friend WithEvents customer_Button12 As System.Windows.Forms.Button
    Friend WithEvents customer_Button3 As System.Windows.Forms.Button
    Friend WithEvents customer_Button14 As System.Windows.Forms.Button
    Friend WithEvents customer_Button17 As System.Windows.Forms.Button
    Friend WithEvents customer_Button11 As System.Windows.Forms.Button
    Friend WithEvents customer_Button4 As System.Windows.Forms.Button
    Friend WithEvents customer_Button15 As System.Windows.Forms.Button
    Friend WithEvents customer_Button18 As System.Windows.Forms.Button
    Friend WithEvents customer_Button10 As System.Windows.Forms.Button

End Class
