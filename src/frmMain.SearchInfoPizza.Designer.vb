Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn20Cents As System.Windows.Forms.PictureBox
    Friend WithEvents btn50Cents As System.Windows.Forms.PictureBox
    Friend WithEvents btn1Dollar As System.Windows.Forms.PictureBox
    Friend WithEvents btn2Dollars As System.Windows.Forms.PictureBox

    Friend WithEvents xPanel_Search As System.Windows.Forms.Panel
    Friend WithEvents btnCloseSearch As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1_Search As System.Windows.Forms.Panel
    Friend WithEvents lbl5_customer_Search As System.Windows.Forms.Label
    Friend WithEvents lbl4_customer_Search As System.Windows.Forms.Label
    Friend WithEvents lbl3_customer_Search As System.Windows.Forms.Label
    Friend WithEvents lbl2_customer_Search As System.Windows.Forms.Label
    Friend WithEvents lbl1_customer_Search As System.Windows.Forms.Label
    Friend WithEvents dg_Search As System.Windows.Forms.DataGridView
    Friend WithEvents btnSelect_Search As System.Windows.Forms.Button
    Friend WithEvents btnDeleteOrder_Search As System.Windows.Forms.Button

    Friend WithEvents xPanel_Information As System.Windows.Forms.Panel
    Friend WithEvents inner_Information As System.Windows.Forms.Panel
    Friend WithEvents btnCloseInformation As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInformation As System.Windows.Forms.Label
    Friend WithEvents xPanel_Pizza As System.Windows.Forms.Panel
    Friend WithEvents inner_Pizza As System.Windows.Forms.Panel
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents t_product_CustomPizza As System.Windows.Forms.Label
    Friend WithEvents btnFree_CustomPizza As System.Windows.Forms.Button
    Friend WithEvents lblTotal_CustomPizza As System.Windows.Forms.TextBox
    Friend WithEvents lblHalf_CustomPizza As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents lblOriginal_CustomPizza As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents t_picture_CustomPizza As System.Windows.Forms.PictureBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents t_notes_CustomPizza As System.Windows.Forms.TextBox
    Friend WithEvents lblExtraCharges_CustomPizza As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Panel1_CustomPizza As System.Windows.Forms.Panel
    Friend WithEvents Panel2_CustomPizza As System.Windows.Forms.Panel
    Friend WithEvents rd5_CustomPizza As System.Windows.Forms.CheckBox
    Friend WithEvents rd4_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents rd1_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents rd2_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents rd3_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancel_CustomPizza As System.Windows.Forms.Button
    Friend WithEvents btnOK_CustomPizza As System.Windows.Forms.Button
    Friend WithEvents rd9_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents rd10_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents rd8_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents rd7_CustomPizza As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1_CustomPizza As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents chk_topping_CustomPizza_25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_24 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_23 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_22 As System.Windows.Forms.CheckBox
End Class
