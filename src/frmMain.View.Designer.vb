Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_0_login As System.Windows.Forms.Button
    Friend WithEvents btn_1_login As System.Windows.Forms.Button
    Friend WithEvents btn_2_login As System.Windows.Forms.Button
    Friend WithEvents btn_3_login As System.Windows.Forms.Button
    Friend WithEvents btn_4_login As System.Windows.Forms.Button
    Friend WithEvents btn_5_login As System.Windows.Forms.Button
    Friend WithEvents btn_6_login As System.Windows.Forms.Button
    Friend WithEvents btn_7_login As System.Windows.Forms.Button
    Friend WithEvents btn_8_login As System.Windows.Forms.Button
    Friend WithEvents btn_9_login As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnCancel_Login As System.Windows.Forms.Button
    Friend WithEvents lblClocksAppIDCaption As System.Windows.Forms.Label
    Friend WithEvents lblClocksPasscodeCaption As System.Windows.Forms.Label
    Friend WithEvents lblNameNewCustomerCaption As System.Windows.Forms.Label
    Friend WithEvents lblSurnameCaption As System.Windows.Forms.Label
    Friend WithEvents lblCompanyCaption As System.Windows.Forms.Label
    Friend WithEvents lblSalutCaption As System.Windows.Forms.Label
    Friend WithEvents lblMobileCaption As System.Windows.Forms.Label
    Friend WithEvents lblPhoneCaption As System.Windows.Forms.Label
    Friend WithEvents lblEmailCaption As System.Windows.Forms.Label
    Friend WithEvents lblLoyaltyIDCaption As System.Windows.Forms.Label
    Friend WithEvents lblLoyaltyDiscountCaption As System.Windows.Forms.Label
    Friend WithEvents lblAdd1Caption As System.Windows.Forms.Label
    Friend WithEvents lblCityCaption As System.Windows.Forms.Label
    Friend WithEvents lblPostcodeCaption As System.Windows.Forms.Label
    Friend WithEvents lblSuburbCaption As System.Windows.Forms.Label
    Friend WithEvents lblStreetCaption As System.Windows.Forms.Label
    Friend WithEvents lblNoCaption As System.Windows.Forms.Label
    Friend WithEvents lblTypeCaption As System.Windows.Forms.Label
    Friend WithEvents lblClocksBranchCaption As System.Windows.Forms.Label
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btnKey_A As System.Windows.Forms.Button
    Friend WithEvents btnKey_B As System.Windows.Forms.Button
    Friend WithEvents btnKey_C As System.Windows.Forms.Button
    Friend WithEvents btnKey_D As System.Windows.Forms.Button
    Friend WithEvents btnKey_E As System.Windows.Forms.Button
    Friend WithEvents btnKey_F As System.Windows.Forms.Button
    Friend WithEvents btnKey_G As System.Windows.Forms.Button
    Friend WithEvents btnKey_H As System.Windows.Forms.Button
    Friend WithEvents btnKey_I As System.Windows.Forms.Button
    Friend WithEvents btnKey_J As System.Windows.Forms.Button
    Friend WithEvents btnKey_K As System.Windows.Forms.Button
    Friend WithEvents btnKey_L As System.Windows.Forms.Button
    Friend WithEvents btnKey_M As System.Windows.Forms.Button
    Friend WithEvents btnKey_N As System.Windows.Forms.Button
    Friend WithEvents btnKey_O As System.Windows.Forms.Button
    Friend WithEvents btnKey_P As System.Windows.Forms.Button
    Friend WithEvents btnKey_Q As System.Windows.Forms.Button
    Friend WithEvents btnKey_R As System.Windows.Forms.Button
    Friend WithEvents btnKey_S As System.Windows.Forms.Button
    Friend WithEvents btnKey_T As System.Windows.Forms.Button
    Friend WithEvents btnKey_U As System.Windows.Forms.Button
    Friend WithEvents btnKey_V As System.Windows.Forms.Button
    Friend WithEvents btnKey_W As System.Windows.Forms.Button
    Friend WithEvents btnKey_X As System.Windows.Forms.Button
    Friend WithEvents btnKey_Y As System.Windows.Forms.Button
    Friend WithEvents btnKey_Z As System.Windows.Forms.Button
    Friend WithEvents btnKey_0 As System.Windows.Forms.Button
    Friend WithEvents btnKey_1 As System.Windows.Forms.Button
    Friend WithEvents btnKey_2 As System.Windows.Forms.Button
    Friend WithEvents btnKey_3 As System.Windows.Forms.Button
    Friend WithEvents btnKey_4 As System.Windows.Forms.Button
    Friend WithEvents btnKey_5 As System.Windows.Forms.Button
    Friend WithEvents btnKey_6 As System.Windows.Forms.Button
    Friend WithEvents btnKey_7 As System.Windows.Forms.Button
    Friend WithEvents btnKey_8 As System.Windows.Forms.Button
    Friend WithEvents btnKey_9 As System.Windows.Forms.Button
    Friend WithEvents btnKey_SPACE As System.Windows.Forms.Button
    Friend WithEvents btnKey_Backspace As System.Windows.Forms.Button
    Friend WithEvents btn_Other_covers As System.Windows.Forms.Button
    Friend WithEvents btnCancel_covers As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents btnSkipAll As System.Windows.Forms.Button
    Friend WithEvents btnRestart As System.Windows.Forms.Button
    Friend WithEvents btnFree As System.Windows.Forms.Button
    Friend WithEvents lnkLong As System.Windows.Forms.LinkLabel
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents tbl1 As System.Windows.Forms.Button
    Friend WithEvents tbl2 As System.Windows.Forms.Button
    Friend WithEvents tbl3 As System.Windows.Forms.Button
    Friend WithEvents tbl4 As System.Windows.Forms.Button
    Friend WithEvents tbl5 As System.Windows.Forms.Button
    Friend WithEvents tbl6 As System.Windows.Forms.Button
    Friend WithEvents tbl7 As System.Windows.Forms.Button
    Friend WithEvents tbl8 As System.Windows.Forms.Button
    Friend WithEvents tbl9 As System.Windows.Forms.Button
    Friend WithEvents tbl10 As System.Windows.Forms.Button
    Friend WithEvents tbl11 As System.Windows.Forms.Button
    Friend WithEvents tbl12 As System.Windows.Forms.Button
    Friend WithEvents tbl13 As System.Windows.Forms.Button
    Friend WithEvents tbl14 As System.Windows.Forms.Button
    Friend WithEvents tbl15 As System.Windows.Forms.Button
    Friend WithEvents tbl16 As System.Windows.Forms.Button
    Friend WithEvents tbl17 As System.Windows.Forms.Button
    Friend WithEvents tbl18 As System.Windows.Forms.Button
    Friend WithEvents tbl19 As System.Windows.Forms.Button
    Friend WithEvents tbl20 As System.Windows.Forms.Button
    Friend WithEvents tbl21 As System.Windows.Forms.Button
    Friend WithEvents tbl22 As System.Windows.Forms.Button
    Friend WithEvents tbl23 As System.Windows.Forms.Button
    Friend WithEvents tbl24 As System.Windows.Forms.Button
    Friend WithEvents tbl25 As System.Windows.Forms.Button
    Friend WithEvents tbl26 As System.Windows.Forms.Button
    Friend WithEvents tbl27 As System.Windows.Forms.Button
    Friend WithEvents tbl28 As System.Windows.Forms.Button
    Friend WithEvents tbl29 As System.Windows.Forms.Button
    Friend WithEvents tbl30 As System.Windows.Forms.Button
    Friend WithEvents tbl31 As System.Windows.Forms.Button
    Friend WithEvents tbl32 As System.Windows.Forms.Button
    Friend WithEvents tbl33 As System.Windows.Forms.Button
    Friend WithEvents tbl34 As System.Windows.Forms.Button
    Friend WithEvents tbl35 As System.Windows.Forms.Button
    Friend WithEvents tbl36 As System.Windows.Forms.Button
    Friend WithEvents tbl37 As System.Windows.Forms.Button
    Friend WithEvents tbl38 As System.Windows.Forms.Button
    Friend WithEvents tbl39 As System.Windows.Forms.Button
    Friend WithEvents tbl40 As System.Windows.Forms.Button
    Friend WithEvents tbl41 As System.Windows.Forms.Button
    Friend WithEvents tbl42 As System.Windows.Forms.Button
    Friend WithEvents tbl43 As System.Windows.Forms.Button
    Friend WithEvents tbl44 As System.Windows.Forms.Button
    Friend WithEvents tbl45 As System.Windows.Forms.Button
    Friend WithEvents tbl46 As System.Windows.Forms.Button
    Friend WithEvents tbl47 As System.Windows.Forms.Button
    Friend WithEvents tbl48 As System.Windows.Forms.Button
    Friend WithEvents tbl49 As System.Windows.Forms.Button
    Friend WithEvents tbl50 As System.Windows.Forms.Button
    Friend WithEvents tbl101 As System.Windows.Forms.Button
    Friend WithEvents tbl102 As System.Windows.Forms.Button
    Friend WithEvents tbl103 As System.Windows.Forms.Button
    Friend WithEvents tbl104 As System.Windows.Forms.Button
    Friend WithEvents tbl112 As System.Windows.Forms.Button
    Friend WithEvents tbl113 As System.Windows.Forms.Button
    Friend WithEvents tbl114 As System.Windows.Forms.Button
    Friend WithEvents tbl115 As System.Windows.Forms.Button
    Friend WithEvents tbl124 As System.Windows.Forms.Button
    Friend WithEvents tbl125 As System.Windows.Forms.Button
    Friend WithEvents tbl126 As System.Windows.Forms.Button
    Friend WithEvents tbl127 As System.Windows.Forms.Button
    Friend WithEvents tbl128 As System.Windows.Forms.Button
    Friend WithEvents tbl129 As System.Windows.Forms.Button
    Friend WithEvents tbl130 As System.Windows.Forms.Button
    Friend WithEvents tbl138 As System.Windows.Forms.Button
    Friend WithEvents tbl139 As System.Windows.Forms.Button
    Friend WithEvents tbl140 As System.Windows.Forms.Button
    Friend WithEvents tbl141 As System.Windows.Forms.Button
    Friend WithEvents tbl150 As System.Windows.Forms.Button
    Friend WithEvents btn5Dollars As System.Windows.Forms.Button
    Friend WithEvents btn10Dollars As System.Windows.Forms.Button
    Friend WithEvents btn20Dollars As System.Windows.Forms.Button
    Friend WithEvents btn50Dollars As System.Windows.Forms.Button
    Friend WithEvents btn5Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_7 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_8 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_9 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_4 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_5 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_6 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_1 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_2 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_3 As System.Windows.Forms.Button
    Friend WithEvents YYbtn_Dot As System.Windows.Forms.Button
    Friend WithEvents YYbtn_0 As System.Windows.Forms.Button
    Friend WithEvents btnClearLast_2 As System.Windows.Forms.Button
    Friend WithEvents YYbtnCash As System.Windows.Forms.Button
    Friend WithEvents YYbtnVisa As System.Windows.Forms.Button
    Friend WithEvents YYbtnMastercard As System.Windows.Forms.Button
    Friend WithEvents YYbtnAmex As System.Windows.Forms.Button
    Friend WithEvents btnPayPal_2 As System.Windows.Forms.Button
    Friend WithEvents btnCharity_2 As System.Windows.Forms.Button
    Friend WithEvents btnCancelTablePay As System.Windows.Forms.Button
    Friend WithEvents btn10Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btn20Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btn50Dollars_2 As System.Windows.Forms.Button
    Friend WithEvents btnVisa As System.Windows.Forms.Button
    Friend WithEvents btnMastercard As System.Windows.Forms.Button
    Friend WithEvents btnAmex As System.Windows.Forms.Button
    Friend WithEvents btnCash As System.Windows.Forms.Button
    Friend WithEvents btn_7 As System.Windows.Forms.Button
    Friend WithEvents btn_8 As System.Windows.Forms.Button
    Friend WithEvents btn_9 As System.Windows.Forms.Button
    Friend WithEvents btn_4 As System.Windows.Forms.Button
    Friend WithEvents btn_5 As System.Windows.Forms.Button
    Friend WithEvents btn_6 As System.Windows.Forms.Button
    Friend WithEvents btn_1 As System.Windows.Forms.Button
    Friend WithEvents btn_2 As System.Windows.Forms.Button
    Friend WithEvents btn_3 As System.Windows.Forms.Button
    Friend WithEvents btn_Dot As System.Windows.Forms.Button
    Friend WithEvents btn_0 As System.Windows.Forms.Button
    Friend WithEvents btnClearLast As System.Windows.Forms.Button
    Friend WithEvents btnOpenTill_Main As System.Windows.Forms.Button
    Friend WithEvents btnTillFloat_Main As System.Windows.Forms.Button
    Friend WithEvents btnAccount As System.Windows.Forms.Button
    Friend WithEvents btnPayTableOrder As System.Windows.Forms.Button
    Friend WithEvents btnTableAddTips As System.Windows.Forms.Button
    Friend WithEvents btnCancelTableOptions As System.Windows.Forms.Button
    Friend WithEvents btnNoSale As System.Windows.Forms.Button
    Friend WithEvents btn_show_options As System.Windows.Forms.Button
    Friend WithEvents btnVisa_Split As System.Windows.Forms.Button
    Friend WithEvents btnMasterCard_Split As System.Windows.Forms.Button
    Friend WithEvents btnAMEX_Split As System.Windows.Forms.Button
    Friend WithEvents btnEFTPOS_Split As System.Windows.Forms.Button
    Friend WithEvents btnCASH_Split As System.Windows.Forms.Button
    Friend WithEvents dgSplitMain As System.Windows.Forms.DataGridView
    Friend WithEvents dgSplitSmall As System.Windows.Forms.DataGridView
    Friend WithEvents lblChange As System.Windows.Forms.Label
    Friend WithEvents lblLocked As System.Windows.Forms.Label
    Friend WithEvents lblCustomersTable As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnClocksApp = New System.Windows.Forms.Button()
        Me.lblTrialDays = New System.Windows.Forms.Label()
        Me.lnkAddDays = New System.Windows.Forms.LinkLabel()
        Me.xPanel_Delivery = New System.Windows.Forms.Panel()
        Me.inner_Delivery = New System.Windows.Forms.Panel()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.delivery_Button1 = New System.Windows.Forms.Button()
        Me.delivery_Button31 = New System.Windows.Forms.Button()
        Me.delivery_Button32 = New System.Windows.Forms.Button()
        Me.delivery_Button33 = New System.Windows.Forms.Button()
        Me.delivery_Button34 = New System.Windows.Forms.Button()
        Me.delivery_Button35 = New System.Windows.Forms.Button()
        Me.delivery_Button36 = New System.Windows.Forms.Button()
        Me.delivery_Button37 = New System.Windows.Forms.Button()
        Me.delivery_Button38 = New System.Windows.Forms.Button()
        Me.delivery_Button39 = New System.Windows.Forms.Button()
        Me.delivery_Button28 = New System.Windows.Forms.Button()
        Me.delivery_Button27 = New System.Windows.Forms.Button()
        Me.delivery_Button25 = New System.Windows.Forms.Button()
        Me.delivery_Button13 = New System.Windows.Forms.Button()
        Me.delivery_Button26 = New System.Windows.Forms.Button()
        Me.delivery_Button12 = New System.Windows.Forms.Button()
        Me.delivery_Button3 = New System.Windows.Forms.Button()
        Me.delivery_Button14 = New System.Windows.Forms.Button()
        Me.delivery_Button17 = New System.Windows.Forms.Button()
        Me.delivery_Button11 = New System.Windows.Forms.Button()
        Me.delivery_Button4 = New System.Windows.Forms.Button()
        Me.delivery_Button15 = New System.Windows.Forms.Button()
        Me.delivery_Button18 = New System.Windows.Forms.Button()
        Me.delivery_Button10 = New System.Windows.Forms.Button()
        Me.delivery_Button5 = New System.Windows.Forms.Button()
        Me.delivery_Button16 = New System.Windows.Forms.Button()
        Me.delivery_Button19 = New System.Windows.Forms.Button()
        Me.delivery_Button9 = New System.Windows.Forms.Button()
        Me.delivery_Button6 = New System.Windows.Forms.Button()
        Me.delivery_Button24 = New System.Windows.Forms.Button()
        Me.delivery_Button20 = New System.Windows.Forms.Button()
        Me.delivery_Button8 = New System.Windows.Forms.Button()
        Me.delivery_Button7 = New System.Windows.Forms.Button()
        Me.delivery_Button23 = New System.Windows.Forms.Button()
        Me.delivery_Button21 = New System.Windows.Forms.Button()
        Me.delivery_Button22 = New System.Windows.Forms.Button()
        Me.delivery_Button40 = New System.Windows.Forms.Button()
        Me.delivery_Button41 = New System.Windows.Forms.Button()
        Me.rd4_delivery = New System.Windows.Forms.RadioButton()
        Me.t_address4_delivery = New System.Windows.Forms.TextBox()
        Me.Label1_delivery = New System.Windows.Forms.Label()
        Me.cboStaff_delivery = New System.Windows.Forms.ComboBox()
        Me.lblDriver_delivery = New System.Windows.Forms.Label()
        Me.Label3_delivery = New System.Windows.Forms.Label()
        Me.Label2_delivery = New System.Windows.Forms.Label()
        Me.rd3_delivery = New System.Windows.Forms.RadioButton()
        Me.rd2_delivery = New System.Windows.Forms.RadioButton()
        Me.rd1_delivery = New System.Windows.Forms.RadioButton()
        Me.t_address3_delivery = New System.Windows.Forms.TextBox()
        Me.t_address2_delivery = New System.Windows.Forms.TextBox()
        Me.t_address1_delivery = New System.Windows.Forms.TextBox()
        Me.lbl1_delivery = New System.Windows.Forms.Label()
        Me.delivery_Button43 = New System.Windows.Forms.Button()
        Me.xPanel_Customer = New System.Windows.Forms.Panel()
        Me.inner_Customer = New System.Windows.Forms.Panel()
        Me.btnCancel_customer = New System.Windows.Forms.Button()
        Me.btnSave_customer = New System.Windows.Forms.Button()
        Me.customer_Button1 = New System.Windows.Forms.Button()
        Me.customer_Button31 = New System.Windows.Forms.Button()
        Me.customer_Button32 = New System.Windows.Forms.Button()
        Me.customer_Button33 = New System.Windows.Forms.Button()
        Me.customer_Button34 = New System.Windows.Forms.Button()
        Me.customer_Button35 = New System.Windows.Forms.Button()
        Me.customer_Button36 = New System.Windows.Forms.Button()
        Me.customer_Button37 = New System.Windows.Forms.Button()
        Me.customer_Button38 = New System.Windows.Forms.Button()
        Me.customer_Button39 = New System.Windows.Forms.Button()
        Me.customer_Button28 = New System.Windows.Forms.Button()
        Me.customer_Button27 = New System.Windows.Forms.Button()
        Me.customer_Button25 = New System.Windows.Forms.Button()
        Me.customer_Button13 = New System.Windows.Forms.Button()
        Me.customer_Button26 = New System.Windows.Forms.Button()
        Me.customer_Button12 = New System.Windows.Forms.Button()
        Me.customer_Button3 = New System.Windows.Forms.Button()
        Me.customer_Button14 = New System.Windows.Forms.Button()
        Me.customer_Button17 = New System.Windows.Forms.Button()
        Me.customer_Button11 = New System.Windows.Forms.Button()
        Me.customer_Button4 = New System.Windows.Forms.Button()
        Me.customer_Button15 = New System.Windows.Forms.Button()
        Me.customer_Button18 = New System.Windows.Forms.Button()
        Me.customer_Button10 = New System.Windows.Forms.Button()
        Me.customer_Button5 = New System.Windows.Forms.Button()
        Me.customer_Button16 = New System.Windows.Forms.Button()
        Me.customer_Button19 = New System.Windows.Forms.Button()
        Me.customer_Button9 = New System.Windows.Forms.Button()
        Me.customer_Button6 = New System.Windows.Forms.Button()
        Me.customer_Button24 = New System.Windows.Forms.Button()
        Me.customer_Button20 = New System.Windows.Forms.Button()
        Me.customer_Button8 = New System.Windows.Forms.Button()
        Me.customer_Button7 = New System.Windows.Forms.Button()
        Me.customer_Button23 = New System.Windows.Forms.Button()
        Me.customer_Button21 = New System.Windows.Forms.Button()
        Me.customer_Button22 = New System.Windows.Forms.Button()
        Me.customer_Button40 = New System.Windows.Forms.Button()
        Me.customer_Button41 = New System.Windows.Forms.Button()
        Me.dgSearchResults = New System.Windows.Forms.DataGridView()
        Me.lbl5_customer = New System.Windows.Forms.Label()
        Me.lbl4_customer = New System.Windows.Forms.Label()
        Me.lbl3_customer = New System.Windows.Forms.Label()
        Me.lbl2_customer = New System.Windows.Forms.Label()
        Me.lbl1_customer = New System.Windows.Forms.Label()
        Me.btnSearch_customer = New System.Windows.Forms.Button()
        Me.t_search_customer = New System.Windows.Forms.TextBox()
        Me.Label1_customer = New System.Windows.Forms.Label()
        Me.Label2_customer = New System.Windows.Forms.Label()
        Me.cboSearchOption_customer = New System.Windows.Forms.ComboBox()
        Me.xPanel_Append = New System.Windows.Forms.Panel()
        Me.inner_Append = New System.Windows.Forms.Panel()
        Me.btnOnlyAppend = New System.Windows.Forms.Button()
        Me.btnAllergyAppend = New System.Windows.Forms.Button()
        Me.btnCancelAppend = New System.Windows.Forms.Button()
        Me.btnExtraAppend = New System.Windows.Forms.Button()
        Me.btnTakeOutAppend = New System.Windows.Forms.Button()
        Me.btn2Append = New System.Windows.Forms.Button()
        Me.btn1Append = New System.Windows.Forms.Button()
        Me.btn_append_pro_61 = New System.Windows.Forms.Button()
        Me.btn_append_pro_54 = New System.Windows.Forms.Button()
        Me.btn_append_pro_60 = New System.Windows.Forms.Button()
        Me.btn_append_pro_55 = New System.Windows.Forms.Button()
        Me.btn_append_pro_59 = New System.Windows.Forms.Button()
        Me.btn_append_pro_56 = New System.Windows.Forms.Button()
        Me.btn_append_pro_58 = New System.Windows.Forms.Button()
        Me.btn_append_pro_57 = New System.Windows.Forms.Button()
        Me.btn_append_pro_53 = New System.Windows.Forms.Button()
        Me.btn_append_pro_52 = New System.Windows.Forms.Button()
        Me.btn_append_pro_43 = New System.Windows.Forms.Button()
        Me.btn_append_pro_36 = New System.Windows.Forms.Button()
        Me.btn_append_pro_45 = New System.Windows.Forms.Button()
        Me.btn_append_pro_51 = New System.Windows.Forms.Button()
        Me.btn_append_pro_42 = New System.Windows.Forms.Button()
        Me.btn_append_pro_37 = New System.Windows.Forms.Button()
        Me.btn_append_pro_46 = New System.Windows.Forms.Button()
        Me.btn_append_pro_50 = New System.Windows.Forms.Button()
        Me.btn_append_pro_41 = New System.Windows.Forms.Button()
        Me.btn_append_pro_38 = New System.Windows.Forms.Button()
        Me.btn_append_pro_47 = New System.Windows.Forms.Button()
        Me.btn_append_pro_49 = New System.Windows.Forms.Button()
        Me.btn_append_pro_40 = New System.Windows.Forms.Button()
        Me.btn_append_pro_39 = New System.Windows.Forms.Button()
        Me.btn_append_pro_48 = New System.Windows.Forms.Button()
        Me.btn_append_pro_35 = New System.Windows.Forms.Button()
        Me.btn_append_pro_44 = New System.Windows.Forms.Button()
        Me.btn_append_pro_1 = New System.Windows.Forms.Button()
        Me.btn_append_pro_2 = New System.Windows.Forms.Button()
        Me.btn_append_pro_3 = New System.Windows.Forms.Button()
        Me.btn_append_pro_34 = New System.Windows.Forms.Button()
        Me.btn_append_pro_4 = New System.Windows.Forms.Button()
        Me.btn_append_pro_33 = New System.Windows.Forms.Button()
        Me.btn_append_pro_5 = New System.Windows.Forms.Button()
        Me.btn_append_pro_32 = New System.Windows.Forms.Button()
        Me.btn_append_pro_6 = New System.Windows.Forms.Button()
        Me.btn_append_pro_31 = New System.Windows.Forms.Button()
        Me.btn_append_pro_7 = New System.Windows.Forms.Button()
        Me.btn_append_pro_30 = New System.Windows.Forms.Button()
        Me.btn_append_pro_8 = New System.Windows.Forms.Button()
        Me.btn_append_pro_29 = New System.Windows.Forms.Button()
        Me.btn_append_pro_9 = New System.Windows.Forms.Button()
        Me.btn_append_pro_28 = New System.Windows.Forms.Button()
        Me.btn_append_pro_10 = New System.Windows.Forms.Button()
        Me.btn_append_pro_27 = New System.Windows.Forms.Button()
        Me.btn_append_pro_11 = New System.Windows.Forms.Button()
        Me.btn_append_pro_26 = New System.Windows.Forms.Button()
        Me.btn_append_pro_12 = New System.Windows.Forms.Button()
        Me.btn_append_pro_25 = New System.Windows.Forms.Button()
        Me.btn_append_pro_13 = New System.Windows.Forms.Button()
        Me.btn_append_pro_24 = New System.Windows.Forms.Button()
        Me.btn_append_pro_14 = New System.Windows.Forms.Button()
        Me.btn_append_pro_23 = New System.Windows.Forms.Button()
        Me.btn_append_pro_15 = New System.Windows.Forms.Button()
        Me.btn_append_pro_22 = New System.Windows.Forms.Button()
        Me.btn_append_pro_16 = New System.Windows.Forms.Button()
        Me.btn_append_pro_21 = New System.Windows.Forms.Button()
        Me.btn_append_pro_17 = New System.Windows.Forms.Button()
        Me.btn_append_pro_20 = New System.Windows.Forms.Button()
        Me.btn_append_pro_18 = New System.Windows.Forms.Button()
        Me.btn_append_pro_19 = New System.Windows.Forms.Button()
        Me.btnSideAppend = New System.Windows.Forms.Button()
        Me.btn5Append = New System.Windows.Forms.Button()
        Me.btn4Append = New System.Windows.Forms.Button()
        Me.btn3Append = New System.Windows.Forms.Button()
        Me.btn7Append = New System.Windows.Forms.Button()
        Me.btn6Append = New System.Windows.Forms.Button()
        Me.xPanel_Misc = New System.Windows.Forms.Panel()
        Me.inner_Misc = New System.Windows.Forms.Panel()
        Me.lblStatic_Misc = New System.Windows.Forms.Label()
        Me.btn_00_Misc = New System.Windows.Forms.Button()
        Me.lblAmount_Misc = New System.Windows.Forms.Label()
        Me.btnClear_Misc = New System.Windows.Forms.Button()
        Me.btn_1_Misc = New System.Windows.Forms.Button()
        Me.btn_2_Misc = New System.Windows.Forms.Button()
        Me.btnCancel_Misc = New System.Windows.Forms.Button()
        Me.btn_3_Misc = New System.Windows.Forms.Button()
        Me.btnGo_Misc = New System.Windows.Forms.Button()
        Me.btn_4_Misc = New System.Windows.Forms.Button()
        Me.btn_0_Misc = New System.Windows.Forms.Button()
        Me.btn_5_Misc = New System.Windows.Forms.Button()
        Me.btn_9_Misc = New System.Windows.Forms.Button()
        Me.btn_6_Misc = New System.Windows.Forms.Button()
        Me.btn_8_Misc = New System.Windows.Forms.Button()
        Me.btn_7_Misc = New System.Windows.Forms.Button()
        Me.xPanel_PrinterPreview = New System.Windows.Forms.Panel()
        Me.inner_PrinterPreview = New System.Windows.Forms.Panel()
        Me.Panel4_PrinterPreview = New System.Windows.Forms.Panel()
        Me.lbl_inv_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.btnClose_PrinterPreview = New System.Windows.Forms.Button()
        Me.Panel6_PrinterPreview = New System.Windows.Forms.Panel()
        Me.Panel7_PrinterPreview = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_time_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_sent_by_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_printer_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_inv_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_2_PrinterPreview = New System.Windows.Forms.Label()
        Me.Panel8_PrinterPreview = New System.Windows.Forms.Panel()
        Me.Panel9_PrinterPreview = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_time_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_sent_by_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_printer_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_inv_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_3_PrinterPreview = New System.Windows.Forms.Label()
        Me.Panel10_PrinterPreview = New System.Windows.Forms.Panel()
        Me.Panel11_PrinterPreview = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_time_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_sent_by_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_printer_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_inv_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_4_PrinterPreview = New System.Windows.Forms.Label()
        Me.Panel5_PrinterPreview = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_time_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_sent_by_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.lbl_printer_1_PrinterPreview = New System.Windows.Forms.Label()
        Me.xPanel_BarcodeSearch = New System.Windows.Forms.Panel()
        Me.inner_BarcodeSearch = New System.Windows.Forms.Panel()
        Me.cboProduct_BarcodeSearch = New System.Windows.Forms.CheckBox()
        Me.t_barcode_BarcodeSearch = New System.Windows.Forms.TextBox()
        Me.btnCancel_BarcodeSearch = New System.Windows.Forms.Button()
        Me.dg_BarcodeSearch = New System.Windows.Forms.DataGridView()
        Me.btnSkip_BarcodeSearch = New System.Windows.Forms.Button()
        Me.xPanel_Discount = New System.Windows.Forms.Panel()
        Me.inner_Discount = New System.Windows.Forms.Panel()
        Me.btnPlus_Discount = New System.Windows.Forms.Button()
        Me.btnMinus_Discount = New System.Windows.Forms.Button()
        Me.btn50_Discount = New System.Windows.Forms.Button()
        Me.lblAmount_Discount = New System.Windows.Forms.Label()
        Me.btn_7_Discount = New System.Windows.Forms.Button()
        Me.btn35_Discount = New System.Windows.Forms.Button()
        Me.btn_8_Discount = New System.Windows.Forms.Button()
        Me.btn40_Discount = New System.Windows.Forms.Button()
        Me.btn_9_Discount = New System.Windows.Forms.Button()
        Me.btn30_Discount = New System.Windows.Forms.Button()
        Me.btn_4_Discount = New System.Windows.Forms.Button()
        Me.btn25_Discount = New System.Windows.Forms.Button()
        Me.btn_5_Discount = New System.Windows.Forms.Button()
        Me.btn20_Discount = New System.Windows.Forms.Button()
        Me.btn_6_Discount = New System.Windows.Forms.Button()
        Me.btn15_Discount = New System.Windows.Forms.Button()
        Me.btn_1_Discount = New System.Windows.Forms.Button()
        Me.btn10_Discount = New System.Windows.Forms.Button()
        Me.btn_2_Discount = New System.Windows.Forms.Button()
        Me.btn5_Discount = New System.Windows.Forms.Button()
        Me.btn_3_Discount = New System.Windows.Forms.Button()
        Me.btn1_Discount = New System.Windows.Forms.Button()
        Me.btn_0_Discount = New System.Windows.Forms.Button()
        Me.btn_Dot_Discount = New System.Windows.Forms.Button()
        Me.btnOK_Discount = New System.Windows.Forms.Button()
        Me.btnCancel_Discount = New System.Windows.Forms.Button()
        Me.btn3_Discount = New System.Windows.Forms.Button()
        Me.btn115_Discount = New System.Windows.Forms.Button()
        Me.xPanel_PayTakeaway = New System.Windows.Forms.Panel()
        Me.inner_PayTakeaway = New System.Windows.Forms.Panel()
        Me.btnCancelPayTakeaway = New System.Windows.Forms.Button()
        Me.btn5Cents = New System.Windows.Forms.PictureBox()
        Me.btn10Cents = New System.Windows.Forms.PictureBox()
        Me.btn20Cents = New System.Windows.Forms.PictureBox()
        Me.btn50Cents = New System.Windows.Forms.PictureBox()
        Me.btn1Dollar = New System.Windows.Forms.PictureBox()
        Me.btn2Dollars = New System.Windows.Forms.PictureBox()
        Me.btn100Dollars = New System.Windows.Forms.Button()
        Me.btnWastage = New System.Windows.Forms.Button()
        Me.btnOnlinePayment = New System.Windows.Forms.Button()
        Me.btnEftpos = New System.Windows.Forms.Button()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.lblAlreadyPaid = New System.Windows.Forms.TextBox()
        Me.lblTotal_2 = New System.Windows.Forms.Label()
        Me.txtChange = New System.Windows.Forms.TextBox()
        Me.btnLoyalty = New System.Windows.Forms.Button()
        Me.btn5Dollars = New System.Windows.Forms.Button()
        Me.btn10Dollars = New System.Windows.Forms.Button()
        Me.btn20Dollars = New System.Windows.Forms.Button()
        Me.btn50Dollars = New System.Windows.Forms.Button()
        Me.btnVisa = New System.Windows.Forms.Button()
        Me.btnMastercard = New System.Windows.Forms.Button()
        Me.btnAmex = New System.Windows.Forms.Button()
        Me.btnCash = New System.Windows.Forms.Button()
        Me.btn_7 = New System.Windows.Forms.Button()
        Me.btn_8 = New System.Windows.Forms.Button()
        Me.btn_9 = New System.Windows.Forms.Button()
        Me.btn_4 = New System.Windows.Forms.Button()
        Me.btn_5 = New System.Windows.Forms.Button()
        Me.btn_6 = New System.Windows.Forms.Button()
        Me.btn_1 = New System.Windows.Forms.Button()
        Me.btn_2 = New System.Windows.Forms.Button()
        Me.btn_3 = New System.Windows.Forms.Button()
        Me.btn_Dot = New System.Windows.Forms.Button()
        Me.btn_0 = New System.Windows.Forms.Button()
        Me.btnClearLast = New System.Windows.Forms.Button()
        Me.btnOpenTill_Main = New System.Windows.Forms.Button()
        Me.btnTillFloat_Main = New System.Windows.Forms.Button()
        Me.btnAccount = New System.Windows.Forms.Button()
        Me.xPanel_Information = New System.Windows.Forms.Panel()
        Me.inner_Information = New System.Windows.Forms.Panel()
        Me.btnCloseInformation = New System.Windows.Forms.Button()
        Me.lblInformation = New System.Windows.Forms.Label()
        Me.btnOkInformation = New System.Windows.Forms.Button()
        Me.xPanel_Pizza = New System.Windows.Forms.Panel()
        Me.inner_Pizza = New System.Windows.Forms.Panel()
        Me.t_product_CustomPizza = New System.Windows.Forms.Label()
        Me.btnFree_CustomPizza = New System.Windows.Forms.Button()
        Me.lblTotal_CustomPizza = New System.Windows.Forms.TextBox()
        Me.lblHalf_CustomPizza = New System.Windows.Forms.Label()
        Me.lblOriginal_CustomPizza = New System.Windows.Forms.Label()
        Me.t_picture_CustomPizza = New System.Windows.Forms.PictureBox()
        Me.t_notes_CustomPizza = New System.Windows.Forms.TextBox()
        Me.lblExtraCharges_CustomPizza = New System.Windows.Forms.Label()
        Me.Panel1_CustomPizza = New System.Windows.Forms.Panel()
        Me.Panel2_CustomPizza = New System.Windows.Forms.Panel()
        Me.rd5_CustomPizza = New System.Windows.Forms.CheckBox()
        Me.rd4_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd1_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd2_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd3_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.btnCancel_CustomPizza = New System.Windows.Forms.Button()
        Me.btnOK_CustomPizza = New System.Windows.Forms.Button()
        Me.rd9_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd10_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd8_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.rd7_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.TabControl1_CustomPizza = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chk_topping_CustomPizza_25 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_24 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_23 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_22 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_21 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_20 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_19 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_18 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_17 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_16 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_15 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_14 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_13 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_12 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_11 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_10 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_9 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_8 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_7 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_6 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_5 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_4 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_3 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_2 = New System.Windows.Forms.CheckBox()
        Me.chk_topping_CustomPizza_1 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chk_additional_CustomPizza_25 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_24 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_23 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_22 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_21 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_20 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_19 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_18 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_17 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_16 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_15 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_14 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_13 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_12 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_11 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_10 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_9 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_8 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_7 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_6 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_5 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_4 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_3 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_2 = New System.Windows.Forms.CheckBox()
        Me.chk_additional_CustomPizza_1 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chk_condiments_CustomPizza_25 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_24 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_23 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_22 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_21 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_20 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_19 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_18 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_17 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_16 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_15 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_14 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_13 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_12 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_11 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_10 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_9 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_8 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_7 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_6 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_5 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_4 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_3 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_2 = New System.Windows.Forms.CheckBox()
        Me.chk_condiments_CustomPizza_1 = New System.Windows.Forms.CheckBox()
        Me.rd6_CustomPizza = New System.Windows.Forms.RadioButton()
        Me.cboQty_CustomPizza = New System.Windows.Forms.ComboBox()
        Me.btnDelete_CustomPizza = New System.Windows.Forms.Button()
        Me.xPanel_Usuals = New System.Windows.Forms.Panel()
        Me.inner_Usuals = New System.Windows.Forms.Panel()
        Me.btnCancel_Usuals = New System.Windows.Forms.Button()
        Me.t_name_Usuals = New System.Windows.Forms.TextBox()
        Me.btnSave_Usuals = New System.Windows.Forms.Button()
        Me.lblInformation_Usuals = New System.Windows.Forms.Label()
        Me.xPanel_DiscoutNote = New System.Windows.Forms.Panel()
        Me.inner_DiscoutNote = New System.Windows.Forms.Panel()
        Me.t_name_DiscountNote = New System.Windows.Forms.TextBox()
        Me.lblInformation_DiscountNote = New System.Windows.Forms.Label()
        Me.btnApply_DiscountNote = New System.Windows.Forms.Button()
        Me.presetDiscount2 = New System.Windows.Forms.Button()
        Me.presetDiscount8 = New System.Windows.Forms.Button()
        Me.presetDiscount7 = New System.Windows.Forms.Button()
        Me.presetDiscount6 = New System.Windows.Forms.Button()
        Me.presetDiscount12 = New System.Windows.Forms.Button()
        Me.presetDiscount4 = New System.Windows.Forms.Button()
        Me.presetDiscount1 = New System.Windows.Forms.Button()
        Me.presetDiscount10 = New System.Windows.Forms.Button()
        Me.presetDiscount9 = New System.Windows.Forms.Button()
        Me.presetDiscount5 = New System.Windows.Forms.Button()
        Me.presetDiscount11 = New System.Windows.Forms.Button()
        Me.presetDiscount3 = New System.Windows.Forms.Button()
        Me.btnCancelDiscountForTA = New System.Windows.Forms.Button()
        Me.presetDiscount21 = New System.Windows.Forms.Button()
        Me.presetDiscount20 = New System.Windows.Forms.Button()
        Me.xPanel_SelectUsual = New System.Windows.Forms.Panel()
        Me.inner_SelectUsual = New System.Windows.Forms.Panel()
        Me.btnCancelSelectUsual = New System.Windows.Forms.Button()
        Me.dgAll_SelectUsual = New System.Windows.Forms.DataGridView()
        Me.btnSkip_SelectUsual = New System.Windows.Forms.Button()
        Me.lblTotal_SelectUsual = New System.Windows.Forms.Label()
        Me.lblProduct_SelectUsual = New System.Windows.Forms.Label()
        Me.lblSelect_SelectUsual = New System.Windows.Forms.Label()
        Me.xPanel_OnlineLogs = New System.Windows.Forms.Panel()
        Me.inner_OnlineLogs = New System.Windows.Forms.Panel()
        Me.btnFirst_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnNext_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrevious_OnlineLogs = New System.Windows.Forms.Button()
        Me.Panel10_OnlineLogs = New System.Windows.Forms.Panel()
        Me.Panel11_OnlineLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_time_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnReprint_4_OnlineLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_4_OnlineLogs = New System.Windows.Forms.Label()
        Me.Panel8_OnlineLogs = New System.Windows.Forms.Panel()
        Me.Panel9_OnlineLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_time_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnReprint_3_OnlineLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_3_OnlineLogs = New System.Windows.Forms.Label()
        Me.Panel6_OnlineLogs = New System.Windows.Forms.Panel()
        Me.Panel7_OnlineLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_time_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnReprint_2_OnlineLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_2_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnRefresh_OnlineLogs = New System.Windows.Forms.Button()
        Me.Panel4_OnlineLogs = New System.Windows.Forms.Panel()
        Me.Panel5_OnlineLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_time_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnReprint_1_OnlineLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.lbl_1_OnlineLogs = New System.Windows.Forms.Label()
        Me.btnClose_OnlineLogs = New System.Windows.Forms.Button()
        Me.lnkiTakeOutSample = New System.Windows.Forms.LinkLabel()
        Me.lnkiTakeOut = New System.Windows.Forms.LinkLabel()
        Me.btnCloseiTakeOut = New System.Windows.Forms.Button()
        Me.btnPrint_4_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrint_3_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrint_2_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrint_1_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrintOrder_4_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrintOrder_3_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrintOrder_2_OnlineLogs = New System.Windows.Forms.Button()
        Me.btnPrintOrder_1_OnlineLogs = New System.Windows.Forms.Button()
        Me.xPanel_SMSPro = New System.Windows.Forms.Panel()
        Me.inner_SMSPro = New System.Windows.Forms.Panel()
        Me.btnCancelSMSPro = New System.Windows.Forms.Button()
        Me.xPanel_Separators = New System.Windows.Forms.Panel()
        Me.inner_Separators = New System.Windows.Forms.Panel()
        Me.btnExit_Separators = New System.Windows.Forms.Button()
        Me.btn_Sep_6 = New System.Windows.Forms.Button()
        Me.btn_Sep_1 = New System.Windows.Forms.Button()
        Me.btn_Sep_5 = New System.Windows.Forms.Button()
        Me.btn_Sep_4 = New System.Windows.Forms.Button()
        Me.btn_Sep_3 = New System.Windows.Forms.Button()
        Me.btn_Sep_2 = New System.Windows.Forms.Button()
        Me.xPanel_PayiTakeOut = New System.Windows.Forms.Panel()
        Me.inner_PayiTakeOut = New System.Windows.Forms.Panel()
        Me.btn5Cents_i = New System.Windows.Forms.PictureBox()
        Me.btn10Cents_i = New System.Windows.Forms.PictureBox()
        Me.btn20Cents_i = New System.Windows.Forms.PictureBox()
        Me.btn50Cents_i = New System.Windows.Forms.PictureBox()
        Me.btn1Dollar_i = New System.Windows.Forms.PictureBox()
        Me.btn2Dollars_i = New System.Windows.Forms.PictureBox()
        Me.btnCancelPayTakeaway_i = New System.Windows.Forms.Button()
        Me.btn_7_i = New System.Windows.Forms.Button()
        Me.lblTotal_2_i = New System.Windows.Forms.Label()
        Me.btnClearLast_i = New System.Windows.Forms.Button()
        Me.txtAmountEntered_i = New System.Windows.Forms.TextBox()
        Me.btn50Dollars_i = New System.Windows.Forms.Button()
        Me.btn20Dollars_i = New System.Windows.Forms.Button()
        Me.txtTotal_i = New System.Windows.Forms.TextBox()
        Me.btn10Dollars_i = New System.Windows.Forms.Button()
        Me.btn5Dollars_i = New System.Windows.Forms.Button()
        Me.btnCash_i = New System.Windows.Forms.Button()
        Me.lblAlreadyPaid_i = New System.Windows.Forms.TextBox()
        Me.btn_Dot_i = New System.Windows.Forms.Button()
        Me.btn_0_i = New System.Windows.Forms.Button()
        Me.btn_3_i = New System.Windows.Forms.Button()
        Me.btn_8_i = New System.Windows.Forms.Button()
        Me.btn_2_i = New System.Windows.Forms.Button()
        Me.btn_9_i = New System.Windows.Forms.Button()
        Me.btn_1_i = New System.Windows.Forms.Button()
        Me.btn_4_i = New System.Windows.Forms.Button()
        Me.btn_6_i = New System.Windows.Forms.Button()
        Me.btn_5_i = New System.Windows.Forms.Button()
        Me.xPanel_AddCustomer = New System.Windows.Forms.Panel()
        Me.inner_AddCustomer = New System.Windows.Forms.Panel()
        Me.lnkPopulateStreets = New System.Windows.Forms.LinkLabel()
        Me.cboSuburb = New System.Windows.Forms.ComboBox()
        Me.cboStreet = New System.Windows.Forms.ComboBox()
        Me.t_no = New System.Windows.Forms.TextBox()
        Me.t_postcode = New System.Windows.Forms.TextBox()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.lnkValidate = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.addNewCustomer_Button41 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button40 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button22 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button21 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button23 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button7 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button8 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button20 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button24 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button6 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button9 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button19 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button1 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button16 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button31 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button5 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button32 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button10 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button33 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button18 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button34 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button15 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button35 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button4 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button36 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button11 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button37 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button17 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button38 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button14 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button39 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button3 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button28 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button12 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button27 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button26 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button25 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button13 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button43 = New System.Windows.Forms.Button()
        Me.addNewCustomer_Button44 = New System.Windows.Forms.Button()
        Me.btnCancelAddCustomer = New System.Windows.Forms.Button()
        Me.btnDoAddNewCustomer = New System.Windows.Forms.Button()
        Me.t_company = New System.Windows.Forms.TextBox()
        Me.t_salut = New System.Windows.Forms.TextBox()
        Me.t_loyaltyID = New System.Windows.Forms.TextBox()
        Me.t_add1_1 = New System.Windows.Forms.TextBox()
        Me.t_city_1 = New System.Windows.Forms.TextBox()
        Me.t_loyaltyDiscount = New System.Windows.Forms.TextBox()
        Me.t_nameNewCustomer = New System.Windows.Forms.TextBox()
        Me.t_surname = New System.Windows.Forms.TextBox()
        Me.t_mobile = New System.Windows.Forms.TextBox()
        Me.t_phone = New System.Windows.Forms.TextBox()
        Me.t_email = New System.Windows.Forms.TextBox()
        Me.t_isDeliveryNow = New System.Windows.Forms.CheckBox()
        Me.xPanel_InviteSMS = New System.Windows.Forms.Panel()
        Me.inner_InviteSMS = New System.Windows.Forms.Panel()
        Me.btnSendInviteSMS = New System.Windows.Forms.Button()
        Me.btnCancelInviteSMS = New System.Windows.Forms.Button()
        Me.btn_Invite_Clear = New System.Windows.Forms.Button()
        Me.lblInviteError = New System.Windows.Forms.Label()
        Me.lblInviteNumber = New System.Windows.Forms.Label()
        Me.btn_Invite_7 = New System.Windows.Forms.Button()
        Me.btn_Invite_8 = New System.Windows.Forms.Button()
        Me.btn_Invite_9 = New System.Windows.Forms.Button()
        Me.btn_Invite_4 = New System.Windows.Forms.Button()
        Me.btn_Invite_5 = New System.Windows.Forms.Button()
        Me.btn_Invite_6 = New System.Windows.Forms.Button()
        Me.btn_Invite_1 = New System.Windows.Forms.Button()
        Me.btn_Invite_2 = New System.Windows.Forms.Button()
        Me.btn_Invite_3 = New System.Windows.Forms.Button()
        Me.btn_Invite_0 = New System.Windows.Forms.Button()
        Me.xPanel_Change = New System.Windows.Forms.Panel()
        Me.lblChange = New System.Windows.Forms.Label()
        Me.xPanel_popup = New System.Windows.Forms.Panel()
        Me.inner_Popup = New System.Windows.Forms.Panel()
        Me.btnPopupBack = New System.Windows.Forms.Button()
        Me.btnSkip = New System.Windows.Forms.Button()
        Me.btnSkipAll = New System.Windows.Forms.Button()
        Me.btnRestart = New System.Windows.Forms.Button()
        Me.btnFree = New System.Windows.Forms.Button()
        Me.lnkLong = New System.Windows.Forms.LinkLabel()
        Me.x_btn_pro_1 = New System.Windows.Forms.Button()
        Me.x_btn_pro_2 = New System.Windows.Forms.Button()
        Me.x_btn_pro_35 = New System.Windows.Forms.Button()
        Me.x_btn_pro_3 = New System.Windows.Forms.Button()
        Me.x_btn_pro_34 = New System.Windows.Forms.Button()
        Me.x_btn_pro_4 = New System.Windows.Forms.Button()
        Me.x_btn_pro_33 = New System.Windows.Forms.Button()
        Me.x_btn_pro_5 = New System.Windows.Forms.Button()
        Me.x_btn_pro_32 = New System.Windows.Forms.Button()
        Me.x_btn_pro_6 = New System.Windows.Forms.Button()
        Me.x_btn_pro_31 = New System.Windows.Forms.Button()
        Me.x_btn_pro_7 = New System.Windows.Forms.Button()
        Me.x_btn_pro_30 = New System.Windows.Forms.Button()
        Me.x_btn_pro_8 = New System.Windows.Forms.Button()
        Me.x_btn_pro_29 = New System.Windows.Forms.Button()
        Me.x_btn_pro_9 = New System.Windows.Forms.Button()
        Me.x_btn_pro_28 = New System.Windows.Forms.Button()
        Me.x_btn_pro_10 = New System.Windows.Forms.Button()
        Me.x_btn_pro_27 = New System.Windows.Forms.Button()
        Me.x_btn_pro_11 = New System.Windows.Forms.Button()
        Me.x_btn_pro_26 = New System.Windows.Forms.Button()
        Me.x_btn_pro_12 = New System.Windows.Forms.Button()
        Me.x_btn_pro_25 = New System.Windows.Forms.Button()
        Me.x_btn_pro_13 = New System.Windows.Forms.Button()
        Me.x_btn_pro_24 = New System.Windows.Forms.Button()
        Me.x_btn_pro_14 = New System.Windows.Forms.Button()
        Me.x_btn_pro_23 = New System.Windows.Forms.Button()
        Me.x_btn_pro_15 = New System.Windows.Forms.Button()
        Me.x_btn_pro_22 = New System.Windows.Forms.Button()
        Me.x_btn_pro_16 = New System.Windows.Forms.Button()
        Me.x_btn_pro_21 = New System.Windows.Forms.Button()
        Me.x_btn_pro_17 = New System.Windows.Forms.Button()
        Me.x_btn_pro_20 = New System.Windows.Forms.Button()
        Me.x_btn_pro_18 = New System.Windows.Forms.Button()
        Me.x_btn_pro_19 = New System.Windows.Forms.Button()
        Me.xPanel_Customize = New System.Windows.Forms.Panel()
        Me.inner_Customize = New System.Windows.Forms.Panel()
        Me.btn_P2 = New System.Windows.Forms.Button()
        Me.btn_P1 = New System.Windows.Forms.Button()
        Me.customize_btn_7 = New System.Windows.Forms.Button()
        Me.customize_btn_8 = New System.Windows.Forms.Button()
        Me.customize_btn_9 = New System.Windows.Forms.Button()
        Me.customize_btn_4 = New System.Windows.Forms.Button()
        Me.customize_btn_5 = New System.Windows.Forms.Button()
        Me.customize_btn_6 = New System.Windows.Forms.Button()
        Me.customize_btn_1 = New System.Windows.Forms.Button()
        Me.customize_btn_2 = New System.Windows.Forms.Button()
        Me.customize_btn_3 = New System.Windows.Forms.Button()
        Me.customize_btnMinus = New System.Windows.Forms.Button()
        Me.customize_btnPlus = New System.Windows.Forms.Button()
        Me.customize_btnDelete = New System.Windows.Forms.Button()
        Me.t_qty = New System.Windows.Forms.TextBox()
        Me.customize_t_sellingPrice = New System.Windows.Forms.TextBox()
        Me.customize_btnCancel = New System.Windows.Forms.Button()
        Me.customize_btnOK = New System.Windows.Forms.Button()
        Me.customize_Button1 = New System.Windows.Forms.Button()
        Me.customize_Button31 = New System.Windows.Forms.Button()
        Me.customize_Button32 = New System.Windows.Forms.Button()
        Me.customize_Button33 = New System.Windows.Forms.Button()
        Me.customize_Button34 = New System.Windows.Forms.Button()
        Me.customize_Button35 = New System.Windows.Forms.Button()
        Me.customize_Button36 = New System.Windows.Forms.Button()
        Me.customize_Button37 = New System.Windows.Forms.Button()
        Me.customize_Button38 = New System.Windows.Forms.Button()
        Me.customize_Button39 = New System.Windows.Forms.Button()
        Me.customize_Button28 = New System.Windows.Forms.Button()
        Me.customize_Button27 = New System.Windows.Forms.Button()
        Me.customize_Button25 = New System.Windows.Forms.Button()
        Me.customize_Button13 = New System.Windows.Forms.Button()
        Me.customize_Button26 = New System.Windows.Forms.Button()
        Me.customize_Button12 = New System.Windows.Forms.Button()
        Me.customize_Button3 = New System.Windows.Forms.Button()
        Me.customize_Button14 = New System.Windows.Forms.Button()
        Me.customize_Button17 = New System.Windows.Forms.Button()
        Me.customize_Button11 = New System.Windows.Forms.Button()
        Me.customize_Button4 = New System.Windows.Forms.Button()
        Me.customize_Button15 = New System.Windows.Forms.Button()
        Me.customize_Button18 = New System.Windows.Forms.Button()
        Me.customize_Button10 = New System.Windows.Forms.Button()
        Me.customize_Button5 = New System.Windows.Forms.Button()
        Me.customize_Button16 = New System.Windows.Forms.Button()
        Me.customize_Button19 = New System.Windows.Forms.Button()
        Me.customize_Button9 = New System.Windows.Forms.Button()
        Me.customize_Button6 = New System.Windows.Forms.Button()
        Me.customize_Button24 = New System.Windows.Forms.Button()
        Me.customize_Button20 = New System.Windows.Forms.Button()
        Me.customize_Button8 = New System.Windows.Forms.Button()
        Me.customize_Button7 = New System.Windows.Forms.Button()
        Me.customize_Button23 = New System.Windows.Forms.Button()
        Me.customize_Button21 = New System.Windows.Forms.Button()
        Me.customize_Button22 = New System.Windows.Forms.Button()
        Me.customize_Button40 = New System.Windows.Forms.Button()
        Me.customize_Button41 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.customize_t_product = New System.Windows.Forms.TextBox()
        Me.customize_btn_decimal = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.t_old_description = New System.Windows.Forms.TextBox()
        Me.btn_P12 = New System.Windows.Forms.Button()
        Me.btn_P11 = New System.Windows.Forms.Button()
        Me.btn_P10 = New System.Windows.Forms.Button()
        Me.btn_P9 = New System.Windows.Forms.Button()
        Me.btn_P8 = New System.Windows.Forms.Button()
        Me.btn_P7 = New System.Windows.Forms.Button()
        Me.btn_P6 = New System.Windows.Forms.Button()
        Me.btn_P5 = New System.Windows.Forms.Button()
        Me.btn_P4 = New System.Windows.Forms.Button()
        Me.btn_P3 = New System.Windows.Forms.Button()
        Me.btn_P20 = New System.Windows.Forms.Button()
        Me.btn_P19 = New System.Windows.Forms.Button()
        Me.btn_P18 = New System.Windows.Forms.Button()
        Me.btn_P17 = New System.Windows.Forms.Button()
        Me.btn_P16 = New System.Windows.Forms.Button()
        Me.btn_P15 = New System.Windows.Forms.Button()
        Me.btn_P14 = New System.Windows.Forms.Button()
        Me.btn_P13 = New System.Windows.Forms.Button()
        Me.xPanel_Tap = New System.Windows.Forms.Panel()
        Me.btnCovers_2 = New System.Windows.Forms.Button()
        Me.btnCovers_7 = New System.Windows.Forms.Button()
        Me.btnCovers_3 = New System.Windows.Forms.Button()
        Me.btnCovers_1 = New System.Windows.Forms.Button()
        Me.btnCovers_8 = New System.Windows.Forms.Button()
        Me.btnCovers_6 = New System.Windows.Forms.Button()
        Me.btnCovers_10 = New System.Windows.Forms.Button()
        Me.btnCovers_9 = New System.Windows.Forms.Button()
        Me.btnCovers_5 = New System.Windows.Forms.Button()
        Me.btnCovers_12 = New System.Windows.Forms.Button()
        Me.btnCovers_11 = New System.Windows.Forms.Button()
        Me.btnCovers_4 = New System.Windows.Forms.Button()
        Me.t_number = New System.Windows.Forms.TextBox()
        Me.t_name = New System.Windows.Forms.TextBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.btnKey_A = New System.Windows.Forms.Button()
        Me.btnKey_B = New System.Windows.Forms.Button()
        Me.btnKey_C = New System.Windows.Forms.Button()
        Me.btnKey_D = New System.Windows.Forms.Button()
        Me.btnKey_E = New System.Windows.Forms.Button()
        Me.btnKey_F = New System.Windows.Forms.Button()
        Me.btnKey_G = New System.Windows.Forms.Button()
        Me.btnKey_H = New System.Windows.Forms.Button()
        Me.btnKey_I = New System.Windows.Forms.Button()
        Me.btnKey_J = New System.Windows.Forms.Button()
        Me.btnKey_K = New System.Windows.Forms.Button()
        Me.btnKey_L = New System.Windows.Forms.Button()
        Me.btnKey_M = New System.Windows.Forms.Button()
        Me.btnKey_N = New System.Windows.Forms.Button()
        Me.btnKey_O = New System.Windows.Forms.Button()
        Me.btnKey_P = New System.Windows.Forms.Button()
        Me.btnKey_Q = New System.Windows.Forms.Button()
        Me.btnKey_R = New System.Windows.Forms.Button()
        Me.btnKey_S = New System.Windows.Forms.Button()
        Me.btnKey_T = New System.Windows.Forms.Button()
        Me.btnKey_U = New System.Windows.Forms.Button()
        Me.btnKey_V = New System.Windows.Forms.Button()
        Me.btnKey_W = New System.Windows.Forms.Button()
        Me.btnKey_X = New System.Windows.Forms.Button()
        Me.btnKey_Y = New System.Windows.Forms.Button()
        Me.btnKey_Z = New System.Windows.Forms.Button()
        Me.btnKey_0 = New System.Windows.Forms.Button()
        Me.btnKey_1 = New System.Windows.Forms.Button()
        Me.btnKey_2 = New System.Windows.Forms.Button()
        Me.btnKey_3 = New System.Windows.Forms.Button()
        Me.btnKey_4 = New System.Windows.Forms.Button()
        Me.btnKey_5 = New System.Windows.Forms.Button()
        Me.btnKey_6 = New System.Windows.Forms.Button()
        Me.btnKey_7 = New System.Windows.Forms.Button()
        Me.btnKey_8 = New System.Windows.Forms.Button()
        Me.btnKey_9 = New System.Windows.Forms.Button()
        Me.btnKey_SPACE = New System.Windows.Forms.Button()
        Me.btnKey_Backspace = New System.Windows.Forms.Button()
        Me.xPanel_Trial = New System.Windows.Forms.Panel()
        Me.lnkBuyNow = New System.Windows.Forms.LinkLabel()
        Me.panel_trial_2 = New System.Windows.Forms.TextBox()
        Me.panel_trial_1 = New System.Windows.Forms.TextBox()
        Me.lblQuestion = New System.Windows.Forms.Label()
        Me.btnOkayGotIt = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.xPanel_Times = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnTimes_Exit = New System.Windows.Forms.Button()
        Me.xPanel_extendTrial = New System.Windows.Forms.Panel()
        Me.lnkPayExtendTrial = New System.Windows.Forms.LinkLabel()
        Me.btnExtendTrial = New System.Windows.Forms.Button()
        Me.btnCancelExtend = New System.Windows.Forms.Button()
        Me.t_trialCode = New System.Windows.Forms.TextBox()
        Me.xPanel_Split = New System.Windows.Forms.Panel()
        Me.pnlHideSplit = New System.Windows.Forms.Panel()
        Me.btnPartialPay = New System.Windows.Forms.Button()
        Me.btnPartialPayVisa = New System.Windows.Forms.Button()
        Me.btnPartialPayEftpos = New System.Windows.Forms.Button()
        Me.btnPartialPayAmex = New System.Windows.Forms.Button()
        Me.btnPartialPayMastercard = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.btnBill_4 = New System.Windows.Forms.Button()
        Me.btnBill_3 = New System.Windows.Forms.Button()
        Me.btnBill_2 = New System.Windows.Forms.Button()
        Me.btnBill_1 = New System.Windows.Forms.Button()
        Me.lblSplitSelectedBill = New System.Windows.Forms.Label()
        Me.lblSplitOrderTotal = New System.Windows.Forms.Label()
        Me.btnVisa_Split = New System.Windows.Forms.Button()
        Me.btnMasterCard_Split = New System.Windows.Forms.Button()
        Me.btnAMEX_Split = New System.Windows.Forms.Button()
        Me.btnEFTPOS_Split = New System.Windows.Forms.Button()
        Me.btnCASH_Split = New System.Windows.Forms.Button()
        Me.dgSplitMain = New System.Windows.Forms.DataGridView()
        Me.dgSplitSmall = New System.Windows.Forms.DataGridView()
        Me.lblLocked = New System.Windows.Forms.Label()
        Me.xPanel_Login = New System.Windows.Forms.Panel()
        Me.lblClocksAppIDCaption = New System.Windows.Forms.Label()
        Me.lblClocksPasscodeCaption = New System.Windows.Forms.Label()
        Me.lblNameNewCustomerCaption = New System.Windows.Forms.Label()
        Me.lblSurnameCaption = New System.Windows.Forms.Label()
        Me.lblCompanyCaption = New System.Windows.Forms.Label()
        Me.lblSalutCaption = New System.Windows.Forms.Label()
        Me.lblMobileCaption = New System.Windows.Forms.Label()
        Me.lblPhoneCaption = New System.Windows.Forms.Label()
        Me.lblEmailCaption = New System.Windows.Forms.Label()
        Me.lblLoyaltyIDCaption = New System.Windows.Forms.Label()
        Me.lblLoyaltyDiscountCaption = New System.Windows.Forms.Label()
        Me.lblAdd1Caption = New System.Windows.Forms.Label()
        Me.lblCityCaption = New System.Windows.Forms.Label()
        Me.lblPostcodeCaption = New System.Windows.Forms.Label()
        Me.lblSuburbCaption = New System.Windows.Forms.Label()
        Me.lblStreetCaption = New System.Windows.Forms.Label()
        Me.lblNoCaption = New System.Windows.Forms.Label()
        Me.lblTypeCaption = New System.Windows.Forms.Label()
        Me.lblClocksBranchCaption = New System.Windows.Forms.Label()
        Me.lblNumberEntered = New System.Windows.Forms.Label()
        Me.lblWrongPass = New System.Windows.Forms.Label()
        Me.btn_0_login = New System.Windows.Forms.Button()
        Me.btn_1_login = New System.Windows.Forms.Button()
        Me.btn_2_login = New System.Windows.Forms.Button()
        Me.btn_3_login = New System.Windows.Forms.Button()
        Me.btn_4_login = New System.Windows.Forms.Button()
        Me.btn_5_login = New System.Windows.Forms.Button()
        Me.btn_6_login = New System.Windows.Forms.Button()
        Me.btn_7_login = New System.Windows.Forms.Button()
        Me.btn_8_login = New System.Windows.Forms.Button()
        Me.btn_9_login = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnCancel_Login = New System.Windows.Forms.Button()
        Me.xPanel_PrinterLogs = New System.Windows.Forms.Panel()
        Me.inner_PrinterLogs = New System.Windows.Forms.Panel()
        Me.btnRefresh_PrinterLogs = New System.Windows.Forms.Button()
        Me.Panel4_PrinterLogs = New System.Windows.Forms.Panel()
        Me.btnReprint_1_PrinterLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.btnClose_PrinterLogs = New System.Windows.Forms.Button()
        Me.Panel6_PrinterLogs = New System.Windows.Forms.Panel()
        Me.Panel7_PrinterLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_time_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.btnReprint_2_PrinterLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_2_PrinterLogs = New System.Windows.Forms.Label()
        Me.Panel8_PrinterLogs = New System.Windows.Forms.Panel()
        Me.Panel9_PrinterLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_time_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.btnReprint_3_PrinterLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_3_PrinterLogs = New System.Windows.Forms.Label()
        Me.Panel10_PrinterLogs = New System.Windows.Forms.Panel()
        Me.Panel11_PrinterLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_time_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.btnReprint_4_PrinterLogs = New System.Windows.Forms.Button()
        Me.lbl_inv_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_4_PrinterLogs = New System.Windows.Forms.Label()
        Me.Panel5_PrinterLogs = New System.Windows.Forms.Panel()
        Me.lbl_printer_id_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_time_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_sent_by_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.lbl_printer_1_PrinterLogs = New System.Windows.Forms.Label()
        Me.lblTimeNow_PrinterLogs = New System.Windows.Forms.Label()
        Me.btnFirst_PrinterLogs = New System.Windows.Forms.Button()
        Me.btnNext_PrinterLogs = New System.Windows.Forms.Button()
        Me.btnPrevious_PrinterLogs = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.xPanel_OpenTill = New System.Windows.Forms.Panel()
        Me.inner_OpenTill = New System.Windows.Forms.Panel()
        Me.t_till_reason = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.btnCancelOpenTill = New System.Windows.Forms.Button()
        Me.btnReasonTill_10 = New System.Windows.Forms.Button()
        Me.btnReasonTill_9 = New System.Windows.Forms.Button()
        Me.btnReasonTill_5 = New System.Windows.Forms.Button()
        Me.btnReasonTill_11 = New System.Windows.Forms.Button()
        Me.btnReasonTill_3 = New System.Windows.Forms.Button()
        Me.btnReasonTill_2 = New System.Windows.Forms.Button()
        Me.btnReasonTill_8 = New System.Windows.Forms.Button()
        Me.btnReasonTill_7 = New System.Windows.Forms.Button()
        Me.btnReasonTill_6 = New System.Windows.Forms.Button()
        Me.btnReasonTill_12 = New System.Windows.Forms.Button()
        Me.btnReasonTill_4 = New System.Windows.Forms.Button()
        Me.btnReasonTill_1 = New System.Windows.Forms.Button()
        Me.xPanel_Search = New System.Windows.Forms.Panel()
        Me.btnCloseSearch = New System.Windows.Forms.Button()
        Me.Panel1_Search = New System.Windows.Forms.Panel()
        Me.lbl5_customer_Search = New System.Windows.Forms.Label()
        Me.lbl4_customer_Search = New System.Windows.Forms.Label()
        Me.lbl3_customer_Search = New System.Windows.Forms.Label()
        Me.lbl2_customer_Search = New System.Windows.Forms.Label()
        Me.lbl1_customer_Search = New System.Windows.Forms.Label()
        Me.dg_Search = New System.Windows.Forms.DataGridView()
        Me.btnSelect_Search = New System.Windows.Forms.Button()
        Me.btnDeleteOrder_Search = New System.Windows.Forms.Button()
        Me.btnPrint_Search = New System.Windows.Forms.Button()
        Me.xPanel_Recall = New System.Windows.Forms.Panel()
        Me.inner_Recall = New System.Windows.Forms.Panel()
        Me.btnCancelRecall = New System.Windows.Forms.Button()
        Me.btn_recall_pro_31 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_30 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_29 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_28 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_27 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_26 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_25 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_24 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_23 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_22 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_21 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_20 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_19 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_18 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_17 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_16 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_15 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_14 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_13 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_12 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_11 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_10 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_9 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_8 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_7 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_6 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_5 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_4 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_3 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_2 = New System.Windows.Forms.Button()
        Me.btn_recall_pro_1 = New System.Windows.Forms.Button()
        Me.lblSelect_Recall = New System.Windows.Forms.Label()
        Me.lblStatic_Recall = New System.Windows.Forms.Label()
        Me.btnRecallMore = New System.Windows.Forms.Button()
        Me.xPanel_TillExpenses = New System.Windows.Forms.Panel()
        Me.inner_TillExpenses = New System.Windows.Forms.Panel()
        Me.btnCloseTillExpenses = New System.Windows.Forms.Button()
        Me.chkWages_TillExpenses = New System.Windows.Forms.CheckBox()
        Me.btn_7_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_8_TillExpenses = New System.Windows.Forms.Button()
        Me.t_notes_TillExpenses = New System.Windows.Forms.TextBox()
        Me.btn_9_TillExpenses = New System.Windows.Forms.Button()
        Me.lblAmount_TillExpenses = New System.Windows.Forms.Label()
        Me.btn_4_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_5_TillExpenses = New System.Windows.Forms.Button()
        Me.btnOK_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_6_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_Dot_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_1_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_0_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_2_TillExpenses = New System.Windows.Forms.Button()
        Me.btn_3_TillExpenses = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button43 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button41 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button40 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button22 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button21 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button23 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button7 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button8 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button20 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button24 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button6 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button9 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button19 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button1 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button16 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button31 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button5 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button32 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button10 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button33 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button18 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button34 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button15 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button35 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button4 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button36 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button11 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button37 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button17 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button38 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button14 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button39 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button3 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button28 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button12 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button27 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button26 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button25 = New System.Windows.Forms.Button()
        Me.tillExpenseNote_Button13 = New System.Windows.Forms.Button()
        Me.xPanel_TillReport = New System.Windows.Forms.Panel()
        Me.inner_TillReport = New System.Windows.Forms.Panel()
        Me.btnCloseTillReport = New System.Windows.Forms.Button()
        Me.btnDetailed_TillReport = New System.Windows.Forms.Button()
        Me.btnHelpCount_TillReport = New System.Windows.Forms.Button()
        Me.lnkOpenTables_TillReport = New System.Windows.Forms.LinkLabel()
        Me.lblFloat_TillReport = New System.Windows.Forms.Label()
        Me.btnCloseSession_TillReport = New System.Windows.Forms.Button()
        Me.chkAdvanced_TillReport = New System.Windows.Forms.CheckBox()
        Me.btnPrintReport_TillReport = New System.Windows.Forms.Button()
        Me.dgSales_TillReport = New System.Windows.Forms.DataGridView()
        Me.chkAllReport_TillReport = New System.Windows.Forms.CheckBox()
        Me.xPanel_TillFloat = New System.Windows.Forms.Panel()
        Me.inner_TillFloat = New System.Windows.Forms.Panel()
        Me.btnCloseTillFloat = New System.Windows.Forms.Button()
        Me.Button1_TillFloat = New System.Windows.Forms.Button()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.customer_Button1_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button31_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button32_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button33_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button34_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button35_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button36_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button37_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button38_TillFloat = New System.Windows.Forms.Button()
        Me.customer_Button39_TillFloat = New System.Windows.Forms.Button()
        Me.t_float_TillFloat = New System.Windows.Forms.TextBox()
        Me.btnOkTillFloat = New System.Windows.Forms.Button()
        Me.xPanel_Error = New System.Windows.Forms.Panel()
        Me.inner_Error = New System.Windows.Forms.Panel()
        Me.btnCancel_Error = New System.Windows.Forms.Button()
        Me.btnOk_Error = New System.Windows.Forms.Button()
        Me.lblError_Error = New System.Windows.Forms.Label()
        Me.xPanel_ClocksApp = New System.Windows.Forms.Panel()
        Me.pnlClocksLoggedIn = New System.Windows.Forms.Panel()
        Me.lblClocksStars = New System.Windows.Forms.Label()
        Me.btnLogoutClocksApp = New System.Windows.Forms.Button()
        Me.lblAppID = New System.Windows.Forms.Label()
        Me.pnlClocksLogin = New System.Windows.Forms.Panel()
        Me.btnLoginClocksApp = New System.Windows.Forms.Button()
        Me.t_appPasscode = New System.Windows.Forms.TextBox()
        Me.t_appID = New System.Windows.Forms.TextBox()
        Me.t_branchCode = New System.Windows.Forms.TextBox()
        Me.btnCloseClocksApp = New System.Windows.Forms.Button()
        Me.btnClocks_9 = New System.Windows.Forms.Button()
        Me.btnClocks_8 = New System.Windows.Forms.Button()
        Me.btnClocks_7 = New System.Windows.Forms.Button()
        Me.btnClocks_6 = New System.Windows.Forms.Button()
        Me.btnClocks_5 = New System.Windows.Forms.Button()
        Me.btnClocks_4 = New System.Windows.Forms.Button()
        Me.btnClocks_3 = New System.Windows.Forms.Button()
        Me.btnClocks_2 = New System.Windows.Forms.Button()
        Me.btnClocks_1 = New System.Windows.Forms.Button()
        Me.btnClocks_out = New System.Windows.Forms.Button()
        Me.btnClocks_in = New System.Windows.Forms.Button()
        Me.btnClocks_0 = New System.Windows.Forms.Button()
        Me.lnkGoClocksApp = New System.Windows.Forms.LinkLabel()
        Me.btnClocks_clear = New System.Windows.Forms.Button()
        Me.xPanel_PayTable = New System.Windows.Forms.Panel()
        Me.panelToHidePayTable = New System.Windows.Forms.Panel()
        Me.btn2Dollars_2 = New System.Windows.Forms.PictureBox()
        Me.btn1Dollars_2 = New System.Windows.Forms.PictureBox()
        Me.btn50Cents_2 = New System.Windows.Forms.PictureBox()
        Me.btn20Cents_2 = New System.Windows.Forms.PictureBox()
        Me.btn10Cents_2 = New System.Windows.Forms.PictureBox()
        Me.btn5Cents_2 = New System.Windows.Forms.PictureBox()
        Me.lblPrinterLogsRightByTablePay = New System.Windows.Forms.Label()
        Me.btn100Dollars_2 = New System.Windows.Forms.Button()
        Me.btnGroupee_2 = New System.Windows.Forms.Button()
        Me.btnUnion_2 = New System.Windows.Forms.Button()
        Me.btnJCB_2 = New System.Windows.Forms.Button()
        Me.btnDiners_2 = New System.Windows.Forms.Button()
        Me.btnMulitpay_2 = New System.Windows.Forms.Button()
        Me.btnEftpos_2_2 = New System.Windows.Forms.Button()
        Me.btnLoyalty_2 = New System.Windows.Forms.Button()
        Me.lblTotal_2_2 = New System.Windows.Forms.Label()
        Me.lblAlreadyPaid_2 = New System.Windows.Forms.TextBox()
        Me.txtTotal_2 = New System.Windows.Forms.TextBox()
        Me.txtChange_2 = New System.Windows.Forms.TextBox()
        Me.txtAmountEntered_2 = New System.Windows.Forms.TextBox()
        Me.btnVoucher = New System.Windows.Forms.Button()
        Me.btnSplit = New System.Windows.Forms.Button()
        Me.btnSearchCustomersTable = New System.Windows.Forms.Button()
        Me.btn5Dollars_2 = New System.Windows.Forms.Button()
        Me.YYbtn_7 = New System.Windows.Forms.Button()
        Me.YYbtn_8 = New System.Windows.Forms.Button()
        Me.YYbtn_9 = New System.Windows.Forms.Button()
        Me.YYbtn_4 = New System.Windows.Forms.Button()
        Me.YYbtn_5 = New System.Windows.Forms.Button()
        Me.YYbtn_6 = New System.Windows.Forms.Button()
        Me.YYbtn_1 = New System.Windows.Forms.Button()
        Me.YYbtn_2 = New System.Windows.Forms.Button()
        Me.YYbtn_3 = New System.Windows.Forms.Button()
        Me.YYbtn_Dot = New System.Windows.Forms.Button()
        Me.YYbtn_0 = New System.Windows.Forms.Button()
        Me.btnClearLast_2 = New System.Windows.Forms.Button()
        Me.YYbtnCash = New System.Windows.Forms.Button()
        Me.YYbtnVisa = New System.Windows.Forms.Button()
        Me.YYbtnMastercard = New System.Windows.Forms.Button()
        Me.YYbtnAmex = New System.Windows.Forms.Button()
        Me.btnPayPal_2 = New System.Windows.Forms.Button()
        Me.btnCharity_2 = New System.Windows.Forms.Button()
        Me.btnCancelTablePay = New System.Windows.Forms.Button()
        Me.btn10Dollars_2 = New System.Windows.Forms.Button()
        Me.btn20Dollars_2 = New System.Windows.Forms.Button()
        Me.btn50Dollars_2 = New System.Windows.Forms.Button()
        Me.xPanel_TableOptions = New System.Windows.Forms.Panel()
        Me.btnDisplayOrderItems = New System.Windows.Forms.Button()
        Me.btnAddToTable = New System.Windows.Forms.Button()
        Me.lblPrinterLogsRightByTable = New System.Windows.Forms.Label()
        Me.dgTableCart = New System.Windows.Forms.DataGridView()
        Me.lblTableTotal = New System.Windows.Forms.Label()
        Me.lblTableNumber = New System.Windows.Forms.Label()
        Me.lblTipsTotal = New System.Windows.Forms.Label()
        Me.lblTips = New System.Windows.Forms.Label()
        Me.btnCovers = New System.Windows.Forms.Button()
        Me.lblTapNumber = New System.Windows.Forms.Label()
        Me.btnPayTableOrder = New System.Windows.Forms.Button()
        Me.btnTableAddTips = New System.Windows.Forms.Button()
        Me.btnCancelTableOptions = New System.Windows.Forms.Button()
        Me.Panel1_Login_New = New System.Windows.Forms.Panel()
        Me.lblLogin_Login_New = New System.Windows.Forms.Label()
        Me.btnClear_Login_New = New System.Windows.Forms.Button()
        Me.btn_7_Login_New = New System.Windows.Forms.Button()
        Me.btn_8_Login_New = New System.Windows.Forms.Button()
        Me.btn_9_Login_New = New System.Windows.Forms.Button()
        Me.btn_0_Login_New = New System.Windows.Forms.Button()
        Me.btn_4_Login_New = New System.Windows.Forms.Button()
        Me.btn_3_Login_New = New System.Windows.Forms.Button()
        Me.btn_5_Login_New = New System.Windows.Forms.Button()
        Me.btn_2_Login_New = New System.Windows.Forms.Button()
        Me.btn_6_Login_New = New System.Windows.Forms.Button()
        Me.btn_1_Login_New = New System.Windows.Forms.Button()
        Me.lblNumberEntered_Login_New = New System.Windows.Forms.Label()
        Me.lblWrongPass_Login_New = New System.Windows.Forms.Label()
        Me.btnLogin_Login_New = New System.Windows.Forms.Button()
        Me.xPanel_LoginFirst = New System.Windows.Forms.Panel()
        Me.btnOrderOnline_Login_New = New System.Windows.Forms.Button()
        Me.btnClockOut_Login_New = New System.Windows.Forms.Button()
        Me.btnClockIn_Login_New = New System.Windows.Forms.Button()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.lblClock_Login_New = New System.Windows.Forms.Label()
        Me.xPanel_Floor = New System.Windows.Forms.Panel()
        Me.xPanel_covers = New System.Windows.Forms.Panel()
        Me.btn_15_covers = New System.Windows.Forms.Button()
        Me.btn_20_covers = New System.Windows.Forms.Button()
        Me.btn_Other_covers = New System.Windows.Forms.Button()
        Me.btnCancel_covers = New System.Windows.Forms.Button()
        Me.btn_19_covers = New System.Windows.Forms.Button()
        Me.btn_18_covers = New System.Windows.Forms.Button()
        Me.btn_17_covers = New System.Windows.Forms.Button()
        Me.btn_16_covers = New System.Windows.Forms.Button()
        Me.lblTableForCovers = New System.Windows.Forms.Label()
        Me.btn_2_covers = New System.Windows.Forms.Button()
        Me.btn_7_covers = New System.Windows.Forms.Button()
        Me.btn_3_covers = New System.Windows.Forms.Button()
        Me.btn_14_covers = New System.Windows.Forms.Button()
        Me.btn_1_covers = New System.Windows.Forms.Button()
        Me.btn_8_covers = New System.Windows.Forms.Button()
        Me.btn_6_covers = New System.Windows.Forms.Button()
        Me.btn_13_covers = New System.Windows.Forms.Button()
        Me.btn_10_covers = New System.Windows.Forms.Button()
        Me.btn_9_covers = New System.Windows.Forms.Button()
        Me.btn_5_covers = New System.Windows.Forms.Button()
        Me.btn_12_covers = New System.Windows.Forms.Button()
        Me.btn_11_covers = New System.Windows.Forms.Button()
        Me.btn_4_covers = New System.Windows.Forms.Button()
        Me.panelToHideFloor = New System.Windows.Forms.Panel()
        Me.tbl116 = New System.Windows.Forms.Button()
        Me.tbl149 = New System.Windows.Forms.Button()
        Me.tbl142 = New System.Windows.Forms.Button()
        Me.tbl123 = New System.Windows.Forms.Button()
        Me.tbl137 = New System.Windows.Forms.Button()
        Me.tbl105 = New System.Windows.Forms.Button()
        Me.tbl111 = New System.Windows.Forms.Button()
        Me.tbl131 = New System.Windows.Forms.Button()
        Me.tbl117 = New System.Windows.Forms.Button()
        Me.tbl148 = New System.Windows.Forms.Button()
        Me.tbl143 = New System.Windows.Forms.Button()
        Me.tbl122 = New System.Windows.Forms.Button()
        Me.tbl136 = New System.Windows.Forms.Button()
        Me.tbl106 = New System.Windows.Forms.Button()
        Me.tbl110 = New System.Windows.Forms.Button()
        Me.tbl132 = New System.Windows.Forms.Button()
        Me.tbl118 = New System.Windows.Forms.Button()
        Me.tbl147 = New System.Windows.Forms.Button()
        Me.tbl144 = New System.Windows.Forms.Button()
        Me.tbl121 = New System.Windows.Forms.Button()
        Me.tbl135 = New System.Windows.Forms.Button()
        Me.tbl107 = New System.Windows.Forms.Button()
        Me.tbl109 = New System.Windows.Forms.Button()
        Me.tbl133 = New System.Windows.Forms.Button()
        Me.tbl119 = New System.Windows.Forms.Button()
        Me.tbl146 = New System.Windows.Forms.Button()
        Me.tbl145 = New System.Windows.Forms.Button()
        Me.tbl120 = New System.Windows.Forms.Button()
        Me.tbl134 = New System.Windows.Forms.Button()
        Me.tbl108 = New System.Windows.Forms.Button()
        Me.lblReservation2 = New System.Windows.Forms.Label()
        Me.lblReservation3 = New System.Windows.Forms.Label()
        Me.lblReservation1 = New System.Windows.Forms.Label()
        Me.btnFloorMapDGVisible = New System.Windows.Forms.Button()
        Me.dgReservations = New System.Windows.Forms.DataGridView()
        Me.btnBackoffice = New System.Windows.Forms.Button()
        Me.lblPrinterLogsRight = New System.Windows.Forms.Label()
        Me.btnReservationDown = New System.Windows.Forms.Button()
        Me.btnReservationUp = New System.Windows.Forms.Button()
        Me.tbl151 = New System.Windows.Forms.Button()
        Me.tbl152 = New System.Windows.Forms.Button()
        Me.tbl160 = New System.Windows.Forms.Button()
        Me.tbl159 = New System.Windows.Forms.Button()
        Me.tbl158 = New System.Windows.Forms.Button()
        Me.tbl157 = New System.Windows.Forms.Button()
        Me.tbl156 = New System.Windows.Forms.Button()
        Me.tbl155 = New System.Windows.Forms.Button()
        Me.tbl154 = New System.Windows.Forms.Button()
        Me.tbl153 = New System.Windows.Forms.Button()
        Me.tbl170 = New System.Windows.Forms.Button()
        Me.tbl169 = New System.Windows.Forms.Button()
        Me.tbl168 = New System.Windows.Forms.Button()
        Me.tbl167 = New System.Windows.Forms.Button()
        Me.tbl166 = New System.Windows.Forms.Button()
        Me.tbl165 = New System.Windows.Forms.Button()
        Me.tbl164 = New System.Windows.Forms.Button()
        Me.tbl163 = New System.Windows.Forms.Button()
        Me.tbl162 = New System.Windows.Forms.Button()
        Me.tbl161 = New System.Windows.Forms.Button()
        Me.tbl180 = New System.Windows.Forms.Button()
        Me.tbl179 = New System.Windows.Forms.Button()
        Me.tbl178 = New System.Windows.Forms.Button()
        Me.tbl177 = New System.Windows.Forms.Button()
        Me.tbl176 = New System.Windows.Forms.Button()
        Me.tbl175 = New System.Windows.Forms.Button()
        Me.tbl174 = New System.Windows.Forms.Button()
        Me.tbl173 = New System.Windows.Forms.Button()
        Me.tbl172 = New System.Windows.Forms.Button()
        Me.tbl171 = New System.Windows.Forms.Button()
        Me.tbl190 = New System.Windows.Forms.Button()
        Me.tbl189 = New System.Windows.Forms.Button()
        Me.tbl188 = New System.Windows.Forms.Button()
        Me.tbl187 = New System.Windows.Forms.Button()
        Me.tbl186 = New System.Windows.Forms.Button()
        Me.tbl185 = New System.Windows.Forms.Button()
        Me.tbl184 = New System.Windows.Forms.Button()
        Me.tbl183 = New System.Windows.Forms.Button()
        Me.tbl182 = New System.Windows.Forms.Button()
        Me.tbl181 = New System.Windows.Forms.Button()
        Me.tbl200 = New System.Windows.Forms.Button()
        Me.tbl199 = New System.Windows.Forms.Button()
        Me.tbl198 = New System.Windows.Forms.Button()
        Me.tbl197 = New System.Windows.Forms.Button()
        Me.tbl196 = New System.Windows.Forms.Button()
        Me.tbl195 = New System.Windows.Forms.Button()
        Me.tbl194 = New System.Windows.Forms.Button()
        Me.tbl193 = New System.Windows.Forms.Button()
        Me.tbl192 = New System.Windows.Forms.Button()
        Me.tbl191 = New System.Windows.Forms.Button()
        Me.xPanel_PrinterStatus = New System.Windows.Forms.Panel()
        Me.printerStatus1 = New System.Windows.Forms.PictureBox()
        Me.printerStatus2 = New System.Windows.Forms.PictureBox()
        Me.printerStatus5 = New System.Windows.Forms.PictureBox()
        Me.printerStatus4 = New System.Windows.Forms.PictureBox()
        Me.printerStatus3 = New System.Windows.Forms.PictureBox()
        Me.printerStatus8 = New System.Windows.Forms.PictureBox()
        Me.printerStatus7 = New System.Windows.Forms.PictureBox()
        Me.printerStatus6 = New System.Windows.Forms.PictureBox()
        Me.printerStatusName1 = New System.Windows.Forms.Label()
        Me.printerStatusName2 = New System.Windows.Forms.Label()
        Me.printerStatusName8 = New System.Windows.Forms.Label()
        Me.printerStatusName7 = New System.Windows.Forms.Label()
        Me.printerStatusName6 = New System.Windows.Forms.Label()
        Me.printerStatusName5 = New System.Windows.Forms.Label()
        Me.printerStatusName4 = New System.Windows.Forms.Label()
        Me.printerStatusName3 = New System.Windows.Forms.Label()
        Me.printerStatusLink1 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink8 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink7 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink6 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink5 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink4 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink3 = New System.Windows.Forms.LinkLabel()
        Me.printerStatusLink2 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.lblTimeNow = New System.Windows.Forms.Label()
        Me.btnOnlineOrdering = New System.Windows.Forms.Button()
        Me.lblTimeNowFloor = New System.Windows.Forms.Label()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btnGetTakeaway = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.tbl1 = New System.Windows.Forms.Button()
        Me.tbl2 = New System.Windows.Forms.Button()
        Me.tbl3 = New System.Windows.Forms.Button()
        Me.tbl4 = New System.Windows.Forms.Button()
        Me.tbl5 = New System.Windows.Forms.Button()
        Me.tbl6 = New System.Windows.Forms.Button()
        Me.tbl7 = New System.Windows.Forms.Button()
        Me.tbl8 = New System.Windows.Forms.Button()
        Me.tbl9 = New System.Windows.Forms.Button()
        Me.tbl10 = New System.Windows.Forms.Button()
        Me.tbl11 = New System.Windows.Forms.Button()
        Me.tbl12 = New System.Windows.Forms.Button()
        Me.tbl13 = New System.Windows.Forms.Button()
        Me.tbl14 = New System.Windows.Forms.Button()
        Me.tbl15 = New System.Windows.Forms.Button()
        Me.tbl16 = New System.Windows.Forms.Button()
        Me.tbl17 = New System.Windows.Forms.Button()
        Me.tbl18 = New System.Windows.Forms.Button()
        Me.tbl19 = New System.Windows.Forms.Button()
        Me.tbl20 = New System.Windows.Forms.Button()
        Me.tbl21 = New System.Windows.Forms.Button()
        Me.tbl22 = New System.Windows.Forms.Button()
        Me.tbl23 = New System.Windows.Forms.Button()
        Me.tbl24 = New System.Windows.Forms.Button()
        Me.tbl25 = New System.Windows.Forms.Button()
        Me.tbl26 = New System.Windows.Forms.Button()
        Me.tbl27 = New System.Windows.Forms.Button()
        Me.tbl28 = New System.Windows.Forms.Button()
        Me.tbl29 = New System.Windows.Forms.Button()
        Me.tbl30 = New System.Windows.Forms.Button()
        Me.tbl31 = New System.Windows.Forms.Button()
        Me.tbl32 = New System.Windows.Forms.Button()
        Me.tbl33 = New System.Windows.Forms.Button()
        Me.tbl34 = New System.Windows.Forms.Button()
        Me.tbl35 = New System.Windows.Forms.Button()
        Me.tbl36 = New System.Windows.Forms.Button()
        Me.tbl37 = New System.Windows.Forms.Button()
        Me.tbl38 = New System.Windows.Forms.Button()
        Me.tbl39 = New System.Windows.Forms.Button()
        Me.tbl40 = New System.Windows.Forms.Button()
        Me.tbl41 = New System.Windows.Forms.Button()
        Me.tbl42 = New System.Windows.Forms.Button()
        Me.tbl43 = New System.Windows.Forms.Button()
        Me.tbl44 = New System.Windows.Forms.Button()
        Me.tbl45 = New System.Windows.Forms.Button()
        Me.tbl46 = New System.Windows.Forms.Button()
        Me.tbl47 = New System.Windows.Forms.Button()
        Me.tbl48 = New System.Windows.Forms.Button()
        Me.tbl49 = New System.Windows.Forms.Button()
        Me.tbl50 = New System.Windows.Forms.Button()
        Me.tbl101 = New System.Windows.Forms.Button()
        Me.tbl102 = New System.Windows.Forms.Button()
        Me.tbl103 = New System.Windows.Forms.Button()
        Me.tbl104 = New System.Windows.Forms.Button()
        Me.tbl112 = New System.Windows.Forms.Button()
        Me.tbl113 = New System.Windows.Forms.Button()
        Me.tbl114 = New System.Windows.Forms.Button()
        Me.tbl115 = New System.Windows.Forms.Button()
        Me.tbl124 = New System.Windows.Forms.Button()
        Me.tbl125 = New System.Windows.Forms.Button()
        Me.tbl126 = New System.Windows.Forms.Button()
        Me.tbl127 = New System.Windows.Forms.Button()
        Me.tbl128 = New System.Windows.Forms.Button()
        Me.tbl129 = New System.Windows.Forms.Button()
        Me.tbl130 = New System.Windows.Forms.Button()
        Me.tbl138 = New System.Windows.Forms.Button()
        Me.tbl139 = New System.Windows.Forms.Button()
        Me.tbl140 = New System.Windows.Forms.Button()
        Me.tbl141 = New System.Windows.Forms.Button()
        Me.tbl150 = New System.Windows.Forms.Button()
        Me.xPanel_Main = New System.Windows.Forms.Panel()
        Me.panelToHideMainForm = New System.Windows.Forms.Panel()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnCalculator = New System.Windows.Forms.Button()
        Me.btnHelp2 = New System.Windows.Forms.Button()
        Me.btnPayTakeaway = New System.Windows.Forms.Button()
        Me.btnShowFloor = New System.Windows.Forms.Button()
        Me.btnBarcodeSearch = New System.Windows.Forms.Button()
        Me.btnPayTake = New System.Windows.Forms.Button()
        Me.btnGiftVoucher2 = New System.Windows.Forms.Button()
        Me.btnSendThenPay = New System.Windows.Forms.Button()
        Me.btn_entree = New System.Windows.Forms.Button()
        Me.btn_main = New System.Windows.Forms.Button()
        Me.printerLink_Main = New System.Windows.Forms.LinkLabel()
        Me.printerName_Main = New System.Windows.Forms.Label()
        Me.printerStatus_Main = New System.Windows.Forms.PictureBox()
        Me.btn_desssert = New System.Windows.Forms.Button()
        Me.btn_sides = New System.Windows.Forms.Button()
        Me.btnReprintTable_Main = New System.Windows.Forms.Button()
        Me.btnMergeOrder_Main = New System.Windows.Forms.Button()
        Me.btnDeleteOrder_Main = New System.Windows.Forms.Button()
        Me.btnViewOrder_Main = New System.Windows.Forms.Button()
        Me.btnReCallOrder_Main = New System.Windows.Forms.Button()
        Me.btnTillExpenses_Main = New System.Windows.Forms.Button()
        Me.btnTillReport_Main = New System.Windows.Forms.Button()
        Me.btnEnablePositionPanel = New System.Windows.Forms.Button()
        Me.btnPOSSettings = New System.Windows.Forms.Button()
        Me.btnCalculatorEqual = New System.Windows.Forms.Button()
        Me.lnkSupportReply = New System.Windows.Forms.LinkLabel()
        Me.btnAddNewCustomer = New System.Windows.Forms.Button()
        Me.lnkCustomerStatement = New System.Windows.Forms.LinkLabel()
        Me.btnInviteSMS = New System.Windows.Forms.Button()
        Me.btnMyCustomer = New System.Windows.Forms.Button()
        Me.btnDelivery = New System.Windows.Forms.Button()
        Me.panelEmailTop = New System.Windows.Forms.Panel()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.dgCart = New System.Windows.Forms.DataGridView()
        Me.btn_pro_35 = New System.Windows.Forms.Button()
        Me.btn_pro_30 = New System.Windows.Forms.Button()
        Me.btn_pro_25 = New System.Windows.Forms.Button()
        Me.btn_pro_20 = New System.Windows.Forms.Button()
        Me.btn_pro_15 = New System.Windows.Forms.Button()
        Me.btn_pro_10 = New System.Windows.Forms.Button()
        Me.btn_pro_5 = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.btn_print_half_way = New System.Windows.Forms.Button()
        Me.btnAppend = New System.Windows.Forms.Button()
        Me.lblLastOrderTotal = New System.Windows.Forms.Label()
        Me.lblLastOrder = New System.Windows.Forms.Label()
        Me.btn_show_pay = New System.Windows.Forms.Button()
        Me.btnAddDiscount = New System.Windows.Forms.Button()
        Me.btnAccount_2 = New System.Windows.Forms.Button()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.btnEftpos_2 = New System.Windows.Forms.Button()
        Me.btnCash_2 = New System.Windows.Forms.Button()
        Me.btnAppendTakeaway = New System.Windows.Forms.Button()
        Me.btn_left_cat_1 = New System.Windows.Forms.Button()
        Me.btn_left_cat_4 = New System.Windows.Forms.Button()
        Me.btn_left_cat_3 = New System.Windows.Forms.Button()
        Me.btn_left_cat_2 = New System.Windows.Forms.Button()
        Me.btn_cat_1 = New System.Windows.Forms.Button()
        Me.btnSelectTable = New System.Windows.Forms.Button()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.btnFirstPage = New System.Windows.Forms.Button()
        Me.btnNextPage = New System.Windows.Forms.Button()
        Me.btn_pro_34 = New System.Windows.Forms.Button()
        Me.btn_pro_33 = New System.Windows.Forms.Button()
        Me.btn_pro_32 = New System.Windows.Forms.Button()
        Me.btn_pro_31 = New System.Windows.Forms.Button()
        Me.btn_pro_29 = New System.Windows.Forms.Button()
        Me.btn_pro_28 = New System.Windows.Forms.Button()
        Me.btn_pro_27 = New System.Windows.Forms.Button()
        Me.btn_pro_26 = New System.Windows.Forms.Button()
        Me.btn_pro_24 = New System.Windows.Forms.Button()
        Me.btn_pro_23 = New System.Windows.Forms.Button()
        Me.btn_pro_22 = New System.Windows.Forms.Button()
        Me.btn_pro_21 = New System.Windows.Forms.Button()
        Me.btn_pro_19 = New System.Windows.Forms.Button()
        Me.btn_pro_18 = New System.Windows.Forms.Button()
        Me.btn_pro_17 = New System.Windows.Forms.Button()
        Me.btn_pro_16 = New System.Windows.Forms.Button()
        Me.btn_pro_14 = New System.Windows.Forms.Button()
        Me.btn_pro_13 = New System.Windows.Forms.Button()
        Me.btn_pro_12 = New System.Windows.Forms.Button()
        Me.btn_pro_11 = New System.Windows.Forms.Button()
        Me.btn_pro_9 = New System.Windows.Forms.Button()
        Me.btn_pro_8 = New System.Windows.Forms.Button()
        Me.btn_pro_7 = New System.Windows.Forms.Button()
        Me.btn_pro_6 = New System.Windows.Forms.Button()
        Me.btn_pro_3 = New System.Windows.Forms.Button()
        Me.btn_pro_2 = New System.Windows.Forms.Button()
        Me.btn_pro_1 = New System.Windows.Forms.Button()
        Me.btn_cat_2 = New System.Windows.Forms.Button()
        Me.btn_cat_6 = New System.Windows.Forms.Button()
        Me.btn_cat_4 = New System.Windows.Forms.Button()
        Me.btn_cat_5 = New System.Windows.Forms.Button()
        Me.btn_cat_3 = New System.Windows.Forms.Button()
        Me.btn_pro_4 = New System.Windows.Forms.Button()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.btnNoSale = New System.Windows.Forms.Button()
        Me.btn_show_options = New System.Windows.Forms.Button()
        Me.lblCustomersTable = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.POSMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lblCost = New System.Windows.Forms.Label()
        Me.Panel2_Login_New = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnLogoutFromFloor = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lbl_timer_2 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnInformation = New System.Windows.Forms.Button()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.btnSeparators = New System.Windows.Forms.Button()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.GroupBoxAdvanced = New System.Windows.Forms.GroupBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.lnkOnlineBooking = New System.Windows.Forms.LinkLabel()
        Me.lnkSearchBookings = New System.Windows.Forms.Button()
        Me.lnkAddReservation = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.lblPrinterLogsRightSearch = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.btnBirdEye = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.dgSales = New System.Windows.Forms.DataGridView()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.pnlHideKeyboardCustomize = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.btnHurry = New System.Windows.Forms.Button()
        Me.btnUnion = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.btnSwitch = New System.Windows.Forms.Button()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.chkMaximise = New System.Windows.Forms.CheckBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.btnSurchageAmex = New System.Windows.Forms.Button()
        Me.lblError = New System.Windows.Forms.Label()
        Me.xPanel_Delivery.SuspendLayout()
        Me.inner_Delivery.SuspendLayout()
        Me.xPanel_Customer.SuspendLayout()
        Me.inner_Customer.SuspendLayout()
        Me.xPanel_Append.SuspendLayout()
        Me.inner_Append.SuspendLayout()
        Me.xPanel_Misc.SuspendLayout()
        Me.inner_Misc.SuspendLayout()
        Me.xPanel_PrinterPreview.SuspendLayout()
        Me.inner_PrinterPreview.SuspendLayout()
        Me.xPanel_BarcodeSearch.SuspendLayout()
        Me.inner_BarcodeSearch.SuspendLayout()
        Me.xPanel_Discount.SuspendLayout()
        Me.inner_Discount.SuspendLayout()
        Me.xPanel_PayTakeaway.SuspendLayout()
        Me.inner_PayTakeaway.SuspendLayout()
        Me.xPanel_Information.SuspendLayout()
        Me.inner_Information.SuspendLayout()
        Me.xPanel_Pizza.SuspendLayout()
        Me.inner_Pizza.SuspendLayout()
        Me.TabControl1_CustomPizza.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.xPanel_Usuals.SuspendLayout()
        Me.inner_Usuals.SuspendLayout()
        Me.xPanel_DiscoutNote.SuspendLayout()
        Me.inner_DiscoutNote.SuspendLayout()
        Me.xPanel_SelectUsual.SuspendLayout()
        Me.inner_SelectUsual.SuspendLayout()
        Me.xPanel_OnlineLogs.SuspendLayout()
        Me.inner_OnlineLogs.SuspendLayout()
        Me.xPanel_SMSPro.SuspendLayout()
        Me.inner_SMSPro.SuspendLayout()
        Me.xPanel_Separators.SuspendLayout()
        Me.inner_Separators.SuspendLayout()
        Me.xPanel_PayiTakeOut.SuspendLayout()
        Me.inner_PayiTakeOut.SuspendLayout()
        Me.xPanel_AddCustomer.SuspendLayout()
        Me.inner_AddCustomer.SuspendLayout()
        Me.xPanel_InviteSMS.SuspendLayout()
        Me.inner_InviteSMS.SuspendLayout()
        Me.xPanel_Change.SuspendLayout()
        Me.xPanel_popup.SuspendLayout()
        Me.inner_Popup.SuspendLayout()
        Me.xPanel_Customize.SuspendLayout()
        Me.inner_Customize.SuspendLayout()
        Me.xPanel_Tap.SuspendLayout()
        Me.xPanel_Trial.SuspendLayout()
        Me.xPanel_Times.SuspendLayout()
        Me.xPanel_extendTrial.SuspendLayout()
        Me.xPanel_Split.SuspendLayout()
        Me.xPanel_Login.SuspendLayout()
        Me.xPanel_PrinterLogs.SuspendLayout()
        Me.inner_PrinterLogs.SuspendLayout()
        Me.xPanel_OpenTill.SuspendLayout()
        Me.inner_OpenTill.SuspendLayout()
        Me.xPanel_Search.SuspendLayout()
        Me.xPanel_Recall.SuspendLayout()
        Me.inner_Recall.SuspendLayout()
        Me.xPanel_TillExpenses.SuspendLayout()
        Me.inner_TillExpenses.SuspendLayout()
        Me.xPanel_TillReport.SuspendLayout()
        Me.inner_TillReport.SuspendLayout()
        Me.xPanel_TillFloat.SuspendLayout()
        Me.inner_TillFloat.SuspendLayout()
        Me.xPanel_Error.SuspendLayout()
        Me.inner_Error.SuspendLayout()
        Me.xPanel_ClocksApp.SuspendLayout()
        Me.pnlClocksLoggedIn.SuspendLayout()
        Me.pnlClocksLogin.SuspendLayout()
        Me.xPanel_PayTable.SuspendLayout()
        Me.xPanel_TableOptions.SuspendLayout()
        Me.Panel1_Login_New.SuspendLayout()
        Me.xPanel_LoginFirst.SuspendLayout()
        Me.xPanel_Floor.SuspendLayout()
        Me.xPanel_covers.SuspendLayout()
        Me.xPanel_PrinterStatus.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.xPanel_Main.SuspendLayout()
        CType(Me.dgSearchResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg_BarcodeSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn5Cents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn10Cents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn20Cents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn50Cents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn1Dollar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn2Dollars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_picture_CustomPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgAll_SelectUsual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn5Cents_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn10Cents_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn20Cents_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn50Cents_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn1Dollar_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn2Dollars_i, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSplitMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSplitSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dg_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSales_TillReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn2Dollars_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn1Dollars_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn50Cents_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn20Cents_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn10Cents_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn5Cents_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTableCart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgReservations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printerStatus_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgCart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'btnEnd
        Me.btnEnd.Location = New System.Drawing.Point(5000, 5000)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(100, 40)
        Me.btnEnd.TabIndex = 0
        Me.btnEnd.Text = "Exit"
        Me.btnEnd.UseVisualStyleBackColor = True
        'btnClocksApp
        Me.btnClocksApp.Location = New System.Drawing.Point(5000, 5000)
        Me.btnClocksApp.Name = "btnClocksApp"
        Me.btnClocksApp.Size = New System.Drawing.Size(140, 40)
        Me.btnClocksApp.TabIndex = 1
        Me.btnClocksApp.Text = "ClocksApp"
        Me.btnClocksApp.UseVisualStyleBackColor = True
        'lblTrialDays
        Me.lblTrialDays.Location = New System.Drawing.Point(5000, 5000)
        Me.lblTrialDays.Name = "lblTrialDays"
        Me.lblTrialDays.Size = New System.Drawing.Size(300, 17)
        Me.lblTrialDays.TabIndex = 2
        'lnkAddDays
        Me.lnkAddDays.Location = New System.Drawing.Point(5000, 5000)
        Me.lnkAddDays.Name = "lnkAddDays"
        Me.lnkAddDays.Size = New System.Drawing.Size(200, 17)
        Me.lnkAddDays.TabIndex = 3
        Me.lnkAddDays.Text = "Add days"
        'xPanel_Delivery
        Me.xPanel_Delivery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Delivery.Controls.Add(Me.inner_Delivery)
        Me.xPanel_Delivery.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Delivery.Name = "xPanel_Delivery"
        Me.xPanel_Delivery.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Delivery.TabIndex = 4
        'inner_Delivery
        Me.inner_Delivery.Controls.Add(Me.Button104)
        Me.inner_Delivery.Controls.Add(Me.Button105)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button1)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button31)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button32)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button33)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button34)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button35)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button36)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button37)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button38)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button39)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button28)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button27)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button25)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button13)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button26)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button12)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button3)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button14)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button17)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button11)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button4)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button15)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button18)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button10)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button5)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button16)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button19)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button9)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button6)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button24)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button20)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button8)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button7)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button23)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button21)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button22)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button40)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button41)
        Me.inner_Delivery.Controls.Add(Me.rd4_delivery)
        Me.inner_Delivery.Controls.Add(Me.t_address4_delivery)
        Me.inner_Delivery.Controls.Add(Me.Label1_delivery)
        Me.inner_Delivery.Controls.Add(Me.cboStaff_delivery)
        Me.inner_Delivery.Controls.Add(Me.lblDriver_delivery)
        Me.inner_Delivery.Controls.Add(Me.Label3_delivery)
        Me.inner_Delivery.Controls.Add(Me.Label2_delivery)
        Me.inner_Delivery.Controls.Add(Me.rd3_delivery)
        Me.inner_Delivery.Controls.Add(Me.rd2_delivery)
        Me.inner_Delivery.Controls.Add(Me.rd1_delivery)
        Me.inner_Delivery.Controls.Add(Me.t_address3_delivery)
        Me.inner_Delivery.Controls.Add(Me.t_address2_delivery)
        Me.inner_Delivery.Controls.Add(Me.t_address1_delivery)
        Me.inner_Delivery.Controls.Add(Me.lbl1_delivery)
        Me.inner_Delivery.Controls.Add(Me.delivery_Button43)
        Me.inner_Delivery.Location = New System.Drawing.Point(0, 0)
        Me.inner_Delivery.Name = "inner_Delivery"
        Me.inner_Delivery.Size = New System.Drawing.Size(830, 660)
        Me.inner_Delivery.TabIndex = 0
        'Button104
        Me.Button104.Location = New System.Drawing.Point(508, 76)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(114, 54)
        Me.Button104.TabIndex = 0
        Me.Button104.Text = "Cancel"
        Me.Button104.UseVisualStyleBackColor = True
        'Button105
        Me.Button105.Location = New System.Drawing.Point(630, 76)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(114, 54)
        Me.Button105.TabIndex = 1
        Me.Button105.Text = "OK"
        Me.Button105.UseVisualStyleBackColor = True
        'delivery_Button1
        Me.delivery_Button1.Location = New System.Drawing.Point(8, 136)
        Me.delivery_Button1.Name = "delivery_Button1"
        Me.delivery_Button1.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button1.TabIndex = 2
        Me.delivery_Button1.Text = "1"
        Me.delivery_Button1.UseVisualStyleBackColor = True
        'delivery_Button31
        Me.delivery_Button31.Location = New System.Drawing.Point(540, 248)
        Me.delivery_Button31.Name = "delivery_Button31"
        Me.delivery_Button31.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button31.TabIndex = 3
        Me.delivery_Button31.Text = "K"
        Me.delivery_Button31.UseVisualStyleBackColor = True
        'delivery_Button32
        Me.delivery_Button32.Location = New System.Drawing.Point(616, 248)
        Me.delivery_Button32.Name = "delivery_Button32"
        Me.delivery_Button32.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button32.TabIndex = 4
        Me.delivery_Button32.Text = "L"
        Me.delivery_Button32.UseVisualStyleBackColor = True
        'delivery_Button33
        Me.delivery_Button33.Location = New System.Drawing.Point(692, 248)
        Me.delivery_Button33.Name = "delivery_Button33"
        Me.delivery_Button33.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button33.TabIndex = 5
        Me.delivery_Button33.Text = "Z"
        Me.delivery_Button33.UseVisualStyleBackColor = True
        'delivery_Button34
        Me.delivery_Button34.Location = New System.Drawing.Point(8, 304)
        Me.delivery_Button34.Name = "delivery_Button34"
        Me.delivery_Button34.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button34.TabIndex = 6
        Me.delivery_Button34.Text = "X"
        Me.delivery_Button34.UseVisualStyleBackColor = True
        'delivery_Button35
        Me.delivery_Button35.Location = New System.Drawing.Point(84, 304)
        Me.delivery_Button35.Name = "delivery_Button35"
        Me.delivery_Button35.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button35.TabIndex = 7
        Me.delivery_Button35.Text = "C"
        Me.delivery_Button35.UseVisualStyleBackColor = True
        'delivery_Button36
        Me.delivery_Button36.Location = New System.Drawing.Point(160, 304)
        Me.delivery_Button36.Name = "delivery_Button36"
        Me.delivery_Button36.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button36.TabIndex = 8
        Me.delivery_Button36.Text = "V"
        Me.delivery_Button36.UseVisualStyleBackColor = True
        'delivery_Button37
        Me.delivery_Button37.Location = New System.Drawing.Point(236, 304)
        Me.delivery_Button37.Name = "delivery_Button37"
        Me.delivery_Button37.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button37.TabIndex = 9
        Me.delivery_Button37.Text = "B"
        Me.delivery_Button37.UseVisualStyleBackColor = True
        'delivery_Button38
        Me.delivery_Button38.Location = New System.Drawing.Point(312, 304)
        Me.delivery_Button38.Name = "delivery_Button38"
        Me.delivery_Button38.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button38.TabIndex = 10
        Me.delivery_Button38.Text = "N"
        Me.delivery_Button38.UseVisualStyleBackColor = True
        'delivery_Button39
        Me.delivery_Button39.Location = New System.Drawing.Point(388, 304)
        Me.delivery_Button39.Name = "delivery_Button39"
        Me.delivery_Button39.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button39.TabIndex = 11
        Me.delivery_Button39.Text = "M"
        Me.delivery_Button39.UseVisualStyleBackColor = True
        'delivery_Button28
        Me.delivery_Button28.Location = New System.Drawing.Point(464, 248)
        Me.delivery_Button28.Name = "delivery_Button28"
        Me.delivery_Button28.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button28.TabIndex = 12
        Me.delivery_Button28.Text = "J"
        Me.delivery_Button28.UseVisualStyleBackColor = True
        'delivery_Button27
        Me.delivery_Button27.Location = New System.Drawing.Point(388, 248)
        Me.delivery_Button27.Name = "delivery_Button27"
        Me.delivery_Button27.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button27.TabIndex = 13
        Me.delivery_Button27.Text = "H"
        Me.delivery_Button27.UseVisualStyleBackColor = True
        'delivery_Button25
        Me.delivery_Button25.Location = New System.Drawing.Point(236, 248)
        Me.delivery_Button25.Name = "delivery_Button25"
        Me.delivery_Button25.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button25.TabIndex = 14
        Me.delivery_Button25.Text = "F"
        Me.delivery_Button25.UseVisualStyleBackColor = True
        'delivery_Button13
        Me.delivery_Button13.Location = New System.Drawing.Point(84, 192)
        Me.delivery_Button13.Name = "delivery_Button13"
        Me.delivery_Button13.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button13.TabIndex = 15
        Me.delivery_Button13.Text = "W"
        Me.delivery_Button13.UseVisualStyleBackColor = True
        'delivery_Button26
        Me.delivery_Button26.Location = New System.Drawing.Point(312, 248)
        Me.delivery_Button26.Name = "delivery_Button26"
        Me.delivery_Button26.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button26.TabIndex = 16
        Me.delivery_Button26.Text = "G"
        Me.delivery_Button26.UseVisualStyleBackColor = True
        'delivery_Button12
        Me.delivery_Button12.Location = New System.Drawing.Point(8, 192)
        Me.delivery_Button12.Name = "delivery_Button12"
        Me.delivery_Button12.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button12.TabIndex = 17
        Me.delivery_Button12.Text = "Q"
        Me.delivery_Button12.UseVisualStyleBackColor = True
        'delivery_Button3
        Me.delivery_Button3.Location = New System.Drawing.Point(84, 136)
        Me.delivery_Button3.Name = "delivery_Button3"
        Me.delivery_Button3.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button3.TabIndex = 18
        Me.delivery_Button3.Text = "2"
        Me.delivery_Button3.UseVisualStyleBackColor = True
        'delivery_Button14
        Me.delivery_Button14.Location = New System.Drawing.Point(160, 192)
        Me.delivery_Button14.Name = "delivery_Button14"
        Me.delivery_Button14.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button14.TabIndex = 19
        Me.delivery_Button14.Text = "E"
        Me.delivery_Button14.UseVisualStyleBackColor = True
        'delivery_Button17
        Me.delivery_Button17.Location = New System.Drawing.Point(388, 192)
        Me.delivery_Button17.Name = "delivery_Button17"
        Me.delivery_Button17.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button17.TabIndex = 20
        Me.delivery_Button17.Text = "Y"
        Me.delivery_Button17.UseVisualStyleBackColor = True
        'delivery_Button11
        Me.delivery_Button11.Location = New System.Drawing.Point(692, 136)
        Me.delivery_Button11.Name = "delivery_Button11"
        Me.delivery_Button11.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button11.TabIndex = 21
        Me.delivery_Button11.Text = "0"
        Me.delivery_Button11.UseVisualStyleBackColor = True
        'delivery_Button4
        Me.delivery_Button4.Location = New System.Drawing.Point(160, 136)
        Me.delivery_Button4.Name = "delivery_Button4"
        Me.delivery_Button4.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button4.TabIndex = 22
        Me.delivery_Button4.Text = "3"
        Me.delivery_Button4.UseVisualStyleBackColor = True
        'delivery_Button15
        Me.delivery_Button15.Location = New System.Drawing.Point(236, 192)
        Me.delivery_Button15.Name = "delivery_Button15"
        Me.delivery_Button15.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button15.TabIndex = 23
        Me.delivery_Button15.Text = "R"
        Me.delivery_Button15.UseVisualStyleBackColor = True
        'delivery_Button18
        Me.delivery_Button18.Location = New System.Drawing.Point(464, 192)
        Me.delivery_Button18.Name = "delivery_Button18"
        Me.delivery_Button18.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button18.TabIndex = 24
        Me.delivery_Button18.Text = "U"
        Me.delivery_Button18.UseVisualStyleBackColor = True
        'delivery_Button10
        Me.delivery_Button10.Location = New System.Drawing.Point(616, 136)
        Me.delivery_Button10.Name = "delivery_Button10"
        Me.delivery_Button10.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button10.TabIndex = 25
        Me.delivery_Button10.Text = "9"
        Me.delivery_Button10.UseVisualStyleBackColor = True
        'delivery_Button5
        Me.delivery_Button5.Location = New System.Drawing.Point(236, 136)
        Me.delivery_Button5.Name = "delivery_Button5"
        Me.delivery_Button5.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button5.TabIndex = 26
        Me.delivery_Button5.Text = "4"
        Me.delivery_Button5.UseVisualStyleBackColor = True
        'delivery_Button16
        Me.delivery_Button16.Location = New System.Drawing.Point(312, 192)
        Me.delivery_Button16.Name = "delivery_Button16"
        Me.delivery_Button16.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button16.TabIndex = 27
        Me.delivery_Button16.Text = "T"
        Me.delivery_Button16.UseVisualStyleBackColor = True
        'delivery_Button19
        Me.delivery_Button19.Location = New System.Drawing.Point(540, 192)
        Me.delivery_Button19.Name = "delivery_Button19"
        Me.delivery_Button19.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button19.TabIndex = 28
        Me.delivery_Button19.Text = "I"
        Me.delivery_Button19.UseVisualStyleBackColor = True
        'delivery_Button9
        Me.delivery_Button9.Location = New System.Drawing.Point(540, 136)
        Me.delivery_Button9.Name = "delivery_Button9"
        Me.delivery_Button9.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button9.TabIndex = 29
        Me.delivery_Button9.Text = "8"
        Me.delivery_Button9.UseVisualStyleBackColor = True
        'delivery_Button6
        Me.delivery_Button6.Location = New System.Drawing.Point(312, 136)
        Me.delivery_Button6.Name = "delivery_Button6"
        Me.delivery_Button6.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button6.TabIndex = 30
        Me.delivery_Button6.Text = "5"
        Me.delivery_Button6.UseVisualStyleBackColor = True
        'delivery_Button24
        Me.delivery_Button24.Location = New System.Drawing.Point(160, 248)
        Me.delivery_Button24.Name = "delivery_Button24"
        Me.delivery_Button24.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button24.TabIndex = 31
        Me.delivery_Button24.Text = "D"
        Me.delivery_Button24.UseVisualStyleBackColor = True
        'delivery_Button20
        Me.delivery_Button20.Location = New System.Drawing.Point(616, 192)
        Me.delivery_Button20.Name = "delivery_Button20"
        Me.delivery_Button20.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button20.TabIndex = 32
        Me.delivery_Button20.Text = "O"
        Me.delivery_Button20.UseVisualStyleBackColor = True
        'delivery_Button8
        Me.delivery_Button8.Location = New System.Drawing.Point(464, 136)
        Me.delivery_Button8.Name = "delivery_Button8"
        Me.delivery_Button8.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button8.TabIndex = 33
        Me.delivery_Button8.Text = "7"
        Me.delivery_Button8.UseVisualStyleBackColor = True
        'delivery_Button7
        Me.delivery_Button7.Location = New System.Drawing.Point(388, 136)
        Me.delivery_Button7.Name = "delivery_Button7"
        Me.delivery_Button7.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button7.TabIndex = 34
        Me.delivery_Button7.Text = "6"
        Me.delivery_Button7.UseVisualStyleBackColor = True
        'delivery_Button23
        Me.delivery_Button23.Location = New System.Drawing.Point(84, 248)
        Me.delivery_Button23.Name = "delivery_Button23"
        Me.delivery_Button23.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button23.TabIndex = 35
        Me.delivery_Button23.Text = "S"
        Me.delivery_Button23.UseVisualStyleBackColor = True
        'delivery_Button21
        Me.delivery_Button21.Location = New System.Drawing.Point(692, 192)
        Me.delivery_Button21.Name = "delivery_Button21"
        Me.delivery_Button21.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button21.TabIndex = 36
        Me.delivery_Button21.Text = "P"
        Me.delivery_Button21.UseVisualStyleBackColor = True
        'delivery_Button22
        Me.delivery_Button22.Location = New System.Drawing.Point(8, 248)
        Me.delivery_Button22.Name = "delivery_Button22"
        Me.delivery_Button22.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button22.TabIndex = 37
        Me.delivery_Button22.Text = "A"
        Me.delivery_Button22.UseVisualStyleBackColor = True
        'delivery_Button40
        Me.delivery_Button40.Location = New System.Drawing.Point(464, 304)
        Me.delivery_Button40.Name = "delivery_Button40"
        Me.delivery_Button40.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button40.TabIndex = 38
        Me.delivery_Button40.Text = "SPACE"
        Me.delivery_Button40.UseVisualStyleBackColor = True
        'delivery_Button41
        Me.delivery_Button41.Location = New System.Drawing.Point(540, 304)
        Me.delivery_Button41.Name = "delivery_Button41"
        Me.delivery_Button41.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button41.TabIndex = 39
        Me.delivery_Button41.Text = "&Backspace"
        Me.delivery_Button41.UseVisualStyleBackColor = True
        'rd4_delivery
        Me.rd4_delivery.Location = New System.Drawing.Point(380, 364)
        Me.rd4_delivery.Name = "rd4_delivery"
        Me.rd4_delivery.Size = New System.Drawing.Size(120, 26)
        Me.rd4_delivery.TabIndex = 40
        Me.rd4_delivery.Text = "Takeaway"
        Me.rd4_delivery.UseVisualStyleBackColor = True
        't_address4_delivery
        Me.t_address4_delivery.Location = New System.Drawing.Point(508, 8)
        Me.t_address4_delivery.Name = "t_address4_delivery"
        Me.t_address4_delivery.Size = New System.Drawing.Size(240, 26)
        Me.t_address4_delivery.TabIndex = 41
        'Label1_delivery
        Me.Label1_delivery.Location = New System.Drawing.Point(384, 11)
        Me.Label1_delivery.Name = "Label1_delivery"
        Me.Label1_delivery.Size = New System.Drawing.Size(120, 24)
        Me.Label1_delivery.TabIndex = 42
        Me.Label1_delivery.Text = "Phone:"
        'cboStaff_delivery
        Me.cboStaff_delivery.Location = New System.Drawing.Point(132, 76)
        Me.cboStaff_delivery.Name = "cboStaff_delivery"
        Me.cboStaff_delivery.Size = New System.Drawing.Size(240, 26)
        Me.cboStaff_delivery.TabIndex = 43
        'lblDriver_delivery
        Me.lblDriver_delivery.Location = New System.Drawing.Point(8, 79)
        Me.lblDriver_delivery.Name = "lblDriver_delivery"
        Me.lblDriver_delivery.Size = New System.Drawing.Size(120, 24)
        Me.lblDriver_delivery.TabIndex = 44
        Me.lblDriver_delivery.Text = "Driver:"
        'Label3_delivery
        Me.Label3_delivery.Location = New System.Drawing.Point(384, 45)
        Me.Label3_delivery.Name = "Label3_delivery"
        Me.Label3_delivery.Text = "Suburb:"
        Me.Label3_delivery.Size = New System.Drawing.Size(120, 24)
        Me.Label3_delivery.TabIndex = 45
        'Label2_delivery
        Me.Label2_delivery.Location = New System.Drawing.Point(8, 45)
        Me.Label2_delivery.Name = "Label2_delivery"
        Me.Label2_delivery.Text = "Address:"
        Me.Label2_delivery.Size = New System.Drawing.Size(120, 24)
        Me.Label2_delivery.TabIndex = 46
        'rd3_delivery
        Me.rd3_delivery.Location = New System.Drawing.Point(256, 364)
        Me.rd3_delivery.Name = "rd3_delivery"
        Me.rd3_delivery.Text = "Delivery"
        Me.rd3_delivery.Size = New System.Drawing.Size(120, 26)
        Me.rd3_delivery.TabIndex = 47
        Me.rd3_delivery.UseVisualStyleBackColor = True
        'rd2_delivery
        Me.rd2_delivery.Location = New System.Drawing.Point(132, 364)
        Me.rd2_delivery.Name = "rd2_delivery"
        Me.rd2_delivery.Size = New System.Drawing.Size(120, 26)
        Me.rd2_delivery.TabIndex = 48
        Me.rd2_delivery.Text = "Pick Up"
        Me.rd2_delivery.UseVisualStyleBackColor = True
        'rd1_delivery
        Me.rd1_delivery.Location = New System.Drawing.Point(8, 364)
        Me.rd1_delivery.Name = "rd1_delivery"
        Me.rd1_delivery.Size = New System.Drawing.Size(120, 26)
        Me.rd1_delivery.TabIndex = 49
        Me.rd1_delivery.Text = "Name Only"
        Me.rd1_delivery.UseVisualStyleBackColor = True
        't_address3_delivery
        Me.t_address3_delivery.Location = New System.Drawing.Point(508, 42)
        Me.t_address3_delivery.Name = "t_address3_delivery"
        Me.t_address3_delivery.Size = New System.Drawing.Size(240, 26)
        Me.t_address3_delivery.TabIndex = 50
        't_address2_delivery
        Me.t_address2_delivery.Location = New System.Drawing.Point(132, 42)
        Me.t_address2_delivery.Name = "t_address2_delivery"
        Me.t_address2_delivery.Size = New System.Drawing.Size(240, 26)
        Me.t_address2_delivery.TabIndex = 51
        't_address1_delivery
        Me.t_address1_delivery.Location = New System.Drawing.Point(132, 8)
        Me.t_address1_delivery.Name = "t_address1_delivery"
        Me.t_address1_delivery.Size = New System.Drawing.Size(240, 26)
        Me.t_address1_delivery.TabIndex = 52
        'lbl1_delivery
        Me.lbl1_delivery.Location = New System.Drawing.Point(8, 11)
        Me.lbl1_delivery.Name = "lbl1_delivery"
        Me.lbl1_delivery.Text = "Customer Name:"
        Me.lbl1_delivery.Size = New System.Drawing.Size(120, 24)
        Me.lbl1_delivery.TabIndex = 53
        'delivery_Button43
        Me.delivery_Button43.Location = New System.Drawing.Point(616, 304)
        Me.delivery_Button43.Name = "delivery_Button43"
        Me.delivery_Button43.Size = New System.Drawing.Size(72, 52)
        Me.delivery_Button43.TabIndex = 54
        Me.delivery_Button43.Text = "-"
        Me.delivery_Button43.UseVisualStyleBackColor = True
        'xPanel_Customer
        Me.xPanel_Customer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Customer.Controls.Add(Me.inner_Customer)
        Me.xPanel_Customer.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Customer.Name = "xPanel_Customer"
        Me.xPanel_Customer.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Customer.TabIndex = 5
        'inner_Customer
        Me.inner_Customer.Controls.Add(Me.btnCancel_customer)
        Me.inner_Customer.Controls.Add(Me.btnSave_customer)
        Me.inner_Customer.Controls.Add(Me.customer_Button1)
        Me.inner_Customer.Controls.Add(Me.customer_Button31)
        Me.inner_Customer.Controls.Add(Me.customer_Button32)
        Me.inner_Customer.Controls.Add(Me.customer_Button33)
        Me.inner_Customer.Controls.Add(Me.customer_Button34)
        Me.inner_Customer.Controls.Add(Me.customer_Button35)
        Me.inner_Customer.Controls.Add(Me.customer_Button36)
        Me.inner_Customer.Controls.Add(Me.customer_Button37)
        Me.inner_Customer.Controls.Add(Me.customer_Button38)
        Me.inner_Customer.Controls.Add(Me.customer_Button39)
        Me.inner_Customer.Controls.Add(Me.customer_Button28)
        Me.inner_Customer.Controls.Add(Me.customer_Button27)
        Me.inner_Customer.Controls.Add(Me.customer_Button25)
        Me.inner_Customer.Controls.Add(Me.customer_Button13)
        Me.inner_Customer.Controls.Add(Me.customer_Button26)
        Me.inner_Customer.Controls.Add(Me.customer_Button12)
        Me.inner_Customer.Controls.Add(Me.customer_Button3)
        Me.inner_Customer.Controls.Add(Me.customer_Button14)
        Me.inner_Customer.Controls.Add(Me.customer_Button17)
        Me.inner_Customer.Controls.Add(Me.customer_Button11)
        Me.inner_Customer.Controls.Add(Me.customer_Button4)
        Me.inner_Customer.Controls.Add(Me.customer_Button15)
        Me.inner_Customer.Controls.Add(Me.customer_Button18)
        Me.inner_Customer.Controls.Add(Me.customer_Button10)
        Me.inner_Customer.Controls.Add(Me.customer_Button5)
        Me.inner_Customer.Controls.Add(Me.customer_Button16)
        Me.inner_Customer.Controls.Add(Me.customer_Button19)
        Me.inner_Customer.Controls.Add(Me.customer_Button9)
        Me.inner_Customer.Controls.Add(Me.customer_Button6)
        Me.inner_Customer.Controls.Add(Me.customer_Button24)
        Me.inner_Customer.Controls.Add(Me.customer_Button20)
        Me.inner_Customer.Controls.Add(Me.customer_Button8)
        Me.inner_Customer.Controls.Add(Me.customer_Button7)
        Me.inner_Customer.Controls.Add(Me.customer_Button23)
        Me.inner_Customer.Controls.Add(Me.customer_Button21)
        Me.inner_Customer.Controls.Add(Me.customer_Button22)
        Me.inner_Customer.Controls.Add(Me.customer_Button40)
        Me.inner_Customer.Controls.Add(Me.customer_Button41)
        Me.inner_Customer.Controls.Add(Me.dgSearchResults)
        Me.inner_Customer.Controls.Add(Me.lbl5_customer)
        Me.inner_Customer.Controls.Add(Me.lbl4_customer)
        Me.inner_Customer.Controls.Add(Me.lbl3_customer)
        Me.inner_Customer.Controls.Add(Me.lbl2_customer)
        Me.inner_Customer.Controls.Add(Me.lbl1_customer)
        Me.inner_Customer.Controls.Add(Me.btnSearch_customer)
        Me.inner_Customer.Controls.Add(Me.t_search_customer)
        Me.inner_Customer.Controls.Add(Me.Label1_customer)
        Me.inner_Customer.Controls.Add(Me.Label2_customer)
        Me.inner_Customer.Controls.Add(Me.cboSearchOption_customer)
        Me.inner_Customer.Location = New System.Drawing.Point(0, 0)
        Me.inner_Customer.Name = "inner_Customer"
        Me.inner_Customer.Size = New System.Drawing.Size(830, 660)
        Me.inner_Customer.TabIndex = 0
        'btnCancel_customer
        Me.btnCancel_customer.Location = New System.Drawing.Point(632, 40)
        Me.btnCancel_customer.Name = "btnCancel_customer"
        Me.btnCancel_customer.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_customer.TabIndex = 0
        Me.btnCancel_customer.Text = "Cancel"
        Me.btnCancel_customer.UseVisualStyleBackColor = True
        'btnSave_customer
        Me.btnSave_customer.Location = New System.Drawing.Point(8, 102)
        Me.btnSave_customer.Name = "btnSave_customer"
        Me.btnSave_customer.Size = New System.Drawing.Size(100, 54)
        Me.btnSave_customer.TabIndex = 1
        Me.btnSave_customer.Text = "Save"
        Me.btnSave_customer.UseVisualStyleBackColor = True
        'customer_Button1
        Me.customer_Button1.Location = New System.Drawing.Point(8, 164)
        Me.customer_Button1.Name = "customer_Button1"
        Me.customer_Button1.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button1.TabIndex = 2
        Me.customer_Button1.Text = "1"
        Me.customer_Button1.UseVisualStyleBackColor = True
        'customer_Button31
        Me.customer_Button31.Location = New System.Drawing.Point(540, 276)
        Me.customer_Button31.Name = "customer_Button31"
        Me.customer_Button31.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button31.TabIndex = 3
        Me.customer_Button31.Text = "K"
        Me.customer_Button31.UseVisualStyleBackColor = True
        'customer_Button32
        Me.customer_Button32.Location = New System.Drawing.Point(616, 276)
        Me.customer_Button32.Name = "customer_Button32"
        Me.customer_Button32.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button32.TabIndex = 4
        Me.customer_Button32.Text = "L"
        Me.customer_Button32.UseVisualStyleBackColor = True
        'customer_Button33
        Me.customer_Button33.Location = New System.Drawing.Point(692, 276)
        Me.customer_Button33.Name = "customer_Button33"
        Me.customer_Button33.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button33.TabIndex = 5
        Me.customer_Button33.Text = "Z"
        Me.customer_Button33.UseVisualStyleBackColor = True
        'customer_Button34
        Me.customer_Button34.Location = New System.Drawing.Point(8, 332)
        Me.customer_Button34.Name = "customer_Button34"
        Me.customer_Button34.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button34.TabIndex = 6
        Me.customer_Button34.Text = "X"
        Me.customer_Button34.UseVisualStyleBackColor = True
        'customer_Button35
        Me.customer_Button35.Location = New System.Drawing.Point(84, 332)
        Me.customer_Button35.Name = "customer_Button35"
        Me.customer_Button35.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button35.TabIndex = 7
        Me.customer_Button35.Text = "C"
        Me.customer_Button35.UseVisualStyleBackColor = True
        'customer_Button36
        Me.customer_Button36.Location = New System.Drawing.Point(160, 332)
        Me.customer_Button36.Name = "customer_Button36"
        Me.customer_Button36.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button36.TabIndex = 8
        Me.customer_Button36.Text = "V"
        Me.customer_Button36.UseVisualStyleBackColor = True
        'customer_Button37
        Me.customer_Button37.Location = New System.Drawing.Point(236, 332)
        Me.customer_Button37.Name = "customer_Button37"
        Me.customer_Button37.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button37.TabIndex = 9
        Me.customer_Button37.Text = "B"
        Me.customer_Button37.UseVisualStyleBackColor = True
        'customer_Button38
        Me.customer_Button38.Location = New System.Drawing.Point(312, 332)
        Me.customer_Button38.Name = "customer_Button38"
        Me.customer_Button38.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button38.TabIndex = 10
        Me.customer_Button38.Text = "N"
        Me.customer_Button38.UseVisualStyleBackColor = True
        'customer_Button39
        Me.customer_Button39.Location = New System.Drawing.Point(388, 332)
        Me.customer_Button39.Name = "customer_Button39"
        Me.customer_Button39.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button39.TabIndex = 11
        Me.customer_Button39.Text = "M"
        Me.customer_Button39.UseVisualStyleBackColor = True
        'customer_Button28
        Me.customer_Button28.Location = New System.Drawing.Point(464, 276)
        Me.customer_Button28.Name = "customer_Button28"
        Me.customer_Button28.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button28.TabIndex = 12
        Me.customer_Button28.Text = "J"
        Me.customer_Button28.UseVisualStyleBackColor = True
        'customer_Button27
        Me.customer_Button27.Location = New System.Drawing.Point(388, 276)
        Me.customer_Button27.Name = "customer_Button27"
        Me.customer_Button27.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button27.TabIndex = 13
        Me.customer_Button27.Text = "H"
        Me.customer_Button27.UseVisualStyleBackColor = True
        'customer_Button25
        Me.customer_Button25.Location = New System.Drawing.Point(236, 276)
        Me.customer_Button25.Name = "customer_Button25"
        Me.customer_Button25.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button25.TabIndex = 14
        Me.customer_Button25.Text = "F"
        Me.customer_Button25.UseVisualStyleBackColor = True
        'customer_Button13
        Me.customer_Button13.Location = New System.Drawing.Point(84, 220)
        Me.customer_Button13.Name = "customer_Button13"
        Me.customer_Button13.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button13.TabIndex = 15
        Me.customer_Button13.Text = "W"
        Me.customer_Button13.UseVisualStyleBackColor = True
        'customer_Button26
        Me.customer_Button26.Location = New System.Drawing.Point(312, 276)
        Me.customer_Button26.Name = "customer_Button26"
        Me.customer_Button26.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button26.TabIndex = 16
        Me.customer_Button26.Text = "G"
        Me.customer_Button26.UseVisualStyleBackColor = True
        'customer_Button12
        Me.customer_Button12.Location = New System.Drawing.Point(8, 220)
        Me.customer_Button12.Name = "customer_Button12"
        Me.customer_Button12.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button12.TabIndex = 17
        Me.customer_Button12.Text = "Q"
        Me.customer_Button12.UseVisualStyleBackColor = True
        'customer_Button3
        Me.customer_Button3.Location = New System.Drawing.Point(84, 164)
        Me.customer_Button3.Name = "customer_Button3"
        Me.customer_Button3.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button3.TabIndex = 18
        Me.customer_Button3.Text = "2"
        Me.customer_Button3.UseVisualStyleBackColor = True
        'customer_Button14
        Me.customer_Button14.Location = New System.Drawing.Point(160, 220)
        Me.customer_Button14.Name = "customer_Button14"
        Me.customer_Button14.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button14.TabIndex = 19
        Me.customer_Button14.Text = "E"
        Me.customer_Button14.UseVisualStyleBackColor = True
        'customer_Button17
        Me.customer_Button17.Location = New System.Drawing.Point(388, 220)
        Me.customer_Button17.Name = "customer_Button17"
        Me.customer_Button17.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button17.TabIndex = 20
        Me.customer_Button17.Text = "Y"
        Me.customer_Button17.UseVisualStyleBackColor = True
        'customer_Button11
        Me.customer_Button11.Location = New System.Drawing.Point(692, 164)
        Me.customer_Button11.Name = "customer_Button11"
        Me.customer_Button11.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button11.TabIndex = 21
        Me.customer_Button11.Text = "0"
        Me.customer_Button11.UseVisualStyleBackColor = True
        'customer_Button4
        Me.customer_Button4.Location = New System.Drawing.Point(160, 164)
        Me.customer_Button4.Name = "customer_Button4"
        Me.customer_Button4.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button4.TabIndex = 22
        Me.customer_Button4.Text = "3"
        Me.customer_Button4.UseVisualStyleBackColor = True
        'customer_Button15
        Me.customer_Button15.Location = New System.Drawing.Point(236, 220)
        Me.customer_Button15.Name = "customer_Button15"
        Me.customer_Button15.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button15.TabIndex = 23
        Me.customer_Button15.Text = "R"
        Me.customer_Button15.UseVisualStyleBackColor = True
        'customer_Button18
        Me.customer_Button18.Location = New System.Drawing.Point(464, 220)
        Me.customer_Button18.Name = "customer_Button18"
        Me.customer_Button18.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button18.TabIndex = 24
        Me.customer_Button18.Text = "U"
        Me.customer_Button18.UseVisualStyleBackColor = True
        'customer_Button10
        Me.customer_Button10.Location = New System.Drawing.Point(616, 164)
        Me.customer_Button10.Name = "customer_Button10"
        Me.customer_Button10.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button10.TabIndex = 25
        Me.customer_Button10.Text = "9"
        Me.customer_Button10.UseVisualStyleBackColor = True
        'customer_Button5
        Me.customer_Button5.Location = New System.Drawing.Point(236, 164)
        Me.customer_Button5.Name = "customer_Button5"
        Me.customer_Button5.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button5.TabIndex = 26
        Me.customer_Button5.Text = "4"
        Me.customer_Button5.UseVisualStyleBackColor = True
        'customer_Button16
        Me.customer_Button16.Location = New System.Drawing.Point(312, 220)
        Me.customer_Button16.Name = "customer_Button16"
        Me.customer_Button16.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button16.TabIndex = 27
        Me.customer_Button16.Text = "T"
        Me.customer_Button16.UseVisualStyleBackColor = True
        'customer_Button19
        Me.customer_Button19.Location = New System.Drawing.Point(540, 220)
        Me.customer_Button19.Name = "customer_Button19"
        Me.customer_Button19.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button19.TabIndex = 28
        Me.customer_Button19.Text = "I"
        Me.customer_Button19.UseVisualStyleBackColor = True
        'customer_Button9
        Me.customer_Button9.Location = New System.Drawing.Point(540, 164)
        Me.customer_Button9.Name = "customer_Button9"
        Me.customer_Button9.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button9.TabIndex = 29
        Me.customer_Button9.Text = "8"
        Me.customer_Button9.UseVisualStyleBackColor = True
        'customer_Button6
        Me.customer_Button6.Location = New System.Drawing.Point(312, 164)
        Me.customer_Button6.Name = "customer_Button6"
        Me.customer_Button6.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button6.TabIndex = 30
        Me.customer_Button6.Text = "5"
        Me.customer_Button6.UseVisualStyleBackColor = True
        'customer_Button24
        Me.customer_Button24.Location = New System.Drawing.Point(160, 276)
        Me.customer_Button24.Name = "customer_Button24"
        Me.customer_Button24.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button24.TabIndex = 31
        Me.customer_Button24.Text = "D"
        Me.customer_Button24.UseVisualStyleBackColor = True
        'customer_Button20
        Me.customer_Button20.Location = New System.Drawing.Point(616, 220)
        Me.customer_Button20.Name = "customer_Button20"
        Me.customer_Button20.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button20.TabIndex = 32
        Me.customer_Button20.Text = "O"
        Me.customer_Button20.UseVisualStyleBackColor = True
        'customer_Button8
        Me.customer_Button8.Location = New System.Drawing.Point(464, 164)
        Me.customer_Button8.Name = "customer_Button8"
        Me.customer_Button8.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button8.TabIndex = 33
        Me.customer_Button8.Text = "7"
        Me.customer_Button8.UseVisualStyleBackColor = True
        'customer_Button7
        Me.customer_Button7.Location = New System.Drawing.Point(388, 164)
        Me.customer_Button7.Name = "customer_Button7"
        Me.customer_Button7.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button7.TabIndex = 34
        Me.customer_Button7.Text = "6"
        Me.customer_Button7.UseVisualStyleBackColor = True
        'customer_Button23
        Me.customer_Button23.Location = New System.Drawing.Point(84, 276)
        Me.customer_Button23.Name = "customer_Button23"
        Me.customer_Button23.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button23.TabIndex = 35
        Me.customer_Button23.Text = "S"
        Me.customer_Button23.UseVisualStyleBackColor = True
        'customer_Button21
        Me.customer_Button21.Location = New System.Drawing.Point(692, 220)
        Me.customer_Button21.Name = "customer_Button21"
        Me.customer_Button21.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button21.TabIndex = 36
        Me.customer_Button21.Text = "P"
        Me.customer_Button21.UseVisualStyleBackColor = True
        'customer_Button22
        Me.customer_Button22.Location = New System.Drawing.Point(8, 276)
        Me.customer_Button22.Name = "customer_Button22"
        Me.customer_Button22.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button22.TabIndex = 37
        Me.customer_Button22.Text = "A"
        Me.customer_Button22.UseVisualStyleBackColor = True
        'customer_Button40
        Me.customer_Button40.Location = New System.Drawing.Point(464, 332)
        Me.customer_Button40.Name = "customer_Button40"
        Me.customer_Button40.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button40.TabIndex = 38
        Me.customer_Button40.Text = "SPACE"
        Me.customer_Button40.UseVisualStyleBackColor = True
        'customer_Button41
        Me.customer_Button41.Location = New System.Drawing.Point(540, 332)
        Me.customer_Button41.Name = "customer_Button41"
        Me.customer_Button41.Size = New System.Drawing.Size(72, 52)
        Me.customer_Button41.TabIndex = 39
        Me.customer_Button41.Text = "&Backspace"
        Me.customer_Button41.UseVisualStyleBackColor = True
        'dgSearchResults
        Me.dgSearchResults.AllowUserToAddRows = False
        Me.dgSearchResults.ReadOnly = True
        Me.dgSearchResults.RowHeadersVisible = False
        Me.dgSearchResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSearchResults.Location = New System.Drawing.Point(116, 392)
        Me.dgSearchResults.Name = "dgSearchResults"
        Me.dgSearchResults.Size = New System.Drawing.Size(560, 300)
        Me.dgSearchResults.TabIndex = 40
        'lbl5_customer
        Me.lbl5_customer.Location = New System.Drawing.Point(8, 8)
        Me.lbl5_customer.Name = "lbl5_customer"
        Me.lbl5_customer.Size = New System.Drawing.Size(120, 24)
        Me.lbl5_customer.TabIndex = 41
        Me.lbl5_customer.Text = "5"
        'lbl4_customer
        Me.lbl4_customer.Location = New System.Drawing.Point(136, 8)
        Me.lbl4_customer.Name = "lbl4_customer"
        Me.lbl4_customer.Size = New System.Drawing.Size(120, 24)
        Me.lbl4_customer.TabIndex = 42
        Me.lbl4_customer.Text = "4"
        'lbl3_customer
        Me.lbl3_customer.Location = New System.Drawing.Point(264, 8)
        Me.lbl3_customer.Name = "lbl3_customer"
        Me.lbl3_customer.Size = New System.Drawing.Size(120, 24)
        Me.lbl3_customer.TabIndex = 43
        Me.lbl3_customer.Text = "3"
        'lbl2_customer
        Me.lbl2_customer.Location = New System.Drawing.Point(392, 8)
        Me.lbl2_customer.Name = "lbl2_customer"
        Me.lbl2_customer.Size = New System.Drawing.Size(120, 24)
        Me.lbl2_customer.TabIndex = 44
        Me.lbl2_customer.Text = "2"
        'lbl1_customer
        Me.lbl1_customer.Location = New System.Drawing.Point(520, 8)
        Me.lbl1_customer.Name = "lbl1_customer"
        Me.lbl1_customer.Size = New System.Drawing.Size(120, 24)
        Me.lbl1_customer.TabIndex = 45
        Me.lbl1_customer.Text = "1"
        'btnSearch_customer
        Me.btnSearch_customer.Location = New System.Drawing.Point(8, 392)
        Me.btnSearch_customer.Name = "btnSearch_customer"
        Me.btnSearch_customer.Size = New System.Drawing.Size(100, 54)
        Me.btnSearch_customer.TabIndex = 46
        Me.btnSearch_customer.Text = "Search"
        Me.btnSearch_customer.UseVisualStyleBackColor = True
        't_search_customer
        Me.t_search_customer.Location = New System.Drawing.Point(136, 40)
        Me.t_search_customer.Name = "t_search_customer"
        Me.t_search_customer.Size = New System.Drawing.Size(240, 26)
        Me.t_search_customer.TabIndex = 47
        'Label1_customer
        Me.Label1_customer.Location = New System.Drawing.Point(8, 77)
        Me.Label1_customer.Name = "Label1_customer"
        Me.Label1_customer.Size = New System.Drawing.Size(120, 24)
        Me.Label1_customer.TabIndex = 48
        Me.Label1_customer.Text = "Search by:"
        'Label2_customer
        Me.Label2_customer.Location = New System.Drawing.Point(8, 43)
        Me.Label2_customer.Name = "Label2_customer"
        Me.Label2_customer.Size = New System.Drawing.Size(120, 24)
        Me.Label2_customer.TabIndex = 49
        Me.Label2_customer.Text = "Search:"
        'cboSearchOption_customer
        Me.cboSearchOption_customer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchOption_customer.Items.AddRange(New Object() {"Name / Phone Number", "Show All", "customer ID"})
        Me.cboSearchOption_customer.Location = New System.Drawing.Point(136, 74)
        Me.cboSearchOption_customer.Name = "cboSearchOption_customer"
        Me.cboSearchOption_customer.Size = New System.Drawing.Size(240, 26)
        Me.cboSearchOption_customer.TabIndex = 50
        'xPanel_Append
        Me.xPanel_Append.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Append.Controls.Add(Me.inner_Append)
        Me.xPanel_Append.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Append.Name = "xPanel_Append"
        Me.xPanel_Append.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Append.TabIndex = 6
        'inner_Append
        Me.inner_Append.Controls.Add(Me.btnOnlyAppend)
        Me.inner_Append.Controls.Add(Me.btnAllergyAppend)
        Me.inner_Append.Controls.Add(Me.btnCancelAppend)
        Me.inner_Append.Controls.Add(Me.btnExtraAppend)
        Me.inner_Append.Controls.Add(Me.btnTakeOutAppend)
        Me.inner_Append.Controls.Add(Me.btn2Append)
        Me.inner_Append.Controls.Add(Me.btn1Append)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_61)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_54)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_60)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_55)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_59)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_56)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_58)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_57)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_53)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_52)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_43)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_36)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_45)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_51)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_42)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_37)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_46)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_50)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_41)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_38)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_47)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_49)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_40)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_39)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_48)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_35)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_44)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_1)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_2)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_3)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_34)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_4)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_33)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_5)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_32)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_6)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_31)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_7)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_30)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_8)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_29)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_9)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_28)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_10)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_27)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_11)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_26)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_12)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_25)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_13)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_24)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_14)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_23)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_15)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_22)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_16)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_21)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_17)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_20)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_18)
        Me.inner_Append.Controls.Add(Me.btn_append_pro_19)
        Me.inner_Append.Controls.Add(Me.btnSideAppend)
        Me.inner_Append.Controls.Add(Me.btn5Append)
        Me.inner_Append.Controls.Add(Me.btn4Append)
        Me.inner_Append.Controls.Add(Me.btn3Append)
        Me.inner_Append.Controls.Add(Me.btn7Append)
        Me.inner_Append.Controls.Add(Me.btn6Append)
        Me.inner_Append.Location = New System.Drawing.Point(0, 0)
        Me.inner_Append.Name = "inner_Append"
        Me.inner_Append.Size = New System.Drawing.Size(830, 660)
        Me.inner_Append.TabIndex = 0
        'btnOnlyAppend
        Me.btnOnlyAppend.Location = New System.Drawing.Point(8, 8)
        Me.btnOnlyAppend.Name = "btnOnlyAppend"
        Me.btnOnlyAppend.Size = New System.Drawing.Size(123, 54)
        Me.btnOnlyAppend.TabIndex = 0
        Me.btnOnlyAppend.Text = "Only Append"
        Me.btnOnlyAppend.UseVisualStyleBackColor = True
        'btnAllergyAppend
        Me.btnAllergyAppend.Location = New System.Drawing.Point(139, 8)
        Me.btnAllergyAppend.Name = "btnAllergyAppend"
        Me.btnAllergyAppend.Size = New System.Drawing.Size(150, 54)
        Me.btnAllergyAppend.TabIndex = 1
        Me.btnAllergyAppend.Text = "Allergy Append"
        Me.btnAllergyAppend.UseVisualStyleBackColor = True
        'btnCancelAppend
        Me.btnCancelAppend.Location = New System.Drawing.Point(297, 8)
        Me.btnCancelAppend.Name = "btnCancelAppend"
        Me.btnCancelAppend.Size = New System.Drawing.Size(141, 54)
        Me.btnCancelAppend.TabIndex = 2
        Me.btnCancelAppend.Text = "Cancel Append"
        Me.btnCancelAppend.UseVisualStyleBackColor = True
        'btnExtraAppend
        Me.btnExtraAppend.Location = New System.Drawing.Point(446, 8)
        Me.btnExtraAppend.Name = "btnExtraAppend"
        Me.btnExtraAppend.Size = New System.Drawing.Size(132, 54)
        Me.btnExtraAppend.TabIndex = 3
        Me.btnExtraAppend.Text = "Extra Append"
        Me.btnExtraAppend.UseVisualStyleBackColor = True
        'btnTakeOutAppend
        Me.btnTakeOutAppend.Location = New System.Drawing.Point(586, 8)
        Me.btnTakeOutAppend.Name = "btnTakeOutAppend"
        Me.btnTakeOutAppend.Size = New System.Drawing.Size(159, 54)
        Me.btnTakeOutAppend.TabIndex = 4
        Me.btnTakeOutAppend.Text = "Take Out Append"
        Me.btnTakeOutAppend.UseVisualStyleBackColor = True
        'btn2Append
        Me.btn2Append.Location = New System.Drawing.Point(122, 70)
        Me.btn2Append.Name = "btn2Append"
        Me.btn2Append.Size = New System.Drawing.Size(110, 60)
        Me.btn2Append.TabIndex = 5
        Me.btn2Append.Text = "2Append"
        Me.btn2Append.UseVisualStyleBackColor = True
        'btn1Append
        Me.btn1Append.Location = New System.Drawing.Point(8, 70)
        Me.btn1Append.Name = "btn1Append"
        Me.btn1Append.Size = New System.Drawing.Size(110, 60)
        Me.btn1Append.TabIndex = 6
        Me.btn1Append.Text = "1Append"
        Me.btn1Append.UseVisualStyleBackColor = True
        'btn_append_pro_61
        Me.btn_append_pro_61.Location = New System.Drawing.Point(8, 538)
        Me.btn_append_pro_61.Name = "btn_append_pro_61"
        Me.btn_append_pro_61.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_61.TabIndex = 7
        Me.btn_append_pro_61.UseVisualStyleBackColor = True
        'btn_append_pro_54
        Me.btn_append_pro_54.Location = New System.Drawing.Point(236, 482)
        Me.btn_append_pro_54.Name = "btn_append_pro_54"
        Me.btn_append_pro_54.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_54.TabIndex = 8
        Me.btn_append_pro_54.UseVisualStyleBackColor = True
        'btn_append_pro_60
        Me.btn_append_pro_60.Location = New System.Drawing.Point(692, 482)
        Me.btn_append_pro_60.Name = "btn_append_pro_60"
        Me.btn_append_pro_60.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_60.TabIndex = 9
        Me.btn_append_pro_60.UseVisualStyleBackColor = True
        'btn_append_pro_55
        Me.btn_append_pro_55.Location = New System.Drawing.Point(312, 482)
        Me.btn_append_pro_55.Name = "btn_append_pro_55"
        Me.btn_append_pro_55.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_55.TabIndex = 10
        Me.btn_append_pro_55.UseVisualStyleBackColor = True
        'btn_append_pro_59
        Me.btn_append_pro_59.Location = New System.Drawing.Point(616, 482)
        Me.btn_append_pro_59.Name = "btn_append_pro_59"
        Me.btn_append_pro_59.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_59.TabIndex = 11
        Me.btn_append_pro_59.UseVisualStyleBackColor = True
        'btn_append_pro_56
        Me.btn_append_pro_56.Location = New System.Drawing.Point(388, 482)
        Me.btn_append_pro_56.Name = "btn_append_pro_56"
        Me.btn_append_pro_56.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_56.TabIndex = 12
        Me.btn_append_pro_56.UseVisualStyleBackColor = True
        'btn_append_pro_58
        Me.btn_append_pro_58.Location = New System.Drawing.Point(540, 482)
        Me.btn_append_pro_58.Name = "btn_append_pro_58"
        Me.btn_append_pro_58.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_58.TabIndex = 13
        Me.btn_append_pro_58.UseVisualStyleBackColor = True
        'btn_append_pro_57
        Me.btn_append_pro_57.Location = New System.Drawing.Point(464, 482)
        Me.btn_append_pro_57.Name = "btn_append_pro_57"
        Me.btn_append_pro_57.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_57.TabIndex = 14
        Me.btn_append_pro_57.UseVisualStyleBackColor = True
        'btn_append_pro_53
        Me.btn_append_pro_53.Location = New System.Drawing.Point(160, 482)
        Me.btn_append_pro_53.Name = "btn_append_pro_53"
        Me.btn_append_pro_53.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_53.TabIndex = 15
        Me.btn_append_pro_53.UseVisualStyleBackColor = True
        'btn_append_pro_52
        Me.btn_append_pro_52.Location = New System.Drawing.Point(84, 482)
        Me.btn_append_pro_52.Name = "btn_append_pro_52"
        Me.btn_append_pro_52.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_52.TabIndex = 16
        Me.btn_append_pro_52.UseVisualStyleBackColor = True
        'btn_append_pro_43
        Me.btn_append_pro_43.Location = New System.Drawing.Point(160, 426)
        Me.btn_append_pro_43.Name = "btn_append_pro_43"
        Me.btn_append_pro_43.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_43.TabIndex = 17
        Me.btn_append_pro_43.UseVisualStyleBackColor = True
        'btn_append_pro_36
        Me.btn_append_pro_36.Location = New System.Drawing.Point(388, 370)
        Me.btn_append_pro_36.Name = "btn_append_pro_36"
        Me.btn_append_pro_36.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_36.TabIndex = 18
        Me.btn_append_pro_36.UseVisualStyleBackColor = True
        'btn_append_pro_45
        Me.btn_append_pro_45.Location = New System.Drawing.Point(312, 426)
        Me.btn_append_pro_45.Name = "btn_append_pro_45"
        Me.btn_append_pro_45.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_45.TabIndex = 19
        Me.btn_append_pro_45.UseVisualStyleBackColor = True
        'btn_append_pro_51
        Me.btn_append_pro_51.Location = New System.Drawing.Point(8, 482)
        Me.btn_append_pro_51.Name = "btn_append_pro_51"
        Me.btn_append_pro_51.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_51.TabIndex = 20
        Me.btn_append_pro_51.UseVisualStyleBackColor = True
        'btn_append_pro_42
        Me.btn_append_pro_42.Location = New System.Drawing.Point(84, 426)
        Me.btn_append_pro_42.Name = "btn_append_pro_42"
        Me.btn_append_pro_42.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_42.TabIndex = 21
        Me.btn_append_pro_42.UseVisualStyleBackColor = True
        'btn_append_pro_37
        Me.btn_append_pro_37.Location = New System.Drawing.Point(464, 370)
        Me.btn_append_pro_37.Name = "btn_append_pro_37"
        Me.btn_append_pro_37.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_37.TabIndex = 22
        Me.btn_append_pro_37.UseVisualStyleBackColor = True
        'btn_append_pro_46
        Me.btn_append_pro_46.Location = New System.Drawing.Point(388, 426)
        Me.btn_append_pro_46.Name = "btn_append_pro_46"
        Me.btn_append_pro_46.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_46.TabIndex = 23
        Me.btn_append_pro_46.UseVisualStyleBackColor = True
        'btn_append_pro_50
        Me.btn_append_pro_50.Location = New System.Drawing.Point(692, 426)
        Me.btn_append_pro_50.Name = "btn_append_pro_50"
        Me.btn_append_pro_50.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_50.TabIndex = 24
        Me.btn_append_pro_50.UseVisualStyleBackColor = True
        'btn_append_pro_41
        Me.btn_append_pro_41.Location = New System.Drawing.Point(8, 426)
        Me.btn_append_pro_41.Name = "btn_append_pro_41"
        Me.btn_append_pro_41.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_41.TabIndex = 25
        Me.btn_append_pro_41.UseVisualStyleBackColor = True
        'btn_append_pro_38
        Me.btn_append_pro_38.Location = New System.Drawing.Point(540, 370)
        Me.btn_append_pro_38.Name = "btn_append_pro_38"
        Me.btn_append_pro_38.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_38.TabIndex = 26
        Me.btn_append_pro_38.UseVisualStyleBackColor = True
        'btn_append_pro_47
        Me.btn_append_pro_47.Location = New System.Drawing.Point(464, 426)
        Me.btn_append_pro_47.Name = "btn_append_pro_47"
        Me.btn_append_pro_47.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_47.TabIndex = 27
        Me.btn_append_pro_47.UseVisualStyleBackColor = True
        'btn_append_pro_49
        Me.btn_append_pro_49.Location = New System.Drawing.Point(616, 426)
        Me.btn_append_pro_49.Name = "btn_append_pro_49"
        Me.btn_append_pro_49.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_49.TabIndex = 28
        Me.btn_append_pro_49.UseVisualStyleBackColor = True
        'btn_append_pro_40
        Me.btn_append_pro_40.Location = New System.Drawing.Point(692, 370)
        Me.btn_append_pro_40.Name = "btn_append_pro_40"
        Me.btn_append_pro_40.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_40.TabIndex = 29
        Me.btn_append_pro_40.UseVisualStyleBackColor = True
        'btn_append_pro_39
        Me.btn_append_pro_39.Location = New System.Drawing.Point(616, 370)
        Me.btn_append_pro_39.Name = "btn_append_pro_39"
        Me.btn_append_pro_39.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_39.TabIndex = 30
        Me.btn_append_pro_39.UseVisualStyleBackColor = True
        'btn_append_pro_48
        Me.btn_append_pro_48.Location = New System.Drawing.Point(540, 426)
        Me.btn_append_pro_48.Name = "btn_append_pro_48"
        Me.btn_append_pro_48.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_48.TabIndex = 31
        Me.btn_append_pro_48.UseVisualStyleBackColor = True
        'btn_append_pro_35
        Me.btn_append_pro_35.Location = New System.Drawing.Point(312, 370)
        Me.btn_append_pro_35.Name = "btn_append_pro_35"
        Me.btn_append_pro_35.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_35.TabIndex = 32
        Me.btn_append_pro_35.UseVisualStyleBackColor = True
        'btn_append_pro_44
        Me.btn_append_pro_44.Location = New System.Drawing.Point(236, 426)
        Me.btn_append_pro_44.Name = "btn_append_pro_44"
        Me.btn_append_pro_44.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_44.TabIndex = 33
        Me.btn_append_pro_44.UseVisualStyleBackColor = True
        'btn_append_pro_1
        Me.btn_append_pro_1.Location = New System.Drawing.Point(8, 202)
        Me.btn_append_pro_1.Name = "btn_append_pro_1"
        Me.btn_append_pro_1.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_1.TabIndex = 34
        Me.btn_append_pro_1.UseVisualStyleBackColor = True
        'btn_append_pro_2
        Me.btn_append_pro_2.Location = New System.Drawing.Point(84, 202)
        Me.btn_append_pro_2.Name = "btn_append_pro_2"
        Me.btn_append_pro_2.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_2.TabIndex = 35
        Me.btn_append_pro_2.UseVisualStyleBackColor = True
        'btn_append_pro_3
        Me.btn_append_pro_3.Location = New System.Drawing.Point(160, 202)
        Me.btn_append_pro_3.Name = "btn_append_pro_3"
        Me.btn_append_pro_3.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_3.TabIndex = 36
        Me.btn_append_pro_3.UseVisualStyleBackColor = True
        'btn_append_pro_34
        Me.btn_append_pro_34.Location = New System.Drawing.Point(236, 370)
        Me.btn_append_pro_34.Name = "btn_append_pro_34"
        Me.btn_append_pro_34.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_34.TabIndex = 37
        Me.btn_append_pro_34.UseVisualStyleBackColor = True
        'btn_append_pro_4
        Me.btn_append_pro_4.Location = New System.Drawing.Point(236, 202)
        Me.btn_append_pro_4.Name = "btn_append_pro_4"
        Me.btn_append_pro_4.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_4.TabIndex = 38
        Me.btn_append_pro_4.UseVisualStyleBackColor = True
        'btn_append_pro_33
        Me.btn_append_pro_33.Location = New System.Drawing.Point(160, 370)
        Me.btn_append_pro_33.Name = "btn_append_pro_33"
        Me.btn_append_pro_33.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_33.TabIndex = 39
        Me.btn_append_pro_33.UseVisualStyleBackColor = True
        'btn_append_pro_5
        Me.btn_append_pro_5.Location = New System.Drawing.Point(312, 202)
        Me.btn_append_pro_5.Name = "btn_append_pro_5"
        Me.btn_append_pro_5.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_5.TabIndex = 40
        Me.btn_append_pro_5.UseVisualStyleBackColor = True
        'btn_append_pro_32
        Me.btn_append_pro_32.Location = New System.Drawing.Point(84, 370)
        Me.btn_append_pro_32.Name = "btn_append_pro_32"
        Me.btn_append_pro_32.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_32.TabIndex = 41
        Me.btn_append_pro_32.UseVisualStyleBackColor = True
        'btn_append_pro_6
        Me.btn_append_pro_6.Location = New System.Drawing.Point(388, 202)
        Me.btn_append_pro_6.Name = "btn_append_pro_6"
        Me.btn_append_pro_6.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_6.TabIndex = 42
        Me.btn_append_pro_6.UseVisualStyleBackColor = True
        'btn_append_pro_31
        Me.btn_append_pro_31.Location = New System.Drawing.Point(8, 370)
        Me.btn_append_pro_31.Name = "btn_append_pro_31"
        Me.btn_append_pro_31.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_31.TabIndex = 43
        Me.btn_append_pro_31.UseVisualStyleBackColor = True
        'btn_append_pro_7
        Me.btn_append_pro_7.Location = New System.Drawing.Point(464, 202)
        Me.btn_append_pro_7.Name = "btn_append_pro_7"
        Me.btn_append_pro_7.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_7.TabIndex = 44
        Me.btn_append_pro_7.UseVisualStyleBackColor = True
        'btn_append_pro_30
        Me.btn_append_pro_30.Location = New System.Drawing.Point(692, 314)
        Me.btn_append_pro_30.Name = "btn_append_pro_30"
        Me.btn_append_pro_30.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_30.TabIndex = 45
        Me.btn_append_pro_30.UseVisualStyleBackColor = True
        'btn_append_pro_8
        Me.btn_append_pro_8.Location = New System.Drawing.Point(540, 202)
        Me.btn_append_pro_8.Name = "btn_append_pro_8"
        Me.btn_append_pro_8.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_8.TabIndex = 46
        Me.btn_append_pro_8.UseVisualStyleBackColor = True
        'btn_append_pro_29
        Me.btn_append_pro_29.Location = New System.Drawing.Point(616, 314)
        Me.btn_append_pro_29.Name = "btn_append_pro_29"
        Me.btn_append_pro_29.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_29.TabIndex = 47
        Me.btn_append_pro_29.UseVisualStyleBackColor = True
        'btn_append_pro_9
        Me.btn_append_pro_9.Location = New System.Drawing.Point(616, 202)
        Me.btn_append_pro_9.Name = "btn_append_pro_9"
        Me.btn_append_pro_9.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_9.TabIndex = 48
        Me.btn_append_pro_9.UseVisualStyleBackColor = True
        'btn_append_pro_28
        Me.btn_append_pro_28.Location = New System.Drawing.Point(540, 314)
        Me.btn_append_pro_28.Name = "btn_append_pro_28"
        Me.btn_append_pro_28.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_28.TabIndex = 49
        Me.btn_append_pro_28.UseVisualStyleBackColor = True
        'btn_append_pro_10
        Me.btn_append_pro_10.Location = New System.Drawing.Point(692, 202)
        Me.btn_append_pro_10.Name = "btn_append_pro_10"
        Me.btn_append_pro_10.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_10.TabIndex = 50
        Me.btn_append_pro_10.UseVisualStyleBackColor = True
        'btn_append_pro_27
        Me.btn_append_pro_27.Location = New System.Drawing.Point(464, 314)
        Me.btn_append_pro_27.Name = "btn_append_pro_27"
        Me.btn_append_pro_27.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_27.TabIndex = 51
        Me.btn_append_pro_27.UseVisualStyleBackColor = True
        'btn_append_pro_11
        Me.btn_append_pro_11.Location = New System.Drawing.Point(8, 258)
        Me.btn_append_pro_11.Name = "btn_append_pro_11"
        Me.btn_append_pro_11.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_11.TabIndex = 52
        Me.btn_append_pro_11.UseVisualStyleBackColor = True
        'btn_append_pro_26
        Me.btn_append_pro_26.Location = New System.Drawing.Point(388, 314)
        Me.btn_append_pro_26.Name = "btn_append_pro_26"
        Me.btn_append_pro_26.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_26.TabIndex = 53
        Me.btn_append_pro_26.UseVisualStyleBackColor = True
        'btn_append_pro_12
        Me.btn_append_pro_12.Location = New System.Drawing.Point(84, 258)
        Me.btn_append_pro_12.Name = "btn_append_pro_12"
        Me.btn_append_pro_12.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_12.TabIndex = 54
        Me.btn_append_pro_12.UseVisualStyleBackColor = True
        'btn_append_pro_25
        Me.btn_append_pro_25.Location = New System.Drawing.Point(312, 314)
        Me.btn_append_pro_25.Name = "btn_append_pro_25"
        Me.btn_append_pro_25.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_25.TabIndex = 55
        Me.btn_append_pro_25.UseVisualStyleBackColor = True
        'btn_append_pro_13
        Me.btn_append_pro_13.Location = New System.Drawing.Point(160, 258)
        Me.btn_append_pro_13.Name = "btn_append_pro_13"
        Me.btn_append_pro_13.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_13.TabIndex = 56
        Me.btn_append_pro_13.UseVisualStyleBackColor = True
        'btn_append_pro_24
        Me.btn_append_pro_24.Location = New System.Drawing.Point(236, 314)
        Me.btn_append_pro_24.Name = "btn_append_pro_24"
        Me.btn_append_pro_24.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_24.TabIndex = 57
        Me.btn_append_pro_24.UseVisualStyleBackColor = True
        'btn_append_pro_14
        Me.btn_append_pro_14.Location = New System.Drawing.Point(236, 258)
        Me.btn_append_pro_14.Name = "btn_append_pro_14"
        Me.btn_append_pro_14.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_14.TabIndex = 58
        Me.btn_append_pro_14.UseVisualStyleBackColor = True
        'btn_append_pro_23
        Me.btn_append_pro_23.Location = New System.Drawing.Point(160, 314)
        Me.btn_append_pro_23.Name = "btn_append_pro_23"
        Me.btn_append_pro_23.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_23.TabIndex = 59
        Me.btn_append_pro_23.UseVisualStyleBackColor = True
        'btn_append_pro_15
        Me.btn_append_pro_15.Location = New System.Drawing.Point(312, 258)
        Me.btn_append_pro_15.Name = "btn_append_pro_15"
        Me.btn_append_pro_15.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_15.TabIndex = 60
        Me.btn_append_pro_15.UseVisualStyleBackColor = True
        'btn_append_pro_22
        Me.btn_append_pro_22.Location = New System.Drawing.Point(84, 314)
        Me.btn_append_pro_22.Name = "btn_append_pro_22"
        Me.btn_append_pro_22.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_22.TabIndex = 61
        Me.btn_append_pro_22.UseVisualStyleBackColor = True
        'btn_append_pro_16
        Me.btn_append_pro_16.Location = New System.Drawing.Point(388, 258)
        Me.btn_append_pro_16.Name = "btn_append_pro_16"
        Me.btn_append_pro_16.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_16.TabIndex = 62
        Me.btn_append_pro_16.UseVisualStyleBackColor = True
        'btn_append_pro_21
        Me.btn_append_pro_21.Location = New System.Drawing.Point(8, 314)
        Me.btn_append_pro_21.Name = "btn_append_pro_21"
        Me.btn_append_pro_21.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_21.TabIndex = 63
        Me.btn_append_pro_21.UseVisualStyleBackColor = True
        'btn_append_pro_17
        Me.btn_append_pro_17.Location = New System.Drawing.Point(464, 258)
        Me.btn_append_pro_17.Name = "btn_append_pro_17"
        Me.btn_append_pro_17.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_17.TabIndex = 64
        Me.btn_append_pro_17.UseVisualStyleBackColor = True
        'btn_append_pro_20
        Me.btn_append_pro_20.Location = New System.Drawing.Point(692, 258)
        Me.btn_append_pro_20.Name = "btn_append_pro_20"
        Me.btn_append_pro_20.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_20.TabIndex = 65
        Me.btn_append_pro_20.UseVisualStyleBackColor = True
        'btn_append_pro_18
        Me.btn_append_pro_18.Location = New System.Drawing.Point(540, 258)
        Me.btn_append_pro_18.Name = "btn_append_pro_18"
        Me.btn_append_pro_18.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_18.TabIndex = 66
        Me.btn_append_pro_18.UseVisualStyleBackColor = True
        'btn_append_pro_19
        Me.btn_append_pro_19.Location = New System.Drawing.Point(616, 258)
        Me.btn_append_pro_19.Name = "btn_append_pro_19"
        Me.btn_append_pro_19.Size = New System.Drawing.Size(72, 52)
        Me.btn_append_pro_19.TabIndex = 67
        Me.btn_append_pro_19.UseVisualStyleBackColor = True
        'btnSideAppend
        Me.btnSideAppend.Location = New System.Drawing.Point(8, 598)
        Me.btnSideAppend.Name = "btnSideAppend"
        Me.btnSideAppend.Size = New System.Drawing.Size(123, 54)
        Me.btnSideAppend.TabIndex = 68
        Me.btnSideAppend.Text = "Side Append"
        Me.btnSideAppend.UseVisualStyleBackColor = True
        'btn5Append
        Me.btn5Append.Location = New System.Drawing.Point(8, 134)
        Me.btn5Append.Name = "btn5Append"
        Me.btn5Append.Size = New System.Drawing.Size(110, 60)
        Me.btn5Append.TabIndex = 69
        Me.btn5Append.Text = "5Append"
        Me.btn5Append.UseVisualStyleBackColor = True
        'btn4Append
        Me.btn4Append.Location = New System.Drawing.Point(350, 70)
        Me.btn4Append.Name = "btn4Append"
        Me.btn4Append.Size = New System.Drawing.Size(110, 60)
        Me.btn4Append.TabIndex = 70
        Me.btn4Append.Text = "4Append"
        Me.btn4Append.UseVisualStyleBackColor = True
        'btn3Append
        Me.btn3Append.Location = New System.Drawing.Point(236, 70)
        Me.btn3Append.Name = "btn3Append"
        Me.btn3Append.Size = New System.Drawing.Size(110, 60)
        Me.btn3Append.TabIndex = 71
        Me.btn3Append.Text = "3Append"
        Me.btn3Append.UseVisualStyleBackColor = True
        'btn7Append
        Me.btn7Append.Location = New System.Drawing.Point(236, 134)
        Me.btn7Append.Name = "btn7Append"
        Me.btn7Append.Size = New System.Drawing.Size(110, 60)
        Me.btn7Append.TabIndex = 72
        Me.btn7Append.Text = "7Append"
        Me.btn7Append.UseVisualStyleBackColor = True
        'btn6Append
        Me.btn6Append.Location = New System.Drawing.Point(122, 134)
        Me.btn6Append.Name = "btn6Append"
        Me.btn6Append.Size = New System.Drawing.Size(110, 60)
        Me.btn6Append.TabIndex = 73
        Me.btn6Append.Text = "6Append"
        Me.btn6Append.UseVisualStyleBackColor = True
        'xPanel_Misc
        Me.xPanel_Misc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Misc.Controls.Add(Me.inner_Misc)
        Me.xPanel_Misc.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Misc.Name = "xPanel_Misc"
        Me.xPanel_Misc.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Misc.TabIndex = 7
        'inner_Misc
        Me.inner_Misc.Controls.Add(Me.lblStatic_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_00_Misc)
        Me.inner_Misc.Controls.Add(Me.lblAmount_Misc)
        Me.inner_Misc.Controls.Add(Me.btnClear_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_1_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_2_Misc)
        Me.inner_Misc.Controls.Add(Me.btnCancel_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_3_Misc)
        Me.inner_Misc.Controls.Add(Me.btnGo_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_4_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_0_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_5_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_9_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_6_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_8_Misc)
        Me.inner_Misc.Controls.Add(Me.btn_7_Misc)
        Me.inner_Misc.Location = New System.Drawing.Point(0, 0)
        Me.inner_Misc.Name = "inner_Misc"
        Me.inner_Misc.Size = New System.Drawing.Size(830, 660)
        Me.inner_Misc.TabIndex = 0
        'lblStatic_Misc
        Me.lblStatic_Misc.Location = New System.Drawing.Point(8, 8)
        Me.lblStatic_Misc.Name = "lblStatic_Misc"
        Me.lblStatic_Misc.Size = New System.Drawing.Size(120, 24)
        Me.lblStatic_Misc.TabIndex = 0
        'btn_00_Misc
        Me.btn_00_Misc.Location = New System.Drawing.Point(264, 230)
        Me.btn_00_Misc.Name = "btn_00_Misc"
        Me.btn_00_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_00_Misc.TabIndex = 1
        Me.btn_00_Misc.Text = "00"
        Me.btn_00_Misc.UseVisualStyleBackColor = True
        'lblAmount_Misc
        Me.lblAmount_Misc.Location = New System.Drawing.Point(136, 8)
        Me.lblAmount_Misc.Name = "lblAmount_Misc"
        Me.lblAmount_Misc.Size = New System.Drawing.Size(120, 24)
        Me.lblAmount_Misc.TabIndex = 2
        'btnClear_Misc
        Me.btnClear_Misc.Location = New System.Drawing.Point(452, 230)
        Me.btnClear_Misc.Name = "btnClear_Misc"
        Me.btnClear_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btnClear_Misc.TabIndex = 3
        Me.btnClear_Misc.Text = "Clear"
        Me.btnClear_Misc.UseVisualStyleBackColor = True
        'btn_1_Misc
        Me.btn_1_Misc.Location = New System.Drawing.Point(264, 156)
        Me.btn_1_Misc.Name = "btn_1_Misc"
        Me.btn_1_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_1_Misc.TabIndex = 4
        Me.btn_1_Misc.Text = "1"
        Me.btn_1_Misc.UseVisualStyleBackColor = True
        'btn_2_Misc
        Me.btn_2_Misc.Location = New System.Drawing.Point(358, 156)
        Me.btn_2_Misc.Name = "btn_2_Misc"
        Me.btn_2_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_2_Misc.TabIndex = 5
        Me.btn_2_Misc.Text = "2"
        Me.btn_2_Misc.UseVisualStyleBackColor = True
        'btnCancel_Misc
        Me.btnCancel_Misc.Location = New System.Drawing.Point(550, 8)
        Me.btnCancel_Misc.Name = "btnCancel_Misc"
        Me.btnCancel_Misc.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_Misc.TabIndex = 6
        Me.btnCancel_Misc.Text = "Cancel"
        Me.btnCancel_Misc.UseVisualStyleBackColor = True
        'btn_3_Misc
        Me.btn_3_Misc.Location = New System.Drawing.Point(452, 156)
        Me.btn_3_Misc.Name = "btn_3_Misc"
        Me.btn_3_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_3_Misc.TabIndex = 7
        Me.btn_3_Misc.Text = "3"
        Me.btn_3_Misc.UseVisualStyleBackColor = True
        'btnGo_Misc
        Me.btnGo_Misc.Location = New System.Drawing.Point(264, 304)
        Me.btnGo_Misc.Name = "btnGo_Misc"
        Me.btnGo_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btnGo_Misc.TabIndex = 8
        Me.btnGo_Misc.Text = "Go"
        Me.btnGo_Misc.UseVisualStyleBackColor = True
        'btn_4_Misc
        Me.btn_4_Misc.Location = New System.Drawing.Point(264, 82)
        Me.btn_4_Misc.Name = "btn_4_Misc"
        Me.btn_4_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_4_Misc.TabIndex = 9
        Me.btn_4_Misc.Text = "4"
        Me.btn_4_Misc.UseVisualStyleBackColor = True
        'btn_0_Misc
        Me.btn_0_Misc.Location = New System.Drawing.Point(358, 230)
        Me.btn_0_Misc.Name = "btn_0_Misc"
        Me.btn_0_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_0_Misc.TabIndex = 10
        Me.btn_0_Misc.Text = "0"
        Me.btn_0_Misc.UseVisualStyleBackColor = True
        'btn_5_Misc
        Me.btn_5_Misc.Location = New System.Drawing.Point(358, 82)
        Me.btn_5_Misc.Name = "btn_5_Misc"
        Me.btn_5_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_5_Misc.TabIndex = 11
        Me.btn_5_Misc.Text = "5"
        Me.btn_5_Misc.UseVisualStyleBackColor = True
        'btn_9_Misc
        Me.btn_9_Misc.Location = New System.Drawing.Point(452, 8)
        Me.btn_9_Misc.Name = "btn_9_Misc"
        Me.btn_9_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_9_Misc.TabIndex = 12
        Me.btn_9_Misc.Text = "9"
        Me.btn_9_Misc.UseVisualStyleBackColor = True
        'btn_6_Misc
        Me.btn_6_Misc.Location = New System.Drawing.Point(452, 82)
        Me.btn_6_Misc.Name = "btn_6_Misc"
        Me.btn_6_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_6_Misc.TabIndex = 13
        Me.btn_6_Misc.Text = "6"
        Me.btn_6_Misc.UseVisualStyleBackColor = True
        'btn_8_Misc
        Me.btn_8_Misc.Location = New System.Drawing.Point(358, 8)
        Me.btn_8_Misc.Name = "btn_8_Misc"
        Me.btn_8_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_8_Misc.TabIndex = 14
        Me.btn_8_Misc.Text = "8"
        Me.btn_8_Misc.UseVisualStyleBackColor = True
        'btn_7_Misc
        Me.btn_7_Misc.Location = New System.Drawing.Point(264, 8)
        Me.btn_7_Misc.Name = "btn_7_Misc"
        Me.btn_7_Misc.Size = New System.Drawing.Size(90, 70)
        Me.btn_7_Misc.TabIndex = 15
        Me.btn_7_Misc.Text = "7"
        Me.btn_7_Misc.UseVisualStyleBackColor = True
        'xPanel_PrinterPreview
        Me.xPanel_PrinterPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_PrinterPreview.Controls.Add(Me.inner_PrinterPreview)
        Me.xPanel_PrinterPreview.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_PrinterPreview.Name = "xPanel_PrinterPreview"
        Me.xPanel_PrinterPreview.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_PrinterPreview.TabIndex = 8
        'inner_PrinterPreview
        Me.inner_PrinterPreview.Controls.Add(Me.Panel4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_inv_1_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_1_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.btnClose_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel6_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel7_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_id_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_time_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_sent_by_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_inv_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_2_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel8_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel9_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_id_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_time_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_sent_by_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_inv_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_3_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel10_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel11_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_id_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_time_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_sent_by_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_inv_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_4_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.Panel5_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_id_1_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_time_1_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_sent_by_1_PrinterPreview)
        Me.inner_PrinterPreview.Controls.Add(Me.lbl_printer_1_PrinterPreview)
        Me.inner_PrinterPreview.Location = New System.Drawing.Point(0, 0)
        Me.inner_PrinterPreview.Name = "inner_PrinterPreview"
        Me.inner_PrinterPreview.Size = New System.Drawing.Size(830, 660)
        Me.inner_PrinterPreview.TabIndex = 0
        'Panel4_PrinterPreview
        Me.Panel4_PrinterPreview.Location = New System.Drawing.Point(8, 90)
        Me.Panel4_PrinterPreview.Name = "Panel4_PrinterPreview"
        Me.Panel4_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel4_PrinterPreview.TabIndex = 0
        'lbl_inv_1_PrinterPreview
        Me.lbl_inv_1_PrinterPreview.Location = New System.Drawing.Point(8, 8)
        Me.lbl_inv_1_PrinterPreview.Name = "lbl_inv_1_PrinterPreview"
        Me.lbl_inv_1_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_1_PrinterPreview.TabIndex = 1
        'lbl_1_PrinterPreview
        Me.lbl_1_PrinterPreview.Location = New System.Drawing.Point(8, 92)
        Me.lbl_1_PrinterPreview.Name = "lbl_1_PrinterPreview"
        Me.lbl_1_PrinterPreview.Size = New System.Drawing.Size(196, 480)
        Me.lbl_1_PrinterPreview.TabIndex = 2
        'btnClose_PrinterPreview
        Me.btnClose_PrinterPreview.Location = New System.Drawing.Point(8, 600)
        Me.btnClose_PrinterPreview.Name = "btnClose_PrinterPreview"
        Me.btnClose_PrinterPreview.Size = New System.Drawing.Size(100, 50)
        Me.btnClose_PrinterPreview.TabIndex = 3
        Me.btnClose_PrinterPreview.Text = "Close"
        Me.btnClose_PrinterPreview.UseVisualStyleBackColor = True
        'Panel6_PrinterPreview
        Me.Panel6_PrinterPreview.Location = New System.Drawing.Point(212, 90)
        Me.Panel6_PrinterPreview.Name = "Panel6_PrinterPreview"
        Me.Panel6_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel6_PrinterPreview.TabIndex = 4
        'Panel7_PrinterPreview
        Me.Panel7_PrinterPreview.Location = New System.Drawing.Point(212, 574)
        Me.Panel7_PrinterPreview.Name = "Panel7_PrinterPreview"
        Me.Panel7_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel7_PrinterPreview.TabIndex = 5
        'lbl_printer_id_2_PrinterPreview
        Me.lbl_printer_id_2_PrinterPreview.Location = New System.Drawing.Point(212, 8)
        Me.lbl_printer_id_2_PrinterPreview.Name = "lbl_printer_id_2_PrinterPreview"
        Me.lbl_printer_id_2_PrinterPreview.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_2_PrinterPreview.Visible = False
        Me.lbl_printer_id_2_PrinterPreview.TabIndex = 6
        Me.lbl_printer_id_2_PrinterPreview.Text = "Printer id 2"
        'lbl_time_2_PrinterPreview
        Me.lbl_time_2_PrinterPreview.Location = New System.Drawing.Point(212, 48)
        Me.lbl_time_2_PrinterPreview.Name = "lbl_time_2_PrinterPreview"
        Me.lbl_time_2_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_2_PrinterPreview.TabIndex = 7
        'lbl_sent_by_2_PrinterPreview
        Me.lbl_sent_by_2_PrinterPreview.Location = New System.Drawing.Point(212, 28)
        Me.lbl_sent_by_2_PrinterPreview.Name = "lbl_sent_by_2_PrinterPreview"
        Me.lbl_sent_by_2_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_2_PrinterPreview.TabIndex = 8
        'lbl_printer_2_PrinterPreview
        Me.lbl_printer_2_PrinterPreview.Location = New System.Drawing.Point(212, 68)
        Me.lbl_printer_2_PrinterPreview.Name = "lbl_printer_2_PrinterPreview"
        Me.lbl_printer_2_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_2_PrinterPreview.TabIndex = 9
        'lbl_inv_2_PrinterPreview
        Me.lbl_inv_2_PrinterPreview.Location = New System.Drawing.Point(212, 8)
        Me.lbl_inv_2_PrinterPreview.Name = "lbl_inv_2_PrinterPreview"
        Me.lbl_inv_2_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_2_PrinterPreview.TabIndex = 10
        'lbl_2_PrinterPreview
        Me.lbl_2_PrinterPreview.Location = New System.Drawing.Point(212, 92)
        Me.lbl_2_PrinterPreview.Name = "lbl_2_PrinterPreview"
        Me.lbl_2_PrinterPreview.Size = New System.Drawing.Size(196, 480)
        Me.lbl_2_PrinterPreview.TabIndex = 11
        'Panel8_PrinterPreview
        Me.Panel8_PrinterPreview.Location = New System.Drawing.Point(416, 90)
        Me.Panel8_PrinterPreview.Name = "Panel8_PrinterPreview"
        Me.Panel8_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel8_PrinterPreview.TabIndex = 12
        'Panel9_PrinterPreview
        Me.Panel9_PrinterPreview.Location = New System.Drawing.Point(416, 574)
        Me.Panel9_PrinterPreview.Name = "Panel9_PrinterPreview"
        Me.Panel9_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel9_PrinterPreview.TabIndex = 13
        'lbl_printer_id_3_PrinterPreview
        Me.lbl_printer_id_3_PrinterPreview.Location = New System.Drawing.Point(416, 8)
        Me.lbl_printer_id_3_PrinterPreview.Name = "lbl_printer_id_3_PrinterPreview"
        Me.lbl_printer_id_3_PrinterPreview.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_3_PrinterPreview.Visible = False
        Me.lbl_printer_id_3_PrinterPreview.TabIndex = 14
        Me.lbl_printer_id_3_PrinterPreview.Text = "Printer id 3"
        'lbl_time_3_PrinterPreview
        Me.lbl_time_3_PrinterPreview.Location = New System.Drawing.Point(416, 48)
        Me.lbl_time_3_PrinterPreview.Name = "lbl_time_3_PrinterPreview"
        Me.lbl_time_3_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_3_PrinterPreview.TabIndex = 15
        'lbl_sent_by_3_PrinterPreview
        Me.lbl_sent_by_3_PrinterPreview.Location = New System.Drawing.Point(416, 28)
        Me.lbl_sent_by_3_PrinterPreview.Name = "lbl_sent_by_3_PrinterPreview"
        Me.lbl_sent_by_3_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_3_PrinterPreview.TabIndex = 16
        'lbl_printer_3_PrinterPreview
        Me.lbl_printer_3_PrinterPreview.Location = New System.Drawing.Point(416, 68)
        Me.lbl_printer_3_PrinterPreview.Name = "lbl_printer_3_PrinterPreview"
        Me.lbl_printer_3_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_3_PrinterPreview.TabIndex = 17
        'lbl_inv_3_PrinterPreview
        Me.lbl_inv_3_PrinterPreview.Location = New System.Drawing.Point(416, 8)
        Me.lbl_inv_3_PrinterPreview.Name = "lbl_inv_3_PrinterPreview"
        Me.lbl_inv_3_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_3_PrinterPreview.TabIndex = 18
        'lbl_3_PrinterPreview
        Me.lbl_3_PrinterPreview.Location = New System.Drawing.Point(416, 92)
        Me.lbl_3_PrinterPreview.Name = "lbl_3_PrinterPreview"
        Me.lbl_3_PrinterPreview.Size = New System.Drawing.Size(196, 480)
        Me.lbl_3_PrinterPreview.TabIndex = 19
        'Panel10_PrinterPreview
        Me.Panel10_PrinterPreview.Location = New System.Drawing.Point(620, 90)
        Me.Panel10_PrinterPreview.Name = "Panel10_PrinterPreview"
        Me.Panel10_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel10_PrinterPreview.TabIndex = 20
        'Panel11_PrinterPreview
        Me.Panel11_PrinterPreview.Location = New System.Drawing.Point(620, 574)
        Me.Panel11_PrinterPreview.Name = "Panel11_PrinterPreview"
        Me.Panel11_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel11_PrinterPreview.TabIndex = 21
        'lbl_printer_id_4_PrinterPreview
        Me.lbl_printer_id_4_PrinterPreview.Location = New System.Drawing.Point(620, 8)
        Me.lbl_printer_id_4_PrinterPreview.Name = "lbl_printer_id_4_PrinterPreview"
        Me.lbl_printer_id_4_PrinterPreview.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_4_PrinterPreview.Visible = False
        Me.lbl_printer_id_4_PrinterPreview.TabIndex = 22
        Me.lbl_printer_id_4_PrinterPreview.Text = "Printer id 4"
        'lbl_time_4_PrinterPreview
        Me.lbl_time_4_PrinterPreview.Location = New System.Drawing.Point(620, 48)
        Me.lbl_time_4_PrinterPreview.Name = "lbl_time_4_PrinterPreview"
        Me.lbl_time_4_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_4_PrinterPreview.TabIndex = 23
        'lbl_sent_by_4_PrinterPreview
        Me.lbl_sent_by_4_PrinterPreview.Location = New System.Drawing.Point(620, 28)
        Me.lbl_sent_by_4_PrinterPreview.Name = "lbl_sent_by_4_PrinterPreview"
        Me.lbl_sent_by_4_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_4_PrinterPreview.TabIndex = 24
        'lbl_printer_4_PrinterPreview
        Me.lbl_printer_4_PrinterPreview.Location = New System.Drawing.Point(620, 68)
        Me.lbl_printer_4_PrinterPreview.Name = "lbl_printer_4_PrinterPreview"
        Me.lbl_printer_4_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_4_PrinterPreview.TabIndex = 25
        'lbl_inv_4_PrinterPreview
        Me.lbl_inv_4_PrinterPreview.Location = New System.Drawing.Point(620, 8)
        Me.lbl_inv_4_PrinterPreview.Name = "lbl_inv_4_PrinterPreview"
        Me.lbl_inv_4_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_4_PrinterPreview.TabIndex = 26
        'lbl_4_PrinterPreview
        Me.lbl_4_PrinterPreview.Location = New System.Drawing.Point(620, 92)
        Me.lbl_4_PrinterPreview.Name = "lbl_4_PrinterPreview"
        Me.lbl_4_PrinterPreview.Size = New System.Drawing.Size(196, 480)
        Me.lbl_4_PrinterPreview.TabIndex = 27
        'Panel5_PrinterPreview
        Me.Panel5_PrinterPreview.Location = New System.Drawing.Point(8, 574)
        Me.Panel5_PrinterPreview.Name = "Panel5_PrinterPreview"
        Me.Panel5_PrinterPreview.Size = New System.Drawing.Size(196, 1)
        Me.Panel5_PrinterPreview.TabIndex = 28
        'lbl_printer_id_1_PrinterPreview
        Me.lbl_printer_id_1_PrinterPreview.Location = New System.Drawing.Point(8, 8)
        Me.lbl_printer_id_1_PrinterPreview.Name = "lbl_printer_id_1_PrinterPreview"
        Me.lbl_printer_id_1_PrinterPreview.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_1_PrinterPreview.Visible = False
        Me.lbl_printer_id_1_PrinterPreview.TabIndex = 29
        Me.lbl_printer_id_1_PrinterPreview.Text = "Printer id 1"
        'lbl_time_1_PrinterPreview
        Me.lbl_time_1_PrinterPreview.Location = New System.Drawing.Point(8, 48)
        Me.lbl_time_1_PrinterPreview.Name = "lbl_time_1_PrinterPreview"
        Me.lbl_time_1_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_1_PrinterPreview.TabIndex = 30
        'lbl_sent_by_1_PrinterPreview
        Me.lbl_sent_by_1_PrinterPreview.Location = New System.Drawing.Point(8, 28)
        Me.lbl_sent_by_1_PrinterPreview.Name = "lbl_sent_by_1_PrinterPreview"
        Me.lbl_sent_by_1_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_1_PrinterPreview.TabIndex = 31
        'lbl_printer_1_PrinterPreview
        Me.lbl_printer_1_PrinterPreview.Location = New System.Drawing.Point(8, 68)
        Me.lbl_printer_1_PrinterPreview.Name = "lbl_printer_1_PrinterPreview"
        Me.lbl_printer_1_PrinterPreview.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_1_PrinterPreview.TabIndex = 32
        'xPanel_BarcodeSearch
        Me.xPanel_BarcodeSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_BarcodeSearch.Controls.Add(Me.inner_BarcodeSearch)
        Me.xPanel_BarcodeSearch.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_BarcodeSearch.Name = "xPanel_BarcodeSearch"
        Me.xPanel_BarcodeSearch.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_BarcodeSearch.TabIndex = 9
        'inner_BarcodeSearch
        Me.inner_BarcodeSearch.Controls.Add(Me.cboProduct_BarcodeSearch)
        Me.inner_BarcodeSearch.Controls.Add(Me.t_barcode_BarcodeSearch)
        Me.inner_BarcodeSearch.Controls.Add(Me.btnCancel_BarcodeSearch)
        Me.inner_BarcodeSearch.Controls.Add(Me.dg_BarcodeSearch)
        Me.inner_BarcodeSearch.Controls.Add(Me.btnSkip_BarcodeSearch)
        Me.inner_BarcodeSearch.Location = New System.Drawing.Point(0, 0)
        Me.inner_BarcodeSearch.Name = "inner_BarcodeSearch"
        Me.inner_BarcodeSearch.Size = New System.Drawing.Size(830, 660)
        Me.inner_BarcodeSearch.TabIndex = 0
        'cboProduct_BarcodeSearch
        Me.cboProduct_BarcodeSearch.Location = New System.Drawing.Point(256, 8)
        Me.cboProduct_BarcodeSearch.Name = "cboProduct_BarcodeSearch"
        Me.cboProduct_BarcodeSearch.Size = New System.Drawing.Size(120, 26)
        Me.cboProduct_BarcodeSearch.TabIndex = 0
        Me.cboProduct_BarcodeSearch.Text = "Product"
        Me.cboProduct_BarcodeSearch.UseVisualStyleBackColor = True
        't_barcode_BarcodeSearch
        Me.t_barcode_BarcodeSearch.Location = New System.Drawing.Point(8, 8)
        Me.t_barcode_BarcodeSearch.Name = "t_barcode_BarcodeSearch"
        Me.t_barcode_BarcodeSearch.Size = New System.Drawing.Size(240, 26)
        Me.t_barcode_BarcodeSearch.TabIndex = 1
        'btnCancel_BarcodeSearch
        Me.btnCancel_BarcodeSearch.Location = New System.Drawing.Point(384, 8)
        Me.btnCancel_BarcodeSearch.Name = "btnCancel_BarcodeSearch"
        Me.btnCancel_BarcodeSearch.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_BarcodeSearch.TabIndex = 2
        Me.btnCancel_BarcodeSearch.Text = "Cancel"
        Me.btnCancel_BarcodeSearch.UseVisualStyleBackColor = True
        'dg_BarcodeSearch
        Me.dg_BarcodeSearch.AllowUserToAddRows = False
        Me.dg_BarcodeSearch.ReadOnly = True
        Me.dg_BarcodeSearch.RowHeadersVisible = False
        Me.dg_BarcodeSearch.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_BarcodeSearch.Location = New System.Drawing.Point(8, 70)
        Me.dg_BarcodeSearch.Name = "dg_BarcodeSearch"
        Me.dg_BarcodeSearch.Size = New System.Drawing.Size(560, 300)
        Me.dg_BarcodeSearch.TabIndex = 3
        'btnSkip_BarcodeSearch
        Me.btnSkip_BarcodeSearch.Location = New System.Drawing.Point(492, 8)
        Me.btnSkip_BarcodeSearch.Name = "btnSkip_BarcodeSearch"
        Me.btnSkip_BarcodeSearch.Size = New System.Drawing.Size(100, 54)
        Me.btnSkip_BarcodeSearch.TabIndex = 4
        Me.btnSkip_BarcodeSearch.Text = "Skip"
        Me.btnSkip_BarcodeSearch.UseVisualStyleBackColor = True
        'xPanel_Discount
        Me.xPanel_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Discount.Controls.Add(Me.inner_Discount)
        Me.xPanel_Discount.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Discount.Name = "xPanel_Discount"
        Me.xPanel_Discount.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Discount.TabIndex = 10
        'inner_Discount
        Me.inner_Discount.Controls.Add(Me.btnPlus_Discount)
        Me.inner_Discount.Controls.Add(Me.btnMinus_Discount)
        Me.inner_Discount.Controls.Add(Me.btn50_Discount)
        Me.inner_Discount.Controls.Add(Me.lblAmount_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_7_Discount)
        Me.inner_Discount.Controls.Add(Me.btn35_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_8_Discount)
        Me.inner_Discount.Controls.Add(Me.btn40_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_9_Discount)
        Me.inner_Discount.Controls.Add(Me.btn30_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_4_Discount)
        Me.inner_Discount.Controls.Add(Me.btn25_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_5_Discount)
        Me.inner_Discount.Controls.Add(Me.btn20_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_6_Discount)
        Me.inner_Discount.Controls.Add(Me.btn15_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_1_Discount)
        Me.inner_Discount.Controls.Add(Me.btn10_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_2_Discount)
        Me.inner_Discount.Controls.Add(Me.btn5_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_3_Discount)
        Me.inner_Discount.Controls.Add(Me.btn1_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_0_Discount)
        Me.inner_Discount.Controls.Add(Me.btn_Dot_Discount)
        Me.inner_Discount.Controls.Add(Me.btnOK_Discount)
        Me.inner_Discount.Controls.Add(Me.btnCancel_Discount)
        Me.inner_Discount.Controls.Add(Me.btn3_Discount)
        Me.inner_Discount.Controls.Add(Me.btn115_Discount)
        Me.inner_Discount.Location = New System.Drawing.Point(0, 0)
        Me.inner_Discount.Name = "inner_Discount"
        Me.inner_Discount.Size = New System.Drawing.Size(830, 660)
        Me.inner_Discount.TabIndex = 0
        'btnPlus_Discount
        Me.btnPlus_Discount.Location = New System.Drawing.Point(8, 304)
        Me.btnPlus_Discount.Name = "btnPlus_Discount"
        Me.btnPlus_Discount.Size = New System.Drawing.Size(122, 50)
        Me.btnPlus_Discount.TabIndex = 0
        Me.btnPlus_Discount.Text = "Plus"
        Me.btnPlus_Discount.UseVisualStyleBackColor = True
        'btnMinus_Discount
        Me.btnMinus_Discount.Location = New System.Drawing.Point(134, 304)
        Me.btnMinus_Discount.Name = "btnMinus_Discount"
        Me.btnMinus_Discount.Size = New System.Drawing.Size(122, 50)
        Me.btnMinus_Discount.TabIndex = 1
        Me.btnMinus_Discount.Text = "Minus"
        Me.btnMinus_Discount.UseVisualStyleBackColor = True
        'btn50_Discount
        Me.btn50_Discount.Location = New System.Drawing.Point(478, 172)
        Me.btn50_Discount.Name = "btn50_Discount"
        Me.btn50_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn50_Discount.TabIndex = 2
        Me.btn50_Discount.Text = "50%"
        Me.btn50_Discount.UseVisualStyleBackColor = True
        'lblAmount_Discount
        Me.lblAmount_Discount.Location = New System.Drawing.Point(8, 8)
        Me.lblAmount_Discount.Name = "lblAmount_Discount"
        Me.lblAmount_Discount.Size = New System.Drawing.Size(300, 30)
        Me.lblAmount_Discount.TabIndex = 3
        'btn_7_Discount
        Me.btn_7_Discount.Location = New System.Drawing.Point(8, 44)
        Me.btn_7_Discount.Name = "btn_7_Discount"
        Me.btn_7_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_7_Discount.TabIndex = 4
        Me.btn_7_Discount.Text = "7"
        Me.btn_7_Discount.UseVisualStyleBackColor = True
        'btn35_Discount
        Me.btn35_Discount.Location = New System.Drawing.Point(270, 172)
        Me.btn35_Discount.Name = "btn35_Discount"
        Me.btn35_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn35_Discount.TabIndex = 5
        Me.btn35_Discount.Text = "35%"
        Me.btn35_Discount.UseVisualStyleBackColor = True
        'btn_8_Discount
        Me.btn_8_Discount.Location = New System.Drawing.Point(92, 44)
        Me.btn_8_Discount.Name = "btn_8_Discount"
        Me.btn_8_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_8_Discount.TabIndex = 6
        Me.btn_8_Discount.Text = "8"
        Me.btn_8_Discount.UseVisualStyleBackColor = True
        'btn40_Discount
        Me.btn40_Discount.Location = New System.Drawing.Point(374, 172)
        Me.btn40_Discount.Name = "btn40_Discount"
        Me.btn40_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn40_Discount.TabIndex = 7
        Me.btn40_Discount.Text = "40%"
        Me.btn40_Discount.UseVisualStyleBackColor = True
        'btn_9_Discount
        Me.btn_9_Discount.Location = New System.Drawing.Point(176, 44)
        Me.btn_9_Discount.Name = "btn_9_Discount"
        Me.btn_9_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_9_Discount.TabIndex = 8
        Me.btn_9_Discount.Text = "9"
        Me.btn_9_Discount.UseVisualStyleBackColor = True
        'btn30_Discount
        Me.btn30_Discount.Location = New System.Drawing.Point(582, 108)
        Me.btn30_Discount.Name = "btn30_Discount"
        Me.btn30_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn30_Discount.TabIndex = 9
        Me.btn30_Discount.Text = "30%"
        Me.btn30_Discount.UseVisualStyleBackColor = True
        'btn_4_Discount
        Me.btn_4_Discount.Location = New System.Drawing.Point(8, 108)
        Me.btn_4_Discount.Name = "btn_4_Discount"
        Me.btn_4_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_4_Discount.TabIndex = 10
        Me.btn_4_Discount.Text = "4"
        Me.btn_4_Discount.UseVisualStyleBackColor = True
        'btn25_Discount
        Me.btn25_Discount.Location = New System.Drawing.Point(478, 108)
        Me.btn25_Discount.Name = "btn25_Discount"
        Me.btn25_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn25_Discount.TabIndex = 11
        Me.btn25_Discount.Text = "25%"
        Me.btn25_Discount.UseVisualStyleBackColor = True
        'btn_5_Discount
        Me.btn_5_Discount.Location = New System.Drawing.Point(92, 108)
        Me.btn_5_Discount.Name = "btn_5_Discount"
        Me.btn_5_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_5_Discount.TabIndex = 12
        Me.btn_5_Discount.Text = "5"
        Me.btn_5_Discount.UseVisualStyleBackColor = True
        'btn20_Discount
        Me.btn20_Discount.Location = New System.Drawing.Point(374, 108)
        Me.btn20_Discount.Name = "btn20_Discount"
        Me.btn20_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn20_Discount.TabIndex = 13
        Me.btn20_Discount.Text = "20%"
        Me.btn20_Discount.UseVisualStyleBackColor = True
        'btn_6_Discount
        Me.btn_6_Discount.Location = New System.Drawing.Point(176, 108)
        Me.btn_6_Discount.Name = "btn_6_Discount"
        Me.btn_6_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_6_Discount.TabIndex = 14
        Me.btn_6_Discount.Text = "6"
        Me.btn_6_Discount.UseVisualStyleBackColor = True
        'btn15_Discount
        Me.btn15_Discount.Location = New System.Drawing.Point(270, 108)
        Me.btn15_Discount.Name = "btn15_Discount"
        Me.btn15_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn15_Discount.TabIndex = 15
        Me.btn15_Discount.Text = "15%"
        Me.btn15_Discount.UseVisualStyleBackColor = True
        'btn_1_Discount
        Me.btn_1_Discount.Location = New System.Drawing.Point(8, 172)
        Me.btn_1_Discount.Name = "btn_1_Discount"
        Me.btn_1_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_1_Discount.TabIndex = 16
        Me.btn_1_Discount.Text = "1"
        Me.btn_1_Discount.UseVisualStyleBackColor = True
        'btn10_Discount
        Me.btn10_Discount.Location = New System.Drawing.Point(582, 44)
        Me.btn10_Discount.Name = "btn10_Discount"
        Me.btn10_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn10_Discount.TabIndex = 17
        Me.btn10_Discount.Text = "10%"
        Me.btn10_Discount.UseVisualStyleBackColor = True
        'btn_2_Discount
        Me.btn_2_Discount.Location = New System.Drawing.Point(92, 172)
        Me.btn_2_Discount.Name = "btn_2_Discount"
        Me.btn_2_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_2_Discount.TabIndex = 18
        Me.btn_2_Discount.Text = "2"
        Me.btn_2_Discount.UseVisualStyleBackColor = True
        'btn5_Discount
        Me.btn5_Discount.Location = New System.Drawing.Point(478, 44)
        Me.btn5_Discount.Name = "btn5_Discount"
        Me.btn5_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn5_Discount.TabIndex = 19
        Me.btn5_Discount.Text = "5%"
        Me.btn5_Discount.UseVisualStyleBackColor = True
        'btn_3_Discount
        Me.btn_3_Discount.Location = New System.Drawing.Point(176, 172)
        Me.btn_3_Discount.Name = "btn_3_Discount"
        Me.btn_3_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_3_Discount.TabIndex = 20
        Me.btn_3_Discount.Text = "3"
        Me.btn_3_Discount.UseVisualStyleBackColor = True
        'btn1_Discount
        Me.btn1_Discount.Location = New System.Drawing.Point(270, 44)
        Me.btn1_Discount.Name = "btn1_Discount"
        Me.btn1_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn1_Discount.TabIndex = 21
        Me.btn1_Discount.Text = "1%"
        Me.btn1_Discount.UseVisualStyleBackColor = True
        'btn_0_Discount
        Me.btn_0_Discount.Location = New System.Drawing.Point(92, 236)
        Me.btn_0_Discount.Name = "btn_0_Discount"
        Me.btn_0_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_0_Discount.TabIndex = 22
        Me.btn_0_Discount.Text = "0"
        Me.btn_0_Discount.UseVisualStyleBackColor = True
        'btn_Dot_Discount
        Me.btn_Dot_Discount.Location = New System.Drawing.Point(8, 236)
        Me.btn_Dot_Discount.Name = "btn_Dot_Discount"
        Me.btn_Dot_Discount.Size = New System.Drawing.Size(80, 60)
        Me.btn_Dot_Discount.TabIndex = 23
        Me.btn_Dot_Discount.Text = "."
        Me.btn_Dot_Discount.UseVisualStyleBackColor = True
        'btnOK_Discount
        Me.btnOK_Discount.Location = New System.Drawing.Point(8, 580)
        Me.btnOK_Discount.Name = "btnOK_Discount"
        Me.btnOK_Discount.Size = New System.Drawing.Size(200, 60)
        Me.btnOK_Discount.TabIndex = 24
        Me.btnOK_Discount.Text = "OK"
        Me.btnOK_Discount.UseVisualStyleBackColor = True
        'btnCancel_Discount
        Me.btnCancel_Discount.Location = New System.Drawing.Point(212, 580)
        Me.btnCancel_Discount.Name = "btnCancel_Discount"
        Me.btnCancel_Discount.Size = New System.Drawing.Size(200, 60)
        Me.btnCancel_Discount.TabIndex = 25
        Me.btnCancel_Discount.Text = "Cancel"
        Me.btnCancel_Discount.UseVisualStyleBackColor = True
        'btn3_Discount
        Me.btn3_Discount.Location = New System.Drawing.Point(374, 44)
        Me.btn3_Discount.Name = "btn3_Discount"
        Me.btn3_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn3_Discount.TabIndex = 26
        Me.btn3_Discount.Text = "3%"
        Me.btn3_Discount.UseVisualStyleBackColor = True
        'btn115_Discount
        Me.btn115_Discount.Location = New System.Drawing.Point(582, 172)
        Me.btn115_Discount.Name = "btn115_Discount"
        Me.btn115_Discount.Size = New System.Drawing.Size(100, 60)
        Me.btn115_Discount.TabIndex = 27
        Me.btn115_Discount.Text = "1.5%"
        Me.btn115_Discount.UseVisualStyleBackColor = True
        'xPanel_PayTakeaway
        Me.xPanel_PayTakeaway.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_PayTakeaway.Controls.Add(Me.inner_PayTakeaway)
        Me.xPanel_PayTakeaway.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_PayTakeaway.Name = "xPanel_PayTakeaway"
        Me.xPanel_PayTakeaway.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_PayTakeaway.TabIndex = 11
        'inner_PayTakeaway
        Me.inner_PayTakeaway.Controls.Add(Me.btnClearLast)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_0)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_Dot)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_3)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_2)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_1)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_6)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_5)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_4)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_9)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_8)
        Me.inner_PayTakeaway.Controls.Add(Me.btn_7)
        Me.inner_PayTakeaway.Controls.Add(Me.btnCancelPayTakeaway)
        Me.inner_PayTakeaway.Controls.Add(Me.btn5Cents)
        Me.inner_PayTakeaway.Controls.Add(Me.btn10Cents)
        Me.inner_PayTakeaway.Controls.Add(Me.btn20Cents)
        Me.inner_PayTakeaway.Controls.Add(Me.btn50Cents)
        Me.inner_PayTakeaway.Controls.Add(Me.btn1Dollar)
        Me.inner_PayTakeaway.Controls.Add(Me.btn2Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btn100Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btnWastage)
        Me.inner_PayTakeaway.Controls.Add(Me.btnOnlinePayment)
        Me.inner_PayTakeaway.Controls.Add(Me.btnEftpos)
        Me.inner_PayTakeaway.Controls.Add(Me.txtTotal)
        Me.inner_PayTakeaway.Controls.Add(Me.lblAlreadyPaid)
        Me.inner_PayTakeaway.Controls.Add(Me.lblTotal_2)
        Me.inner_PayTakeaway.Controls.Add(Me.txtChange)
        Me.inner_PayTakeaway.Controls.Add(Me.btnLoyalty)
        Me.inner_PayTakeaway.Controls.Add(Me.btn5Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btn10Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btn20Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btn50Dollars)
        Me.inner_PayTakeaway.Controls.Add(Me.btnVisa)
        Me.inner_PayTakeaway.Controls.Add(Me.btnMastercard)
        Me.inner_PayTakeaway.Controls.Add(Me.btnAmex)
        Me.inner_PayTakeaway.Controls.Add(Me.btnCash)
        Me.inner_PayTakeaway.Controls.Add(Me.btnAccount)
        Me.inner_PayTakeaway.Location = New System.Drawing.Point(0, 0)
        Me.inner_PayTakeaway.Name = "inner_PayTakeaway"
        Me.inner_PayTakeaway.Size = New System.Drawing.Size(830, 660)
        Me.inner_PayTakeaway.TabIndex = 0
        'btnCancelPayTakeaway
        Me.btnCancelPayTakeaway.Location = New System.Drawing.Point(256, 42)
        Me.btnCancelPayTakeaway.Name = "btnCancelPayTakeaway"
        Me.btnCancelPayTakeaway.Size = New System.Drawing.Size(195, 54)
        Me.btnCancelPayTakeaway.TabIndex = 0
        Me.btnCancelPayTakeaway.Text = "Cancel Pay Takeaway"
        Me.btnCancelPayTakeaway.UseVisualStyleBackColor = True
        'btn5Cents
        Me.btn5Cents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn5Cents.Location = New System.Drawing.Point(8, 104)
        Me.btn5Cents.Name = "btn5Cents"
        Me.btn5Cents.Size = New System.Drawing.Size(90, 54)
        Me.btn5Cents.TabIndex = 1
        Me.btn5Cents.Text = "5c"
        'btn10Cents
        Me.btn10Cents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn10Cents.Location = New System.Drawing.Point(102, 104)
        Me.btn10Cents.Name = "btn10Cents"
        Me.btn10Cents.Size = New System.Drawing.Size(90, 54)
        Me.btn10Cents.TabIndex = 2
        Me.btn10Cents.Text = "10c"
        'btn20Cents
        Me.btn20Cents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn20Cents.Location = New System.Drawing.Point(196, 104)
        Me.btn20Cents.Name = "btn20Cents"
        Me.btn20Cents.Size = New System.Drawing.Size(90, 54)
        Me.btn20Cents.TabIndex = 3
        Me.btn20Cents.Text = "20c"
        'btn50Cents
        Me.btn50Cents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn50Cents.Location = New System.Drawing.Point(290, 104)
        Me.btn50Cents.Name = "btn50Cents"
        Me.btn50Cents.Size = New System.Drawing.Size(90, 54)
        Me.btn50Cents.TabIndex = 4
        Me.btn50Cents.Text = "50c"
        'btn1Dollar
        Me.btn1Dollar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn1Dollar.Location = New System.Drawing.Point(388, 104)
        Me.btn1Dollar.Name = "btn1Dollar"
        Me.btn1Dollar.Size = New System.Drawing.Size(90, 54)
        Me.btn1Dollar.TabIndex = 5
        Me.btn1Dollar.Text = "$1"
        'btn2Dollars
        Me.btn2Dollars.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn2Dollars.Location = New System.Drawing.Point(8, 166)
        Me.btn2Dollars.Name = "btn2Dollars"
        Me.btn2Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn2Dollars.TabIndex = 6
        Me.btn2Dollars.Text = "$2"
        'btn100Dollars
        Me.btn100Dollars.Location = New System.Drawing.Point(478, 166)
        Me.btn100Dollars.Name = "btn100Dollars"
        Me.btn100Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn100Dollars.TabIndex = 7
        Me.btn100Dollars.Text = "$100"
        Me.btn100Dollars.UseVisualStyleBackColor = True
        'btnWastage
        Me.btnWastage.Location = New System.Drawing.Point(576, 166)
        Me.btnWastage.Name = "btnWastage"
        Me.btnWastage.Size = New System.Drawing.Size(100, 54)
        Me.btnWastage.TabIndex = 8
        Me.btnWastage.Text = "Wastage"
        Me.btnWastage.UseVisualStyleBackColor = True
        'btnOnlinePayment
        Me.btnOnlinePayment.Location = New System.Drawing.Point(8, 228)
        Me.btnOnlinePayment.Name = "btnOnlinePayment"
        Me.btnOnlinePayment.Size = New System.Drawing.Size(150, 54)
        Me.btnOnlinePayment.TabIndex = 9
        Me.btnOnlinePayment.Text = "Online Payment"
        Me.btnOnlinePayment.UseVisualStyleBackColor = True
        'btnEftpos
        Me.btnEftpos.Location = New System.Drawing.Point(166, 228)
        Me.btnEftpos.Name = "btnEftpos"
        Me.btnEftpos.Size = New System.Drawing.Size(100, 54)
        Me.btnEftpos.TabIndex = 10
        Me.btnEftpos.Text = "EFTPOS"
        Me.btnEftpos.UseVisualStyleBackColor = True
        'txtTotal
        Me.txtTotal.Location = New System.Drawing.Point(136, 8)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(240, 26)
        Me.txtTotal.TabIndex = 11
        'lblAlreadyPaid
        Me.lblAlreadyPaid.Location = New System.Drawing.Point(384, 8)
        Me.lblAlreadyPaid.Name = "lblAlreadyPaid"
        Me.lblAlreadyPaid.Size = New System.Drawing.Size(240, 26)
        Me.lblAlreadyPaid.TabIndex = 12
        'lblTotal_2
        Me.lblTotal_2.Location = New System.Drawing.Point(8, 8)
        Me.lblTotal_2.Name = "lblTotal_2"
        Me.lblTotal_2.Size = New System.Drawing.Size(120, 24)
        Me.lblTotal_2.TabIndex = 13
        'txtChange
        Me.txtChange.Location = New System.Drawing.Point(8, 42)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Size = New System.Drawing.Size(240, 26)
        Me.txtChange.TabIndex = 14
        'btnLoyalty
        Me.btnLoyalty.Location = New System.Drawing.Point(274, 228)
        Me.btnLoyalty.Name = "btnLoyalty"
        Me.btnLoyalty.Size = New System.Drawing.Size(100, 54)
        Me.btnLoyalty.TabIndex = 15
        Me.btnLoyalty.Text = "Loyalty"
        Me.btnLoyalty.UseVisualStyleBackColor = True
        'btn5Dollars
        Me.btn5Dollars.Location = New System.Drawing.Point(102, 166)
        Me.btn5Dollars.Name = "btn5Dollars"
        Me.btn5Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn5Dollars.TabIndex = 16
        Me.btn5Dollars.Text = "$5"
        Me.btn5Dollars.UseVisualStyleBackColor = True
        'btn10Dollars
        Me.btn10Dollars.Location = New System.Drawing.Point(196, 166)
        Me.btn10Dollars.Name = "btn10Dollars"
        Me.btn10Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn10Dollars.TabIndex = 17
        Me.btn10Dollars.Text = "$10"
        Me.btn10Dollars.UseVisualStyleBackColor = True
        'btn20Dollars
        Me.btn20Dollars.Location = New System.Drawing.Point(290, 166)
        Me.btn20Dollars.Name = "btn20Dollars"
        Me.btn20Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn20Dollars.TabIndex = 18
        Me.btn20Dollars.Text = "$20"
        Me.btn20Dollars.UseVisualStyleBackColor = True
        'btn50Dollars
        Me.btn50Dollars.Location = New System.Drawing.Point(384, 166)
        Me.btn50Dollars.Name = "btn50Dollars"
        Me.btn50Dollars.Size = New System.Drawing.Size(90, 54)
        Me.btn50Dollars.TabIndex = 19
        Me.btn50Dollars.Text = "$50"
        Me.btn50Dollars.UseVisualStyleBackColor = True
        'btnVisa
        Me.btnVisa.Location = New System.Drawing.Point(382, 228)
        Me.btnVisa.Name = "btnVisa"
        Me.btnVisa.Size = New System.Drawing.Size(100, 54)
        Me.btnVisa.TabIndex = 20
        Me.btnVisa.Text = "Visa"
        Me.btnVisa.UseVisualStyleBackColor = True
        'btnMastercard
        Me.btnMastercard.Location = New System.Drawing.Point(490, 228)
        Me.btnMastercard.Name = "btnMastercard"
        Me.btnMastercard.Size = New System.Drawing.Size(114, 54)
        Me.btnMastercard.TabIndex = 21
        Me.btnMastercard.Text = "Mastercard"
        Me.btnMastercard.UseVisualStyleBackColor = True
        'btnAmex
        Me.btnAmex.Location = New System.Drawing.Point(612, 228)
        Me.btnAmex.Name = "btnAmex"
        Me.btnAmex.Size = New System.Drawing.Size(100, 54)
        Me.btnAmex.TabIndex = 22
        Me.btnAmex.Text = "Amex"
        Me.btnAmex.UseVisualStyleBackColor = True
        'btnCash
        Me.btnCash.Location = New System.Drawing.Point(720, 228)
        Me.btnCash.Name = "btnCash"
        Me.btnCash.Size = New System.Drawing.Size(100, 54)
        Me.btnCash.TabIndex = 23
        Me.btnCash.Text = "Cash"
        Me.btnCash.UseVisualStyleBackColor = True
        'btn_7
        Me.btn_7.Location = New System.Drawing.Point(500, 290)
        Me.btn_7.Name = "btn_7"
        Me.btn_7.Size = New System.Drawing.Size(90, 70)
        Me.btn_7.Text = "7"
        Me.btn_7.UseVisualStyleBackColor = True
        'btn_8
        Me.btn_8.Location = New System.Drawing.Point(594, 290)
        Me.btn_8.Name = "btn_8"
        Me.btn_8.Size = New System.Drawing.Size(90, 70)
        Me.btn_8.Text = "8"
        Me.btn_8.UseVisualStyleBackColor = True
        'btn_9
        Me.btn_9.Location = New System.Drawing.Point(688, 290)
        Me.btn_9.Name = "btn_9"
        Me.btn_9.Size = New System.Drawing.Size(90, 70)
        Me.btn_9.Text = "9"
        Me.btn_9.UseVisualStyleBackColor = True
        'btn_4
        Me.btn_4.Location = New System.Drawing.Point(500, 364)
        Me.btn_4.Name = "btn_4"
        Me.btn_4.Size = New System.Drawing.Size(90, 70)
        Me.btn_4.Text = "4"
        Me.btn_4.UseVisualStyleBackColor = True
        'btn_5
        Me.btn_5.Location = New System.Drawing.Point(594, 364)
        Me.btn_5.Name = "btn_5"
        Me.btn_5.Size = New System.Drawing.Size(90, 70)
        Me.btn_5.Text = "5"
        Me.btn_5.UseVisualStyleBackColor = True
        'btn_6
        Me.btn_6.Location = New System.Drawing.Point(688, 364)
        Me.btn_6.Name = "btn_6"
        Me.btn_6.Size = New System.Drawing.Size(90, 70)
        Me.btn_6.Text = "6"
        Me.btn_6.UseVisualStyleBackColor = True
        'btn_1
        Me.btn_1.Location = New System.Drawing.Point(500, 438)
        Me.btn_1.Name = "btn_1"
        Me.btn_1.Size = New System.Drawing.Size(90, 70)
        Me.btn_1.Text = "1"
        Me.btn_1.UseVisualStyleBackColor = True
        'btn_2
        Me.btn_2.Location = New System.Drawing.Point(594, 438)
        Me.btn_2.Name = "btn_2"
        Me.btn_2.Size = New System.Drawing.Size(90, 70)
        Me.btn_2.Text = "2"
        Me.btn_2.UseVisualStyleBackColor = True
        'btn_3
        Me.btn_3.Location = New System.Drawing.Point(688, 438)
        Me.btn_3.Name = "btn_3"
        Me.btn_3.Size = New System.Drawing.Size(90, 70)
        Me.btn_3.Text = "3"
        Me.btn_3.UseVisualStyleBackColor = True
        'btn_Dot
        Me.btn_Dot.Location = New System.Drawing.Point(500, 512)
        Me.btn_Dot.Name = "btn_Dot"
        Me.btn_Dot.Size = New System.Drawing.Size(90, 70)
        Me.btn_Dot.Text = "."
        Me.btn_Dot.UseVisualStyleBackColor = True
        'btn_0
        Me.btn_0.Location = New System.Drawing.Point(594, 512)
        Me.btn_0.Name = "btn_0"
        Me.btn_0.Size = New System.Drawing.Size(90, 70)
        Me.btn_0.Text = "0"
        Me.btn_0.UseVisualStyleBackColor = True
        'btnClearLast
        Me.btnClearLast.Location = New System.Drawing.Point(688, 512)
        Me.btnClearLast.Name = "btnClearLast"
        Me.btnClearLast.Size = New System.Drawing.Size(90, 70)
        Me.btnClearLast.Text = "Clear"
        Me.btnClearLast.UseVisualStyleBackColor = True
        'btnOpenTill_Main
        Me.btnOpenTill_Main.Location = New System.Drawing.Point(1042, 580)
        Me.btnOpenTill_Main.Name = "btnOpenTill_Main"
        Me.btnOpenTill_Main.Size = New System.Drawing.Size(145, 58)
        Me.btnOpenTill_Main.Text = "Open Till"
        Me.btnOpenTill_Main.UseVisualStyleBackColor = True
        'btnTillFloat_Main
        Me.btnTillFloat_Main.Location = New System.Drawing.Point(1191, 642)
        Me.btnTillFloat_Main.Name = "btnTillFloat_Main"
        Me.btnTillFloat_Main.Size = New System.Drawing.Size(145, 58)
        Me.btnTillFloat_Main.Text = "Till Float"
        Me.btnTillFloat_Main.UseVisualStyleBackColor = True
        'btnAccount
        Me.btnAccount.Location = New System.Drawing.Point(8, 290)
        Me.btnAccount.Name = "btnAccount"
        Me.btnAccount.Size = New System.Drawing.Size(100, 54)
        Me.btnAccount.TabIndex = 24
        Me.btnAccount.Text = "Account"
        Me.btnAccount.UseVisualStyleBackColor = True
        'xPanel_Information
        Me.xPanel_Information.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Information.Controls.Add(Me.inner_Information)
        Me.xPanel_Information.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Information.Name = "xPanel_Information"
        Me.xPanel_Information.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Information.TabIndex = 12
        'inner_Information
        Me.inner_Information.Controls.Add(Me.btnCloseInformation)
        Me.inner_Information.Controls.Add(Me.lblInformation)
        Me.inner_Information.Controls.Add(Me.btnOkInformation)
        Me.inner_Information.Location = New System.Drawing.Point(0, 0)
        Me.inner_Information.Name = "inner_Information"
        Me.inner_Information.Size = New System.Drawing.Size(830, 660)
        Me.inner_Information.TabIndex = 0
        'btnCloseInformation
        Me.btnCloseInformation.Location = New System.Drawing.Point(136, 96)
        Me.btnCloseInformation.Name = "btnCloseInformation"
        Me.btnCloseInformation.Size = New System.Drawing.Size(177, 54)
        Me.btnCloseInformation.TabIndex = 0
        Me.btnCloseInformation.Text = "Close Information"
        Me.btnCloseInformation.UseVisualStyleBackColor = True
        'lblInformation
        Me.lblInformation.Location = New System.Drawing.Point(8, 8)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(812, 80)
        Me.lblInformation.TabIndex = 1
        'btnOkInformation
        Me.btnOkInformation.Location = New System.Drawing.Point(321, 96)
        Me.btnOkInformation.Name = "btnOkInformation"
        Me.btnOkInformation.Size = New System.Drawing.Size(150, 54)
        Me.btnOkInformation.TabIndex = 2
        Me.btnOkInformation.Text = "Ok Information"
        Me.btnOkInformation.UseVisualStyleBackColor = True
        'xPanel_Pizza
        Me.xPanel_Pizza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Pizza.Controls.Add(Me.inner_Pizza)
        Me.xPanel_Pizza.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Pizza.Name = "xPanel_Pizza"
        Me.xPanel_Pizza.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Pizza.TabIndex = 13
        'inner_Pizza
        Me.inner_Pizza.Controls.Add(Me.t_product_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.btnFree_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.lblTotal_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.lblHalf_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.lblOriginal_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.t_picture_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.t_notes_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.lblExtraCharges_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.Panel1_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.Panel2_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.rd5_CustomPizza)
        Me.Panel1_CustomPizza.Controls.Add(Me.rd4_CustomPizza)
        Me.Panel1_CustomPizza.Controls.Add(Me.rd1_CustomPizza)
        Me.Panel1_CustomPizza.Controls.Add(Me.rd2_CustomPizza)
        Me.Panel1_CustomPizza.Controls.Add(Me.rd3_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.btnCancel_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.btnOK_CustomPizza)
        Me.Panel2_CustomPizza.Controls.Add(Me.rd9_CustomPizza)
        Me.Panel2_CustomPizza.Controls.Add(Me.rd10_CustomPizza)
        Me.Panel2_CustomPizza.Controls.Add(Me.rd8_CustomPizza)
        Me.Panel2_CustomPizza.Controls.Add(Me.rd7_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.TabControl1_CustomPizza)
        Me.Panel2_CustomPizza.Controls.Add(Me.rd6_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.cboQty_CustomPizza)
        Me.inner_Pizza.Controls.Add(Me.btnDelete_CustomPizza)
        Me.inner_Pizza.Location = New System.Drawing.Point(0, 0)
        Me.inner_Pizza.Name = "inner_Pizza"
        Me.inner_Pizza.Size = New System.Drawing.Size(830, 660)
        Me.inner_Pizza.TabIndex = 0
        't_product_CustomPizza
        Me.t_product_CustomPizza.Location = New System.Drawing.Point(8, 8)
        Me.t_product_CustomPizza.Name = "t_product_CustomPizza"
        Me.t_product_CustomPizza.Size = New System.Drawing.Size(120, 24)
        Me.t_product_CustomPizza.TabIndex = 0
        Me.t_product_CustomPizza.Text = "Product"
        'btnFree_CustomPizza
        Me.btnFree_CustomPizza.Location = New System.Drawing.Point(504, 42)
        Me.btnFree_CustomPizza.Name = "btnFree_CustomPizza"
        Me.btnFree_CustomPizza.Size = New System.Drawing.Size(100, 54)
        Me.btnFree_CustomPizza.TabIndex = 1
        Me.btnFree_CustomPizza.Text = "0"
        Me.btnFree_CustomPizza.UseVisualStyleBackColor = True
        'lblTotal_CustomPizza
        Me.lblTotal_CustomPizza.Location = New System.Drawing.Point(520, 8)
        Me.lblTotal_CustomPizza.Name = "lblTotal_CustomPizza"
        Me.lblTotal_CustomPizza.Size = New System.Drawing.Size(240, 26)
        Me.lblTotal_CustomPizza.TabIndex = 2
        'lblHalf_CustomPizza
        Me.lblHalf_CustomPizza.Location = New System.Drawing.Point(136, 8)
        Me.lblHalf_CustomPizza.Name = "lblHalf_CustomPizza"
        Me.lblHalf_CustomPizza.Size = New System.Drawing.Size(120, 24)
        Me.lblHalf_CustomPizza.TabIndex = 3
        'lblOriginal_CustomPizza
        Me.lblOriginal_CustomPizza.Location = New System.Drawing.Point(264, 8)
        Me.lblOriginal_CustomPizza.Name = "lblOriginal_CustomPizza"
        Me.lblOriginal_CustomPizza.Size = New System.Drawing.Size(120, 24)
        Me.lblOriginal_CustomPizza.TabIndex = 4
        't_picture_CustomPizza
        Me.t_picture_CustomPizza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_picture_CustomPizza.Location = New System.Drawing.Point(612, 42)
        Me.t_picture_CustomPizza.Name = "t_picture_CustomPizza"
        Me.t_picture_CustomPizza.Size = New System.Drawing.Size(90, 54)
        Me.t_picture_CustomPizza.TabIndex = 5
        't_notes_CustomPizza
        Me.t_notes_CustomPizza.Location = New System.Drawing.Point(8, 42)
        Me.t_notes_CustomPizza.Name = "t_notes_CustomPizza"
        Me.t_notes_CustomPizza.Size = New System.Drawing.Size(240, 26)
        Me.t_notes_CustomPizza.TabIndex = 6
        'lblExtraCharges_CustomPizza
        Me.lblExtraCharges_CustomPizza.Location = New System.Drawing.Point(392, 8)
        Me.lblExtraCharges_CustomPizza.Name = "lblExtraCharges_CustomPizza"
        Me.lblExtraCharges_CustomPizza.Size = New System.Drawing.Size(120, 24)
        Me.lblExtraCharges_CustomPizza.TabIndex = 7
        'Panel1_CustomPizza
        Me.Panel1_CustomPizza.Location = New System.Drawing.Point(8, 100)
        Me.Panel1_CustomPizza.Name = "Panel1_CustomPizza"
        Me.Panel1_CustomPizza.Size = New System.Drawing.Size(500, 30)
        Me.Panel1_CustomPizza.TabIndex = 8
        'Panel2_CustomPizza
        Me.Panel2_CustomPizza.Location = New System.Drawing.Point(8, 164)
        Me.Panel2_CustomPizza.Name = "Panel2_CustomPizza"
        Me.Panel2_CustomPizza.Size = New System.Drawing.Size(620, 30)
        Me.Panel2_CustomPizza.TabIndex = 9
        'rd5_CustomPizza
        Me.rd5_CustomPizza.Location = New System.Drawing.Point(8, 134)
        Me.rd5_CustomPizza.Name = "rd5_CustomPizza"
        Me.rd5_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd5_CustomPizza.TabIndex = 10
        Me.rd5_CustomPizza.UseVisualStyleBackColor = True
        'rd4_CustomPizza
        Me.rd4_CustomPizza.Location = New System.Drawing.Point(372, 0)
        Me.rd4_CustomPizza.Visible = False
        Me.rd4_CustomPizza.Name = "rd4_CustomPizza"
        Me.rd4_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd4_CustomPizza.TabIndex = 11
        Me.rd4_CustomPizza.UseVisualStyleBackColor = True
        'rd1_CustomPizza
        Me.rd1_CustomPizza.Location = New System.Drawing.Point(0, 0)
        Me.rd1_CustomPizza.Visible = False
        Me.rd1_CustomPizza.Checked = True
        Me.rd1_CustomPizza.Name = "rd1_CustomPizza"
        Me.rd1_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd1_CustomPizza.TabIndex = 12
        Me.rd1_CustomPizza.UseVisualStyleBackColor = True
        'rd2_CustomPizza
        Me.rd2_CustomPizza.Location = New System.Drawing.Point(124, 0)
        Me.rd2_CustomPizza.Visible = False
        Me.rd2_CustomPizza.Name = "rd2_CustomPizza"
        Me.rd2_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd2_CustomPizza.TabIndex = 13
        Me.rd2_CustomPizza.UseVisualStyleBackColor = True
        'rd3_CustomPizza
        Me.rd3_CustomPizza.Location = New System.Drawing.Point(248, 0)
        Me.rd3_CustomPizza.Visible = False
        Me.rd3_CustomPizza.Name = "rd3_CustomPizza"
        Me.rd3_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd3_CustomPizza.TabIndex = 14
        Me.rd3_CustomPizza.UseVisualStyleBackColor = True
        'btnCancel_CustomPizza
        Me.btnCancel_CustomPizza.Location = New System.Drawing.Point(508, 104)
        Me.btnCancel_CustomPizza.Name = "btnCancel_CustomPizza"
        Me.btnCancel_CustomPizza.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_CustomPizza.TabIndex = 15
        Me.btnCancel_CustomPizza.Text = "Cancel"
        Me.btnCancel_CustomPizza.UseVisualStyleBackColor = True
        'btnOK_CustomPizza
        Me.btnOK_CustomPizza.Location = New System.Drawing.Point(616, 104)
        Me.btnOK_CustomPizza.Name = "btnOK_CustomPizza"
        Me.btnOK_CustomPizza.Size = New System.Drawing.Size(100, 54)
        Me.btnOK_CustomPizza.TabIndex = 16
        Me.btnOK_CustomPizza.Text = "OK"
        Me.btnOK_CustomPizza.UseVisualStyleBackColor = True
        'rd9_CustomPizza
        Me.rd9_CustomPizza.Location = New System.Drawing.Point(372, 0)
        Me.rd9_CustomPizza.Visible = False
        Me.rd9_CustomPizza.Name = "rd9_CustomPizza"
        Me.rd9_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd9_CustomPizza.TabIndex = 17
        Me.rd9_CustomPizza.UseVisualStyleBackColor = True
        'rd10_CustomPizza
        Me.rd10_CustomPizza.Location = New System.Drawing.Point(496, 0)
        Me.rd10_CustomPizza.Visible = False
        Me.rd10_CustomPizza.Name = "rd10_CustomPizza"
        Me.rd10_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd10_CustomPizza.TabIndex = 18
        Me.rd10_CustomPizza.UseVisualStyleBackColor = True
        'rd8_CustomPizza
        Me.rd8_CustomPizza.Location = New System.Drawing.Point(248, 0)
        Me.rd8_CustomPizza.Visible = False
        Me.rd8_CustomPizza.Name = "rd8_CustomPizza"
        Me.rd8_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd8_CustomPizza.TabIndex = 19
        Me.rd8_CustomPizza.UseVisualStyleBackColor = True
        'rd7_CustomPizza
        Me.rd7_CustomPizza.Location = New System.Drawing.Point(124, 0)
        Me.rd7_CustomPizza.Visible = False
        Me.rd7_CustomPizza.Name = "rd7_CustomPizza"
        Me.rd7_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd7_CustomPizza.TabIndex = 20
        Me.rd7_CustomPizza.UseVisualStyleBackColor = True
        'TabControl1_CustomPizza
        Me.TabControl1_CustomPizza.Controls.Add(Me.TabPage1)
        Me.TabControl1_CustomPizza.Controls.Add(Me.TabPage2)
        Me.TabControl1_CustomPizza.Controls.Add(Me.TabPage3)
        Me.TabControl1_CustomPizza.Location = New System.Drawing.Point(8, 300)
        Me.TabControl1_CustomPizza.Name = "TabControl1_CustomPizza"
        Me.TabControl1_CustomPizza.Size = New System.Drawing.Size(810, 300)
        Me.TabControl1_CustomPizza.TabIndex = 21
        'TabPage1
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_25)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_24)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_23)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_22)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_21)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_20)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_19)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_18)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_17)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_16)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_15)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_14)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_13)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_12)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_11)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_10)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_9)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_8)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_7)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_6)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_5)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_4)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_3)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_2)
        Me.TabPage1.Controls.Add(Me.chk_topping_CustomPizza_1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Toppings"
        Me.TabPage1.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_25
        Me.chk_topping_CustomPizza_25.Location = New System.Drawing.Point(624, 128)
        Me.chk_topping_CustomPizza_25.Name = "chk_topping_CustomPizza_25"
        Me.chk_topping_CustomPizza_25.Visible = False
        Me.chk_topping_CustomPizza_25.Checked = True
        Me.chk_topping_CustomPizza_25.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_25.TabIndex = 0
        Me.chk_topping_CustomPizza_25.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_24
        Me.chk_topping_CustomPizza_24.Location = New System.Drawing.Point(470, 128)
        Me.chk_topping_CustomPizza_24.Name = "chk_topping_CustomPizza_24"
        Me.chk_topping_CustomPizza_24.Visible = False
        Me.chk_topping_CustomPizza_24.Checked = True
        Me.chk_topping_CustomPizza_24.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_24.TabIndex = 1
        Me.chk_topping_CustomPizza_24.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_23
        Me.chk_topping_CustomPizza_23.Location = New System.Drawing.Point(316, 128)
        Me.chk_topping_CustomPizza_23.Name = "chk_topping_CustomPizza_23"
        Me.chk_topping_CustomPizza_23.Visible = False
        Me.chk_topping_CustomPizza_23.Checked = True
        Me.chk_topping_CustomPizza_23.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_23.TabIndex = 2
        Me.chk_topping_CustomPizza_23.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_22
        Me.chk_topping_CustomPizza_22.Location = New System.Drawing.Point(162, 128)
        Me.chk_topping_CustomPizza_22.Name = "chk_topping_CustomPizza_22"
        Me.chk_topping_CustomPizza_22.Visible = False
        Me.chk_topping_CustomPizza_22.Checked = True
        Me.chk_topping_CustomPizza_22.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_22.TabIndex = 3
        Me.chk_topping_CustomPizza_22.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_21
        Me.chk_topping_CustomPizza_21.Location = New System.Drawing.Point(8, 128)
        Me.chk_topping_CustomPizza_21.Name = "chk_topping_CustomPizza_21"
        Me.chk_topping_CustomPizza_21.Visible = False
        Me.chk_topping_CustomPizza_21.Checked = True
        Me.chk_topping_CustomPizza_21.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_21.TabIndex = 4
        Me.chk_topping_CustomPizza_21.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_20
        Me.chk_topping_CustomPizza_20.Location = New System.Drawing.Point(624, 98)
        Me.chk_topping_CustomPizza_20.Name = "chk_topping_CustomPizza_20"
        Me.chk_topping_CustomPizza_20.Visible = False
        Me.chk_topping_CustomPizza_20.Checked = True
        Me.chk_topping_CustomPizza_20.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_20.TabIndex = 5
        Me.chk_topping_CustomPizza_20.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_19
        Me.chk_topping_CustomPizza_19.Location = New System.Drawing.Point(470, 98)
        Me.chk_topping_CustomPizza_19.Name = "chk_topping_CustomPizza_19"
        Me.chk_topping_CustomPizza_19.Visible = False
        Me.chk_topping_CustomPizza_19.Checked = True
        Me.chk_topping_CustomPizza_19.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_19.TabIndex = 6
        Me.chk_topping_CustomPizza_19.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_18
        Me.chk_topping_CustomPizza_18.Location = New System.Drawing.Point(316, 98)
        Me.chk_topping_CustomPizza_18.Name = "chk_topping_CustomPizza_18"
        Me.chk_topping_CustomPizza_18.Visible = False
        Me.chk_topping_CustomPizza_18.Checked = True
        Me.chk_topping_CustomPizza_18.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_18.TabIndex = 7
        Me.chk_topping_CustomPizza_18.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_17
        Me.chk_topping_CustomPizza_17.Location = New System.Drawing.Point(162, 98)
        Me.chk_topping_CustomPizza_17.Name = "chk_topping_CustomPizza_17"
        Me.chk_topping_CustomPizza_17.Visible = False
        Me.chk_topping_CustomPizza_17.Checked = True
        Me.chk_topping_CustomPizza_17.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_17.TabIndex = 8
        Me.chk_topping_CustomPizza_17.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_16
        Me.chk_topping_CustomPizza_16.Location = New System.Drawing.Point(8, 98)
        Me.chk_topping_CustomPizza_16.Name = "chk_topping_CustomPizza_16"
        Me.chk_topping_CustomPizza_16.Visible = False
        Me.chk_topping_CustomPizza_16.Checked = True
        Me.chk_topping_CustomPizza_16.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_16.TabIndex = 9
        Me.chk_topping_CustomPizza_16.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_15
        Me.chk_topping_CustomPizza_15.Location = New System.Drawing.Point(624, 68)
        Me.chk_topping_CustomPizza_15.Name = "chk_topping_CustomPizza_15"
        Me.chk_topping_CustomPizza_15.Visible = False
        Me.chk_topping_CustomPizza_15.Checked = True
        Me.chk_topping_CustomPizza_15.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_15.TabIndex = 10
        Me.chk_topping_CustomPizza_15.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_14
        Me.chk_topping_CustomPizza_14.Location = New System.Drawing.Point(470, 68)
        Me.chk_topping_CustomPizza_14.Name = "chk_topping_CustomPizza_14"
        Me.chk_topping_CustomPizza_14.Visible = False
        Me.chk_topping_CustomPizza_14.Checked = True
        Me.chk_topping_CustomPizza_14.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_14.TabIndex = 11
        Me.chk_topping_CustomPizza_14.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_13
        Me.chk_topping_CustomPizza_13.Location = New System.Drawing.Point(316, 68)
        Me.chk_topping_CustomPizza_13.Name = "chk_topping_CustomPizza_13"
        Me.chk_topping_CustomPizza_13.Visible = False
        Me.chk_topping_CustomPizza_13.Checked = True
        Me.chk_topping_CustomPizza_13.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_13.TabIndex = 12
        Me.chk_topping_CustomPizza_13.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_12
        Me.chk_topping_CustomPizza_12.Location = New System.Drawing.Point(162, 68)
        Me.chk_topping_CustomPizza_12.Name = "chk_topping_CustomPizza_12"
        Me.chk_topping_CustomPizza_12.Visible = False
        Me.chk_topping_CustomPizza_12.Checked = True
        Me.chk_topping_CustomPizza_12.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_12.TabIndex = 13
        Me.chk_topping_CustomPizza_12.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_11
        Me.chk_topping_CustomPizza_11.Location = New System.Drawing.Point(8, 68)
        Me.chk_topping_CustomPizza_11.Name = "chk_topping_CustomPizza_11"
        Me.chk_topping_CustomPizza_11.Visible = False
        Me.chk_topping_CustomPizza_11.Checked = True
        Me.chk_topping_CustomPizza_11.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_11.TabIndex = 14
        Me.chk_topping_CustomPizza_11.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_10
        Me.chk_topping_CustomPizza_10.Location = New System.Drawing.Point(624, 38)
        Me.chk_topping_CustomPizza_10.Name = "chk_topping_CustomPizza_10"
        Me.chk_topping_CustomPizza_10.Visible = False
        Me.chk_topping_CustomPizza_10.Checked = True
        Me.chk_topping_CustomPizza_10.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_10.TabIndex = 15
        Me.chk_topping_CustomPizza_10.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_9
        Me.chk_topping_CustomPizza_9.Location = New System.Drawing.Point(470, 38)
        Me.chk_topping_CustomPizza_9.Name = "chk_topping_CustomPizza_9"
        Me.chk_topping_CustomPizza_9.Visible = False
        Me.chk_topping_CustomPizza_9.Checked = True
        Me.chk_topping_CustomPizza_9.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_9.TabIndex = 16
        Me.chk_topping_CustomPizza_9.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_8
        Me.chk_topping_CustomPizza_8.Location = New System.Drawing.Point(316, 38)
        Me.chk_topping_CustomPizza_8.Name = "chk_topping_CustomPizza_8"
        Me.chk_topping_CustomPizza_8.Visible = False
        Me.chk_topping_CustomPizza_8.Checked = True
        Me.chk_topping_CustomPizza_8.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_8.TabIndex = 17
        Me.chk_topping_CustomPizza_8.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_7
        Me.chk_topping_CustomPizza_7.Location = New System.Drawing.Point(162, 38)
        Me.chk_topping_CustomPizza_7.Name = "chk_topping_CustomPizza_7"
        Me.chk_topping_CustomPizza_7.Visible = False
        Me.chk_topping_CustomPizza_7.Checked = True
        Me.chk_topping_CustomPizza_7.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_7.TabIndex = 18
        Me.chk_topping_CustomPizza_7.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_6
        Me.chk_topping_CustomPizza_6.Location = New System.Drawing.Point(8, 38)
        Me.chk_topping_CustomPizza_6.Name = "chk_topping_CustomPizza_6"
        Me.chk_topping_CustomPizza_6.Visible = False
        Me.chk_topping_CustomPizza_6.Checked = True
        Me.chk_topping_CustomPizza_6.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_6.TabIndex = 19
        Me.chk_topping_CustomPizza_6.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_5
        Me.chk_topping_CustomPizza_5.Location = New System.Drawing.Point(624, 8)
        Me.chk_topping_CustomPizza_5.Name = "chk_topping_CustomPizza_5"
        Me.chk_topping_CustomPizza_5.Visible = False
        Me.chk_topping_CustomPizza_5.Checked = True
        Me.chk_topping_CustomPizza_5.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_5.TabIndex = 20
        Me.chk_topping_CustomPizza_5.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_4
        Me.chk_topping_CustomPizza_4.Location = New System.Drawing.Point(470, 8)
        Me.chk_topping_CustomPizza_4.Name = "chk_topping_CustomPizza_4"
        Me.chk_topping_CustomPizza_4.Visible = False
        Me.chk_topping_CustomPizza_4.Checked = True
        Me.chk_topping_CustomPizza_4.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_4.TabIndex = 21
        Me.chk_topping_CustomPizza_4.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_3
        Me.chk_topping_CustomPizza_3.Location = New System.Drawing.Point(316, 8)
        Me.chk_topping_CustomPizza_3.Name = "chk_topping_CustomPizza_3"
        Me.chk_topping_CustomPizza_3.Visible = False
        Me.chk_topping_CustomPizza_3.Checked = True
        Me.chk_topping_CustomPizza_3.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_3.TabIndex = 22
        Me.chk_topping_CustomPizza_3.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_2
        Me.chk_topping_CustomPizza_2.Location = New System.Drawing.Point(162, 8)
        Me.chk_topping_CustomPizza_2.Name = "chk_topping_CustomPizza_2"
        Me.chk_topping_CustomPizza_2.Visible = False
        Me.chk_topping_CustomPizza_2.Checked = True
        Me.chk_topping_CustomPizza_2.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_2.TabIndex = 23
        Me.chk_topping_CustomPizza_2.UseVisualStyleBackColor = True
        'chk_topping_CustomPizza_1
        Me.chk_topping_CustomPizza_1.Location = New System.Drawing.Point(8, 8)
        Me.chk_topping_CustomPizza_1.Name = "chk_topping_CustomPizza_1"
        Me.chk_topping_CustomPizza_1.Visible = False
        Me.chk_topping_CustomPizza_1.Checked = True
        Me.chk_topping_CustomPizza_1.Size = New System.Drawing.Size(150, 26)
        Me.chk_topping_CustomPizza_1.TabIndex = 24
        Me.chk_topping_CustomPizza_1.UseVisualStyleBackColor = True
        'TabPage2
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_25)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_24)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_23)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_22)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_21)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_20)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_19)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_18)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_17)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_16)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_15)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_14)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_13)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_12)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_11)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_10)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_9)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_8)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_7)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_6)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_5)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_4)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_3)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_2)
        Me.TabPage2.Controls.Add(Me.chk_additional_CustomPizza_1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Additional"
        Me.TabPage2.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_25
        Me.chk_additional_CustomPizza_25.Location = New System.Drawing.Point(624, 128)
        Me.chk_additional_CustomPizza_25.Name = "chk_additional_CustomPizza_25"
        Me.chk_additional_CustomPizza_25.Visible = False
        Me.chk_additional_CustomPizza_25.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_25.TabIndex = 0
        Me.chk_additional_CustomPizza_25.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_24
        Me.chk_additional_CustomPizza_24.Location = New System.Drawing.Point(470, 128)
        Me.chk_additional_CustomPizza_24.Name = "chk_additional_CustomPizza_24"
        Me.chk_additional_CustomPizza_24.Visible = False
        Me.chk_additional_CustomPizza_24.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_24.TabIndex = 1
        Me.chk_additional_CustomPizza_24.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_23
        Me.chk_additional_CustomPizza_23.Location = New System.Drawing.Point(316, 128)
        Me.chk_additional_CustomPizza_23.Name = "chk_additional_CustomPizza_23"
        Me.chk_additional_CustomPizza_23.Visible = False
        Me.chk_additional_CustomPizza_23.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_23.TabIndex = 2
        Me.chk_additional_CustomPizza_23.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_22
        Me.chk_additional_CustomPizza_22.Location = New System.Drawing.Point(162, 128)
        Me.chk_additional_CustomPizza_22.Name = "chk_additional_CustomPizza_22"
        Me.chk_additional_CustomPizza_22.Visible = False
        Me.chk_additional_CustomPizza_22.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_22.TabIndex = 3
        Me.chk_additional_CustomPizza_22.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_21
        Me.chk_additional_CustomPizza_21.Location = New System.Drawing.Point(8, 128)
        Me.chk_additional_CustomPizza_21.Name = "chk_additional_CustomPizza_21"
        Me.chk_additional_CustomPizza_21.Visible = False
        Me.chk_additional_CustomPizza_21.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_21.TabIndex = 4
        Me.chk_additional_CustomPizza_21.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_20
        Me.chk_additional_CustomPizza_20.Location = New System.Drawing.Point(624, 98)
        Me.chk_additional_CustomPizza_20.Name = "chk_additional_CustomPizza_20"
        Me.chk_additional_CustomPizza_20.Visible = False
        Me.chk_additional_CustomPizza_20.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_20.TabIndex = 5
        Me.chk_additional_CustomPizza_20.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_19
        Me.chk_additional_CustomPizza_19.Location = New System.Drawing.Point(470, 98)
        Me.chk_additional_CustomPizza_19.Name = "chk_additional_CustomPizza_19"
        Me.chk_additional_CustomPizza_19.Visible = False
        Me.chk_additional_CustomPizza_19.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_19.TabIndex = 6
        Me.chk_additional_CustomPizza_19.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_18
        Me.chk_additional_CustomPizza_18.Location = New System.Drawing.Point(316, 98)
        Me.chk_additional_CustomPizza_18.Name = "chk_additional_CustomPizza_18"
        Me.chk_additional_CustomPizza_18.Visible = False
        Me.chk_additional_CustomPizza_18.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_18.TabIndex = 7
        Me.chk_additional_CustomPizza_18.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_17
        Me.chk_additional_CustomPizza_17.Location = New System.Drawing.Point(162, 98)
        Me.chk_additional_CustomPizza_17.Name = "chk_additional_CustomPizza_17"
        Me.chk_additional_CustomPizza_17.Visible = False
        Me.chk_additional_CustomPizza_17.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_17.TabIndex = 8
        Me.chk_additional_CustomPizza_17.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_16
        Me.chk_additional_CustomPizza_16.Location = New System.Drawing.Point(8, 98)
        Me.chk_additional_CustomPizza_16.Name = "chk_additional_CustomPizza_16"
        Me.chk_additional_CustomPizza_16.Visible = False
        Me.chk_additional_CustomPizza_16.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_16.TabIndex = 9
        Me.chk_additional_CustomPizza_16.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_15
        Me.chk_additional_CustomPizza_15.Location = New System.Drawing.Point(624, 68)
        Me.chk_additional_CustomPizza_15.Name = "chk_additional_CustomPizza_15"
        Me.chk_additional_CustomPizza_15.Visible = False
        Me.chk_additional_CustomPizza_15.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_15.TabIndex = 10
        Me.chk_additional_CustomPizza_15.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_14
        Me.chk_additional_CustomPizza_14.Location = New System.Drawing.Point(470, 68)
        Me.chk_additional_CustomPizza_14.Name = "chk_additional_CustomPizza_14"
        Me.chk_additional_CustomPizza_14.Visible = False
        Me.chk_additional_CustomPizza_14.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_14.TabIndex = 11
        Me.chk_additional_CustomPizza_14.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_13
        Me.chk_additional_CustomPizza_13.Location = New System.Drawing.Point(316, 68)
        Me.chk_additional_CustomPizza_13.Name = "chk_additional_CustomPizza_13"
        Me.chk_additional_CustomPizza_13.Visible = False
        Me.chk_additional_CustomPizza_13.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_13.TabIndex = 12
        Me.chk_additional_CustomPizza_13.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_12
        Me.chk_additional_CustomPizza_12.Location = New System.Drawing.Point(162, 68)
        Me.chk_additional_CustomPizza_12.Name = "chk_additional_CustomPizza_12"
        Me.chk_additional_CustomPizza_12.Visible = False
        Me.chk_additional_CustomPizza_12.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_12.TabIndex = 13
        Me.chk_additional_CustomPizza_12.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_11
        Me.chk_additional_CustomPizza_11.Location = New System.Drawing.Point(8, 68)
        Me.chk_additional_CustomPizza_11.Name = "chk_additional_CustomPizza_11"
        Me.chk_additional_CustomPizza_11.Visible = False
        Me.chk_additional_CustomPizza_11.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_11.TabIndex = 14
        Me.chk_additional_CustomPizza_11.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_10
        Me.chk_additional_CustomPizza_10.Location = New System.Drawing.Point(624, 38)
        Me.chk_additional_CustomPizza_10.Name = "chk_additional_CustomPizza_10"
        Me.chk_additional_CustomPizza_10.Visible = False
        Me.chk_additional_CustomPizza_10.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_10.TabIndex = 15
        Me.chk_additional_CustomPizza_10.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_9
        Me.chk_additional_CustomPizza_9.Location = New System.Drawing.Point(470, 38)
        Me.chk_additional_CustomPizza_9.Name = "chk_additional_CustomPizza_9"
        Me.chk_additional_CustomPizza_9.Visible = False
        Me.chk_additional_CustomPizza_9.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_9.TabIndex = 16
        Me.chk_additional_CustomPizza_9.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_8
        Me.chk_additional_CustomPizza_8.Location = New System.Drawing.Point(316, 38)
        Me.chk_additional_CustomPizza_8.Name = "chk_additional_CustomPizza_8"
        Me.chk_additional_CustomPizza_8.Visible = False
        Me.chk_additional_CustomPizza_8.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_8.TabIndex = 17
        Me.chk_additional_CustomPizza_8.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_7
        Me.chk_additional_CustomPizza_7.Location = New System.Drawing.Point(162, 38)
        Me.chk_additional_CustomPizza_7.Name = "chk_additional_CustomPizza_7"
        Me.chk_additional_CustomPizza_7.Visible = False
        Me.chk_additional_CustomPizza_7.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_7.TabIndex = 18
        Me.chk_additional_CustomPizza_7.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_6
        Me.chk_additional_CustomPizza_6.Location = New System.Drawing.Point(8, 38)
        Me.chk_additional_CustomPizza_6.Name = "chk_additional_CustomPizza_6"
        Me.chk_additional_CustomPizza_6.Visible = False
        Me.chk_additional_CustomPizza_6.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_6.TabIndex = 19
        Me.chk_additional_CustomPizza_6.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_5
        Me.chk_additional_CustomPizza_5.Location = New System.Drawing.Point(624, 8)
        Me.chk_additional_CustomPizza_5.Name = "chk_additional_CustomPizza_5"
        Me.chk_additional_CustomPizza_5.Visible = False
        Me.chk_additional_CustomPizza_5.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_5.TabIndex = 20
        Me.chk_additional_CustomPizza_5.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_4
        Me.chk_additional_CustomPizza_4.Location = New System.Drawing.Point(470, 8)
        Me.chk_additional_CustomPizza_4.Name = "chk_additional_CustomPizza_4"
        Me.chk_additional_CustomPizza_4.Visible = False
        Me.chk_additional_CustomPizza_4.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_4.TabIndex = 21
        Me.chk_additional_CustomPizza_4.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_3
        Me.chk_additional_CustomPizza_3.Location = New System.Drawing.Point(316, 8)
        Me.chk_additional_CustomPizza_3.Name = "chk_additional_CustomPizza_3"
        Me.chk_additional_CustomPizza_3.Visible = False
        Me.chk_additional_CustomPizza_3.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_3.TabIndex = 22
        Me.chk_additional_CustomPizza_3.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_2
        Me.chk_additional_CustomPizza_2.Location = New System.Drawing.Point(162, 8)
        Me.chk_additional_CustomPizza_2.Name = "chk_additional_CustomPizza_2"
        Me.chk_additional_CustomPizza_2.Visible = False
        Me.chk_additional_CustomPizza_2.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_2.TabIndex = 23
        Me.chk_additional_CustomPizza_2.UseVisualStyleBackColor = True
        'chk_additional_CustomPizza_1
        Me.chk_additional_CustomPizza_1.Location = New System.Drawing.Point(8, 8)
        Me.chk_additional_CustomPizza_1.Name = "chk_additional_CustomPizza_1"
        Me.chk_additional_CustomPizza_1.Visible = False
        Me.chk_additional_CustomPizza_1.Size = New System.Drawing.Size(150, 26)
        Me.chk_additional_CustomPizza_1.TabIndex = 24
        Me.chk_additional_CustomPizza_1.UseVisualStyleBackColor = True
        'TabPage3
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_25)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_24)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_23)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_22)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_21)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_20)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_19)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_18)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_17)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_16)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_15)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_14)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_13)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_12)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_11)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_10)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_9)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_8)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_7)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_6)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_5)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_4)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_3)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_2)
        Me.TabPage3.Controls.Add(Me.chk_condiments_CustomPizza_1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Condiments"
        Me.TabPage3.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_25
        Me.chk_condiments_CustomPizza_25.Location = New System.Drawing.Point(624, 128)
        Me.chk_condiments_CustomPizza_25.Name = "chk_condiments_CustomPizza_25"
        Me.chk_condiments_CustomPizza_25.Visible = False
        Me.chk_condiments_CustomPizza_25.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_25.TabIndex = 0
        Me.chk_condiments_CustomPizza_25.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_24
        Me.chk_condiments_CustomPizza_24.Location = New System.Drawing.Point(470, 128)
        Me.chk_condiments_CustomPizza_24.Name = "chk_condiments_CustomPizza_24"
        Me.chk_condiments_CustomPizza_24.Visible = False
        Me.chk_condiments_CustomPizza_24.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_24.TabIndex = 1
        Me.chk_condiments_CustomPizza_24.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_23
        Me.chk_condiments_CustomPizza_23.Location = New System.Drawing.Point(316, 128)
        Me.chk_condiments_CustomPizza_23.Name = "chk_condiments_CustomPizza_23"
        Me.chk_condiments_CustomPizza_23.Visible = False
        Me.chk_condiments_CustomPizza_23.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_23.TabIndex = 2
        Me.chk_condiments_CustomPizza_23.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_22
        Me.chk_condiments_CustomPizza_22.Location = New System.Drawing.Point(162, 128)
        Me.chk_condiments_CustomPizza_22.Name = "chk_condiments_CustomPizza_22"
        Me.chk_condiments_CustomPizza_22.Visible = False
        Me.chk_condiments_CustomPizza_22.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_22.TabIndex = 3
        Me.chk_condiments_CustomPizza_22.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_21
        Me.chk_condiments_CustomPizza_21.Location = New System.Drawing.Point(8, 128)
        Me.chk_condiments_CustomPizza_21.Name = "chk_condiments_CustomPizza_21"
        Me.chk_condiments_CustomPizza_21.Visible = False
        Me.chk_condiments_CustomPizza_21.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_21.TabIndex = 4
        Me.chk_condiments_CustomPizza_21.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_20
        Me.chk_condiments_CustomPizza_20.Location = New System.Drawing.Point(624, 98)
        Me.chk_condiments_CustomPizza_20.Name = "chk_condiments_CustomPizza_20"
        Me.chk_condiments_CustomPizza_20.Visible = False
        Me.chk_condiments_CustomPizza_20.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_20.TabIndex = 5
        Me.chk_condiments_CustomPizza_20.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_19
        Me.chk_condiments_CustomPizza_19.Location = New System.Drawing.Point(470, 98)
        Me.chk_condiments_CustomPizza_19.Name = "chk_condiments_CustomPizza_19"
        Me.chk_condiments_CustomPizza_19.Visible = False
        Me.chk_condiments_CustomPizza_19.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_19.TabIndex = 6
        Me.chk_condiments_CustomPizza_19.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_18
        Me.chk_condiments_CustomPizza_18.Location = New System.Drawing.Point(316, 98)
        Me.chk_condiments_CustomPizza_18.Name = "chk_condiments_CustomPizza_18"
        Me.chk_condiments_CustomPizza_18.Visible = False
        Me.chk_condiments_CustomPizza_18.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_18.TabIndex = 7
        Me.chk_condiments_CustomPizza_18.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_17
        Me.chk_condiments_CustomPizza_17.Location = New System.Drawing.Point(162, 98)
        Me.chk_condiments_CustomPizza_17.Name = "chk_condiments_CustomPizza_17"
        Me.chk_condiments_CustomPizza_17.Visible = False
        Me.chk_condiments_CustomPizza_17.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_17.TabIndex = 8
        Me.chk_condiments_CustomPizza_17.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_16
        Me.chk_condiments_CustomPizza_16.Location = New System.Drawing.Point(8, 98)
        Me.chk_condiments_CustomPizza_16.Name = "chk_condiments_CustomPizza_16"
        Me.chk_condiments_CustomPizza_16.Visible = False
        Me.chk_condiments_CustomPizza_16.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_16.TabIndex = 9
        Me.chk_condiments_CustomPizza_16.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_15
        Me.chk_condiments_CustomPizza_15.Location = New System.Drawing.Point(624, 68)
        Me.chk_condiments_CustomPizza_15.Name = "chk_condiments_CustomPizza_15"
        Me.chk_condiments_CustomPizza_15.Visible = False
        Me.chk_condiments_CustomPizza_15.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_15.TabIndex = 10
        Me.chk_condiments_CustomPizza_15.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_14
        Me.chk_condiments_CustomPizza_14.Location = New System.Drawing.Point(470, 68)
        Me.chk_condiments_CustomPizza_14.Name = "chk_condiments_CustomPizza_14"
        Me.chk_condiments_CustomPizza_14.Visible = False
        Me.chk_condiments_CustomPizza_14.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_14.TabIndex = 11
        Me.chk_condiments_CustomPizza_14.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_13
        Me.chk_condiments_CustomPizza_13.Location = New System.Drawing.Point(316, 68)
        Me.chk_condiments_CustomPizza_13.Name = "chk_condiments_CustomPizza_13"
        Me.chk_condiments_CustomPizza_13.Visible = False
        Me.chk_condiments_CustomPizza_13.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_13.TabIndex = 12
        Me.chk_condiments_CustomPizza_13.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_12
        Me.chk_condiments_CustomPizza_12.Location = New System.Drawing.Point(162, 68)
        Me.chk_condiments_CustomPizza_12.Name = "chk_condiments_CustomPizza_12"
        Me.chk_condiments_CustomPizza_12.Visible = False
        Me.chk_condiments_CustomPizza_12.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_12.TabIndex = 13
        Me.chk_condiments_CustomPizza_12.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_11
        Me.chk_condiments_CustomPizza_11.Location = New System.Drawing.Point(8, 68)
        Me.chk_condiments_CustomPizza_11.Name = "chk_condiments_CustomPizza_11"
        Me.chk_condiments_CustomPizza_11.Visible = False
        Me.chk_condiments_CustomPizza_11.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_11.TabIndex = 14
        Me.chk_condiments_CustomPizza_11.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_10
        Me.chk_condiments_CustomPizza_10.Location = New System.Drawing.Point(624, 38)
        Me.chk_condiments_CustomPizza_10.Name = "chk_condiments_CustomPizza_10"
        Me.chk_condiments_CustomPizza_10.Visible = False
        Me.chk_condiments_CustomPizza_10.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_10.TabIndex = 15
        Me.chk_condiments_CustomPizza_10.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_9
        Me.chk_condiments_CustomPizza_9.Location = New System.Drawing.Point(470, 38)
        Me.chk_condiments_CustomPizza_9.Name = "chk_condiments_CustomPizza_9"
        Me.chk_condiments_CustomPizza_9.Visible = False
        Me.chk_condiments_CustomPizza_9.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_9.TabIndex = 16
        Me.chk_condiments_CustomPizza_9.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_8
        Me.chk_condiments_CustomPizza_8.Location = New System.Drawing.Point(316, 38)
        Me.chk_condiments_CustomPizza_8.Name = "chk_condiments_CustomPizza_8"
        Me.chk_condiments_CustomPizza_8.Visible = False
        Me.chk_condiments_CustomPizza_8.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_8.TabIndex = 17
        Me.chk_condiments_CustomPizza_8.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_7
        Me.chk_condiments_CustomPizza_7.Location = New System.Drawing.Point(162, 38)
        Me.chk_condiments_CustomPizza_7.Name = "chk_condiments_CustomPizza_7"
        Me.chk_condiments_CustomPizza_7.Visible = False
        Me.chk_condiments_CustomPizza_7.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_7.TabIndex = 18
        Me.chk_condiments_CustomPizza_7.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_6
        Me.chk_condiments_CustomPizza_6.Location = New System.Drawing.Point(8, 38)
        Me.chk_condiments_CustomPizza_6.Name = "chk_condiments_CustomPizza_6"
        Me.chk_condiments_CustomPizza_6.Visible = False
        Me.chk_condiments_CustomPizza_6.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_6.TabIndex = 19
        Me.chk_condiments_CustomPizza_6.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_5
        Me.chk_condiments_CustomPizza_5.Location = New System.Drawing.Point(624, 8)
        Me.chk_condiments_CustomPizza_5.Name = "chk_condiments_CustomPizza_5"
        Me.chk_condiments_CustomPizza_5.Visible = False
        Me.chk_condiments_CustomPizza_5.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_5.TabIndex = 20
        Me.chk_condiments_CustomPizza_5.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_4
        Me.chk_condiments_CustomPizza_4.Location = New System.Drawing.Point(470, 8)
        Me.chk_condiments_CustomPizza_4.Name = "chk_condiments_CustomPizza_4"
        Me.chk_condiments_CustomPizza_4.Visible = False
        Me.chk_condiments_CustomPizza_4.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_4.TabIndex = 21
        Me.chk_condiments_CustomPizza_4.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_3
        Me.chk_condiments_CustomPizza_3.Location = New System.Drawing.Point(316, 8)
        Me.chk_condiments_CustomPizza_3.Name = "chk_condiments_CustomPizza_3"
        Me.chk_condiments_CustomPizza_3.Visible = False
        Me.chk_condiments_CustomPizza_3.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_3.TabIndex = 22
        Me.chk_condiments_CustomPizza_3.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_2
        Me.chk_condiments_CustomPizza_2.Location = New System.Drawing.Point(162, 8)
        Me.chk_condiments_CustomPizza_2.Name = "chk_condiments_CustomPizza_2"
        Me.chk_condiments_CustomPizza_2.Visible = False
        Me.chk_condiments_CustomPizza_2.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_2.TabIndex = 23
        Me.chk_condiments_CustomPizza_2.UseVisualStyleBackColor = True
        'chk_condiments_CustomPizza_1
        Me.chk_condiments_CustomPizza_1.Location = New System.Drawing.Point(8, 8)
        Me.chk_condiments_CustomPizza_1.Name = "chk_condiments_CustomPizza_1"
        Me.chk_condiments_CustomPizza_1.Visible = False
        Me.chk_condiments_CustomPizza_1.Size = New System.Drawing.Size(150, 26)
        Me.chk_condiments_CustomPizza_1.TabIndex = 24
        Me.chk_condiments_CustomPizza_1.UseVisualStyleBackColor = True
        'rd6_CustomPizza
        Me.rd6_CustomPizza.Location = New System.Drawing.Point(0, 0)
        Me.rd6_CustomPizza.Visible = False
        Me.rd6_CustomPizza.Checked = True
        Me.rd6_CustomPizza.Name = "rd6_CustomPizza"
        Me.rd6_CustomPizza.Size = New System.Drawing.Size(120, 26)
        Me.rd6_CustomPizza.TabIndex = 22
        Me.rd6_CustomPizza.UseVisualStyleBackColor = True
        'cboQty_CustomPizza
        Me.cboQty_CustomPizza.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboQty_CustomPizza.Location = New System.Drawing.Point(256, 42)
        Me.cboQty_CustomPizza.Name = "cboQty_CustomPizza"
        Me.cboQty_CustomPizza.Size = New System.Drawing.Size(240, 26)
        Me.cboQty_CustomPizza.TabIndex = 23
        'btnDelete_CustomPizza
        Me.btnDelete_CustomPizza.Location = New System.Drawing.Point(8, 198)
        Me.btnDelete_CustomPizza.Name = "btnDelete_CustomPizza"
        Me.btnDelete_CustomPizza.Size = New System.Drawing.Size(100, 54)
        Me.btnDelete_CustomPizza.TabIndex = 24
        Me.btnDelete_CustomPizza.Text = "Delete"
        Me.btnDelete_CustomPizza.UseVisualStyleBackColor = True
        'xPanel_Usuals
        Me.xPanel_Usuals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Usuals.Controls.Add(Me.inner_Usuals)
        Me.xPanel_Usuals.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Usuals.Name = "xPanel_Usuals"
        Me.xPanel_Usuals.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Usuals.TabIndex = 14
        'inner_Usuals
        Me.inner_Usuals.Controls.Add(Me.btnCancel_Usuals)
        Me.inner_Usuals.Controls.Add(Me.t_name_Usuals)
        Me.inner_Usuals.Controls.Add(Me.btnSave_Usuals)
        Me.inner_Usuals.Controls.Add(Me.lblInformation_Usuals)
        Me.inner_Usuals.Location = New System.Drawing.Point(0, 0)
        Me.inner_Usuals.Name = "inner_Usuals"
        Me.inner_Usuals.Size = New System.Drawing.Size(830, 660)
        Me.inner_Usuals.TabIndex = 0
        'btnCancel_Usuals
        Me.btnCancel_Usuals.Location = New System.Drawing.Point(384, 56)
        Me.btnCancel_Usuals.Name = "btnCancel_Usuals"
        Me.btnCancel_Usuals.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_Usuals.TabIndex = 0
        Me.btnCancel_Usuals.Text = "Cancel"
        Me.btnCancel_Usuals.UseVisualStyleBackColor = True
        't_name_Usuals
        Me.t_name_Usuals.Location = New System.Drawing.Point(136, 56)
        Me.t_name_Usuals.Name = "t_name_Usuals"
        Me.t_name_Usuals.Size = New System.Drawing.Size(240, 26)
        Me.t_name_Usuals.TabIndex = 1
        'btnSave_Usuals
        Me.btnSave_Usuals.Location = New System.Drawing.Point(492, 56)
        Me.btnSave_Usuals.Name = "btnSave_Usuals"
        Me.btnSave_Usuals.Size = New System.Drawing.Size(100, 54)
        Me.btnSave_Usuals.TabIndex = 2
        Me.btnSave_Usuals.Text = "Save"
        Me.btnSave_Usuals.UseVisualStyleBackColor = True
        'lblInformation_Usuals
        Me.lblInformation_Usuals.Location = New System.Drawing.Point(8, 8)
        Me.lblInformation_Usuals.Name = "lblInformation_Usuals"
        Me.lblInformation_Usuals.Size = New System.Drawing.Size(812, 40)
        Me.lblInformation_Usuals.TabIndex = 3
        'xPanel_DiscoutNote
        Me.xPanel_DiscoutNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_DiscoutNote.Controls.Add(Me.inner_DiscoutNote)
        Me.xPanel_DiscoutNote.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_DiscoutNote.Name = "xPanel_DiscoutNote"
        Me.xPanel_DiscoutNote.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_DiscoutNote.TabIndex = 15
        'inner_DiscoutNote
        Me.inner_DiscoutNote.Controls.Add(Me.t_name_DiscountNote)
        Me.inner_DiscoutNote.Controls.Add(Me.lblInformation_DiscountNote)
        Me.inner_DiscoutNote.Controls.Add(Me.btnApply_DiscountNote)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount2)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount8)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount7)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount6)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount12)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount4)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount1)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount10)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount9)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount5)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount11)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount3)
        Me.inner_DiscoutNote.Controls.Add(Me.btnCancelDiscountForTA)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount21)
        Me.inner_DiscoutNote.Controls.Add(Me.presetDiscount20)
        Me.inner_DiscoutNote.Location = New System.Drawing.Point(0, 0)
        Me.inner_DiscoutNote.Name = "inner_DiscoutNote"
        Me.inner_DiscoutNote.Size = New System.Drawing.Size(830, 660)
        Me.inner_DiscoutNote.TabIndex = 0
        't_name_DiscountNote
        Me.t_name_DiscountNote.Location = New System.Drawing.Point(136, 8)
        Me.t_name_DiscountNote.Name = "t_name_DiscountNote"
        Me.t_name_DiscountNote.Size = New System.Drawing.Size(240, 26)
        Me.t_name_DiscountNote.TabIndex = 0
        'lblInformation_DiscountNote
        Me.lblInformation_DiscountNote.Location = New System.Drawing.Point(8, 8)
        Me.lblInformation_DiscountNote.Name = "lblInformation_DiscountNote"
        Me.lblInformation_DiscountNote.Size = New System.Drawing.Size(120, 24)
        Me.lblInformation_DiscountNote.TabIndex = 1
        'btnApply_DiscountNote
        Me.btnApply_DiscountNote.Location = New System.Drawing.Point(384, 8)
        Me.btnApply_DiscountNote.Name = "btnApply_DiscountNote"
        Me.btnApply_DiscountNote.Size = New System.Drawing.Size(100, 54)
        Me.btnApply_DiscountNote.TabIndex = 2
        Me.btnApply_DiscountNote.Text = "Apply"
        Me.btnApply_DiscountNote.UseVisualStyleBackColor = True
        'presetDiscount2
        Me.presetDiscount2.Location = New System.Drawing.Point(122, 70)
        Me.presetDiscount2.Name = "presetDiscount2"
        Me.presetDiscount2.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount2.TabIndex = 3
        Me.presetDiscount2.Text = "Weekly Specials"
        Me.presetDiscount2.UseVisualStyleBackColor = True
        'presetDiscount8
        Me.presetDiscount8.Location = New System.Drawing.Point(350, 134)
        Me.presetDiscount8.Name = "presetDiscount8"
        Me.presetDiscount8.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount8.TabIndex = 4
        Me.presetDiscount8.Text = "Loyalty"
        Me.presetDiscount8.UseVisualStyleBackColor = True
        'presetDiscount7
        Me.presetDiscount7.Location = New System.Drawing.Point(236, 134)
        Me.presetDiscount7.Name = "presetDiscount7"
        Me.presetDiscount7.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount7.TabIndex = 5
        Me.presetDiscount7.Text = "Owner Discount"
        Me.presetDiscount7.UseVisualStyleBackColor = True
        'presetDiscount6
        Me.presetDiscount6.Location = New System.Drawing.Point(122, 134)
        Me.presetDiscount6.Name = "presetDiscount6"
        Me.presetDiscount6.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount6.TabIndex = 6
        Me.presetDiscount6.Text = "Business Partner"
        Me.presetDiscount6.UseVisualStyleBackColor = True
        'presetDiscount12
        Me.presetDiscount12.Location = New System.Drawing.Point(350, 198)
        Me.presetDiscount12.Name = "presetDiscount12"
        Me.presetDiscount12.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount12.TabIndex = 7
        Me.presetDiscount12.Text = "Other"
        Me.presetDiscount12.UseVisualStyleBackColor = True
        'presetDiscount4
        Me.presetDiscount4.Location = New System.Drawing.Point(350, 70)
        Me.presetDiscount4.Name = "presetDiscount4"
        Me.presetDiscount4.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount4.TabIndex = 8
        Me.presetDiscount4.Text = "Family Discount"
        Me.presetDiscount4.UseVisualStyleBackColor = True
        'presetDiscount1
        Me.presetDiscount1.Location = New System.Drawing.Point(8, 70)
        Me.presetDiscount1.Name = "presetDiscount1"
        Me.presetDiscount1.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount1.TabIndex = 9
        Me.presetDiscount1.Text = "Staff Discount"
        Me.presetDiscount1.UseVisualStyleBackColor = True
        'presetDiscount10
        Me.presetDiscount10.Location = New System.Drawing.Point(122, 198)
        Me.presetDiscount10.Name = "presetDiscount10"
        Me.presetDiscount10.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount10.TabIndex = 10
        Me.presetDiscount10.Text = "Misc2"
        Me.presetDiscount10.UseVisualStyleBackColor = True
        'presetDiscount9
        Me.presetDiscount9.Location = New System.Drawing.Point(8, 198)
        Me.presetDiscount9.Name = "presetDiscount9"
        Me.presetDiscount9.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount9.TabIndex = 11
        Me.presetDiscount9.Text = "Misc1"
        Me.presetDiscount9.UseVisualStyleBackColor = True
        'presetDiscount5
        Me.presetDiscount5.Location = New System.Drawing.Point(8, 134)
        Me.presetDiscount5.Name = "presetDiscount5"
        Me.presetDiscount5.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount5.TabIndex = 12
        Me.presetDiscount5.Text = "Promotion"
        Me.presetDiscount5.UseVisualStyleBackColor = True
        'presetDiscount11
        Me.presetDiscount11.Location = New System.Drawing.Point(236, 198)
        Me.presetDiscount11.Name = "presetDiscount11"
        Me.presetDiscount11.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount11.TabIndex = 13
        Me.presetDiscount11.Text = "Friends"
        Me.presetDiscount11.UseVisualStyleBackColor = True
        'presetDiscount3
        Me.presetDiscount3.Location = New System.Drawing.Point(236, 70)
        Me.presetDiscount3.Name = "presetDiscount3"
        Me.presetDiscount3.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount3.TabIndex = 14
        Me.presetDiscount3.Text = "Note sure, was accidental"
        Me.presetDiscount3.UseVisualStyleBackColor = True
        'btnCancelDiscountForTA
        Me.btnCancelDiscountForTA.Location = New System.Drawing.Point(468, 70)
        Me.btnCancelDiscountForTA.Name = "btnCancelDiscountForTA"
        Me.btnCancelDiscountForTA.Size = New System.Drawing.Size(222, 54)
        Me.btnCancelDiscountForTA.TabIndex = 15
        Me.btnCancelDiscountForTA.Text = "Cancel Discount For TA"
        Me.btnCancelDiscountForTA.UseVisualStyleBackColor = True
        'presetDiscount21
        Me.presetDiscount21.Location = New System.Drawing.Point(122, 262)
        Me.presetDiscount21.Name = "presetDiscount21"
        Me.presetDiscount21.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount21.TabIndex = 16
        Me.presetDiscount21.Text = "East Club Discount 35%"
        Me.presetDiscount21.UseVisualStyleBackColor = True
        'presetDiscount20
        Me.presetDiscount20.Location = New System.Drawing.Point(8, 262)
        Me.presetDiscount20.Name = "presetDiscount20"
        Me.presetDiscount20.Size = New System.Drawing.Size(110, 60)
        Me.presetDiscount20.TabIndex = 17
        Me.presetDiscount20.Text = "East Club Discount 30%"
        Me.presetDiscount20.UseVisualStyleBackColor = True
        'xPanel_SelectUsual
        Me.xPanel_SelectUsual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_SelectUsual.Controls.Add(Me.inner_SelectUsual)
        Me.xPanel_SelectUsual.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_SelectUsual.Name = "xPanel_SelectUsual"
        Me.xPanel_SelectUsual.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_SelectUsual.TabIndex = 16
        'inner_SelectUsual
        Me.inner_SelectUsual.Controls.Add(Me.btnCancelSelectUsual)
        Me.inner_SelectUsual.Controls.Add(Me.dgAll_SelectUsual)
        Me.inner_SelectUsual.Controls.Add(Me.btnSkip_SelectUsual)
        Me.inner_SelectUsual.Controls.Add(Me.lblTotal_SelectUsual)
        Me.inner_SelectUsual.Controls.Add(Me.lblProduct_SelectUsual)
        Me.inner_SelectUsual.Controls.Add(Me.lblSelect_SelectUsual)
        Me.inner_SelectUsual.Location = New System.Drawing.Point(0, 0)
        Me.inner_SelectUsual.Name = "inner_SelectUsual"
        Me.inner_SelectUsual.Size = New System.Drawing.Size(830, 660)
        Me.inner_SelectUsual.TabIndex = 0
        'btnCancelSelectUsual
        Me.btnCancelSelectUsual.Location = New System.Drawing.Point(392, 8)
        Me.btnCancelSelectUsual.Name = "btnCancelSelectUsual"
        Me.btnCancelSelectUsual.Size = New System.Drawing.Size(195, 54)
        Me.btnCancelSelectUsual.TabIndex = 0
        Me.btnCancelSelectUsual.Text = "Cancel Select Usual"
        Me.btnCancelSelectUsual.UseVisualStyleBackColor = True
        'dgAll_SelectUsual
        Me.dgAll_SelectUsual.AllowUserToAddRows = False
        Me.dgAll_SelectUsual.ReadOnly = True
        Me.dgAll_SelectUsual.RowHeadersVisible = False
        Me.dgAll_SelectUsual.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAll_SelectUsual.Location = New System.Drawing.Point(8, 70)
        Me.dgAll_SelectUsual.Name = "dgAll_SelectUsual"
        Me.dgAll_SelectUsual.Size = New System.Drawing.Size(560, 300)
        Me.dgAll_SelectUsual.TabIndex = 1
        'btnSkip_SelectUsual
        Me.btnSkip_SelectUsual.Location = New System.Drawing.Point(595, 8)
        Me.btnSkip_SelectUsual.Name = "btnSkip_SelectUsual"
        Me.btnSkip_SelectUsual.Size = New System.Drawing.Size(100, 54)
        Me.btnSkip_SelectUsual.TabIndex = 2
        Me.btnSkip_SelectUsual.Text = "Skip"
        Me.btnSkip_SelectUsual.UseVisualStyleBackColor = True
        'lblTotal_SelectUsual
        Me.lblTotal_SelectUsual.Location = New System.Drawing.Point(8, 8)
        Me.lblTotal_SelectUsual.Name = "lblTotal_SelectUsual"
        Me.lblTotal_SelectUsual.Size = New System.Drawing.Size(120, 24)
        Me.lblTotal_SelectUsual.TabIndex = 3
        'lblProduct_SelectUsual
        Me.lblProduct_SelectUsual.Location = New System.Drawing.Point(136, 8)
        Me.lblProduct_SelectUsual.Name = "lblProduct_SelectUsual"
        Me.lblProduct_SelectUsual.Size = New System.Drawing.Size(120, 24)
        Me.lblProduct_SelectUsual.TabIndex = 4
        'lblSelect_SelectUsual
        Me.lblSelect_SelectUsual.Location = New System.Drawing.Point(264, 8)
        Me.lblSelect_SelectUsual.Name = "lblSelect_SelectUsual"
        Me.lblSelect_SelectUsual.Size = New System.Drawing.Size(120, 24)
        Me.lblSelect_SelectUsual.TabIndex = 5
        'xPanel_OnlineLogs
        Me.xPanel_OnlineLogs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_OnlineLogs.Controls.Add(Me.inner_OnlineLogs)
        Me.xPanel_OnlineLogs.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_OnlineLogs.Name = "xPanel_OnlineLogs"
        Me.xPanel_OnlineLogs.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_OnlineLogs.TabIndex = 17
        'inner_OnlineLogs
        Me.inner_OnlineLogs.Controls.Add(Me.btnFirst_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnNext_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrevious_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel10_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel11_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_id_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_time_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_sent_by_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnReprint_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_inv_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel8_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel9_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_id_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_time_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_sent_by_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnReprint_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_inv_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel6_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel7_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_id_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_time_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_sent_by_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnReprint_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_inv_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnRefresh_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.Panel5_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_id_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_time_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_sent_by_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_printer_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnReprint_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_inv_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.lbl_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnClose_OnlineLogs)
        Me.xPanel_OnlineLogs.Controls.Add(Me.lnkiTakeOutSample)
        Me.xPanel_OnlineLogs.Controls.Add(Me.lnkiTakeOut)
        Me.xPanel_OnlineLogs.Controls.Add(Me.btnCloseiTakeOut)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrint_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrint_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrint_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrint_1_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrintOrder_4_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrintOrder_3_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrintOrder_2_OnlineLogs)
        Me.inner_OnlineLogs.Controls.Add(Me.btnPrintOrder_1_OnlineLogs)
        Me.inner_OnlineLogs.Location = New System.Drawing.Point(0, 0)
        Me.inner_OnlineLogs.Name = "inner_OnlineLogs"
        Me.inner_OnlineLogs.Size = New System.Drawing.Size(830, 660)
        Me.inner_OnlineLogs.TabIndex = 0
        'btnFirst_OnlineLogs
        Me.btnFirst_OnlineLogs.Location = New System.Drawing.Point(8, 600)
        Me.btnFirst_OnlineLogs.Name = "btnFirst_OnlineLogs"
        Me.btnFirst_OnlineLogs.Size = New System.Drawing.Size(100, 50)
        Me.btnFirst_OnlineLogs.TabIndex = 0
        Me.btnFirst_OnlineLogs.Text = "First"
        Me.btnFirst_OnlineLogs.UseVisualStyleBackColor = True
        'btnNext_OnlineLogs
        Me.btnNext_OnlineLogs.Location = New System.Drawing.Point(224, 600)
        Me.btnNext_OnlineLogs.Name = "btnNext_OnlineLogs"
        Me.btnNext_OnlineLogs.Size = New System.Drawing.Size(100, 50)
        Me.btnNext_OnlineLogs.TabIndex = 1
        Me.btnNext_OnlineLogs.Text = "Next"
        Me.btnNext_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrevious_OnlineLogs
        Me.btnPrevious_OnlineLogs.Location = New System.Drawing.Point(116, 600)
        Me.btnPrevious_OnlineLogs.Name = "btnPrevious_OnlineLogs"
        Me.btnPrevious_OnlineLogs.Size = New System.Drawing.Size(100, 50)
        Me.btnPrevious_OnlineLogs.TabIndex = 2
        Me.btnPrevious_OnlineLogs.Text = "Previous"
        Me.btnPrevious_OnlineLogs.UseVisualStyleBackColor = True
        'Panel10_OnlineLogs
        Me.Panel10_OnlineLogs.Location = New System.Drawing.Point(620, 90)
        Me.Panel10_OnlineLogs.Name = "Panel10_OnlineLogs"
        Me.Panel10_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel10_OnlineLogs.TabIndex = 3
        'Panel11_OnlineLogs
        Me.Panel11_OnlineLogs.Location = New System.Drawing.Point(620, 484)
        Me.Panel11_OnlineLogs.Name = "Panel11_OnlineLogs"
        Me.Panel11_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel11_OnlineLogs.TabIndex = 4
        'lbl_printer_id_4_OnlineLogs
        Me.lbl_printer_id_4_OnlineLogs.Location = New System.Drawing.Point(620, 8)
        Me.lbl_printer_id_4_OnlineLogs.Name = "lbl_printer_id_4_OnlineLogs"
        Me.lbl_printer_id_4_OnlineLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_4_OnlineLogs.Visible = False
        Me.lbl_printer_id_4_OnlineLogs.TabIndex = 5
        'lbl_time_4_OnlineLogs
        Me.lbl_time_4_OnlineLogs.Location = New System.Drawing.Point(620, 48)
        Me.lbl_time_4_OnlineLogs.Name = "lbl_time_4_OnlineLogs"
        Me.lbl_time_4_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_4_OnlineLogs.TabIndex = 6
        'lbl_sent_by_4_OnlineLogs
        Me.lbl_sent_by_4_OnlineLogs.Location = New System.Drawing.Point(620, 28)
        Me.lbl_sent_by_4_OnlineLogs.Name = "lbl_sent_by_4_OnlineLogs"
        Me.lbl_sent_by_4_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_4_OnlineLogs.TabIndex = 7
        'lbl_printer_4_OnlineLogs
        Me.lbl_printer_4_OnlineLogs.Location = New System.Drawing.Point(620, 68)
        Me.lbl_printer_4_OnlineLogs.Name = "lbl_printer_4_OnlineLogs"
        Me.lbl_printer_4_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_4_OnlineLogs.TabIndex = 8
        'btnReprint_4_OnlineLogs
        Me.btnReprint_4_OnlineLogs.Location = New System.Drawing.Point(720, 532)
        Me.btnReprint_4_OnlineLogs.Name = "btnReprint_4_OnlineLogs"
        Me.btnReprint_4_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnReprint_4_OnlineLogs.TabIndex = 9
        Me.btnReprint_4_OnlineLogs.Text = "Reprint"
        Me.btnReprint_4_OnlineLogs.UseVisualStyleBackColor = True
        'lbl_inv_4_OnlineLogs
        Me.lbl_inv_4_OnlineLogs.Location = New System.Drawing.Point(620, 8)
        Me.lbl_inv_4_OnlineLogs.Name = "lbl_inv_4_OnlineLogs"
        Me.lbl_inv_4_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_4_OnlineLogs.TabIndex = 10
        'lbl_4_OnlineLogs
        Me.lbl_4_OnlineLogs.Location = New System.Drawing.Point(620, 92)
        Me.lbl_4_OnlineLogs.Name = "lbl_4_OnlineLogs"
        Me.lbl_4_OnlineLogs.Size = New System.Drawing.Size(196, 390)
        Me.lbl_4_OnlineLogs.TabIndex = 11
        'Panel8_OnlineLogs
        Me.Panel8_OnlineLogs.Location = New System.Drawing.Point(416, 90)
        Me.Panel8_OnlineLogs.Name = "Panel8_OnlineLogs"
        Me.Panel8_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel8_OnlineLogs.TabIndex = 12
        'Panel9_OnlineLogs
        Me.Panel9_OnlineLogs.Location = New System.Drawing.Point(416, 484)
        Me.Panel9_OnlineLogs.Name = "Panel9_OnlineLogs"
        Me.Panel9_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel9_OnlineLogs.TabIndex = 13
        'lbl_printer_id_3_OnlineLogs
        Me.lbl_printer_id_3_OnlineLogs.Location = New System.Drawing.Point(416, 8)
        Me.lbl_printer_id_3_OnlineLogs.Name = "lbl_printer_id_3_OnlineLogs"
        Me.lbl_printer_id_3_OnlineLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_3_OnlineLogs.Visible = False
        Me.lbl_printer_id_3_OnlineLogs.TabIndex = 14
        'lbl_time_3_OnlineLogs
        Me.lbl_time_3_OnlineLogs.Location = New System.Drawing.Point(416, 48)
        Me.lbl_time_3_OnlineLogs.Name = "lbl_time_3_OnlineLogs"
        Me.lbl_time_3_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_3_OnlineLogs.TabIndex = 15
        'lbl_sent_by_3_OnlineLogs
        Me.lbl_sent_by_3_OnlineLogs.Location = New System.Drawing.Point(416, 28)
        Me.lbl_sent_by_3_OnlineLogs.Name = "lbl_sent_by_3_OnlineLogs"
        Me.lbl_sent_by_3_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_3_OnlineLogs.TabIndex = 16
        'lbl_printer_3_OnlineLogs
        Me.lbl_printer_3_OnlineLogs.Location = New System.Drawing.Point(416, 68)
        Me.lbl_printer_3_OnlineLogs.Name = "lbl_printer_3_OnlineLogs"
        Me.lbl_printer_3_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_3_OnlineLogs.TabIndex = 17
        'btnReprint_3_OnlineLogs
        Me.btnReprint_3_OnlineLogs.Location = New System.Drawing.Point(516, 532)
        Me.btnReprint_3_OnlineLogs.Name = "btnReprint_3_OnlineLogs"
        Me.btnReprint_3_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnReprint_3_OnlineLogs.TabIndex = 18
        Me.btnReprint_3_OnlineLogs.Text = "Reprint"
        Me.btnReprint_3_OnlineLogs.UseVisualStyleBackColor = True
        'lbl_inv_3_OnlineLogs
        Me.lbl_inv_3_OnlineLogs.Location = New System.Drawing.Point(416, 8)
        Me.lbl_inv_3_OnlineLogs.Name = "lbl_inv_3_OnlineLogs"
        Me.lbl_inv_3_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_3_OnlineLogs.TabIndex = 19
        'lbl_3_OnlineLogs
        Me.lbl_3_OnlineLogs.Location = New System.Drawing.Point(416, 92)
        Me.lbl_3_OnlineLogs.Name = "lbl_3_OnlineLogs"
        Me.lbl_3_OnlineLogs.Size = New System.Drawing.Size(196, 390)
        Me.lbl_3_OnlineLogs.TabIndex = 20
        'Panel6_OnlineLogs
        Me.Panel6_OnlineLogs.Location = New System.Drawing.Point(212, 90)
        Me.Panel6_OnlineLogs.Name = "Panel6_OnlineLogs"
        Me.Panel6_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel6_OnlineLogs.TabIndex = 21
        'Panel7_OnlineLogs
        Me.Panel7_OnlineLogs.Location = New System.Drawing.Point(212, 484)
        Me.Panel7_OnlineLogs.Name = "Panel7_OnlineLogs"
        Me.Panel7_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel7_OnlineLogs.TabIndex = 22
        'lbl_printer_id_2_OnlineLogs
        Me.lbl_printer_id_2_OnlineLogs.Location = New System.Drawing.Point(212, 8)
        Me.lbl_printer_id_2_OnlineLogs.Name = "lbl_printer_id_2_OnlineLogs"
        Me.lbl_printer_id_2_OnlineLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_2_OnlineLogs.Visible = False
        Me.lbl_printer_id_2_OnlineLogs.TabIndex = 23
        'lbl_time_2_OnlineLogs
        Me.lbl_time_2_OnlineLogs.Location = New System.Drawing.Point(212, 48)
        Me.lbl_time_2_OnlineLogs.Name = "lbl_time_2_OnlineLogs"
        Me.lbl_time_2_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_2_OnlineLogs.TabIndex = 24
        'lbl_sent_by_2_OnlineLogs
        Me.lbl_sent_by_2_OnlineLogs.Location = New System.Drawing.Point(212, 28)
        Me.lbl_sent_by_2_OnlineLogs.Name = "lbl_sent_by_2_OnlineLogs"
        Me.lbl_sent_by_2_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_2_OnlineLogs.TabIndex = 25
        'lbl_printer_2_OnlineLogs
        Me.lbl_printer_2_OnlineLogs.Location = New System.Drawing.Point(212, 68)
        Me.lbl_printer_2_OnlineLogs.Name = "lbl_printer_2_OnlineLogs"
        Me.lbl_printer_2_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_2_OnlineLogs.TabIndex = 26
        'btnReprint_2_OnlineLogs
        Me.btnReprint_2_OnlineLogs.Location = New System.Drawing.Point(312, 532)
        Me.btnReprint_2_OnlineLogs.Name = "btnReprint_2_OnlineLogs"
        Me.btnReprint_2_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnReprint_2_OnlineLogs.TabIndex = 27
        Me.btnReprint_2_OnlineLogs.Text = "Reprint"
        Me.btnReprint_2_OnlineLogs.UseVisualStyleBackColor = True
        'lbl_inv_2_OnlineLogs
        Me.lbl_inv_2_OnlineLogs.Location = New System.Drawing.Point(212, 8)
        Me.lbl_inv_2_OnlineLogs.Name = "lbl_inv_2_OnlineLogs"
        Me.lbl_inv_2_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_2_OnlineLogs.TabIndex = 28
        'lbl_2_OnlineLogs
        Me.lbl_2_OnlineLogs.Location = New System.Drawing.Point(212, 92)
        Me.lbl_2_OnlineLogs.Name = "lbl_2_OnlineLogs"
        Me.lbl_2_OnlineLogs.Size = New System.Drawing.Size(196, 390)
        Me.lbl_2_OnlineLogs.TabIndex = 29
        'btnRefresh_OnlineLogs
        Me.btnRefresh_OnlineLogs.Location = New System.Drawing.Point(332, 600)
        Me.btnRefresh_OnlineLogs.Name = "btnRefresh_OnlineLogs"
        Me.btnRefresh_OnlineLogs.Size = New System.Drawing.Size(100, 50)
        Me.btnRefresh_OnlineLogs.TabIndex = 30
        Me.btnRefresh_OnlineLogs.Text = "Refresh"
        Me.btnRefresh_OnlineLogs.UseVisualStyleBackColor = True
        'Panel4_OnlineLogs
        Me.Panel4_OnlineLogs.Location = New System.Drawing.Point(8, 90)
        Me.Panel4_OnlineLogs.Name = "Panel4_OnlineLogs"
        Me.Panel4_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel4_OnlineLogs.TabIndex = 31
        'Panel5_OnlineLogs
        Me.Panel5_OnlineLogs.Location = New System.Drawing.Point(8, 484)
        Me.Panel5_OnlineLogs.Name = "Panel5_OnlineLogs"
        Me.Panel5_OnlineLogs.Size = New System.Drawing.Size(196, 1)
        Me.Panel5_OnlineLogs.TabIndex = 32
        'lbl_printer_id_1_OnlineLogs
        Me.lbl_printer_id_1_OnlineLogs.Location = New System.Drawing.Point(8, 8)
        Me.lbl_printer_id_1_OnlineLogs.Name = "lbl_printer_id_1_OnlineLogs"
        Me.lbl_printer_id_1_OnlineLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_1_OnlineLogs.Visible = False
        Me.lbl_printer_id_1_OnlineLogs.TabIndex = 33
        'lbl_time_1_OnlineLogs
        Me.lbl_time_1_OnlineLogs.Location = New System.Drawing.Point(8, 48)
        Me.lbl_time_1_OnlineLogs.Name = "lbl_time_1_OnlineLogs"
        Me.lbl_time_1_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_time_1_OnlineLogs.TabIndex = 34
        'lbl_sent_by_1_OnlineLogs
        Me.lbl_sent_by_1_OnlineLogs.Location = New System.Drawing.Point(8, 28)
        Me.lbl_sent_by_1_OnlineLogs.Name = "lbl_sent_by_1_OnlineLogs"
        Me.lbl_sent_by_1_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_sent_by_1_OnlineLogs.TabIndex = 35
        'lbl_printer_1_OnlineLogs
        Me.lbl_printer_1_OnlineLogs.Location = New System.Drawing.Point(8, 68)
        Me.lbl_printer_1_OnlineLogs.Name = "lbl_printer_1_OnlineLogs"
        Me.lbl_printer_1_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_printer_1_OnlineLogs.TabIndex = 36
        'btnReprint_1_OnlineLogs
        Me.btnReprint_1_OnlineLogs.Location = New System.Drawing.Point(108, 532)
        Me.btnReprint_1_OnlineLogs.Name = "btnReprint_1_OnlineLogs"
        Me.btnReprint_1_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnReprint_1_OnlineLogs.TabIndex = 37
        Me.btnReprint_1_OnlineLogs.Text = "Reprint"
        Me.btnReprint_1_OnlineLogs.UseVisualStyleBackColor = True
        'lbl_inv_1_OnlineLogs
        Me.lbl_inv_1_OnlineLogs.Location = New System.Drawing.Point(8, 8)
        Me.lbl_inv_1_OnlineLogs.Name = "lbl_inv_1_OnlineLogs"
        Me.lbl_inv_1_OnlineLogs.Size = New System.Drawing.Size(196, 20)
        Me.lbl_inv_1_OnlineLogs.TabIndex = 38
        'lbl_1_OnlineLogs
        Me.lbl_1_OnlineLogs.Location = New System.Drawing.Point(8, 92)
        Me.lbl_1_OnlineLogs.Name = "lbl_1_OnlineLogs"
        Me.lbl_1_OnlineLogs.Size = New System.Drawing.Size(196, 390)
        Me.lbl_1_OnlineLogs.TabIndex = 39
        'btnClose_OnlineLogs
        Me.btnClose_OnlineLogs.Location = New System.Drawing.Point(440, 600)
        Me.btnClose_OnlineLogs.Name = "btnClose_OnlineLogs"
        Me.btnClose_OnlineLogs.Size = New System.Drawing.Size(100, 50)
        Me.btnClose_OnlineLogs.TabIndex = 40
        Me.btnClose_OnlineLogs.Text = "Close"
        Me.btnClose_OnlineLogs.UseVisualStyleBackColor = True
        'lnkiTakeOutSample
        Me.lnkiTakeOutSample.Location = New System.Drawing.Point(20, 50)
        Me.lnkiTakeOutSample.Name = "lnkiTakeOutSample"
        Me.lnkiTakeOutSample.Size = New System.Drawing.Size(300, 24)
        Me.lnkiTakeOutSample.TabIndex = 41
        Me.lnkiTakeOutSample.Text = "A sample iTakeOut shop"
        'lnkiTakeOut
        Me.lnkiTakeOut.Location = New System.Drawing.Point(20, 20)
        Me.lnkiTakeOut.Name = "lnkiTakeOut"
        Me.lnkiTakeOut.Size = New System.Drawing.Size(300, 24)
        Me.lnkiTakeOut.TabIndex = 42
        Me.lnkiTakeOut.Text = "iTakeOut online ordering"
        'btnCloseiTakeOut
        Me.btnCloseiTakeOut.Location = New System.Drawing.Point(20, 90)
        Me.btnCloseiTakeOut.Name = "btnCloseiTakeOut"
        Me.btnCloseiTakeOut.Size = New System.Drawing.Size(100, 54)
        Me.btnCloseiTakeOut.TabIndex = 43
        Me.btnCloseiTakeOut.Text = "Close"
        Me.btnCloseiTakeOut.UseVisualStyleBackColor = True
        'btnPrint_4_OnlineLogs
        Me.btnPrint_4_OnlineLogs.Location = New System.Drawing.Point(620, 532)
        Me.btnPrint_4_OnlineLogs.Name = "btnPrint_4_OnlineLogs"
        Me.btnPrint_4_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnPrint_4_OnlineLogs.TabIndex = 44
        Me.btnPrint_4_OnlineLogs.Text = "SMS"
        Me.btnPrint_4_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrint_3_OnlineLogs
        Me.btnPrint_3_OnlineLogs.Location = New System.Drawing.Point(416, 532)
        Me.btnPrint_3_OnlineLogs.Name = "btnPrint_3_OnlineLogs"
        Me.btnPrint_3_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnPrint_3_OnlineLogs.TabIndex = 45
        Me.btnPrint_3_OnlineLogs.Text = "SMS"
        Me.btnPrint_3_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrint_2_OnlineLogs
        Me.btnPrint_2_OnlineLogs.Location = New System.Drawing.Point(212, 532)
        Me.btnPrint_2_OnlineLogs.Name = "btnPrint_2_OnlineLogs"
        Me.btnPrint_2_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnPrint_2_OnlineLogs.TabIndex = 46
        Me.btnPrint_2_OnlineLogs.Text = "SMS"
        Me.btnPrint_2_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrint_1_OnlineLogs
        Me.btnPrint_1_OnlineLogs.Location = New System.Drawing.Point(8, 532)
        Me.btnPrint_1_OnlineLogs.Name = "btnPrint_1_OnlineLogs"
        Me.btnPrint_1_OnlineLogs.Size = New System.Drawing.Size(96, 40)
        Me.btnPrint_1_OnlineLogs.TabIndex = 47
        Me.btnPrint_1_OnlineLogs.Text = "SMS"
        Me.btnPrint_1_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrintOrder_4_OnlineLogs
        Me.btnPrintOrder_4_OnlineLogs.Location = New System.Drawing.Point(620, 488)
        Me.btnPrintOrder_4_OnlineLogs.Name = "btnPrintOrder_4_OnlineLogs"
        Me.btnPrintOrder_4_OnlineLogs.Size = New System.Drawing.Size(196, 40)
        Me.btnPrintOrder_4_OnlineLogs.TabIndex = 48
        Me.btnPrintOrder_4_OnlineLogs.Text = "Pay"
        Me.btnPrintOrder_4_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrintOrder_3_OnlineLogs
        Me.btnPrintOrder_3_OnlineLogs.Location = New System.Drawing.Point(416, 488)
        Me.btnPrintOrder_3_OnlineLogs.Name = "btnPrintOrder_3_OnlineLogs"
        Me.btnPrintOrder_3_OnlineLogs.Size = New System.Drawing.Size(196, 40)
        Me.btnPrintOrder_3_OnlineLogs.TabIndex = 49
        Me.btnPrintOrder_3_OnlineLogs.Text = "Pay"
        Me.btnPrintOrder_3_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrintOrder_2_OnlineLogs
        Me.btnPrintOrder_2_OnlineLogs.Location = New System.Drawing.Point(212, 488)
        Me.btnPrintOrder_2_OnlineLogs.Name = "btnPrintOrder_2_OnlineLogs"
        Me.btnPrintOrder_2_OnlineLogs.Size = New System.Drawing.Size(196, 40)
        Me.btnPrintOrder_2_OnlineLogs.TabIndex = 50
        Me.btnPrintOrder_2_OnlineLogs.Text = "Pay"
        Me.btnPrintOrder_2_OnlineLogs.UseVisualStyleBackColor = True
        'btnPrintOrder_1_OnlineLogs
        Me.btnPrintOrder_1_OnlineLogs.Location = New System.Drawing.Point(8, 488)
        Me.btnPrintOrder_1_OnlineLogs.Name = "btnPrintOrder_1_OnlineLogs"
        Me.btnPrintOrder_1_OnlineLogs.Size = New System.Drawing.Size(196, 40)
        Me.btnPrintOrder_1_OnlineLogs.TabIndex = 51
        Me.btnPrintOrder_1_OnlineLogs.Text = "Pay"
        Me.btnPrintOrder_1_OnlineLogs.UseVisualStyleBackColor = True
        'xPanel_SMSPro
        Me.xPanel_SMSPro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_SMSPro.Controls.Add(Me.inner_SMSPro)
        Me.xPanel_SMSPro.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_SMSPro.Name = "xPanel_SMSPro"
        Me.xPanel_SMSPro.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_SMSPro.TabIndex = 18
        'inner_SMSPro
        Me.inner_SMSPro.Controls.Add(Me.btnCancelSMSPro)
        Me.inner_SMSPro.Location = New System.Drawing.Point(0, 0)
        Me.inner_SMSPro.Name = "inner_SMSPro"
        Me.inner_SMSPro.Size = New System.Drawing.Size(830, 660)
        Me.inner_SMSPro.TabIndex = 0
        'btnCancelSMSPro
        Me.btnCancelSMSPro.Location = New System.Drawing.Point(8, 8)
        Me.btnCancelSMSPro.Name = "btnCancelSMSPro"
        Me.btnCancelSMSPro.Size = New System.Drawing.Size(141, 54)
        Me.btnCancelSMSPro.TabIndex = 0
        Me.btnCancelSMSPro.Text = "Cancel SMSPro"
        Me.btnCancelSMSPro.UseVisualStyleBackColor = True
        'xPanel_Separators
        Me.xPanel_Separators.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Separators.Controls.Add(Me.inner_Separators)
        Me.xPanel_Separators.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Separators.Name = "xPanel_Separators"
        Me.xPanel_Separators.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Separators.TabIndex = 19
        'inner_Separators
        Me.inner_Separators.Controls.Add(Me.btnExit_Separators)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_6)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_1)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_5)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_4)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_3)
        Me.inner_Separators.Controls.Add(Me.btn_Sep_2)
        Me.inner_Separators.Location = New System.Drawing.Point(0, 0)
        Me.inner_Separators.Name = "inner_Separators"
        Me.inner_Separators.Size = New System.Drawing.Size(830, 660)
        Me.inner_Separators.TabIndex = 0
        'btnExit_Separators
        Me.btnExit_Separators.Location = New System.Drawing.Point(8, 8)
        Me.btnExit_Separators.Name = "btnExit_Separators"
        Me.btnExit_Separators.Size = New System.Drawing.Size(100, 54)
        Me.btnExit_Separators.TabIndex = 0
        Me.btnExit_Separators.Text = "Exit"
        Me.btnExit_Separators.UseVisualStyleBackColor = True
        'btn_Sep_6
        Me.btn_Sep_6.Location = New System.Drawing.Point(686, 8)
        Me.btn_Sep_6.Name = "btn_Sep_6"
        Me.btn_Sep_6.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_6.TabIndex = 1
        Me.btn_Sep_6.Text = "TA"
        Me.btn_Sep_6.UseVisualStyleBackColor = True
        'btn_Sep_1
        Me.btn_Sep_1.Location = New System.Drawing.Point(116, 8)
        Me.btn_Sep_1.Name = "btn_Sep_1"
        Me.btn_Sep_1.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_1.TabIndex = 2
        Me.btn_Sep_1.Text = "-----"
        Me.btn_Sep_1.UseVisualStyleBackColor = True
        'btn_Sep_5
        Me.btn_Sep_5.Location = New System.Drawing.Point(572, 8)
        Me.btn_Sep_5.Name = "btn_Sep_5"
        Me.btn_Sep_5.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_5.TabIndex = 3
        Me.btn_Sep_5.Text = "SHARE"
        Me.btn_Sep_5.UseVisualStyleBackColor = True
        'btn_Sep_4
        Me.btn_Sep_4.Location = New System.Drawing.Point(458, 8)
        Me.btn_Sep_4.Name = "btn_Sep_4"
        Me.btn_Sep_4.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_4.TabIndex = 4
        Me.btn_Sep_4.Text = "DESSERTS"
        Me.btn_Sep_4.UseVisualStyleBackColor = True
        'btn_Sep_3
        Me.btn_Sep_3.Location = New System.Drawing.Point(344, 8)
        Me.btn_Sep_3.Name = "btn_Sep_3"
        Me.btn_Sep_3.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_3.TabIndex = 5
        Me.btn_Sep_3.Text = "MAIN"
        Me.btn_Sep_3.UseVisualStyleBackColor = True
        'btn_Sep_2
        Me.btn_Sep_2.Location = New System.Drawing.Point(230, 8)
        Me.btn_Sep_2.Name = "btn_Sep_2"
        Me.btn_Sep_2.Size = New System.Drawing.Size(110, 60)
        Me.btn_Sep_2.TabIndex = 6
        Me.btn_Sep_2.Text = "ENTREE"
        Me.btn_Sep_2.UseVisualStyleBackColor = True
        'xPanel_PayiTakeOut
        Me.xPanel_PayiTakeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_PayiTakeOut.Controls.Add(Me.inner_PayiTakeOut)
        Me.xPanel_PayiTakeOut.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_PayiTakeOut.Name = "xPanel_PayiTakeOut"
        Me.xPanel_PayiTakeOut.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_PayiTakeOut.TabIndex = 20
        'inner_PayiTakeOut
        Me.inner_PayiTakeOut.Controls.Add(Me.btn5Cents_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn10Cents_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn20Cents_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn50Cents_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn1Dollar_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn2Dollars_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btnCancelPayTakeaway_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_7_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.lblTotal_2_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btnClearLast_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.txtAmountEntered_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn50Dollars_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn20Dollars_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.txtTotal_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn10Dollars_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn5Dollars_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btnCash_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.lblAlreadyPaid_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_Dot_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_0_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_3_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_8_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_2_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_9_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_1_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_4_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_6_i)
        Me.inner_PayiTakeOut.Controls.Add(Me.btn_5_i)
        Me.inner_PayiTakeOut.Location = New System.Drawing.Point(0, 0)
        Me.inner_PayiTakeOut.Name = "inner_PayiTakeOut"
        Me.inner_PayiTakeOut.Size = New System.Drawing.Size(830, 660)
        Me.inner_PayiTakeOut.TabIndex = 0
        'btn5Cents_i
        Me.btn5Cents_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn5Cents_i.Location = New System.Drawing.Point(256, 42)
        Me.btn5Cents_i.Name = "btn5Cents_i"
        Me.btn5Cents_i.Size = New System.Drawing.Size(90, 54)
        Me.btn5Cents_i.TabIndex = 0
        Me.btn5Cents_i.Text = "5c"
        'btn10Cents_i
        Me.btn10Cents_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn10Cents_i.Location = New System.Drawing.Point(350, 42)
        Me.btn10Cents_i.Name = "btn10Cents_i"
        Me.btn10Cents_i.Size = New System.Drawing.Size(90, 54)
        Me.btn10Cents_i.TabIndex = 1
        Me.btn10Cents_i.Text = "10c"
        'btn20Cents_i
        Me.btn20Cents_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn20Cents_i.Location = New System.Drawing.Point(444, 42)
        Me.btn20Cents_i.Name = "btn20Cents_i"
        Me.btn20Cents_i.Size = New System.Drawing.Size(90, 54)
        Me.btn20Cents_i.TabIndex = 2
        Me.btn20Cents_i.Text = "20c"
        'btn50Cents_i
        Me.btn50Cents_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn50Cents_i.Location = New System.Drawing.Point(538, 42)
        Me.btn50Cents_i.Name = "btn50Cents_i"
        Me.btn50Cents_i.Size = New System.Drawing.Size(90, 54)
        Me.btn50Cents_i.TabIndex = 3
        Me.btn50Cents_i.Text = "50c"
        'btn1Dollar_i
        Me.btn1Dollar_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn1Dollar_i.Location = New System.Drawing.Point(636, 42)
        Me.btn1Dollar_i.Name = "btn1Dollar_i"
        Me.btn1Dollar_i.Size = New System.Drawing.Size(90, 54)
        Me.btn1Dollar_i.TabIndex = 4
        Me.btn1Dollar_i.Text = "$1"
        'btn2Dollars_i
        Me.btn2Dollars_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn2Dollars_i.Location = New System.Drawing.Point(8, 104)
        Me.btn2Dollars_i.Name = "btn2Dollars_i"
        Me.btn2Dollars_i.Size = New System.Drawing.Size(90, 54)
        Me.btn2Dollars_i.TabIndex = 5
        Me.btn2Dollars_i.Text = "$2"
        'btnCancelPayTakeaway_i
        Me.btnCancelPayTakeaway_i.Location = New System.Drawing.Point(482, 104)
        Me.btnCancelPayTakeaway_i.Name = "btnCancelPayTakeaway_i"
        Me.btnCancelPayTakeaway_i.Size = New System.Drawing.Size(195, 54)
        Me.btnCancelPayTakeaway_i.TabIndex = 6
        Me.btnCancelPayTakeaway_i.Text = "Cancel Pay Takeaway"
        Me.btnCancelPayTakeaway_i.UseVisualStyleBackColor = True
        'btn_7_i
        Me.btn_7_i.Location = New System.Drawing.Point(8, 166)
        Me.btn_7_i.Name = "btn_7_i"
        Me.btn_7_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_7_i.TabIndex = 7
        Me.btn_7_i.Text = "7"
        Me.btn_7_i.UseVisualStyleBackColor = True
        'lblTotal_2_i
        Me.lblTotal_2_i.Location = New System.Drawing.Point(8, 8)
        Me.lblTotal_2_i.Name = "lblTotal_2_i"
        Me.lblTotal_2_i.Size = New System.Drawing.Size(120, 24)
        Me.lblTotal_2_i.TabIndex = 8
        'btnClearLast_i
        Me.btnClearLast_i.Location = New System.Drawing.Point(196, 388)
        Me.btnClearLast_i.Name = "btnClearLast_i"
        Me.btnClearLast_i.Size = New System.Drawing.Size(90, 70)
        Me.btnClearLast_i.TabIndex = 9
        Me.btnClearLast_i.Text = "Clear Last"
        Me.btnClearLast_i.UseVisualStyleBackColor = True
        'txtAmountEntered_i
        Me.txtAmountEntered_i.Location = New System.Drawing.Point(136, 8)
        Me.txtAmountEntered_i.Name = "txtAmountEntered_i"
        Me.txtAmountEntered_i.Size = New System.Drawing.Size(240, 26)
        Me.txtAmountEntered_i.TabIndex = 10
        'btn50Dollars_i
        Me.btn50Dollars_i.Location = New System.Drawing.Point(384, 104)
        Me.btn50Dollars_i.Name = "btn50Dollars_i"
        Me.btn50Dollars_i.Size = New System.Drawing.Size(90, 54)
        Me.btn50Dollars_i.TabIndex = 11
        Me.btn50Dollars_i.Text = "$50"
        Me.btn50Dollars_i.UseVisualStyleBackColor = True
        'btn20Dollars_i
        Me.btn20Dollars_i.Location = New System.Drawing.Point(290, 104)
        Me.btn20Dollars_i.Name = "btn20Dollars_i"
        Me.btn20Dollars_i.Size = New System.Drawing.Size(90, 54)
        Me.btn20Dollars_i.TabIndex = 12
        Me.btn20Dollars_i.Text = "$20"
        Me.btn20Dollars_i.UseVisualStyleBackColor = True
        'txtTotal_i
        Me.txtTotal_i.Location = New System.Drawing.Point(384, 8)
        Me.txtTotal_i.Name = "txtTotal_i"
        Me.txtTotal_i.Size = New System.Drawing.Size(240, 26)
        Me.txtTotal_i.TabIndex = 13
        'btn10Dollars_i
        Me.btn10Dollars_i.Location = New System.Drawing.Point(196, 104)
        Me.btn10Dollars_i.Name = "btn10Dollars_i"
        Me.btn10Dollars_i.Size = New System.Drawing.Size(90, 54)
        Me.btn10Dollars_i.TabIndex = 14
        Me.btn10Dollars_i.Text = "$10"
        Me.btn10Dollars_i.UseVisualStyleBackColor = True
        'btn5Dollars_i
        Me.btn5Dollars_i.Location = New System.Drawing.Point(102, 104)
        Me.btn5Dollars_i.Name = "btn5Dollars_i"
        Me.btn5Dollars_i.Size = New System.Drawing.Size(90, 54)
        Me.btn5Dollars_i.TabIndex = 15
        Me.btn5Dollars_i.Text = "$5"
        Me.btn5Dollars_i.UseVisualStyleBackColor = True
        'btnCash_i
        Me.btnCash_i.Location = New System.Drawing.Point(294, 166)
        Me.btnCash_i.Name = "btnCash_i"
        Me.btnCash_i.Size = New System.Drawing.Size(100, 54)
        Me.btnCash_i.TabIndex = 16
        Me.btnCash_i.Text = "Cash"
        Me.btnCash_i.UseVisualStyleBackColor = True
        'lblAlreadyPaid_i
        Me.lblAlreadyPaid_i.Location = New System.Drawing.Point(8, 42)
        Me.lblAlreadyPaid_i.Name = "lblAlreadyPaid_i"
        Me.lblAlreadyPaid_i.Size = New System.Drawing.Size(240, 26)
        Me.lblAlreadyPaid_i.TabIndex = 17
        'btn_Dot_i
        Me.btn_Dot_i.Location = New System.Drawing.Point(8, 388)
        Me.btn_Dot_i.Name = "btn_Dot_i"
        Me.btn_Dot_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_Dot_i.TabIndex = 18
        Me.btn_Dot_i.Text = "."
        Me.btn_Dot_i.UseVisualStyleBackColor = True
        'btn_0_i
        Me.btn_0_i.Location = New System.Drawing.Point(102, 388)
        Me.btn_0_i.Name = "btn_0_i"
        Me.btn_0_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_0_i.TabIndex = 19
        Me.btn_0_i.Text = "0"
        Me.btn_0_i.UseVisualStyleBackColor = True
        'btn_3_i
        Me.btn_3_i.Location = New System.Drawing.Point(196, 314)
        Me.btn_3_i.Name = "btn_3_i"
        Me.btn_3_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_3_i.TabIndex = 20
        Me.btn_3_i.Text = "3"
        Me.btn_3_i.UseVisualStyleBackColor = True
        'btn_8_i
        Me.btn_8_i.Location = New System.Drawing.Point(102, 166)
        Me.btn_8_i.Name = "btn_8_i"
        Me.btn_8_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_8_i.TabIndex = 21
        Me.btn_8_i.Text = "8"
        Me.btn_8_i.UseVisualStyleBackColor = True
        'btn_2_i
        Me.btn_2_i.Location = New System.Drawing.Point(102, 314)
        Me.btn_2_i.Name = "btn_2_i"
        Me.btn_2_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_2_i.TabIndex = 22
        Me.btn_2_i.Text = "2"
        Me.btn_2_i.UseVisualStyleBackColor = True
        'btn_9_i
        Me.btn_9_i.Location = New System.Drawing.Point(196, 166)
        Me.btn_9_i.Name = "btn_9_i"
        Me.btn_9_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_9_i.TabIndex = 23
        Me.btn_9_i.Text = "9"
        Me.btn_9_i.UseVisualStyleBackColor = True
        'btn_1_i
        Me.btn_1_i.Location = New System.Drawing.Point(8, 314)
        Me.btn_1_i.Name = "btn_1_i"
        Me.btn_1_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_1_i.TabIndex = 24
        Me.btn_1_i.Text = "1"
        Me.btn_1_i.UseVisualStyleBackColor = True
        'btn_4_i
        Me.btn_4_i.Location = New System.Drawing.Point(8, 240)
        Me.btn_4_i.Name = "btn_4_i"
        Me.btn_4_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_4_i.TabIndex = 25
        Me.btn_4_i.Text = "4"
        Me.btn_4_i.UseVisualStyleBackColor = True
        'btn_6_i
        Me.btn_6_i.Location = New System.Drawing.Point(196, 240)
        Me.btn_6_i.Name = "btn_6_i"
        Me.btn_6_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_6_i.TabIndex = 26
        Me.btn_6_i.Text = "6"
        Me.btn_6_i.UseVisualStyleBackColor = True
        'btn_5_i
        Me.btn_5_i.Location = New System.Drawing.Point(102, 240)
        Me.btn_5_i.Name = "btn_5_i"
        Me.btn_5_i.Size = New System.Drawing.Size(90, 70)
        Me.btn_5_i.TabIndex = 27
        Me.btn_5_i.Text = "5"
        Me.btn_5_i.UseVisualStyleBackColor = True
        'xPanel_AddCustomer
        Me.xPanel_AddCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_AddCustomer.Controls.Add(Me.inner_AddCustomer)
        Me.xPanel_AddCustomer.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_AddCustomer.Name = "xPanel_AddCustomer"
        Me.xPanel_AddCustomer.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_AddCustomer.TabIndex = 21
        'inner_AddCustomer
        Me.inner_AddCustomer.Controls.Add(Me.lnkPopulateStreets)
        Me.inner_AddCustomer.Controls.Add(Me.cboSuburb)
        Me.inner_AddCustomer.Controls.Add(Me.cboStreet)
        Me.inner_AddCustomer.Controls.Add(Me.t_no)
        Me.inner_AddCustomer.Controls.Add(Me.t_postcode)
        Me.inner_AddCustomer.Controls.Add(Me.cboType)
        Me.inner_AddCustomer.Controls.Add(Me.lnkValidate)
        Me.inner_AddCustomer.Controls.Add(Me.LinkLabel1)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button41)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button40)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button22)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button21)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button23)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button7)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button8)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button20)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button24)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button6)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button9)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button19)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button1)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button16)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button31)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button5)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button32)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button10)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button33)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button18)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button34)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button15)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button35)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button4)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button36)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button11)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button37)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button17)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button38)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button14)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button39)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button3)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button28)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button12)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button27)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button26)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button25)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button13)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button43)
        Me.inner_AddCustomer.Controls.Add(Me.addNewCustomer_Button44)
        Me.inner_AddCustomer.Controls.Add(Me.btnCancelAddCustomer)
        Me.inner_AddCustomer.Controls.Add(Me.btnDoAddNewCustomer)
        Me.inner_AddCustomer.Controls.Add(Me.t_company)
        Me.inner_AddCustomer.Controls.Add(Me.t_salut)
        Me.inner_AddCustomer.Controls.Add(Me.t_loyaltyID)
        Me.inner_AddCustomer.Controls.Add(Me.t_add1_1)
        Me.inner_AddCustomer.Controls.Add(Me.t_city_1)
        Me.inner_AddCustomer.Controls.Add(Me.t_loyaltyDiscount)
        Me.inner_AddCustomer.Controls.Add(Me.t_nameNewCustomer)
        Me.inner_AddCustomer.Controls.Add(Me.t_surname)
        Me.inner_AddCustomer.Controls.Add(Me.t_mobile)
        Me.inner_AddCustomer.Controls.Add(Me.t_phone)
        Me.inner_AddCustomer.Controls.Add(Me.t_email)
        Me.inner_AddCustomer.Controls.Add(Me.t_isDeliveryNow)
        Me.inner_AddCustomer.Controls.Add(Me.lblNameNewCustomerCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblSurnameCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblCompanyCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblSalutCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblMobileCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblPhoneCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblEmailCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblLoyaltyIDCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblLoyaltyDiscountCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblAdd1Caption)
        Me.inner_AddCustomer.Controls.Add(Me.lblCityCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblPostcodeCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblSuburbCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblStreetCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblNoCaption)
        Me.inner_AddCustomer.Controls.Add(Me.lblTypeCaption)
        Me.inner_AddCustomer.Location = New System.Drawing.Point(0, 0)
        Me.inner_AddCustomer.Name = "inner_AddCustomer"
        Me.inner_AddCustomer.Size = New System.Drawing.Size(830, 660)
        Me.inner_AddCustomer.TabIndex = 0
        'lnkPopulateStreets
        Me.lnkPopulateStreets.Location = New System.Drawing.Point(370, 216)
        Me.lnkPopulateStreets.Name = "lnkPopulateStreets"
        Me.lnkPopulateStreets.Size = New System.Drawing.Size(138, 20)
        Me.lnkPopulateStreets.TabIndex = 0
        Me.lnkPopulateStreets.Text = "Populate Streets"
        'cboSuburb
        Me.cboSuburb.Location = New System.Drawing.Point(370, 144)
        Me.cboSuburb.Name = "cboSuburb"
        Me.cboSuburb.Size = New System.Drawing.Size(156, 26)
        Me.cboSuburb.TabIndex = 1
        'cboStreet
        Me.cboStreet.Location = New System.Drawing.Point(636, 144)
        Me.cboStreet.Name = "cboStreet"
        Me.cboStreet.Size = New System.Drawing.Size(156, 26)
        Me.cboStreet.TabIndex = 2
        't_no
        Me.t_no.Location = New System.Drawing.Point(104, 178)
        Me.t_no.Name = "t_no"
        Me.t_no.Size = New System.Drawing.Size(156, 26)
        Me.t_no.TabIndex = 3
        't_postcode
        Me.t_postcode.Location = New System.Drawing.Point(104, 144)
        Me.t_postcode.Name = "t_postcode"
        Me.t_postcode.Size = New System.Drawing.Size(156, 26)
        Me.t_postcode.TabIndex = 4
        'cboType
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Items.AddRange(New Object() {"Street", "Road", "Avenue", "Drive", "Court", "Place", "Crescent", "Lane", "Parade", "Way", "Close", "Terrace"})
        Me.cboType.Location = New System.Drawing.Point(370, 178)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(156, 26)
        Me.cboType.TabIndex = 5
        'lnkValidate
        Me.lnkValidate.Location = New System.Drawing.Point(104, 216)
        Me.lnkValidate.Name = "lnkValidate"
        Me.lnkValidate.Size = New System.Drawing.Size(100, 20)
        Me.lnkValidate.TabIndex = 6
        Me.lnkValidate.Text = "Validate"
        'LinkLabel1
        Me.LinkLabel1.Location = New System.Drawing.Point(636, 216)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(106, 20)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.Text = "Link Label 1"
        'addNewCustomer_Button41
        Me.addNewCustomer_Button41.Location = New System.Drawing.Point(540, 414)
        Me.addNewCustomer_Button41.Name = "addNewCustomer_Button41"
        Me.addNewCustomer_Button41.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button41.TabIndex = 8
        Me.addNewCustomer_Button41.Text = "&Backspace"
        Me.addNewCustomer_Button41.UseVisualStyleBackColor = True
        'addNewCustomer_Button40
        Me.addNewCustomer_Button40.Location = New System.Drawing.Point(464, 414)
        Me.addNewCustomer_Button40.Name = "addNewCustomer_Button40"
        Me.addNewCustomer_Button40.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button40.TabIndex = 9
        Me.addNewCustomer_Button40.Text = "SPACE"
        Me.addNewCustomer_Button40.UseVisualStyleBackColor = True
        'addNewCustomer_Button22
        Me.addNewCustomer_Button22.Location = New System.Drawing.Point(8, 358)
        Me.addNewCustomer_Button22.Name = "addNewCustomer_Button22"
        Me.addNewCustomer_Button22.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button22.TabIndex = 10
        Me.addNewCustomer_Button22.Text = "A"
        Me.addNewCustomer_Button22.UseVisualStyleBackColor = True
        'addNewCustomer_Button21
        Me.addNewCustomer_Button21.Location = New System.Drawing.Point(692, 302)
        Me.addNewCustomer_Button21.Name = "addNewCustomer_Button21"
        Me.addNewCustomer_Button21.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button21.TabIndex = 11
        Me.addNewCustomer_Button21.Text = "P"
        Me.addNewCustomer_Button21.UseVisualStyleBackColor = True
        'addNewCustomer_Button23
        Me.addNewCustomer_Button23.Location = New System.Drawing.Point(84, 358)
        Me.addNewCustomer_Button23.Name = "addNewCustomer_Button23"
        Me.addNewCustomer_Button23.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button23.TabIndex = 12
        Me.addNewCustomer_Button23.Text = "S"
        Me.addNewCustomer_Button23.UseVisualStyleBackColor = True
        'addNewCustomer_Button7
        Me.addNewCustomer_Button7.Location = New System.Drawing.Point(388, 246)
        Me.addNewCustomer_Button7.Name = "addNewCustomer_Button7"
        Me.addNewCustomer_Button7.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button7.TabIndex = 13
        Me.addNewCustomer_Button7.Text = "6"
        Me.addNewCustomer_Button7.UseVisualStyleBackColor = True
        'addNewCustomer_Button8
        Me.addNewCustomer_Button8.Location = New System.Drawing.Point(464, 246)
        Me.addNewCustomer_Button8.Name = "addNewCustomer_Button8"
        Me.addNewCustomer_Button8.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button8.TabIndex = 14
        Me.addNewCustomer_Button8.Text = "7"
        Me.addNewCustomer_Button8.UseVisualStyleBackColor = True
        'addNewCustomer_Button20
        Me.addNewCustomer_Button20.Location = New System.Drawing.Point(616, 302)
        Me.addNewCustomer_Button20.Name = "addNewCustomer_Button20"
        Me.addNewCustomer_Button20.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button20.TabIndex = 15
        Me.addNewCustomer_Button20.Text = "O"
        Me.addNewCustomer_Button20.UseVisualStyleBackColor = True
        'addNewCustomer_Button24
        Me.addNewCustomer_Button24.Location = New System.Drawing.Point(160, 358)
        Me.addNewCustomer_Button24.Name = "addNewCustomer_Button24"
        Me.addNewCustomer_Button24.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button24.TabIndex = 16
        Me.addNewCustomer_Button24.Text = "D"
        Me.addNewCustomer_Button24.UseVisualStyleBackColor = True
        'addNewCustomer_Button6
        Me.addNewCustomer_Button6.Location = New System.Drawing.Point(312, 246)
        Me.addNewCustomer_Button6.Name = "addNewCustomer_Button6"
        Me.addNewCustomer_Button6.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button6.TabIndex = 17
        Me.addNewCustomer_Button6.Text = "5"
        Me.addNewCustomer_Button6.UseVisualStyleBackColor = True
        'addNewCustomer_Button9
        Me.addNewCustomer_Button9.Location = New System.Drawing.Point(540, 246)
        Me.addNewCustomer_Button9.Name = "addNewCustomer_Button9"
        Me.addNewCustomer_Button9.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button9.TabIndex = 18
        Me.addNewCustomer_Button9.Text = "8"
        Me.addNewCustomer_Button9.UseVisualStyleBackColor = True
        'addNewCustomer_Button19
        Me.addNewCustomer_Button19.Location = New System.Drawing.Point(540, 302)
        Me.addNewCustomer_Button19.Name = "addNewCustomer_Button19"
        Me.addNewCustomer_Button19.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button19.TabIndex = 19
        Me.addNewCustomer_Button19.Text = "I"
        Me.addNewCustomer_Button19.UseVisualStyleBackColor = True
        'addNewCustomer_Button1
        Me.addNewCustomer_Button1.Location = New System.Drawing.Point(8, 246)
        Me.addNewCustomer_Button1.Name = "addNewCustomer_Button1"
        Me.addNewCustomer_Button1.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button1.TabIndex = 20
        Me.addNewCustomer_Button1.Text = "1"
        Me.addNewCustomer_Button1.UseVisualStyleBackColor = True
        'addNewCustomer_Button16
        Me.addNewCustomer_Button16.Location = New System.Drawing.Point(312, 302)
        Me.addNewCustomer_Button16.Name = "addNewCustomer_Button16"
        Me.addNewCustomer_Button16.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button16.TabIndex = 21
        Me.addNewCustomer_Button16.Text = "T"
        Me.addNewCustomer_Button16.UseVisualStyleBackColor = True
        'addNewCustomer_Button31
        Me.addNewCustomer_Button31.Location = New System.Drawing.Point(540, 358)
        Me.addNewCustomer_Button31.Name = "addNewCustomer_Button31"
        Me.addNewCustomer_Button31.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button31.TabIndex = 22
        Me.addNewCustomer_Button31.Text = "K"
        Me.addNewCustomer_Button31.UseVisualStyleBackColor = True
        'addNewCustomer_Button5
        Me.addNewCustomer_Button5.Location = New System.Drawing.Point(236, 246)
        Me.addNewCustomer_Button5.Name = "addNewCustomer_Button5"
        Me.addNewCustomer_Button5.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button5.TabIndex = 23
        Me.addNewCustomer_Button5.Text = "4"
        Me.addNewCustomer_Button5.UseVisualStyleBackColor = True
        'addNewCustomer_Button32
        Me.addNewCustomer_Button32.Location = New System.Drawing.Point(616, 358)
        Me.addNewCustomer_Button32.Name = "addNewCustomer_Button32"
        Me.addNewCustomer_Button32.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button32.TabIndex = 24
        Me.addNewCustomer_Button32.Text = "L"
        Me.addNewCustomer_Button32.UseVisualStyleBackColor = True
        'addNewCustomer_Button10
        Me.addNewCustomer_Button10.Location = New System.Drawing.Point(616, 246)
        Me.addNewCustomer_Button10.Name = "addNewCustomer_Button10"
        Me.addNewCustomer_Button10.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button10.TabIndex = 25
        Me.addNewCustomer_Button10.Text = "9"
        Me.addNewCustomer_Button10.UseVisualStyleBackColor = True
        'addNewCustomer_Button33
        Me.addNewCustomer_Button33.Location = New System.Drawing.Point(692, 358)
        Me.addNewCustomer_Button33.Name = "addNewCustomer_Button33"
        Me.addNewCustomer_Button33.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button33.TabIndex = 26
        Me.addNewCustomer_Button33.Text = "Z"
        Me.addNewCustomer_Button33.UseVisualStyleBackColor = True
        'addNewCustomer_Button18
        Me.addNewCustomer_Button18.Location = New System.Drawing.Point(464, 302)
        Me.addNewCustomer_Button18.Name = "addNewCustomer_Button18"
        Me.addNewCustomer_Button18.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button18.TabIndex = 27
        Me.addNewCustomer_Button18.Text = "U"
        Me.addNewCustomer_Button18.UseVisualStyleBackColor = True
        'addNewCustomer_Button34
        Me.addNewCustomer_Button34.Location = New System.Drawing.Point(8, 414)
        Me.addNewCustomer_Button34.Name = "addNewCustomer_Button34"
        Me.addNewCustomer_Button34.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button34.TabIndex = 28
        Me.addNewCustomer_Button34.Text = "X"
        Me.addNewCustomer_Button34.UseVisualStyleBackColor = True
        'addNewCustomer_Button15
        Me.addNewCustomer_Button15.Location = New System.Drawing.Point(236, 302)
        Me.addNewCustomer_Button15.Name = "addNewCustomer_Button15"
        Me.addNewCustomer_Button15.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button15.TabIndex = 29
        Me.addNewCustomer_Button15.Text = "R"
        Me.addNewCustomer_Button15.UseVisualStyleBackColor = True
        'addNewCustomer_Button35
        Me.addNewCustomer_Button35.Location = New System.Drawing.Point(84, 414)
        Me.addNewCustomer_Button35.Name = "addNewCustomer_Button35"
        Me.addNewCustomer_Button35.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button35.TabIndex = 30
        Me.addNewCustomer_Button35.Text = "C"
        Me.addNewCustomer_Button35.UseVisualStyleBackColor = True
        'addNewCustomer_Button4
        Me.addNewCustomer_Button4.Location = New System.Drawing.Point(160, 246)
        Me.addNewCustomer_Button4.Name = "addNewCustomer_Button4"
        Me.addNewCustomer_Button4.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button4.TabIndex = 31
        Me.addNewCustomer_Button4.Text = "3"
        Me.addNewCustomer_Button4.UseVisualStyleBackColor = True
        'addNewCustomer_Button36
        Me.addNewCustomer_Button36.Location = New System.Drawing.Point(160, 414)
        Me.addNewCustomer_Button36.Name = "addNewCustomer_Button36"
        Me.addNewCustomer_Button36.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button36.TabIndex = 32
        Me.addNewCustomer_Button36.Text = "V"
        Me.addNewCustomer_Button36.UseVisualStyleBackColor = True
        'addNewCustomer_Button11
        Me.addNewCustomer_Button11.Location = New System.Drawing.Point(692, 246)
        Me.addNewCustomer_Button11.Name = "addNewCustomer_Button11"
        Me.addNewCustomer_Button11.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button11.TabIndex = 33
        Me.addNewCustomer_Button11.Text = "0"
        Me.addNewCustomer_Button11.UseVisualStyleBackColor = True
        'addNewCustomer_Button37
        Me.addNewCustomer_Button37.Location = New System.Drawing.Point(236, 414)
        Me.addNewCustomer_Button37.Name = "addNewCustomer_Button37"
        Me.addNewCustomer_Button37.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button37.TabIndex = 34
        Me.addNewCustomer_Button37.Text = "B"
        Me.addNewCustomer_Button37.UseVisualStyleBackColor = True
        'addNewCustomer_Button17
        Me.addNewCustomer_Button17.Location = New System.Drawing.Point(388, 302)
        Me.addNewCustomer_Button17.Name = "addNewCustomer_Button17"
        Me.addNewCustomer_Button17.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button17.TabIndex = 35
        Me.addNewCustomer_Button17.Text = "Y"
        Me.addNewCustomer_Button17.UseVisualStyleBackColor = True
        'addNewCustomer_Button38
        Me.addNewCustomer_Button38.Location = New System.Drawing.Point(312, 414)
        Me.addNewCustomer_Button38.Name = "addNewCustomer_Button38"
        Me.addNewCustomer_Button38.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button38.TabIndex = 36
        Me.addNewCustomer_Button38.Text = "N"
        Me.addNewCustomer_Button38.UseVisualStyleBackColor = True
        'addNewCustomer_Button14
        Me.addNewCustomer_Button14.Location = New System.Drawing.Point(160, 302)
        Me.addNewCustomer_Button14.Name = "addNewCustomer_Button14"
        Me.addNewCustomer_Button14.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button14.TabIndex = 37
        Me.addNewCustomer_Button14.Text = "E"
        Me.addNewCustomer_Button14.UseVisualStyleBackColor = True
        'addNewCustomer_Button39
        Me.addNewCustomer_Button39.Location = New System.Drawing.Point(388, 414)
        Me.addNewCustomer_Button39.Name = "addNewCustomer_Button39"
        Me.addNewCustomer_Button39.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button39.TabIndex = 38
        Me.addNewCustomer_Button39.Text = "M"
        Me.addNewCustomer_Button39.UseVisualStyleBackColor = True
        'addNewCustomer_Button3
        Me.addNewCustomer_Button3.Location = New System.Drawing.Point(84, 246)
        Me.addNewCustomer_Button3.Name = "addNewCustomer_Button3"
        Me.addNewCustomer_Button3.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button3.TabIndex = 39
        Me.addNewCustomer_Button3.Text = "2"
        Me.addNewCustomer_Button3.UseVisualStyleBackColor = True
        'addNewCustomer_Button28
        Me.addNewCustomer_Button28.Location = New System.Drawing.Point(464, 358)
        Me.addNewCustomer_Button28.Name = "addNewCustomer_Button28"
        Me.addNewCustomer_Button28.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button28.TabIndex = 40
        Me.addNewCustomer_Button28.Text = "J"
        Me.addNewCustomer_Button28.UseVisualStyleBackColor = True
        'addNewCustomer_Button12
        Me.addNewCustomer_Button12.Location = New System.Drawing.Point(8, 302)
        Me.addNewCustomer_Button12.Name = "addNewCustomer_Button12"
        Me.addNewCustomer_Button12.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button12.TabIndex = 41
        Me.addNewCustomer_Button12.Text = "Q"
        Me.addNewCustomer_Button12.UseVisualStyleBackColor = True
        'addNewCustomer_Button27
        Me.addNewCustomer_Button27.Location = New System.Drawing.Point(388, 358)
        Me.addNewCustomer_Button27.Name = "addNewCustomer_Button27"
        Me.addNewCustomer_Button27.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button27.TabIndex = 42
        Me.addNewCustomer_Button27.Text = "H"
        Me.addNewCustomer_Button27.UseVisualStyleBackColor = True
        'addNewCustomer_Button26
        Me.addNewCustomer_Button26.Location = New System.Drawing.Point(312, 358)
        Me.addNewCustomer_Button26.Name = "addNewCustomer_Button26"
        Me.addNewCustomer_Button26.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button26.TabIndex = 43
        Me.addNewCustomer_Button26.Text = "G"
        Me.addNewCustomer_Button26.UseVisualStyleBackColor = True
        'addNewCustomer_Button25
        Me.addNewCustomer_Button25.Location = New System.Drawing.Point(236, 358)
        Me.addNewCustomer_Button25.Name = "addNewCustomer_Button25"
        Me.addNewCustomer_Button25.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button25.TabIndex = 44
        Me.addNewCustomer_Button25.Text = "F"
        Me.addNewCustomer_Button25.UseVisualStyleBackColor = True
        'addNewCustomer_Button13
        Me.addNewCustomer_Button13.Location = New System.Drawing.Point(84, 302)
        Me.addNewCustomer_Button13.Name = "addNewCustomer_Button13"
        Me.addNewCustomer_Button13.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button13.TabIndex = 45
        Me.addNewCustomer_Button13.Text = "W"
        Me.addNewCustomer_Button13.UseVisualStyleBackColor = True
        'addNewCustomer_Button43
        Me.addNewCustomer_Button43.Location = New System.Drawing.Point(616, 414)
        Me.addNewCustomer_Button43.Name = "addNewCustomer_Button43"
        Me.addNewCustomer_Button43.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button43.TabIndex = 46
        Me.addNewCustomer_Button43.Text = "-"
        Me.addNewCustomer_Button43.UseVisualStyleBackColor = True
        'addNewCustomer_Button44
        Me.addNewCustomer_Button44.Location = New System.Drawing.Point(692, 414)
        Me.addNewCustomer_Button44.Name = "addNewCustomer_Button44"
        Me.addNewCustomer_Button44.Size = New System.Drawing.Size(72, 52)
        Me.addNewCustomer_Button44.TabIndex = 47
        Me.addNewCustomer_Button44.Text = "."
        Me.addNewCustomer_Button44.UseVisualStyleBackColor = True
        'btnCancelAddCustomer
        Me.btnCancelAddCustomer.Location = New System.Drawing.Point(8, 474)
        Me.btnCancelAddCustomer.Name = "btnCancelAddCustomer"
        Me.btnCancelAddCustomer.Size = New System.Drawing.Size(195, 54)
        Me.btnCancelAddCustomer.TabIndex = 48
        Me.btnCancelAddCustomer.Text = "Cancel Add Customer"
        Me.btnCancelAddCustomer.UseVisualStyleBackColor = True
        'btnDoAddNewCustomer
        Me.btnDoAddNewCustomer.Location = New System.Drawing.Point(211, 474)
        Me.btnDoAddNewCustomer.Name = "btnDoAddNewCustomer"
        Me.btnDoAddNewCustomer.Size = New System.Drawing.Size(195, 54)
        Me.btnDoAddNewCustomer.TabIndex = 49
        Me.btnDoAddNewCustomer.Text = "Do Add New Customer"
        Me.btnDoAddNewCustomer.UseVisualStyleBackColor = True
        't_company
        Me.t_company.Location = New System.Drawing.Point(636, 8)
        Me.t_company.Name = "t_company"
        Me.t_company.Size = New System.Drawing.Size(156, 26)
        Me.t_company.TabIndex = 50
        't_salut
        Me.t_salut.Location = New System.Drawing.Point(104, 42)
        Me.t_salut.Name = "t_salut"
        Me.t_salut.Size = New System.Drawing.Size(156, 26)
        Me.t_salut.TabIndex = 51
        't_loyaltyID
        Me.t_loyaltyID.Location = New System.Drawing.Point(370, 76)
        Me.t_loyaltyID.Name = "t_loyaltyID"
        Me.t_loyaltyID.Size = New System.Drawing.Size(156, 26)
        Me.t_loyaltyID.TabIndex = 52
        't_add1_1
        Me.t_add1_1.Location = New System.Drawing.Point(104, 110)
        Me.t_add1_1.Name = "t_add1_1"
        Me.t_add1_1.Size = New System.Drawing.Size(156, 26)
        Me.t_add1_1.TabIndex = 53
        't_city_1
        Me.t_city_1.Location = New System.Drawing.Point(370, 110)
        Me.t_city_1.Name = "t_city_1"
        Me.t_city_1.Size = New System.Drawing.Size(156, 26)
        Me.t_city_1.TabIndex = 54
        't_loyaltyDiscount
        Me.t_loyaltyDiscount.Location = New System.Drawing.Point(636, 76)
        Me.t_loyaltyDiscount.Name = "t_loyaltyDiscount"
        Me.t_loyaltyDiscount.Size = New System.Drawing.Size(156, 26)
        Me.t_loyaltyDiscount.TabIndex = 55
        't_nameNewCustomer
        Me.t_nameNewCustomer.Location = New System.Drawing.Point(104, 8)
        Me.t_nameNewCustomer.Name = "t_nameNewCustomer"
        Me.t_nameNewCustomer.Size = New System.Drawing.Size(156, 26)
        Me.t_nameNewCustomer.TabIndex = 56
        't_surname
        Me.t_surname.Location = New System.Drawing.Point(370, 8)
        Me.t_surname.Name = "t_surname"
        Me.t_surname.Size = New System.Drawing.Size(156, 26)
        Me.t_surname.TabIndex = 57
        't_mobile
        Me.t_mobile.Location = New System.Drawing.Point(370, 42)
        Me.t_mobile.Name = "t_mobile"
        Me.t_mobile.Size = New System.Drawing.Size(156, 26)
        Me.t_mobile.TabIndex = 58
        't_phone
        Me.t_phone.Location = New System.Drawing.Point(636, 42)
        Me.t_phone.Name = "t_phone"
        Me.t_phone.Size = New System.Drawing.Size(156, 26)
        Me.t_phone.TabIndex = 59
        't_email
        Me.t_email.Location = New System.Drawing.Point(104, 76)
        Me.t_email.Name = "t_email"
        Me.t_email.Size = New System.Drawing.Size(156, 26)
        Me.t_email.TabIndex = 60
        't_isDeliveryNow
        Me.t_isDeliveryNow.Location = New System.Drawing.Point(540, 110)
        Me.t_isDeliveryNow.Name = "t_isDeliveryNow"
        Me.t_isDeliveryNow.Size = New System.Drawing.Size(250, 26)
        Me.t_isDeliveryNow.TabIndex = 61
        Me.t_isDeliveryNow.Text = "Is Delivery Now"
        'lblNameNewCustomerCaption
        Me.lblNameNewCustomerCaption.Location = New System.Drawing.Point(8, 11)
        Me.lblNameNewCustomerCaption.Name = "lblNameNewCustomerCaption"
        Me.lblNameNewCustomerCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblNameNewCustomerCaption.Text = "Name"
        'lblSurnameCaption
        Me.lblSurnameCaption.Location = New System.Drawing.Point(274, 11)
        Me.lblSurnameCaption.Name = "lblSurnameCaption"
        Me.lblSurnameCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblSurnameCaption.Text = "Surname"
        'lblCompanyCaption
        Me.lblCompanyCaption.Location = New System.Drawing.Point(540, 11)
        Me.lblCompanyCaption.Name = "lblCompanyCaption"
        Me.lblCompanyCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblCompanyCaption.Text = "Company"
        'lblSalutCaption
        Me.lblSalutCaption.Location = New System.Drawing.Point(8, 45)
        Me.lblSalutCaption.Name = "lblSalutCaption"
        Me.lblSalutCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblSalutCaption.Text = "Salutation"
        'lblMobileCaption
        Me.lblMobileCaption.Location = New System.Drawing.Point(274, 45)
        Me.lblMobileCaption.Name = "lblMobileCaption"
        Me.lblMobileCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblMobileCaption.Text = "Mobile"
        'lblPhoneCaption
        Me.lblPhoneCaption.Location = New System.Drawing.Point(540, 45)
        Me.lblPhoneCaption.Name = "lblPhoneCaption"
        Me.lblPhoneCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblPhoneCaption.Text = "Phone"
        'lblEmailCaption
        Me.lblEmailCaption.Location = New System.Drawing.Point(8, 79)
        Me.lblEmailCaption.Name = "lblEmailCaption"
        Me.lblEmailCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblEmailCaption.Text = "Email"
        'lblLoyaltyIDCaption
        Me.lblLoyaltyIDCaption.Location = New System.Drawing.Point(274, 79)
        Me.lblLoyaltyIDCaption.Name = "lblLoyaltyIDCaption"
        Me.lblLoyaltyIDCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblLoyaltyIDCaption.Text = "Loyalty Card"
        'lblLoyaltyDiscountCaption
        Me.lblLoyaltyDiscountCaption.Location = New System.Drawing.Point(540, 79)
        Me.lblLoyaltyDiscountCaption.Name = "lblLoyaltyDiscountCaption"
        Me.lblLoyaltyDiscountCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblLoyaltyDiscountCaption.Text = "Discount %"
        'lblAdd1Caption
        Me.lblAdd1Caption.Location = New System.Drawing.Point(8, 113)
        Me.lblAdd1Caption.Name = "lblAdd1Caption"
        Me.lblAdd1Caption.Size = New System.Drawing.Size(92, 23)
        Me.lblAdd1Caption.Text = "Address"
        'lblCityCaption
        Me.lblCityCaption.Location = New System.Drawing.Point(274, 113)
        Me.lblCityCaption.Name = "lblCityCaption"
        Me.lblCityCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblCityCaption.Text = "City"
        'lblPostcodeCaption
        Me.lblPostcodeCaption.Location = New System.Drawing.Point(8, 147)
        Me.lblPostcodeCaption.Name = "lblPostcodeCaption"
        Me.lblPostcodeCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblPostcodeCaption.Text = "Postcode"
        'lblSuburbCaption
        Me.lblSuburbCaption.Location = New System.Drawing.Point(274, 147)
        Me.lblSuburbCaption.Name = "lblSuburbCaption"
        Me.lblSuburbCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblSuburbCaption.Text = "Suburb"
        'lblStreetCaption
        Me.lblStreetCaption.Location = New System.Drawing.Point(540, 147)
        Me.lblStreetCaption.Name = "lblStreetCaption"
        Me.lblStreetCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblStreetCaption.Text = "Street"
        'lblNoCaption
        Me.lblNoCaption.Location = New System.Drawing.Point(8, 181)
        Me.lblNoCaption.Name = "lblNoCaption"
        Me.lblNoCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblNoCaption.Text = "No."
        'lblTypeCaption
        Me.lblTypeCaption.Location = New System.Drawing.Point(274, 181)
        Me.lblTypeCaption.Name = "lblTypeCaption"
        Me.lblTypeCaption.Size = New System.Drawing.Size(92, 23)
        Me.lblTypeCaption.Text = "Type"
        Me.t_isDeliveryNow.UseVisualStyleBackColor = True
        'xPanel_InviteSMS
        Me.xPanel_InviteSMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_InviteSMS.Controls.Add(Me.inner_InviteSMS)
        Me.xPanel_InviteSMS.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_InviteSMS.Name = "xPanel_InviteSMS"
        Me.xPanel_InviteSMS.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_InviteSMS.TabIndex = 22
        'inner_InviteSMS
        Me.inner_InviteSMS.Controls.Add(Me.btnSendInviteSMS)
        Me.inner_InviteSMS.Controls.Add(Me.btnCancelInviteSMS)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_Clear)
        Me.inner_InviteSMS.Controls.Add(Me.lblInviteError)
        Me.inner_InviteSMS.Controls.Add(Me.lblInviteNumber)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_7)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_8)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_9)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_4)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_5)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_6)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_1)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_2)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_3)
        Me.inner_InviteSMS.Controls.Add(Me.btn_Invite_0)
        Me.inner_InviteSMS.Location = New System.Drawing.Point(0, 0)
        Me.inner_InviteSMS.Name = "inner_InviteSMS"
        Me.inner_InviteSMS.Size = New System.Drawing.Size(830, 660)
        Me.inner_InviteSMS.TabIndex = 0
        'btnSendInviteSMS
        Me.btnSendInviteSMS.Location = New System.Drawing.Point(264, 8)
        Me.btnSendInviteSMS.Name = "btnSendInviteSMS"
        Me.btnSendInviteSMS.Size = New System.Drawing.Size(159, 54)
        Me.btnSendInviteSMS.TabIndex = 0
        Me.btnSendInviteSMS.Text = "Send Invite SMS"
        Me.btnSendInviteSMS.UseVisualStyleBackColor = True
        'btnCancelInviteSMS
        Me.btnCancelInviteSMS.Location = New System.Drawing.Point(431, 8)
        Me.btnCancelInviteSMS.Name = "btnCancelInviteSMS"
        Me.btnCancelInviteSMS.Size = New System.Drawing.Size(177, 54)
        Me.btnCancelInviteSMS.TabIndex = 1
        Me.btnCancelInviteSMS.Text = "Cancel Invite SMS"
        Me.btnCancelInviteSMS.UseVisualStyleBackColor = True
        'btn_Invite_Clear
        Me.btn_Invite_Clear.Location = New System.Drawing.Point(102, 292)
        Me.btn_Invite_Clear.Name = "btn_Invite_Clear"
        Me.btn_Invite_Clear.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_Clear.TabIndex = 2
        Me.btn_Invite_Clear.Text = "Clear"
        Me.btn_Invite_Clear.UseVisualStyleBackColor = True
        'lblInviteError
        Me.lblInviteError.Location = New System.Drawing.Point(8, 8)
        Me.lblInviteError.Name = "lblInviteError"
        Me.lblInviteError.Size = New System.Drawing.Size(120, 24)
        Me.lblInviteError.TabIndex = 3
        'lblInviteNumber
        Me.lblInviteNumber.Location = New System.Drawing.Point(136, 8)
        Me.lblInviteNumber.Name = "lblInviteNumber"
        Me.lblInviteNumber.Size = New System.Drawing.Size(120, 24)
        Me.lblInviteNumber.TabIndex = 4
        'btn_Invite_7
        Me.btn_Invite_7.Location = New System.Drawing.Point(8, 70)
        Me.btn_Invite_7.Name = "btn_Invite_7"
        Me.btn_Invite_7.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_7.TabIndex = 5
        Me.btn_Invite_7.Text = "7"
        Me.btn_Invite_7.UseVisualStyleBackColor = True
        'btn_Invite_8
        Me.btn_Invite_8.Location = New System.Drawing.Point(102, 70)
        Me.btn_Invite_8.Name = "btn_Invite_8"
        Me.btn_Invite_8.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_8.TabIndex = 6
        Me.btn_Invite_8.Text = "8"
        Me.btn_Invite_8.UseVisualStyleBackColor = True
        'btn_Invite_9
        Me.btn_Invite_9.Location = New System.Drawing.Point(196, 70)
        Me.btn_Invite_9.Name = "btn_Invite_9"
        Me.btn_Invite_9.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_9.TabIndex = 7
        Me.btn_Invite_9.Text = "9"
        Me.btn_Invite_9.UseVisualStyleBackColor = True
        'btn_Invite_4
        Me.btn_Invite_4.Location = New System.Drawing.Point(8, 144)
        Me.btn_Invite_4.Name = "btn_Invite_4"
        Me.btn_Invite_4.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_4.TabIndex = 8
        Me.btn_Invite_4.Text = "4"
        Me.btn_Invite_4.UseVisualStyleBackColor = True
        'btn_Invite_5
        Me.btn_Invite_5.Location = New System.Drawing.Point(102, 144)
        Me.btn_Invite_5.Name = "btn_Invite_5"
        Me.btn_Invite_5.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_5.TabIndex = 9
        Me.btn_Invite_5.Text = "5"
        Me.btn_Invite_5.UseVisualStyleBackColor = True
        'btn_Invite_6
        Me.btn_Invite_6.Location = New System.Drawing.Point(196, 144)
        Me.btn_Invite_6.Name = "btn_Invite_6"
        Me.btn_Invite_6.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_6.TabIndex = 10
        Me.btn_Invite_6.Text = "6"
        Me.btn_Invite_6.UseVisualStyleBackColor = True
        'btn_Invite_1
        Me.btn_Invite_1.Location = New System.Drawing.Point(8, 218)
        Me.btn_Invite_1.Name = "btn_Invite_1"
        Me.btn_Invite_1.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_1.TabIndex = 11
        Me.btn_Invite_1.Text = "1"
        Me.btn_Invite_1.UseVisualStyleBackColor = True
        'btn_Invite_2
        Me.btn_Invite_2.Location = New System.Drawing.Point(102, 218)
        Me.btn_Invite_2.Name = "btn_Invite_2"
        Me.btn_Invite_2.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_2.TabIndex = 12
        Me.btn_Invite_2.Text = "2"
        Me.btn_Invite_2.UseVisualStyleBackColor = True
        'btn_Invite_3
        Me.btn_Invite_3.Location = New System.Drawing.Point(196, 218)
        Me.btn_Invite_3.Name = "btn_Invite_3"
        Me.btn_Invite_3.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_3.TabIndex = 13
        Me.btn_Invite_3.Text = "3"
        Me.btn_Invite_3.UseVisualStyleBackColor = True
        'btn_Invite_0
        Me.btn_Invite_0.Location = New System.Drawing.Point(8, 292)
        Me.btn_Invite_0.Name = "btn_Invite_0"
        Me.btn_Invite_0.Size = New System.Drawing.Size(90, 70)
        Me.btn_Invite_0.TabIndex = 14
        Me.btn_Invite_0.Text = "0"
        Me.btn_Invite_0.UseVisualStyleBackColor = True
        'xPanel_Change
        Me.xPanel_Change.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Change.Controls.Add(Me.lblChange)
        Me.xPanel_Change.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Change.Name = "xPanel_Change"
        Me.xPanel_Change.Size = New System.Drawing.Size(470, 220)
        Me.xPanel_Change.TabIndex = 23
        'lblChange
        Me.lblChange.Location = New System.Drawing.Point(8, 8)
        Me.lblChange.Name = "lblChange"
        Me.lblChange.Size = New System.Drawing.Size(120, 24)
        Me.lblChange.TabIndex = 0
        'xPanel_popup
        Me.xPanel_popup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_popup.Controls.Add(Me.inner_Popup)
        Me.xPanel_popup.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_popup.Name = "xPanel_popup"
        Me.xPanel_popup.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_popup.TabIndex = 24
        'inner_Popup
        Me.inner_Popup.Controls.Add(Me.btnPopupBack)
        Me.inner_Popup.Controls.Add(Me.btnSkip)
        Me.inner_Popup.Controls.Add(Me.btnSkipAll)
        Me.inner_Popup.Controls.Add(Me.btnRestart)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_1)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_2)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_35)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_3)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_34)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_4)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_33)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_5)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_32)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_6)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_31)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_7)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_30)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_8)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_29)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_9)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_28)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_10)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_27)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_11)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_26)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_12)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_25)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_13)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_24)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_14)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_23)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_15)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_22)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_16)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_21)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_17)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_20)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_18)
        Me.inner_Popup.Controls.Add(Me.x_btn_pro_19)
        Me.inner_Popup.Location = New System.Drawing.Point(0, 0)
        Me.inner_Popup.Name = "inner_Popup"
        Me.inner_Popup.Size = New System.Drawing.Size(830, 660)
        Me.inner_Popup.TabIndex = 0
        'btnPopupBack
        Me.btnPopupBack.Location = New System.Drawing.Point(8, 8)
        Me.btnPopupBack.Name = "btnPopupBack"
        Me.btnPopupBack.Size = New System.Drawing.Size(114, 54)
        Me.btnPopupBack.TabIndex = 0
        Me.btnPopupBack.Text = "Popup Back"
        Me.btnPopupBack.UseVisualStyleBackColor = True
        'btnSkip
        Me.btnSkip.Location = New System.Drawing.Point(8, 72)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(114, 54)
        Me.btnSkip.TabIndex = 0
        Me.btnSkip.Text = "Skip"
        Me.btnSkip.UseVisualStyleBackColor = True
        'btnSkipAll
        Me.btnSkipAll.Location = New System.Drawing.Point(8, 136)
        Me.btnSkipAll.Name = "btnSkipAll"
        Me.btnSkipAll.Size = New System.Drawing.Size(114, 54)
        Me.btnSkipAll.TabIndex = 0
        Me.btnSkipAll.Text = "Skip All"
        Me.btnSkipAll.UseVisualStyleBackColor = True
        'btnRestart
        Me.btnRestart.Location = New System.Drawing.Point(8, 200)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(114, 54)
        Me.btnRestart.TabIndex = 0
        Me.btnRestart.Text = "Restart"
        Me.btnRestart.UseVisualStyleBackColor = True
        'x_btn_pro_1
        Me.x_btn_pro_1.Location = New System.Drawing.Point(130, 8)
        Me.x_btn_pro_1.Name = "x_btn_pro_1"
        Me.x_btn_pro_1.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_1.TabIndex = 1
        Me.x_btn_pro_1.UseVisualStyleBackColor = True
        'x_btn_pro_2
        Me.x_btn_pro_2.Location = New System.Drawing.Point(244, 8)
        Me.x_btn_pro_2.Name = "x_btn_pro_2"
        Me.x_btn_pro_2.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_2.TabIndex = 2
        Me.x_btn_pro_2.UseVisualStyleBackColor = True
        'x_btn_pro_35
        Me.x_btn_pro_35.Location = New System.Drawing.Point(586, 392)
        Me.x_btn_pro_35.Name = "x_btn_pro_35"
        Me.x_btn_pro_35.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_35.TabIndex = 3
        Me.x_btn_pro_35.UseVisualStyleBackColor = True
        'x_btn_pro_3
        Me.x_btn_pro_3.Location = New System.Drawing.Point(358, 8)
        Me.x_btn_pro_3.Name = "x_btn_pro_3"
        Me.x_btn_pro_3.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_3.TabIndex = 4
        Me.x_btn_pro_3.UseVisualStyleBackColor = True
        'x_btn_pro_34
        Me.x_btn_pro_34.Location = New System.Drawing.Point(472, 392)
        Me.x_btn_pro_34.Name = "x_btn_pro_34"
        Me.x_btn_pro_34.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_34.TabIndex = 5
        Me.x_btn_pro_34.UseVisualStyleBackColor = True
        'x_btn_pro_4
        Me.x_btn_pro_4.Location = New System.Drawing.Point(472, 8)
        Me.x_btn_pro_4.Name = "x_btn_pro_4"
        Me.x_btn_pro_4.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_4.TabIndex = 6
        Me.x_btn_pro_4.UseVisualStyleBackColor = True
        'x_btn_pro_33
        Me.x_btn_pro_33.Location = New System.Drawing.Point(358, 392)
        Me.x_btn_pro_33.Name = "x_btn_pro_33"
        Me.x_btn_pro_33.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_33.TabIndex = 7
        Me.x_btn_pro_33.UseVisualStyleBackColor = True
        'x_btn_pro_5
        Me.x_btn_pro_5.Location = New System.Drawing.Point(586, 8)
        Me.x_btn_pro_5.Name = "x_btn_pro_5"
        Me.x_btn_pro_5.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_5.TabIndex = 8
        Me.x_btn_pro_5.UseVisualStyleBackColor = True
        'x_btn_pro_32
        Me.x_btn_pro_32.Location = New System.Drawing.Point(244, 392)
        Me.x_btn_pro_32.Name = "x_btn_pro_32"
        Me.x_btn_pro_32.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_32.TabIndex = 9
        Me.x_btn_pro_32.UseVisualStyleBackColor = True
        'x_btn_pro_6
        Me.x_btn_pro_6.Location = New System.Drawing.Point(130, 72)
        Me.x_btn_pro_6.Name = "x_btn_pro_6"
        Me.x_btn_pro_6.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_6.TabIndex = 10
        Me.x_btn_pro_6.UseVisualStyleBackColor = True
        'x_btn_pro_31
        Me.x_btn_pro_31.Location = New System.Drawing.Point(130, 392)
        Me.x_btn_pro_31.Name = "x_btn_pro_31"
        Me.x_btn_pro_31.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_31.TabIndex = 11
        Me.x_btn_pro_31.UseVisualStyleBackColor = True
        'x_btn_pro_7
        Me.x_btn_pro_7.Location = New System.Drawing.Point(244, 72)
        Me.x_btn_pro_7.Name = "x_btn_pro_7"
        Me.x_btn_pro_7.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_7.TabIndex = 12
        Me.x_btn_pro_7.UseVisualStyleBackColor = True
        'x_btn_pro_30
        Me.x_btn_pro_30.Location = New System.Drawing.Point(586, 328)
        Me.x_btn_pro_30.Name = "x_btn_pro_30"
        Me.x_btn_pro_30.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_30.TabIndex = 13
        Me.x_btn_pro_30.UseVisualStyleBackColor = True
        'x_btn_pro_8
        Me.x_btn_pro_8.Location = New System.Drawing.Point(358, 72)
        Me.x_btn_pro_8.Name = "x_btn_pro_8"
        Me.x_btn_pro_8.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_8.TabIndex = 14
        Me.x_btn_pro_8.UseVisualStyleBackColor = True
        'x_btn_pro_29
        Me.x_btn_pro_29.Location = New System.Drawing.Point(472, 328)
        Me.x_btn_pro_29.Name = "x_btn_pro_29"
        Me.x_btn_pro_29.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_29.TabIndex = 15
        Me.x_btn_pro_29.UseVisualStyleBackColor = True
        'x_btn_pro_9
        Me.x_btn_pro_9.Location = New System.Drawing.Point(472, 72)
        Me.x_btn_pro_9.Name = "x_btn_pro_9"
        Me.x_btn_pro_9.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_9.TabIndex = 16
        Me.x_btn_pro_9.UseVisualStyleBackColor = True
        'x_btn_pro_28
        Me.x_btn_pro_28.Location = New System.Drawing.Point(358, 328)
        Me.x_btn_pro_28.Name = "x_btn_pro_28"
        Me.x_btn_pro_28.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_28.TabIndex = 17
        Me.x_btn_pro_28.UseVisualStyleBackColor = True
        'x_btn_pro_10
        Me.x_btn_pro_10.Location = New System.Drawing.Point(586, 72)
        Me.x_btn_pro_10.Name = "x_btn_pro_10"
        Me.x_btn_pro_10.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_10.TabIndex = 18
        Me.x_btn_pro_10.UseVisualStyleBackColor = True
        'x_btn_pro_27
        Me.x_btn_pro_27.Location = New System.Drawing.Point(244, 328)
        Me.x_btn_pro_27.Name = "x_btn_pro_27"
        Me.x_btn_pro_27.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_27.TabIndex = 19
        Me.x_btn_pro_27.UseVisualStyleBackColor = True
        'x_btn_pro_11
        Me.x_btn_pro_11.Location = New System.Drawing.Point(130, 136)
        Me.x_btn_pro_11.Name = "x_btn_pro_11"
        Me.x_btn_pro_11.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_11.TabIndex = 20
        Me.x_btn_pro_11.UseVisualStyleBackColor = True
        'x_btn_pro_26
        Me.x_btn_pro_26.Location = New System.Drawing.Point(130, 328)
        Me.x_btn_pro_26.Name = "x_btn_pro_26"
        Me.x_btn_pro_26.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_26.TabIndex = 21
        Me.x_btn_pro_26.UseVisualStyleBackColor = True
        'x_btn_pro_12
        Me.x_btn_pro_12.Location = New System.Drawing.Point(244, 136)
        Me.x_btn_pro_12.Name = "x_btn_pro_12"
        Me.x_btn_pro_12.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_12.TabIndex = 22
        Me.x_btn_pro_12.UseVisualStyleBackColor = True
        'x_btn_pro_25
        Me.x_btn_pro_25.Location = New System.Drawing.Point(586, 264)
        Me.x_btn_pro_25.Name = "x_btn_pro_25"
        Me.x_btn_pro_25.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_25.TabIndex = 23
        Me.x_btn_pro_25.UseVisualStyleBackColor = True
        'x_btn_pro_13
        Me.x_btn_pro_13.Location = New System.Drawing.Point(358, 136)
        Me.x_btn_pro_13.Name = "x_btn_pro_13"
        Me.x_btn_pro_13.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_13.TabIndex = 24
        Me.x_btn_pro_13.UseVisualStyleBackColor = True
        'x_btn_pro_24
        Me.x_btn_pro_24.Location = New System.Drawing.Point(472, 264)
        Me.x_btn_pro_24.Name = "x_btn_pro_24"
        Me.x_btn_pro_24.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_24.TabIndex = 25
        Me.x_btn_pro_24.UseVisualStyleBackColor = True
        'x_btn_pro_14
        Me.x_btn_pro_14.Location = New System.Drawing.Point(472, 136)
        Me.x_btn_pro_14.Name = "x_btn_pro_14"
        Me.x_btn_pro_14.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_14.TabIndex = 26
        Me.x_btn_pro_14.UseVisualStyleBackColor = True
        'x_btn_pro_23
        Me.x_btn_pro_23.Location = New System.Drawing.Point(358, 264)
        Me.x_btn_pro_23.Name = "x_btn_pro_23"
        Me.x_btn_pro_23.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_23.TabIndex = 27
        Me.x_btn_pro_23.UseVisualStyleBackColor = True
        'x_btn_pro_15
        Me.x_btn_pro_15.Location = New System.Drawing.Point(586, 136)
        Me.x_btn_pro_15.Name = "x_btn_pro_15"
        Me.x_btn_pro_15.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_15.TabIndex = 28
        Me.x_btn_pro_15.UseVisualStyleBackColor = True
        'x_btn_pro_22
        Me.x_btn_pro_22.Location = New System.Drawing.Point(244, 264)
        Me.x_btn_pro_22.Name = "x_btn_pro_22"
        Me.x_btn_pro_22.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_22.TabIndex = 29
        Me.x_btn_pro_22.UseVisualStyleBackColor = True
        'x_btn_pro_16
        Me.x_btn_pro_16.Location = New System.Drawing.Point(130, 200)
        Me.x_btn_pro_16.Name = "x_btn_pro_16"
        Me.x_btn_pro_16.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_16.TabIndex = 30
        Me.x_btn_pro_16.UseVisualStyleBackColor = True
        'x_btn_pro_21
        Me.x_btn_pro_21.Location = New System.Drawing.Point(130, 264)
        Me.x_btn_pro_21.Name = "x_btn_pro_21"
        Me.x_btn_pro_21.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_21.TabIndex = 31
        Me.x_btn_pro_21.UseVisualStyleBackColor = True
        'x_btn_pro_17
        Me.x_btn_pro_17.Location = New System.Drawing.Point(244, 200)
        Me.x_btn_pro_17.Name = "x_btn_pro_17"
        Me.x_btn_pro_17.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_17.TabIndex = 32
        Me.x_btn_pro_17.UseVisualStyleBackColor = True
        'x_btn_pro_20
        Me.x_btn_pro_20.Location = New System.Drawing.Point(586, 200)
        Me.x_btn_pro_20.Name = "x_btn_pro_20"
        Me.x_btn_pro_20.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_20.TabIndex = 33
        Me.x_btn_pro_20.UseVisualStyleBackColor = True
        'x_btn_pro_18
        Me.x_btn_pro_18.Location = New System.Drawing.Point(358, 200)
        Me.x_btn_pro_18.Name = "x_btn_pro_18"
        Me.x_btn_pro_18.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_18.TabIndex = 34
        Me.x_btn_pro_18.UseVisualStyleBackColor = True
        'x_btn_pro_19
        Me.x_btn_pro_19.Location = New System.Drawing.Point(472, 200)
        Me.x_btn_pro_19.Name = "x_btn_pro_19"
        Me.x_btn_pro_19.Size = New System.Drawing.Size(110, 60)
        Me.x_btn_pro_19.TabIndex = 35
        Me.x_btn_pro_19.UseVisualStyleBackColor = True
        'xPanel_Customize
        Me.xPanel_Customize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Customize.Controls.Add(Me.inner_Customize)
        Me.xPanel_Customize.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Customize.Name = "xPanel_Customize"
        Me.xPanel_Customize.Size = New System.Drawing.Size(830, 660)
        Me.xPanel_Customize.TabIndex = 25
        'inner_Customize
        Me.inner_Customize.Controls.Add(Me.btn_P2)
        Me.inner_Customize.Controls.Add(Me.btn_P1)
        Me.inner_Customize.Controls.Add(Me.customize_btn_7)
        Me.inner_Customize.Controls.Add(Me.customize_btn_8)
        Me.inner_Customize.Controls.Add(Me.customize_btn_9)
        Me.inner_Customize.Controls.Add(Me.customize_btn_4)
        Me.inner_Customize.Controls.Add(Me.customize_btn_5)
        Me.inner_Customize.Controls.Add(Me.customize_btn_6)
        Me.inner_Customize.Controls.Add(Me.customize_btn_1)
        Me.inner_Customize.Controls.Add(Me.customize_btn_2)
        Me.inner_Customize.Controls.Add(Me.customize_btn_3)
        Me.inner_Customize.Controls.Add(Me.customize_btnMinus)
        Me.inner_Customize.Controls.Add(Me.customize_btnPlus)
        Me.inner_Customize.Controls.Add(Me.customize_btnDelete)
        Me.inner_Customize.Controls.Add(Me.t_qty)
        Me.inner_Customize.Controls.Add(Me.customize_t_sellingPrice)
        Me.inner_Customize.Controls.Add(Me.customize_btnCancel)
        Me.inner_Customize.Controls.Add(Me.customize_btnOK)
        Me.inner_Customize.Controls.Add(Me.customize_Button1)
        Me.inner_Customize.Controls.Add(Me.customize_Button31)
        Me.inner_Customize.Controls.Add(Me.customize_Button32)
        Me.inner_Customize.Controls.Add(Me.customize_Button33)
        Me.inner_Customize.Controls.Add(Me.customize_Button34)
        Me.inner_Customize.Controls.Add(Me.customize_Button35)
        Me.inner_Customize.Controls.Add(Me.customize_Button36)
        Me.inner_Customize.Controls.Add(Me.customize_Button37)
        Me.inner_Customize.Controls.Add(Me.customize_Button38)
        Me.inner_Customize.Controls.Add(Me.customize_Button39)
        Me.inner_Customize.Controls.Add(Me.customize_Button28)
        Me.inner_Customize.Controls.Add(Me.customize_Button27)
        Me.inner_Customize.Controls.Add(Me.customize_Button25)
        Me.inner_Customize.Controls.Add(Me.customize_Button13)
        Me.inner_Customize.Controls.Add(Me.customize_Button26)
        Me.inner_Customize.Controls.Add(Me.customize_Button12)
        Me.inner_Customize.Controls.Add(Me.customize_Button3)
        Me.inner_Customize.Controls.Add(Me.customize_Button14)
        Me.inner_Customize.Controls.Add(Me.customize_Button17)
        Me.inner_Customize.Controls.Add(Me.customize_Button11)
        Me.inner_Customize.Controls.Add(Me.customize_Button4)
        Me.inner_Customize.Controls.Add(Me.customize_Button15)
        Me.inner_Customize.Controls.Add(Me.customize_Button18)
        Me.inner_Customize.Controls.Add(Me.customize_Button10)
        Me.inner_Customize.Controls.Add(Me.customize_Button5)
        Me.inner_Customize.Controls.Add(Me.customize_Button16)
        Me.inner_Customize.Controls.Add(Me.customize_Button19)
        Me.inner_Customize.Controls.Add(Me.customize_Button9)
        Me.inner_Customize.Controls.Add(Me.customize_Button6)
        Me.inner_Customize.Controls.Add(Me.customize_Button24)
        Me.inner_Customize.Controls.Add(Me.customize_Button20)
        Me.inner_Customize.Controls.Add(Me.customize_Button8)
        Me.inner_Customize.Controls.Add(Me.customize_Button7)
        Me.inner_Customize.Controls.Add(Me.customize_Button23)
        Me.inner_Customize.Controls.Add(Me.customize_Button21)
        Me.inner_Customize.Controls.Add(Me.customize_Button22)
        Me.inner_Customize.Controls.Add(Me.customize_Button40)
        Me.inner_Customize.Controls.Add(Me.customize_Button41)
        Me.inner_Customize.Controls.Add(Me.Button2)
        Me.inner_Customize.Controls.Add(Me.customize_t_product)
        Me.inner_Customize.Controls.Add(Me.customize_btn_decimal)
        Me.inner_Customize.Controls.Add(Me.Button43)
        Me.inner_Customize.Controls.Add(Me.t_old_description)
        Me.inner_Customize.Controls.Add(Me.btn_P12)
        Me.inner_Customize.Controls.Add(Me.btn_P11)
        Me.inner_Customize.Controls.Add(Me.btn_P10)
        Me.inner_Customize.Controls.Add(Me.btn_P9)
        Me.inner_Customize.Controls.Add(Me.btn_P8)
        Me.inner_Customize.Controls.Add(Me.btn_P7)
        Me.inner_Customize.Controls.Add(Me.btn_P6)
        Me.inner_Customize.Controls.Add(Me.btn_P5)
        Me.inner_Customize.Controls.Add(Me.btn_P4)
        Me.inner_Customize.Controls.Add(Me.btn_P3)
        Me.inner_Customize.Controls.Add(Me.btn_P20)
        Me.inner_Customize.Controls.Add(Me.btn_P19)
        Me.inner_Customize.Controls.Add(Me.btn_P18)
        Me.inner_Customize.Controls.Add(Me.btn_P17)
        Me.inner_Customize.Controls.Add(Me.btn_P16)
        Me.inner_Customize.Controls.Add(Me.btn_P15)
        Me.inner_Customize.Controls.Add(Me.btn_P14)
        Me.inner_Customize.Controls.Add(Me.btn_P13)
        Me.inner_Customize.Controls.Add(Me.btnFree)
        Me.inner_Customize.Controls.Add(Me.lnkLong)
        Me.inner_Customize.Location = New System.Drawing.Point(0, 0)
        Me.inner_Customize.Name = "inner_Customize"
        Me.inner_Customize.Size = New System.Drawing.Size(830, 660)
        Me.inner_Customize.TabIndex = 0
        'btn_P2
        Me.btn_P2.Location = New System.Drawing.Point(108, 72)
        Me.btn_P2.Name = "btn_P2"
        Me.btn_P2.Size = New System.Drawing.Size(96, 50)
        Me.btn_P2.TabIndex = 0
        Me.btn_P2.Text = "P2"
        Me.btn_P2.UseVisualStyleBackColor = True
        'btn_P1
        Me.btn_P1.Location = New System.Drawing.Point(8, 72)
        Me.btn_P1.Name = "btn_P1"
        Me.btn_P1.Size = New System.Drawing.Size(96, 50)
        Me.btn_P1.TabIndex = 1
        Me.btn_P1.Text = "P1"
        Me.btn_P1.UseVisualStyleBackColor = True
        'customize_btn_7
        Me.customize_btn_7.Location = New System.Drawing.Point(516, 72)
        Me.customize_btn_7.Name = "customize_btn_7"
        Me.customize_btn_7.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_7.TabIndex = 2
        Me.customize_btn_7.Text = "7"
        Me.customize_btn_7.UseVisualStyleBackColor = True
        'customize_btn_8
        Me.customize_btn_8.Location = New System.Drawing.Point(590, 72)
        Me.customize_btn_8.Name = "customize_btn_8"
        Me.customize_btn_8.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_8.TabIndex = 3
        Me.customize_btn_8.Text = "8"
        Me.customize_btn_8.UseVisualStyleBackColor = True
        'customize_btn_9
        Me.customize_btn_9.Location = New System.Drawing.Point(664, 72)
        Me.customize_btn_9.Name = "customize_btn_9"
        Me.customize_btn_9.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_9.TabIndex = 4
        Me.customize_btn_9.Text = "9"
        Me.customize_btn_9.UseVisualStyleBackColor = True
        'customize_btn_4
        Me.customize_btn_4.Location = New System.Drawing.Point(516, 126)
        Me.customize_btn_4.Name = "customize_btn_4"
        Me.customize_btn_4.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_4.TabIndex = 5
        Me.customize_btn_4.Text = "4"
        Me.customize_btn_4.UseVisualStyleBackColor = True
        'customize_btn_5
        Me.customize_btn_5.Location = New System.Drawing.Point(590, 126)
        Me.customize_btn_5.Name = "customize_btn_5"
        Me.customize_btn_5.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_5.TabIndex = 6
        Me.customize_btn_5.Text = "5"
        Me.customize_btn_5.UseVisualStyleBackColor = True
        'customize_btn_6
        Me.customize_btn_6.Location = New System.Drawing.Point(664, 126)
        Me.customize_btn_6.Name = "customize_btn_6"
        Me.customize_btn_6.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_6.TabIndex = 7
        Me.customize_btn_6.Text = "6"
        Me.customize_btn_6.UseVisualStyleBackColor = True
        'customize_btn_1
        Me.customize_btn_1.Location = New System.Drawing.Point(516, 180)
        Me.customize_btn_1.Name = "customize_btn_1"
        Me.customize_btn_1.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_1.TabIndex = 8
        Me.customize_btn_1.Text = "1"
        Me.customize_btn_1.UseVisualStyleBackColor = True
        'customize_btn_2
        Me.customize_btn_2.Location = New System.Drawing.Point(590, 180)
        Me.customize_btn_2.Name = "customize_btn_2"
        Me.customize_btn_2.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_2.TabIndex = 9
        Me.customize_btn_2.Text = "2"
        Me.customize_btn_2.UseVisualStyleBackColor = True
        'customize_btn_3
        Me.customize_btn_3.Location = New System.Drawing.Point(664, 180)
        Me.customize_btn_3.Name = "customize_btn_3"
        Me.customize_btn_3.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_3.TabIndex = 10
        Me.customize_btn_3.Text = "3"
        Me.customize_btn_3.UseVisualStyleBackColor = True
        'customize_btnMinus
        Me.customize_btnMinus.Location = New System.Drawing.Point(740, 126)
        Me.customize_btnMinus.Name = "customize_btnMinus"
        Me.customize_btnMinus.Size = New System.Drawing.Size(80, 50)
        Me.customize_btnMinus.TabIndex = 11
        Me.customize_btnMinus.Text = "Minus"
        Me.customize_btnMinus.UseVisualStyleBackColor = True
        'customize_btnPlus
        Me.customize_btnPlus.Location = New System.Drawing.Point(740, 72)
        Me.customize_btnPlus.Name = "customize_btnPlus"
        Me.customize_btnPlus.Size = New System.Drawing.Size(80, 50)
        Me.customize_btnPlus.TabIndex = 12
        Me.customize_btnPlus.Text = "Plus"
        Me.customize_btnPlus.UseVisualStyleBackColor = True
        'customize_btnDelete
        Me.customize_btnDelete.Location = New System.Drawing.Point(740, 180)
        Me.customize_btnDelete.Name = "customize_btnDelete"
        Me.customize_btnDelete.Size = New System.Drawing.Size(80, 50)
        Me.customize_btnDelete.TabIndex = 13
        Me.customize_btnDelete.Text = "Delete"
        Me.customize_btnDelete.UseVisualStyleBackColor = True
        't_qty
        Me.t_qty.Location = New System.Drawing.Point(594, 8)
        Me.t_qty.Name = "t_qty"
        Me.t_qty.Size = New System.Drawing.Size(80, 26)
        Me.t_qty.TabIndex = 14
        'customize_t_sellingPrice
        Me.customize_t_sellingPrice.Location = New System.Drawing.Point(436, 8)
        Me.customize_t_sellingPrice.Name = "customize_t_sellingPrice"
        Me.customize_t_sellingPrice.Size = New System.Drawing.Size(150, 26)
        Me.customize_t_sellingPrice.TabIndex = 15
        'customize_btnCancel
        Me.customize_btnCancel.Location = New System.Drawing.Point(8, 580)
        Me.customize_btnCancel.Name = "customize_btnCancel"
        Me.customize_btnCancel.Size = New System.Drawing.Size(160, 60)
        Me.customize_btnCancel.TabIndex = 16
        Me.customize_btnCancel.Text = "Cancel"
        Me.customize_btnCancel.UseVisualStyleBackColor = True
        'customize_btnOK
        'btnFree
        Me.btnFree.Location = New System.Drawing.Point(336, 580)
        Me.btnFree.Name = "btnFree"
        Me.btnFree.Size = New System.Drawing.Size(160, 60)
        Me.btnFree.Text = "Free"
        Me.btnFree.UseVisualStyleBackColor = True
        'lnkLong
        Me.lnkLong.Location = New System.Drawing.Point(684, 12)
        Me.lnkLong.Name = "lnkLong"
        Me.lnkLong.Size = New System.Drawing.Size(140, 20)
        Me.lnkLong.Text = "Long description"
        Me.customize_btnOK.Location = New System.Drawing.Point(172, 580)
        Me.customize_btnOK.Name = "customize_btnOK"
        Me.customize_btnOK.Size = New System.Drawing.Size(160, 60)
        Me.customize_btnOK.TabIndex = 17
        Me.customize_btnOK.Text = "OK"
        Me.customize_btnOK.UseVisualStyleBackColor = True
        'customize_Button1
        Me.customize_Button1.Location = New System.Drawing.Point(8, 300)
        Me.customize_Button1.Name = "customize_Button1"
        Me.customize_Button1.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button1.TabIndex = 18
        Me.customize_Button1.Text = "1"
        Me.customize_Button1.UseVisualStyleBackColor = True
        'customize_Button31
        Me.customize_Button31.Location = New System.Drawing.Point(582, 412)
        Me.customize_Button31.Name = "customize_Button31"
        Me.customize_Button31.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button31.TabIndex = 19
        Me.customize_Button31.Text = "K"
        Me.customize_Button31.UseVisualStyleBackColor = True
        'customize_Button32
        Me.customize_Button32.Location = New System.Drawing.Point(664, 412)
        Me.customize_Button32.Name = "customize_Button32"
        Me.customize_Button32.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button32.TabIndex = 20
        Me.customize_Button32.Text = "L"
        Me.customize_Button32.UseVisualStyleBackColor = True
        'customize_Button33
        Me.customize_Button33.Location = New System.Drawing.Point(746, 412)
        Me.customize_Button33.Name = "customize_Button33"
        Me.customize_Button33.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button33.TabIndex = 21
        Me.customize_Button33.Text = "Z"
        Me.customize_Button33.UseVisualStyleBackColor = True
        'customize_Button34
        Me.customize_Button34.Location = New System.Drawing.Point(8, 468)
        Me.customize_Button34.Name = "customize_Button34"
        Me.customize_Button34.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button34.TabIndex = 22
        Me.customize_Button34.Text = "X"
        Me.customize_Button34.UseVisualStyleBackColor = True
        'customize_Button35
        Me.customize_Button35.Location = New System.Drawing.Point(90, 468)
        Me.customize_Button35.Name = "customize_Button35"
        Me.customize_Button35.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button35.TabIndex = 23
        Me.customize_Button35.Text = "C"
        Me.customize_Button35.UseVisualStyleBackColor = True
        'customize_Button36
        Me.customize_Button36.Location = New System.Drawing.Point(172, 468)
        Me.customize_Button36.Name = "customize_Button36"
        Me.customize_Button36.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button36.TabIndex = 24
        Me.customize_Button36.Text = "V"
        Me.customize_Button36.UseVisualStyleBackColor = True
        'customize_Button37
        Me.customize_Button37.Location = New System.Drawing.Point(254, 468)
        Me.customize_Button37.Name = "customize_Button37"
        Me.customize_Button37.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button37.TabIndex = 25
        Me.customize_Button37.Text = "B"
        Me.customize_Button37.UseVisualStyleBackColor = True
        'customize_Button38
        Me.customize_Button38.Location = New System.Drawing.Point(336, 468)
        Me.customize_Button38.Name = "customize_Button38"
        Me.customize_Button38.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button38.TabIndex = 26
        Me.customize_Button38.Text = "N"
        Me.customize_Button38.UseVisualStyleBackColor = True
        'customize_Button39
        Me.customize_Button39.Location = New System.Drawing.Point(418, 468)
        Me.customize_Button39.Name = "customize_Button39"
        Me.customize_Button39.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button39.TabIndex = 27
        Me.customize_Button39.Text = "M"
        Me.customize_Button39.UseVisualStyleBackColor = True
        'customize_Button28
        Me.customize_Button28.Location = New System.Drawing.Point(500, 412)
        Me.customize_Button28.Name = "customize_Button28"
        Me.customize_Button28.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button28.TabIndex = 28
        Me.customize_Button28.Text = "J"
        Me.customize_Button28.UseVisualStyleBackColor = True
        'customize_Button27
        Me.customize_Button27.Location = New System.Drawing.Point(418, 412)
        Me.customize_Button27.Name = "customize_Button27"
        Me.customize_Button27.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button27.TabIndex = 29
        Me.customize_Button27.Text = "H"
        Me.customize_Button27.UseVisualStyleBackColor = True
        'customize_Button25
        Me.customize_Button25.Location = New System.Drawing.Point(254, 412)
        Me.customize_Button25.Name = "customize_Button25"
        Me.customize_Button25.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button25.TabIndex = 30
        Me.customize_Button25.Text = "F"
        Me.customize_Button25.UseVisualStyleBackColor = True
        'customize_Button13
        Me.customize_Button13.Location = New System.Drawing.Point(90, 356)
        Me.customize_Button13.Name = "customize_Button13"
        Me.customize_Button13.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button13.TabIndex = 31
        Me.customize_Button13.Text = "W"
        Me.customize_Button13.UseVisualStyleBackColor = True
        'customize_Button26
        Me.customize_Button26.Location = New System.Drawing.Point(336, 412)
        Me.customize_Button26.Name = "customize_Button26"
        Me.customize_Button26.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button26.TabIndex = 32
        Me.customize_Button26.Text = "G"
        Me.customize_Button26.UseVisualStyleBackColor = True
        'customize_Button12
        Me.customize_Button12.Location = New System.Drawing.Point(8, 356)
        Me.customize_Button12.Name = "customize_Button12"
        Me.customize_Button12.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button12.TabIndex = 33
        Me.customize_Button12.Text = "Q"
        Me.customize_Button12.UseVisualStyleBackColor = True
        'customize_Button3
        Me.customize_Button3.Location = New System.Drawing.Point(90, 300)
        Me.customize_Button3.Name = "customize_Button3"
        Me.customize_Button3.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button3.TabIndex = 34
        Me.customize_Button3.Text = "2"
        Me.customize_Button3.UseVisualStyleBackColor = True
        'customize_Button14
        Me.customize_Button14.Location = New System.Drawing.Point(172, 356)
        Me.customize_Button14.Name = "customize_Button14"
        Me.customize_Button14.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button14.TabIndex = 35
        Me.customize_Button14.Text = "E"
        Me.customize_Button14.UseVisualStyleBackColor = True
        'customize_Button17
        Me.customize_Button17.Location = New System.Drawing.Point(418, 356)
        Me.customize_Button17.Name = "customize_Button17"
        Me.customize_Button17.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button17.TabIndex = 36
        Me.customize_Button17.Text = "Y"
        Me.customize_Button17.UseVisualStyleBackColor = True
        'customize_Button11
        Me.customize_Button11.Location = New System.Drawing.Point(746, 300)
        Me.customize_Button11.Name = "customize_Button11"
        Me.customize_Button11.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button11.TabIndex = 37
        Me.customize_Button11.Text = "0"
        Me.customize_Button11.UseVisualStyleBackColor = True
        'customize_Button4
        Me.customize_Button4.Location = New System.Drawing.Point(172, 300)
        Me.customize_Button4.Name = "customize_Button4"
        Me.customize_Button4.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button4.TabIndex = 38
        Me.customize_Button4.Text = "3"
        Me.customize_Button4.UseVisualStyleBackColor = True
        'customize_Button15
        Me.customize_Button15.Location = New System.Drawing.Point(254, 356)
        Me.customize_Button15.Name = "customize_Button15"
        Me.customize_Button15.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button15.TabIndex = 39
        Me.customize_Button15.Text = "R"
        Me.customize_Button15.UseVisualStyleBackColor = True
        'customize_Button18
        Me.customize_Button18.Location = New System.Drawing.Point(500, 356)
        Me.customize_Button18.Name = "customize_Button18"
        Me.customize_Button18.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button18.TabIndex = 40
        Me.customize_Button18.Text = "U"
        Me.customize_Button18.UseVisualStyleBackColor = True
        'customize_Button10
        Me.customize_Button10.Location = New System.Drawing.Point(664, 300)
        Me.customize_Button10.Name = "customize_Button10"
        Me.customize_Button10.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button10.TabIndex = 41
        Me.customize_Button10.Text = "9"
        Me.customize_Button10.UseVisualStyleBackColor = True
        'customize_Button5
        Me.customize_Button5.Location = New System.Drawing.Point(254, 300)
        Me.customize_Button5.Name = "customize_Button5"
        Me.customize_Button5.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button5.TabIndex = 42
        Me.customize_Button5.Text = "4"
        Me.customize_Button5.UseVisualStyleBackColor = True
        'customize_Button16
        Me.customize_Button16.Location = New System.Drawing.Point(336, 356)
        Me.customize_Button16.Name = "customize_Button16"
        Me.customize_Button16.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button16.TabIndex = 43
        Me.customize_Button16.Text = "T"
        Me.customize_Button16.UseVisualStyleBackColor = True
        'customize_Button19
        Me.customize_Button19.Location = New System.Drawing.Point(582, 356)
        Me.customize_Button19.Name = "customize_Button19"
        Me.customize_Button19.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button19.TabIndex = 44
        Me.customize_Button19.Text = "I"
        Me.customize_Button19.UseVisualStyleBackColor = True
        'customize_Button9
        Me.customize_Button9.Location = New System.Drawing.Point(582, 300)
        Me.customize_Button9.Name = "customize_Button9"
        Me.customize_Button9.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button9.TabIndex = 45
        Me.customize_Button9.Text = "8"
        Me.customize_Button9.UseVisualStyleBackColor = True
        'customize_Button6
        Me.customize_Button6.Location = New System.Drawing.Point(336, 300)
        Me.customize_Button6.Name = "customize_Button6"
        Me.customize_Button6.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button6.TabIndex = 46
        Me.customize_Button6.Text = "5"
        Me.customize_Button6.UseVisualStyleBackColor = True
        'customize_Button24
        Me.customize_Button24.Location = New System.Drawing.Point(172, 412)
        Me.customize_Button24.Name = "customize_Button24"
        Me.customize_Button24.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button24.TabIndex = 47
        Me.customize_Button24.Text = "D"
        Me.customize_Button24.UseVisualStyleBackColor = True
        'customize_Button20
        Me.customize_Button20.Location = New System.Drawing.Point(664, 356)
        Me.customize_Button20.Name = "customize_Button20"
        Me.customize_Button20.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button20.TabIndex = 48
        Me.customize_Button20.Text = "O"
        Me.customize_Button20.UseVisualStyleBackColor = True
        'customize_Button8
        Me.customize_Button8.Location = New System.Drawing.Point(500, 300)
        Me.customize_Button8.Name = "customize_Button8"
        Me.customize_Button8.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button8.TabIndex = 49
        Me.customize_Button8.Text = "7"
        Me.customize_Button8.UseVisualStyleBackColor = True
        'customize_Button7
        Me.customize_Button7.Location = New System.Drawing.Point(418, 300)
        Me.customize_Button7.Name = "customize_Button7"
        Me.customize_Button7.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button7.TabIndex = 50
        Me.customize_Button7.Text = "6"
        Me.customize_Button7.UseVisualStyleBackColor = True
        'customize_Button23
        Me.customize_Button23.Location = New System.Drawing.Point(90, 412)
        Me.customize_Button23.Name = "customize_Button23"
        Me.customize_Button23.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button23.TabIndex = 51
        Me.customize_Button23.Text = "S"
        Me.customize_Button23.UseVisualStyleBackColor = True
        'customize_Button21
        Me.customize_Button21.Location = New System.Drawing.Point(746, 356)
        Me.customize_Button21.Name = "customize_Button21"
        Me.customize_Button21.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button21.TabIndex = 52
        Me.customize_Button21.Text = "P"
        Me.customize_Button21.UseVisualStyleBackColor = True
        'customize_Button22
        Me.customize_Button22.Location = New System.Drawing.Point(8, 412)
        Me.customize_Button22.Name = "customize_Button22"
        Me.customize_Button22.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button22.TabIndex = 53
        Me.customize_Button22.Text = "A"
        Me.customize_Button22.UseVisualStyleBackColor = True
        'customize_Button40
        Me.customize_Button40.Location = New System.Drawing.Point(500, 468)
        Me.customize_Button40.Name = "customize_Button40"
        Me.customize_Button40.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button40.TabIndex = 54
        Me.customize_Button40.Text = "SPACE"
        Me.customize_Button40.UseVisualStyleBackColor = True
        'customize_Button41
        Me.customize_Button41.Location = New System.Drawing.Point(582, 468)
        Me.customize_Button41.Name = "customize_Button41"
        Me.customize_Button41.Size = New System.Drawing.Size(78, 52)
        Me.customize_Button41.TabIndex = 55
        Me.customize_Button41.Text = "&Backspace"
        Me.customize_Button41.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.Location = New System.Drawing.Point(664, 468)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 52)
        Me.Button2.TabIndex = 56
        Me.Button2.Text = "/"
        Me.Button2.UseVisualStyleBackColor = True
        'customize_t_product
        Me.customize_t_product.Location = New System.Drawing.Point(8, 8)
        Me.customize_t_product.Name = "customize_t_product"
        Me.customize_t_product.Size = New System.Drawing.Size(420, 26)
        Me.customize_t_product.TabIndex = 57
        'customize_btn_decimal
        Me.customize_btn_decimal.Location = New System.Drawing.Point(516, 234)
        Me.customize_btn_decimal.Name = "customize_btn_decimal"
        Me.customize_btn_decimal.Size = New System.Drawing.Size(70, 50)
        Me.customize_btn_decimal.TabIndex = 58
        Me.customize_btn_decimal.Text = "."
        Me.customize_btn_decimal.UseVisualStyleBackColor = True
        'Button43
        Me.Button43.Location = New System.Drawing.Point(746, 468)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(78, 52)
        Me.Button43.TabIndex = 59
        Me.Button43.Text = "."
        Me.Button43.UseVisualStyleBackColor = True
        't_old_description
        Me.t_old_description.Location = New System.Drawing.Point(8, 40)
        Me.t_old_description.Name = "t_old_description"
        Me.t_old_description.Size = New System.Drawing.Size(420, 26)
        Me.t_old_description.TabIndex = 60
        'btn_P12
        Me.btn_P12.Location = New System.Drawing.Point(108, 180)
        Me.btn_P12.Name = "btn_P12"
        Me.btn_P12.Size = New System.Drawing.Size(96, 50)
        Me.btn_P12.TabIndex = 61
        Me.btn_P12.Text = "P12"
        Me.btn_P12.UseVisualStyleBackColor = True
        'btn_P11
        Me.btn_P11.Location = New System.Drawing.Point(8, 180)
        Me.btn_P11.Name = "btn_P11"
        Me.btn_P11.Size = New System.Drawing.Size(96, 50)
        Me.btn_P11.TabIndex = 62
        Me.btn_P11.Text = "P11"
        Me.btn_P11.UseVisualStyleBackColor = True
        'btn_P10
        Me.btn_P10.Location = New System.Drawing.Point(408, 126)
        Me.btn_P10.Name = "btn_P10"
        Me.btn_P10.Size = New System.Drawing.Size(96, 50)
        Me.btn_P10.TabIndex = 63
        Me.btn_P10.Text = "P10"
        Me.btn_P10.UseVisualStyleBackColor = True
        'btn_P9
        Me.btn_P9.Location = New System.Drawing.Point(308, 126)
        Me.btn_P9.Name = "btn_P9"
        Me.btn_P9.Size = New System.Drawing.Size(96, 50)
        Me.btn_P9.TabIndex = 64
        Me.btn_P9.Text = "P9"
        Me.btn_P9.UseVisualStyleBackColor = True
        'btn_P8
        Me.btn_P8.Location = New System.Drawing.Point(208, 126)
        Me.btn_P8.Name = "btn_P8"
        Me.btn_P8.Size = New System.Drawing.Size(96, 50)
        Me.btn_P8.TabIndex = 65
        Me.btn_P8.Text = "P8"
        Me.btn_P8.UseVisualStyleBackColor = True
        'btn_P7
        Me.btn_P7.Location = New System.Drawing.Point(108, 126)
        Me.btn_P7.Name = "btn_P7"
        Me.btn_P7.Size = New System.Drawing.Size(96, 50)
        Me.btn_P7.TabIndex = 66
        Me.btn_P7.Text = "P7"
        Me.btn_P7.UseVisualStyleBackColor = True
        'btn_P6
        Me.btn_P6.Location = New System.Drawing.Point(8, 126)
        Me.btn_P6.Name = "btn_P6"
        Me.btn_P6.Size = New System.Drawing.Size(96, 50)
        Me.btn_P6.TabIndex = 67
        Me.btn_P6.Text = "P6"
        Me.btn_P6.UseVisualStyleBackColor = True
        'btn_P5
        Me.btn_P5.Location = New System.Drawing.Point(408, 72)
        Me.btn_P5.Name = "btn_P5"
        Me.btn_P5.Size = New System.Drawing.Size(96, 50)
        Me.btn_P5.TabIndex = 68
        Me.btn_P5.Text = "P5"
        Me.btn_P5.UseVisualStyleBackColor = True
        'btn_P4
        Me.btn_P4.Location = New System.Drawing.Point(308, 72)
        Me.btn_P4.Name = "btn_P4"
        Me.btn_P4.Size = New System.Drawing.Size(96, 50)
        Me.btn_P4.TabIndex = 69
        Me.btn_P4.Text = "P4"
        Me.btn_P4.UseVisualStyleBackColor = True
        'btn_P3
        Me.btn_P3.Location = New System.Drawing.Point(208, 72)
        Me.btn_P3.Name = "btn_P3"
        Me.btn_P3.Size = New System.Drawing.Size(96, 50)
        Me.btn_P3.TabIndex = 70
        Me.btn_P3.Text = "P3"
        Me.btn_P3.UseVisualStyleBackColor = True
        'btn_P20
        Me.btn_P20.Location = New System.Drawing.Point(408, 234)
        Me.btn_P20.Name = "btn_P20"
        Me.btn_P20.Size = New System.Drawing.Size(96, 50)
        Me.btn_P20.TabIndex = 71
        Me.btn_P20.Text = "P20"
        Me.btn_P20.UseVisualStyleBackColor = True
        'btn_P19
        Me.btn_P19.Location = New System.Drawing.Point(308, 234)
        Me.btn_P19.Name = "btn_P19"
        Me.btn_P19.Size = New System.Drawing.Size(96, 50)
        Me.btn_P19.TabIndex = 72
        Me.btn_P19.Text = "P19"
        Me.btn_P19.UseVisualStyleBackColor = True
        'btn_P18
        Me.btn_P18.Location = New System.Drawing.Point(208, 234)
        Me.btn_P18.Name = "btn_P18"
        Me.btn_P18.Size = New System.Drawing.Size(96, 50)
        Me.btn_P18.TabIndex = 73
        Me.btn_P18.Text = "P18"
        Me.btn_P18.UseVisualStyleBackColor = True
        'btn_P17
        Me.btn_P17.Location = New System.Drawing.Point(108, 234)
        Me.btn_P17.Name = "btn_P17"
        Me.btn_P17.Size = New System.Drawing.Size(96, 50)
        Me.btn_P17.TabIndex = 74
        Me.btn_P17.Text = "P17"
        Me.btn_P17.UseVisualStyleBackColor = True
        'btn_P16
        Me.btn_P16.Location = New System.Drawing.Point(8, 234)
        Me.btn_P16.Name = "btn_P16"
        Me.btn_P16.Size = New System.Drawing.Size(96, 50)
        Me.btn_P16.TabIndex = 75
        Me.btn_P16.Text = "P16"
        Me.btn_P16.UseVisualStyleBackColor = True
        'btn_P15
        Me.btn_P15.Location = New System.Drawing.Point(408, 180)
        Me.btn_P15.Name = "btn_P15"
        Me.btn_P15.Size = New System.Drawing.Size(96, 50)
        Me.btn_P15.TabIndex = 76
        Me.btn_P15.Text = "P15"
        Me.btn_P15.UseVisualStyleBackColor = True
        'btn_P14
        Me.btn_P14.Location = New System.Drawing.Point(308, 180)
        Me.btn_P14.Name = "btn_P14"
        Me.btn_P14.Size = New System.Drawing.Size(96, 50)
        Me.btn_P14.TabIndex = 77
        Me.btn_P14.Text = "P14"
        Me.btn_P14.UseVisualStyleBackColor = True
        'btn_P13
        Me.btn_P13.Location = New System.Drawing.Point(208, 180)
        Me.btn_P13.Name = "btn_P13"
        Me.btn_P13.Size = New System.Drawing.Size(96, 50)
        Me.btn_P13.TabIndex = 78
        Me.btn_P13.Text = "P13"
        Me.btn_P13.UseVisualStyleBackColor = True
        'xPanel_Tap
        Me.xPanel_Tap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_2)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_7)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_3)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_1)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_8)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_6)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_10)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_9)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_5)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_12)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_11)
        Me.xPanel_Tap.Controls.Add(Me.btnCovers_4)
        Me.xPanel_Tap.Controls.Add(Me.t_number)
        Me.xPanel_Tap.Controls.Add(Me.t_name)
        Me.xPanel_Tap.Controls.Add(Me.btnGo)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_A)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_B)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_C)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_D)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_E)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_F)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_G)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_H)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_I)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_J)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_K)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_L)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_M)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_N)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_O)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_P)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_Q)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_R)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_S)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_T)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_U)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_V)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_W)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_X)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_Y)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_Z)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_0)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_1)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_2)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_3)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_4)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_5)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_6)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_7)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_8)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_9)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_SPACE)
        Me.xPanel_Tap.Controls.Add(Me.btnKey_Backspace)
        Me.xPanel_Tap.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Tap.Name = "xPanel_Tap"
        Me.xPanel_Tap.Size = New System.Drawing.Size(816, 640)
        Me.xPanel_Tap.TabIndex = 26
        'btnCovers_2
        Me.btnCovers_2.Location = New System.Drawing.Point(144, 70)
        Me.btnCovers_2.Name = "btnCovers_2"
        Me.btnCovers_2.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_2.TabIndex = 0
        Me.btnCovers_2.Text = "2"
        Me.btnCovers_2.UseVisualStyleBackColor = True
        'btnCovers_7
        Me.btnCovers_7.Location = New System.Drawing.Point(20, 154)
        Me.btnCovers_7.Name = "btnCovers_7"
        Me.btnCovers_7.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_7.TabIndex = 1
        Me.btnCovers_7.Text = "7"
        Me.btnCovers_7.UseVisualStyleBackColor = True
        'btnCovers_3
        Me.btnCovers_3.Location = New System.Drawing.Point(268, 70)
        Me.btnCovers_3.Name = "btnCovers_3"
        Me.btnCovers_3.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_3.TabIndex = 2
        Me.btnCovers_3.Text = "3"
        Me.btnCovers_3.UseVisualStyleBackColor = True
        'btnCovers_1
        Me.btnCovers_1.Location = New System.Drawing.Point(20, 70)
        Me.btnCovers_1.Name = "btnCovers_1"
        Me.btnCovers_1.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_1.TabIndex = 3
        Me.btnCovers_1.Text = "1"
        Me.btnCovers_1.UseVisualStyleBackColor = True
        'btnCovers_8
        Me.btnCovers_8.Location = New System.Drawing.Point(144, 154)
        Me.btnCovers_8.Name = "btnCovers_8"
        Me.btnCovers_8.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_8.TabIndex = 4
        Me.btnCovers_8.Text = "8"
        Me.btnCovers_8.UseVisualStyleBackColor = True
        'btnCovers_6
        Me.btnCovers_6.Location = New System.Drawing.Point(640, 70)
        Me.btnCovers_6.Name = "btnCovers_6"
        Me.btnCovers_6.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_6.TabIndex = 5
        Me.btnCovers_6.Text = "6"
        Me.btnCovers_6.UseVisualStyleBackColor = True
        'btnCovers_10
        Me.btnCovers_10.Location = New System.Drawing.Point(392, 154)
        Me.btnCovers_10.Name = "btnCovers_10"
        Me.btnCovers_10.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_10.TabIndex = 6
        Me.btnCovers_10.Text = "10"
        Me.btnCovers_10.UseVisualStyleBackColor = True
        'btnCovers_9
        Me.btnCovers_9.Location = New System.Drawing.Point(268, 154)
        Me.btnCovers_9.Name = "btnCovers_9"
        Me.btnCovers_9.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_9.TabIndex = 7
        Me.btnCovers_9.Text = "9"
        Me.btnCovers_9.UseVisualStyleBackColor = True
        'btnCovers_5
        Me.btnCovers_5.Location = New System.Drawing.Point(516, 70)
        Me.btnCovers_5.Name = "btnCovers_5"
        Me.btnCovers_5.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_5.TabIndex = 8
        Me.btnCovers_5.Text = "5"
        Me.btnCovers_5.UseVisualStyleBackColor = True
        'btnCovers_12
        Me.btnCovers_12.Location = New System.Drawing.Point(640, 154)
        Me.btnCovers_12.Name = "btnCovers_12"
        Me.btnCovers_12.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_12.TabIndex = 9
        Me.btnCovers_12.Text = "12"
        Me.btnCovers_12.UseVisualStyleBackColor = True
        'btnCovers_11
        Me.btnCovers_11.Location = New System.Drawing.Point(516, 154)
        Me.btnCovers_11.Name = "btnCovers_11"
        Me.btnCovers_11.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_11.TabIndex = 10
        Me.btnCovers_11.Text = "11"
        Me.btnCovers_11.UseVisualStyleBackColor = True
        'btnCovers_4
        Me.btnCovers_4.Location = New System.Drawing.Point(392, 70)
        Me.btnCovers_4.Name = "btnCovers_4"
        Me.btnCovers_4.Size = New System.Drawing.Size(120, 80)
        Me.btnCovers_4.TabIndex = 11
        Me.btnCovers_4.Text = "4"
        Me.btnCovers_4.UseVisualStyleBackColor = True
        't_number
        Me.t_number.Location = New System.Drawing.Point(400, 20)
        Me.t_number.Name = "t_number"
        Me.t_number.Size = New System.Drawing.Size(360, 30)
        Me.t_number.TabIndex = 12
        't_name
        Me.t_name.Location = New System.Drawing.Point(20, 20)
        Me.t_name.Name = "t_name"
        Me.t_name.Size = New System.Drawing.Size(360, 30)
        Me.t_name.TabIndex = 13
        'btnKey_A
        Me.btnKey_A.Location = New System.Drawing.Point(20, 345)
        Me.btnKey_A.Name = "btnKey_A"
        Me.btnKey_A.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_A.TabIndex = 20
        Me.btnKey_A.Text = "A"
        Me.btnKey_A.UseVisualStyleBackColor = True
        'btnKey_B
        Me.btnKey_B.Location = New System.Drawing.Point(98, 345)
        Me.btnKey_B.Name = "btnKey_B"
        Me.btnKey_B.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_B.TabIndex = 21
        Me.btnKey_B.Text = "B"
        Me.btnKey_B.UseVisualStyleBackColor = True
        'btnKey_C
        Me.btnKey_C.Location = New System.Drawing.Point(176, 345)
        Me.btnKey_C.Name = "btnKey_C"
        Me.btnKey_C.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_C.TabIndex = 22
        Me.btnKey_C.Text = "C"
        Me.btnKey_C.UseVisualStyleBackColor = True
        'btnKey_D
        Me.btnKey_D.Location = New System.Drawing.Point(254, 345)
        Me.btnKey_D.Name = "btnKey_D"
        Me.btnKey_D.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_D.TabIndex = 23
        Me.btnKey_D.Text = "D"
        Me.btnKey_D.UseVisualStyleBackColor = True
        'btnKey_E
        Me.btnKey_E.Location = New System.Drawing.Point(332, 345)
        Me.btnKey_E.Name = "btnKey_E"
        Me.btnKey_E.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_E.TabIndex = 24
        Me.btnKey_E.Text = "E"
        Me.btnKey_E.UseVisualStyleBackColor = True
        'btnKey_F
        Me.btnKey_F.Location = New System.Drawing.Point(410, 345)
        Me.btnKey_F.Name = "btnKey_F"
        Me.btnKey_F.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_F.TabIndex = 25
        Me.btnKey_F.Text = "F"
        Me.btnKey_F.UseVisualStyleBackColor = True
        'btnKey_G
        Me.btnKey_G.Location = New System.Drawing.Point(488, 345)
        Me.btnKey_G.Name = "btnKey_G"
        Me.btnKey_G.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_G.TabIndex = 26
        Me.btnKey_G.Text = "G"
        Me.btnKey_G.UseVisualStyleBackColor = True
        'btnKey_H
        Me.btnKey_H.Location = New System.Drawing.Point(566, 345)
        Me.btnKey_H.Name = "btnKey_H"
        Me.btnKey_H.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_H.TabIndex = 27
        Me.btnKey_H.Text = "H"
        Me.btnKey_H.UseVisualStyleBackColor = True
        'btnKey_I
        Me.btnKey_I.Location = New System.Drawing.Point(644, 345)
        Me.btnKey_I.Name = "btnKey_I"
        Me.btnKey_I.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_I.TabIndex = 28
        Me.btnKey_I.Text = "I"
        Me.btnKey_I.UseVisualStyleBackColor = True
        'btnKey_J
        Me.btnKey_J.Location = New System.Drawing.Point(722, 345)
        Me.btnKey_J.Name = "btnKey_J"
        Me.btnKey_J.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_J.TabIndex = 29
        Me.btnKey_J.Text = "J"
        Me.btnKey_J.UseVisualStyleBackColor = True
        'btnKey_K
        Me.btnKey_K.Location = New System.Drawing.Point(20, 411)
        Me.btnKey_K.Name = "btnKey_K"
        Me.btnKey_K.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_K.TabIndex = 30
        Me.btnKey_K.Text = "K"
        Me.btnKey_K.UseVisualStyleBackColor = True
        'btnKey_L
        Me.btnKey_L.Location = New System.Drawing.Point(98, 411)
        Me.btnKey_L.Name = "btnKey_L"
        Me.btnKey_L.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_L.TabIndex = 31
        Me.btnKey_L.Text = "L"
        Me.btnKey_L.UseVisualStyleBackColor = True
        'btnKey_M
        Me.btnKey_M.Location = New System.Drawing.Point(176, 411)
        Me.btnKey_M.Name = "btnKey_M"
        Me.btnKey_M.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_M.TabIndex = 32
        Me.btnKey_M.Text = "M"
        Me.btnKey_M.UseVisualStyleBackColor = True
        'btnKey_N
        Me.btnKey_N.Location = New System.Drawing.Point(254, 411)
        Me.btnKey_N.Name = "btnKey_N"
        Me.btnKey_N.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_N.TabIndex = 33
        Me.btnKey_N.Text = "N"
        Me.btnKey_N.UseVisualStyleBackColor = True
        'btnKey_O
        Me.btnKey_O.Location = New System.Drawing.Point(332, 411)
        Me.btnKey_O.Name = "btnKey_O"
        Me.btnKey_O.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_O.TabIndex = 34
        Me.btnKey_O.Text = "O"
        Me.btnKey_O.UseVisualStyleBackColor = True
        'btnKey_P
        Me.btnKey_P.Location = New System.Drawing.Point(410, 411)
        Me.btnKey_P.Name = "btnKey_P"
        Me.btnKey_P.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_P.TabIndex = 35
        Me.btnKey_P.Text = "P"
        Me.btnKey_P.UseVisualStyleBackColor = True
        'btnKey_Q
        Me.btnKey_Q.Location = New System.Drawing.Point(488, 411)
        Me.btnKey_Q.Name = "btnKey_Q"
        Me.btnKey_Q.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_Q.TabIndex = 36
        Me.btnKey_Q.Text = "Q"
        Me.btnKey_Q.UseVisualStyleBackColor = True
        'btnKey_R
        Me.btnKey_R.Location = New System.Drawing.Point(566, 411)
        Me.btnKey_R.Name = "btnKey_R"
        Me.btnKey_R.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_R.TabIndex = 37
        Me.btnKey_R.Text = "R"
        Me.btnKey_R.UseVisualStyleBackColor = True
        'btnKey_S
        Me.btnKey_S.Location = New System.Drawing.Point(644, 411)
        Me.btnKey_S.Name = "btnKey_S"
        Me.btnKey_S.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_S.TabIndex = 38
        Me.btnKey_S.Text = "S"
        Me.btnKey_S.UseVisualStyleBackColor = True
        'btnKey_T
        Me.btnKey_T.Location = New System.Drawing.Point(722, 411)
        Me.btnKey_T.Name = "btnKey_T"
        Me.btnKey_T.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_T.TabIndex = 39
        Me.btnKey_T.Text = "T"
        Me.btnKey_T.UseVisualStyleBackColor = True
        'btnKey_U
        Me.btnKey_U.Location = New System.Drawing.Point(20, 477)
        Me.btnKey_U.Name = "btnKey_U"
        Me.btnKey_U.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_U.TabIndex = 40
        Me.btnKey_U.Text = "U"
        Me.btnKey_U.UseVisualStyleBackColor = True
        'btnKey_V
        Me.btnKey_V.Location = New System.Drawing.Point(98, 477)
        Me.btnKey_V.Name = "btnKey_V"
        Me.btnKey_V.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_V.TabIndex = 41
        Me.btnKey_V.Text = "V"
        Me.btnKey_V.UseVisualStyleBackColor = True
        'btnKey_W
        Me.btnKey_W.Location = New System.Drawing.Point(176, 477)
        Me.btnKey_W.Name = "btnKey_W"
        Me.btnKey_W.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_W.TabIndex = 42
        Me.btnKey_W.Text = "W"
        Me.btnKey_W.UseVisualStyleBackColor = True
        'btnKey_X
        Me.btnKey_X.Location = New System.Drawing.Point(254, 477)
        Me.btnKey_X.Name = "btnKey_X"
        Me.btnKey_X.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_X.TabIndex = 43
        Me.btnKey_X.Text = "X"
        Me.btnKey_X.UseVisualStyleBackColor = True
        'btnKey_Y
        Me.btnKey_Y.Location = New System.Drawing.Point(332, 477)
        Me.btnKey_Y.Name = "btnKey_Y"
        Me.btnKey_Y.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_Y.TabIndex = 44
        Me.btnKey_Y.Text = "Y"
        Me.btnKey_Y.UseVisualStyleBackColor = True
        'btnKey_Z
        Me.btnKey_Z.Location = New System.Drawing.Point(410, 477)
        Me.btnKey_Z.Name = "btnKey_Z"
        Me.btnKey_Z.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_Z.TabIndex = 45
        Me.btnKey_Z.Text = "Z"
        Me.btnKey_Z.UseVisualStyleBackColor = True
        'btnKey_0
        Me.btnKey_0.Location = New System.Drawing.Point(20, 543)
        Me.btnKey_0.Name = "btnKey_0"
        Me.btnKey_0.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_0.TabIndex = 46
        Me.btnKey_0.Text = "0"
        Me.btnKey_0.UseVisualStyleBackColor = True
        'btnKey_1
        Me.btnKey_1.Location = New System.Drawing.Point(98, 543)
        Me.btnKey_1.Name = "btnKey_1"
        Me.btnKey_1.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_1.TabIndex = 47
        Me.btnKey_1.Text = "1"
        Me.btnKey_1.UseVisualStyleBackColor = True
        'btnKey_2
        Me.btnKey_2.Location = New System.Drawing.Point(176, 543)
        Me.btnKey_2.Name = "btnKey_2"
        Me.btnKey_2.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_2.TabIndex = 48
        Me.btnKey_2.Text = "2"
        Me.btnKey_2.UseVisualStyleBackColor = True
        'btnKey_3
        Me.btnKey_3.Location = New System.Drawing.Point(254, 543)
        Me.btnKey_3.Name = "btnKey_3"
        Me.btnKey_3.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_3.TabIndex = 49
        Me.btnKey_3.Text = "3"
        Me.btnKey_3.UseVisualStyleBackColor = True
        'btnKey_4
        Me.btnKey_4.Location = New System.Drawing.Point(332, 543)
        Me.btnKey_4.Name = "btnKey_4"
        Me.btnKey_4.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_4.TabIndex = 50
        Me.btnKey_4.Text = "4"
        Me.btnKey_4.UseVisualStyleBackColor = True
        'btnKey_5
        Me.btnKey_5.Location = New System.Drawing.Point(410, 543)
        Me.btnKey_5.Name = "btnKey_5"
        Me.btnKey_5.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_5.TabIndex = 51
        Me.btnKey_5.Text = "5"
        Me.btnKey_5.UseVisualStyleBackColor = True
        'btnKey_6
        Me.btnKey_6.Location = New System.Drawing.Point(488, 543)
        Me.btnKey_6.Name = "btnKey_6"
        Me.btnKey_6.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_6.TabIndex = 52
        Me.btnKey_6.Text = "6"
        Me.btnKey_6.UseVisualStyleBackColor = True
        'btnKey_7
        Me.btnKey_7.Location = New System.Drawing.Point(566, 543)
        Me.btnKey_7.Name = "btnKey_7"
        Me.btnKey_7.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_7.TabIndex = 53
        Me.btnKey_7.Text = "7"
        Me.btnKey_7.UseVisualStyleBackColor = True
        'btnKey_8
        Me.btnKey_8.Location = New System.Drawing.Point(644, 543)
        Me.btnKey_8.Name = "btnKey_8"
        Me.btnKey_8.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_8.TabIndex = 54
        Me.btnKey_8.Text = "8"
        Me.btnKey_8.UseVisualStyleBackColor = True
        'btnKey_9
        Me.btnKey_9.Location = New System.Drawing.Point(722, 543)
        Me.btnKey_9.Name = "btnKey_9"
        Me.btnKey_9.Size = New System.Drawing.Size(74, 60)
        Me.btnKey_9.TabIndex = 55
        Me.btnKey_9.Text = "9"
        Me.btnKey_9.UseVisualStyleBackColor = True
        'btnKey_SPACE
        Me.btnKey_SPACE.Location = New System.Drawing.Point(488, 477)
        Me.btnKey_SPACE.Name = "btnKey_SPACE"
        Me.btnKey_SPACE.Size = New System.Drawing.Size(152, 60)
        Me.btnKey_SPACE.TabIndex = 56
        Me.btnKey_SPACE.Text = "SPACE"
        Me.btnKey_SPACE.UseVisualStyleBackColor = True
        'btnKey_Backspace
        Me.btnKey_Backspace.Location = New System.Drawing.Point(644, 477)
        Me.btnKey_Backspace.Name = "btnKey_Backspace"
        Me.btnKey_Backspace.Size = New System.Drawing.Size(152, 60)
        Me.btnKey_Backspace.TabIndex = 57
        Me.btnKey_Backspace.Text = "&Backspace"
        Me.btnKey_Backspace.UseVisualStyleBackColor = True
        'btnGo
        Me.btnGo.Location = New System.Drawing.Point(20, 250)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(244, 80)
        Me.btnGo.TabIndex = 14
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        'xPanel_Trial
        Me.xPanel_Trial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Trial.Controls.Add(Me.lnkBuyNow)
        Me.xPanel_Trial.Controls.Add(Me.panel_trial_2)
        Me.xPanel_Trial.Controls.Add(Me.panel_trial_1)
        Me.xPanel_Trial.Controls.Add(Me.lblQuestion)
        Me.xPanel_Trial.Controls.Add(Me.btnOkayGotIt)
        Me.xPanel_Trial.Controls.Add(Me.lblHeader)
        Me.xPanel_Trial.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Trial.Name = "xPanel_Trial"
        Me.xPanel_Trial.Size = New System.Drawing.Size(816, 640)
        Me.xPanel_Trial.TabIndex = 27
        'lnkBuyNow
        Me.lnkBuyNow.Location = New System.Drawing.Point(264, 8)
        Me.lnkBuyNow.Name = "lnkBuyNow"
        Me.lnkBuyNow.Size = New System.Drawing.Size(100, 20)
        Me.lnkBuyNow.TabIndex = 0
        Me.lnkBuyNow.Text = "Buy Now"
        'panel_trial_2
        Me.panel_trial_2.Location = New System.Drawing.Point(372, 8)
        Me.panel_trial_2.Name = "panel_trial_2"
        Me.panel_trial_2.Size = New System.Drawing.Size(240, 26)
        Me.panel_trial_2.TabIndex = 1
        'panel_trial_1
        Me.panel_trial_1.Location = New System.Drawing.Point(8, 42)
        Me.panel_trial_1.Name = "panel_trial_1"
        Me.panel_trial_1.Size = New System.Drawing.Size(240, 26)
        Me.panel_trial_1.TabIndex = 2
        'lblQuestion
        Me.lblQuestion.Location = New System.Drawing.Point(8, 8)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(120, 24)
        Me.lblQuestion.TabIndex = 3
        Me.lblQuestion.Text = "Question"
        'btnOkayGotIt
        Me.btnOkayGotIt.Location = New System.Drawing.Point(256, 42)
        Me.btnOkayGotIt.Name = "btnOkayGotIt"
        Me.btnOkayGotIt.Size = New System.Drawing.Size(123, 54)
        Me.btnOkayGotIt.TabIndex = 4
        Me.btnOkayGotIt.Text = "Okay Got It"
        Me.btnOkayGotIt.UseVisualStyleBackColor = True
        'lblHeader
        Me.lblHeader.Location = New System.Drawing.Point(136, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(120, 24)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "Header"
        'xPanel_Times
        Me.xPanel_Times.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Times.Controls.Add(Me.btnCancel)
        Me.xPanel_Times.Controls.Add(Me.btnTimes_Exit)
        Me.xPanel_Times.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Times.Name = "xPanel_Times"
        Me.xPanel_Times.Size = New System.Drawing.Size(816, 640)
        Me.xPanel_Times.TabIndex = 28
        'btnCancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        'btnTimes_Exit
        Me.btnTimes_Exit.Location = New System.Drawing.Point(116, 8)
        Me.btnTimes_Exit.Name = "btnTimes_Exit"
        Me.btnTimes_Exit.Size = New System.Drawing.Size(114, 54)
        Me.btnTimes_Exit.TabIndex = 1
        Me.btnTimes_Exit.Text = "Times Exit"
        Me.btnTimes_Exit.UseVisualStyleBackColor = True
        'xPanel_extendTrial
        Me.xPanel_extendTrial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_extendTrial.Controls.Add(Me.lnkPayExtendTrial)
        Me.xPanel_extendTrial.Controls.Add(Me.btnExtendTrial)
        Me.xPanel_extendTrial.Controls.Add(Me.btnCancelExtend)
        Me.xPanel_extendTrial.Controls.Add(Me.t_trialCode)
        Me.xPanel_extendTrial.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_extendTrial.Name = "xPanel_extendTrial"
        Me.xPanel_extendTrial.Size = New System.Drawing.Size(816, 640)
        Me.xPanel_extendTrial.TabIndex = 29
        'lnkPayExtendTrial
        Me.lnkPayExtendTrial.Location = New System.Drawing.Point(8, 8)
        Me.lnkPayExtendTrial.Name = "lnkPayExtendTrial"
        Me.lnkPayExtendTrial.Size = New System.Drawing.Size(138, 20)
        Me.lnkPayExtendTrial.TabIndex = 0
        Me.lnkPayExtendTrial.Text = "Pay Extend Trial"
        'btnExtendTrial
        Me.btnExtendTrial.Location = New System.Drawing.Point(402, 8)
        Me.btnExtendTrial.Name = "btnExtendTrial"
        Me.btnExtendTrial.Size = New System.Drawing.Size(204, 54)
        Me.btnExtendTrial.TabIndex = 1
        Me.btnExtendTrial.Text = "Validate && Continue"
        Me.btnExtendTrial.UseVisualStyleBackColor = True
        'btnCancelExtend
        Me.btnCancelExtend.Location = New System.Drawing.Point(614, 8)
        Me.btnCancelExtend.Name = "btnCancelExtend"
        Me.btnCancelExtend.Size = New System.Drawing.Size(141, 54)
        Me.btnCancelExtend.TabIndex = 2
        Me.btnCancelExtend.Text = "Cancel Extend"
        Me.btnCancelExtend.UseVisualStyleBackColor = True
        't_trialCode
        Me.t_trialCode.Location = New System.Drawing.Point(154, 8)
        Me.t_trialCode.Name = "t_trialCode"
        Me.t_trialCode.Size = New System.Drawing.Size(240, 26)
        Me.t_trialCode.TabIndex = 3
        Me.t_trialCode.Text = "Enter code here.."
        'xPanel_Split
        Me.xPanel_Split.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Split.Controls.Add(Me.pnlHideSplit)
        Me.xPanel_Split.Controls.Add(Me.btnPartialPay)
        Me.xPanel_Split.Controls.Add(Me.btnPartialPayVisa)
        Me.xPanel_Split.Controls.Add(Me.btnPartialPayEftpos)
        Me.xPanel_Split.Controls.Add(Me.btnPartialPayAmex)
        Me.xPanel_Split.Controls.Add(Me.btnPartialPayMastercard)
        Me.xPanel_Split.Controls.Add(Me.Label71)
        Me.xPanel_Split.Controls.Add(Me.btnBill_4)
        Me.xPanel_Split.Controls.Add(Me.btnBill_3)
        Me.xPanel_Split.Controls.Add(Me.btnBill_2)
        Me.xPanel_Split.Controls.Add(Me.btnBill_1)
        Me.xPanel_Split.Controls.Add(Me.lblSplitSelectedBill)
        Me.xPanel_Split.Controls.Add(Me.lblSplitOrderTotal)
        Me.xPanel_Split.Controls.Add(Me.btnCalculatorEqual)
        Me.xPanel_Split.Controls.Add(Me.btnVisa_Split)
        Me.xPanel_Split.Controls.Add(Me.btnMasterCard_Split)
        Me.xPanel_Split.Controls.Add(Me.btnAMEX_Split)
        Me.xPanel_Split.Controls.Add(Me.btnEFTPOS_Split)
        Me.xPanel_Split.Controls.Add(Me.btnCASH_Split)
        Me.xPanel_Split.Controls.Add(Me.dgSplitMain)
        Me.xPanel_Split.Controls.Add(Me.dgSplitSmall)
        Me.xPanel_Split.Controls.Add(Me.lblLocked)
        Me.xPanel_Split.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Split.Name = "xPanel_Split"
        Me.xPanel_Split.Size = New System.Drawing.Size(816, 690)
        Me.xPanel_Split.TabIndex = 30
        'pnlHideSplit
        Me.pnlHideSplit.Location = New System.Drawing.Point(0, 0)
        Me.pnlHideSplit.Name = "pnlHideSplit"
        Me.pnlHideSplit.Size = New System.Drawing.Size(0, 0)
        Me.pnlHideSplit.TabIndex = 0
        'btnPartialPay
        Me.btnPartialPay.Location = New System.Drawing.Point(172, 572)
        Me.btnPartialPay.Name = "btnPartialPay"
        Me.btnPartialPay.Size = New System.Drawing.Size(124, 50)
        Me.btnPartialPay.TabIndex = 1
        Me.btnPartialPay.Text = "Partial Pay"
        Me.btnPartialPay.UseVisualStyleBackColor = True
        'btnPartialPayVisa
        Me.btnPartialPayVisa.Location = New System.Drawing.Point(300, 572)
        Me.btnPartialPayVisa.Name = "btnPartialPayVisa"
        Me.btnPartialPayVisa.Size = New System.Drawing.Size(124, 50)
        Me.btnPartialPayVisa.TabIndex = 2
        Me.btnPartialPayVisa.Text = "Partial Pay Visa"
        Me.btnPartialPayVisa.UseVisualStyleBackColor = True
        'btnPartialPayEftpos
        Me.btnPartialPayEftpos.Location = New System.Drawing.Point(428, 572)
        Me.btnPartialPayEftpos.Name = "btnPartialPayEftpos"
        Me.btnPartialPayEftpos.Size = New System.Drawing.Size(124, 50)
        Me.btnPartialPayEftpos.TabIndex = 3
        Me.btnPartialPayEftpos.Text = "Partial Pay Eftpos"
        Me.btnPartialPayEftpos.UseVisualStyleBackColor = True
        'btnPartialPayAmex
        Me.btnPartialPayAmex.Location = New System.Drawing.Point(556, 572)
        Me.btnPartialPayAmex.Name = "btnPartialPayAmex"
        Me.btnPartialPayAmex.Size = New System.Drawing.Size(124, 50)
        Me.btnPartialPayAmex.TabIndex = 4
        Me.btnPartialPayAmex.Text = "Partial Pay Amex"
        Me.btnPartialPayAmex.UseVisualStyleBackColor = True
        'btnPartialPayMastercard
        Me.btnPartialPayMastercard.Location = New System.Drawing.Point(684, 572)
        Me.btnPartialPayMastercard.Name = "btnPartialPayMastercard"
        Me.btnPartialPayMastercard.Size = New System.Drawing.Size(124, 50)
        Me.btnPartialPayMastercard.TabIndex = 5
        Me.btnPartialPayMastercard.Text = "Partial Pay Mastercard"
        Me.btnPartialPayMastercard.UseVisualStyleBackColor = True
        'Label71
        Me.Label71.Location = New System.Drawing.Point(8, 572)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(160, 50)
        Me.Label71.TabIndex = 6
        Me.Label71.Text = "Partial payment"
        'btnBill_4
        Me.btnBill_4.Location = New System.Drawing.Point(608, 450)
        Me.btnBill_4.Name = "btnBill_4"
        Me.btnBill_4.Size = New System.Drawing.Size(196, 56)
        Me.btnBill_4.TabIndex = 7
        Me.btnBill_4.Text = "Bill 4"
        Me.btnBill_4.UseVisualStyleBackColor = True
        'btnBill_3
        Me.btnBill_3.Location = New System.Drawing.Point(408, 450)
        Me.btnBill_3.Name = "btnBill_3"
        Me.btnBill_3.Size = New System.Drawing.Size(196, 56)
        Me.btnBill_3.TabIndex = 8
        Me.btnBill_3.Text = "Bill 3"
        Me.btnBill_3.UseVisualStyleBackColor = True
        'btnBill_2
        Me.btnBill_2.Location = New System.Drawing.Point(208, 450)
        Me.btnBill_2.Name = "btnBill_2"
        Me.btnBill_2.Size = New System.Drawing.Size(196, 56)
        Me.btnBill_2.TabIndex = 9
        Me.btnBill_2.Text = "Bill 2"
        Me.btnBill_2.UseVisualStyleBackColor = True
        'btnBill_1
        Me.btnBill_1.Location = New System.Drawing.Point(8, 450)
        Me.btnBill_1.Name = "btnBill_1"
        Me.btnBill_1.Size = New System.Drawing.Size(196, 56)
        Me.btnBill_1.TabIndex = 10
        Me.btnBill_1.Text = "PAID"
        Me.btnBill_1.UseVisualStyleBackColor = True
        'lblSplitSelectedBill
        Me.lblSplitSelectedBill.Location = New System.Drawing.Point(564, 8)
        Me.lblSplitSelectedBill.Name = "lblSplitSelectedBill"
        Me.lblSplitSelectedBill.Size = New System.Drawing.Size(240, 24)
        Me.lblSplitSelectedBill.TabIndex = 11
        'lblSplitOrderTotal
        Me.lblSplitOrderTotal.Location = New System.Drawing.Point(316, 8)
        Me.lblSplitOrderTotal.Name = "lblSplitOrderTotal"
        Me.lblSplitOrderTotal.Size = New System.Drawing.Size(240, 24)
        Me.lblSplitOrderTotal.TabIndex = 12
        'btnVisa_Split
        Me.btnVisa_Split.Location = New System.Drawing.Point(328, 516)
        Me.btnVisa_Split.Name = "btnVisa_Split"
        Me.btnVisa_Split.Size = New System.Drawing.Size(156, 50)
        Me.btnVisa_Split.TabIndex = 13
        Me.btnVisa_Split.Text = "Visa"
        Me.btnVisa_Split.UseVisualStyleBackColor = True
        'btnMasterCard_Split
        Me.btnMasterCard_Split.Location = New System.Drawing.Point(488, 516)
        Me.btnMasterCard_Split.Name = "btnMasterCard_Split"
        Me.btnMasterCard_Split.Size = New System.Drawing.Size(156, 50)
        Me.btnMasterCard_Split.TabIndex = 14
        Me.btnMasterCard_Split.Text = "MasterCard"
        Me.btnMasterCard_Split.UseVisualStyleBackColor = True
        'btnAMEX_Split
        Me.btnAMEX_Split.Location = New System.Drawing.Point(648, 516)
        Me.btnAMEX_Split.Name = "btnAMEX_Split"
        Me.btnAMEX_Split.Size = New System.Drawing.Size(156, 50)
        Me.btnAMEX_Split.TabIndex = 15
        Me.btnAMEX_Split.Text = "AMEX"
        Me.btnAMEX_Split.UseVisualStyleBackColor = True
        'btnEFTPOS_Split
        Me.btnEFTPOS_Split.Location = New System.Drawing.Point(168, 516)
        Me.btnEFTPOS_Split.Name = "btnEFTPOS_Split"
        Me.btnEFTPOS_Split.Size = New System.Drawing.Size(156, 50)
        Me.btnEFTPOS_Split.TabIndex = 16
        Me.btnEFTPOS_Split.Text = "EFTPOS"
        Me.btnEFTPOS_Split.UseVisualStyleBackColor = True
        'btnCASH_Split
        Me.btnCASH_Split.Location = New System.Drawing.Point(8, 516)
        Me.btnCASH_Split.Name = "btnCASH_Split"
        Me.btnCASH_Split.Size = New System.Drawing.Size(156, 50)
        Me.btnCASH_Split.TabIndex = 17
        Me.btnCASH_Split.Text = "Cash"
        Me.btnCASH_Split.UseVisualStyleBackColor = True
        'dgSplitMain
        Me.dgSplitMain.AllowUserToAddRows = False
        Me.dgSplitMain.ReadOnly = True
        Me.dgSplitMain.RowHeadersVisible = False
        Me.dgSplitMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSplitMain.Location = New System.Drawing.Point(8, 40)
        Me.dgSplitMain.Name = "dgSplitMain"
        Me.dgSplitMain.Size = New System.Drawing.Size(396, 400)
        Me.dgSplitMain.TabIndex = 18
        'dgSplitSmall
        Me.dgSplitSmall.AllowUserToAddRows = False
        Me.dgSplitSmall.ReadOnly = True
        Me.dgSplitSmall.RowHeadersVisible = False
        Me.dgSplitSmall.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSplitSmall.Location = New System.Drawing.Point(412, 40)
        Me.dgSplitSmall.Name = "dgSplitSmall"
        Me.dgSplitSmall.Size = New System.Drawing.Size(396, 400)
        Me.dgSplitSmall.TabIndex = 19
        'lblLocked
        Me.lblLocked.Location = New System.Drawing.Point(8, 8)
        Me.lblLocked.Name = "lblLocked"
        Me.lblLocked.Size = New System.Drawing.Size(300, 24)
        Me.lblLocked.TabIndex = 20
        Me.lblLocked.Text = "Locked"
        'xPanel_Login
        Me.xPanel_Login.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Login.Controls.Add(Me.lblNumberEntered)
        Me.xPanel_Login.Controls.Add(Me.lblWrongPass)
        Me.xPanel_Login.Controls.Add(Me.btn_0_login)
        Me.xPanel_Login.Controls.Add(Me.btn_1_login)
        Me.xPanel_Login.Controls.Add(Me.btn_2_login)
        Me.xPanel_Login.Controls.Add(Me.btn_3_login)
        Me.xPanel_Login.Controls.Add(Me.btn_4_login)
        Me.xPanel_Login.Controls.Add(Me.btn_5_login)
        Me.xPanel_Login.Controls.Add(Me.btn_6_login)
        Me.xPanel_Login.Controls.Add(Me.btn_7_login)
        Me.xPanel_Login.Controls.Add(Me.btn_8_login)
        Me.xPanel_Login.Controls.Add(Me.btn_9_login)
        Me.xPanel_Login.Controls.Add(Me.btnClear)
        Me.xPanel_Login.Controls.Add(Me.btnLogin)
        Me.xPanel_Login.Controls.Add(Me.btnCancel_Login)
        Me.xPanel_Login.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Login.Name = "xPanel_Login"
        Me.xPanel_Login.Size = New System.Drawing.Size(816, 640)
        Me.xPanel_Login.TabIndex = 31
        'lblNumberEntered
        Me.lblNumberEntered.Location = New System.Drawing.Point(300, 200)
        Me.lblNumberEntered.Name = "lblNumberEntered"
        Me.lblNumberEntered.Size = New System.Drawing.Size(216, 40)
        Me.lblNumberEntered.TabIndex = 0
        'lblWrongPass
        Me.lblWrongPass.Location = New System.Drawing.Point(300, 250)
        Me.lblWrongPass.Name = "lblWrongPass"
        Me.lblWrongPass.Size = New System.Drawing.Size(216, 24)
        Me.lblWrongPass.TabIndex = 1
        Me.lblWrongPass.Text = "Wrong passcode!"
        Me.lblWrongPass.Visible = False
        'btn_0_login
        Me.btn_0_login.Location = New System.Drawing.Point(373, 475)
        Me.btn_0_login.Name = "btn_0_login"
        Me.btn_0_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_0_login.TabIndex = 2
        Me.btn_0_login.Text = "0"
        Me.btn_0_login.UseVisualStyleBackColor = True
        'btn_1_login
        Me.btn_1_login.Location = New System.Drawing.Point(300, 410)
        Me.btn_1_login.Name = "btn_1_login"
        Me.btn_1_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_1_login.TabIndex = 3
        Me.btn_1_login.Text = "1"
        Me.btn_1_login.UseVisualStyleBackColor = True
        'btn_2_login
        Me.btn_2_login.Location = New System.Drawing.Point(373, 410)
        Me.btn_2_login.Name = "btn_2_login"
        Me.btn_2_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_2_login.TabIndex = 4
        Me.btn_2_login.Text = "2"
        Me.btn_2_login.UseVisualStyleBackColor = True
        'btn_3_login
        Me.btn_3_login.Location = New System.Drawing.Point(446, 410)
        Me.btn_3_login.Name = "btn_3_login"
        Me.btn_3_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_3_login.TabIndex = 5
        Me.btn_3_login.Text = "3"
        Me.btn_3_login.UseVisualStyleBackColor = True
        'btn_4_login
        Me.btn_4_login.Location = New System.Drawing.Point(300, 345)
        Me.btn_4_login.Name = "btn_4_login"
        Me.btn_4_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_4_login.TabIndex = 6
        Me.btn_4_login.Text = "4"
        Me.btn_4_login.UseVisualStyleBackColor = True
        'btn_5_login
        Me.btn_5_login.Location = New System.Drawing.Point(373, 345)
        Me.btn_5_login.Name = "btn_5_login"
        Me.btn_5_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_5_login.TabIndex = 7
        Me.btn_5_login.Text = "5"
        Me.btn_5_login.UseVisualStyleBackColor = True
        'btn_6_login
        Me.btn_6_login.Location = New System.Drawing.Point(446, 345)
        Me.btn_6_login.Name = "btn_6_login"
        Me.btn_6_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_6_login.TabIndex = 8
        Me.btn_6_login.Text = "6"
        Me.btn_6_login.UseVisualStyleBackColor = True
        'btn_7_login
        Me.btn_7_login.Location = New System.Drawing.Point(300, 280)
        Me.btn_7_login.Name = "btn_7_login"
        Me.btn_7_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_7_login.TabIndex = 9
        Me.btn_7_login.Text = "7"
        Me.btn_7_login.UseVisualStyleBackColor = True
        'btn_8_login
        Me.btn_8_login.Location = New System.Drawing.Point(373, 280)
        Me.btn_8_login.Name = "btn_8_login"
        Me.btn_8_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_8_login.TabIndex = 10
        Me.btn_8_login.Text = "8"
        Me.btn_8_login.UseVisualStyleBackColor = True
        'btn_9_login
        Me.btn_9_login.Location = New System.Drawing.Point(446, 280)
        Me.btn_9_login.Name = "btn_9_login"
        Me.btn_9_login.Size = New System.Drawing.Size(70, 60)
        Me.btn_9_login.TabIndex = 11
        Me.btn_9_login.Text = "9"
        Me.btn_9_login.UseVisualStyleBackColor = True
        'btnClear
        Me.btnClear.Location = New System.Drawing.Point(300, 475)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(70, 60)
        Me.btnClear.TabIndex = 12
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        'btnLogin
        Me.btnLogin.Location = New System.Drawing.Point(446, 475)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(70, 60)
        Me.btnLogin.TabIndex = 13
        Me.btnLogin.Text = "Login"
        Me.btnLogin.UseVisualStyleBackColor = True
        'btnCancel_Login
        Me.btnCancel_Login.Location = New System.Drawing.Point(300, 540)
        Me.btnCancel_Login.Name = "btnCancel_Login"
        Me.btnCancel_Login.Size = New System.Drawing.Size(216, 50)
        Me.btnCancel_Login.TabIndex = 14
        Me.btnCancel_Login.Text = "Cancel"
        Me.btnCancel_Login.UseVisualStyleBackColor = True
        'xPanel_PrinterLogs
        Me.xPanel_PrinterLogs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_PrinterLogs.Controls.Add(Me.inner_PrinterLogs)
        Me.xPanel_PrinterLogs.Controls.Add(Me.Button30)
        Me.xPanel_PrinterLogs.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_PrinterLogs.Name = "xPanel_PrinterLogs"
        Me.xPanel_PrinterLogs.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_PrinterLogs.TabIndex = 32
        'inner_PrinterLogs
        Me.inner_PrinterLogs.Controls.Add(Me.btnRefresh_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnReprint_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_inv_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnClose_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel6_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel7_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_id_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_time_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_sent_by_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnReprint_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_inv_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_2_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel8_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel9_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_id_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_time_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_sent_by_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnReprint_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_inv_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_3_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel10_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel11_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_id_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_time_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_sent_by_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnReprint_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_inv_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_4_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.Panel5_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_id_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_time_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_sent_by_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lbl_printer_1_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.lblTimeNow_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnFirst_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnNext_PrinterLogs)
        Me.inner_PrinterLogs.Controls.Add(Me.btnPrevious_PrinterLogs)
        Me.inner_PrinterLogs.Location = New System.Drawing.Point(0, 0)
        Me.inner_PrinterLogs.Name = "inner_PrinterLogs"
        Me.inner_PrinterLogs.Size = New System.Drawing.Size(1342, 712)
        Me.inner_PrinterLogs.TabIndex = 0
        'btnRefresh_PrinterLogs
        Me.btnRefresh_PrinterLogs.Location = New System.Drawing.Point(1024, 8)
        Me.btnRefresh_PrinterLogs.Name = "btnRefresh_PrinterLogs"
        Me.btnRefresh_PrinterLogs.Size = New System.Drawing.Size(100, 54)
        Me.btnRefresh_PrinterLogs.TabIndex = 0
        Me.btnRefresh_PrinterLogs.Text = "Refresh"
        Me.btnRefresh_PrinterLogs.UseVisualStyleBackColor = True
        'Panel4_PrinterLogs
        Me.Panel4_PrinterLogs.Location = New System.Drawing.Point(8, 152)
        Me.Panel4_PrinterLogs.Name = "Panel4_PrinterLogs"
        Me.Panel4_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel4_PrinterLogs.TabIndex = 1
        'btnReprint_1_PrinterLogs
        Me.btnReprint_1_PrinterLogs.Location = New System.Drawing.Point(8, 630)
        Me.btnReprint_1_PrinterLogs.Name = "btnReprint_1_PrinterLogs"
        Me.btnReprint_1_PrinterLogs.Size = New System.Drawing.Size(324, 50)
        Me.btnReprint_1_PrinterLogs.TabIndex = 2
        Me.btnReprint_1_PrinterLogs.Text = "Resend"
        Me.btnReprint_1_PrinterLogs.UseVisualStyleBackColor = True
        'lbl_inv_1_PrinterLogs
        Me.lbl_inv_1_PrinterLogs.Location = New System.Drawing.Point(8, 70)
        Me.lbl_inv_1_PrinterLogs.Name = "lbl_inv_1_PrinterLogs"
        Me.lbl_inv_1_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_inv_1_PrinterLogs.TabIndex = 3
        'lbl_1_PrinterLogs
        Me.lbl_1_PrinterLogs.Location = New System.Drawing.Point(8, 154)
        Me.lbl_1_PrinterLogs.Name = "lbl_1_PrinterLogs"
        Me.lbl_1_PrinterLogs.Size = New System.Drawing.Size(324, 470)
        Me.lbl_1_PrinterLogs.TabIndex = 4
        'btnClose_PrinterLogs
        Me.btnClose_PrinterLogs.Location = New System.Drawing.Point(1132, 8)
        Me.btnClose_PrinterLogs.Name = "btnClose_PrinterLogs"
        Me.btnClose_PrinterLogs.Size = New System.Drawing.Size(100, 54)
        Me.btnClose_PrinterLogs.TabIndex = 5
        Me.btnClose_PrinterLogs.Text = "Close"
        Me.btnClose_PrinterLogs.UseVisualStyleBackColor = True
        'Panel6_PrinterLogs
        Me.Panel6_PrinterLogs.Location = New System.Drawing.Point(340, 152)
        Me.Panel6_PrinterLogs.Name = "Panel6_PrinterLogs"
        Me.Panel6_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel6_PrinterLogs.TabIndex = 6
        'Panel7_PrinterLogs
        Me.Panel7_PrinterLogs.Location = New System.Drawing.Point(340, 626)
        Me.Panel7_PrinterLogs.Name = "Panel7_PrinterLogs"
        Me.Panel7_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel7_PrinterLogs.TabIndex = 7
        'lbl_printer_id_2_PrinterLogs
        Me.lbl_printer_id_2_PrinterLogs.Location = New System.Drawing.Point(340, 70)
        Me.lbl_printer_id_2_PrinterLogs.Name = "lbl_printer_id_2_PrinterLogs"
        Me.lbl_printer_id_2_PrinterLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_2_PrinterLogs.Visible = False
        Me.lbl_printer_id_2_PrinterLogs.TabIndex = 8
        'lbl_time_2_PrinterLogs
        Me.lbl_time_2_PrinterLogs.Location = New System.Drawing.Point(340, 110)
        Me.lbl_time_2_PrinterLogs.Name = "lbl_time_2_PrinterLogs"
        Me.lbl_time_2_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_time_2_PrinterLogs.TabIndex = 9
        'lbl_sent_by_2_PrinterLogs
        Me.lbl_sent_by_2_PrinterLogs.Location = New System.Drawing.Point(340, 90)
        Me.lbl_sent_by_2_PrinterLogs.Name = "lbl_sent_by_2_PrinterLogs"
        Me.lbl_sent_by_2_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_sent_by_2_PrinterLogs.TabIndex = 10
        'lbl_printer_2_PrinterLogs
        Me.lbl_printer_2_PrinterLogs.Location = New System.Drawing.Point(340, 130)
        Me.lbl_printer_2_PrinterLogs.Name = "lbl_printer_2_PrinterLogs"
        Me.lbl_printer_2_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_printer_2_PrinterLogs.TabIndex = 11
        'btnReprint_2_PrinterLogs
        Me.btnReprint_2_PrinterLogs.Location = New System.Drawing.Point(340, 630)
        Me.btnReprint_2_PrinterLogs.Name = "btnReprint_2_PrinterLogs"
        Me.btnReprint_2_PrinterLogs.Size = New System.Drawing.Size(324, 50)
        Me.btnReprint_2_PrinterLogs.TabIndex = 12
        Me.btnReprint_2_PrinterLogs.Text = "Resend"
        Me.btnReprint_2_PrinterLogs.UseVisualStyleBackColor = True
        'lbl_inv_2_PrinterLogs
        Me.lbl_inv_2_PrinterLogs.Location = New System.Drawing.Point(340, 70)
        Me.lbl_inv_2_PrinterLogs.Name = "lbl_inv_2_PrinterLogs"
        Me.lbl_inv_2_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_inv_2_PrinterLogs.TabIndex = 13
        'lbl_2_PrinterLogs
        Me.lbl_2_PrinterLogs.Location = New System.Drawing.Point(340, 154)
        Me.lbl_2_PrinterLogs.Name = "lbl_2_PrinterLogs"
        Me.lbl_2_PrinterLogs.Size = New System.Drawing.Size(324, 470)
        Me.lbl_2_PrinterLogs.TabIndex = 14
        'Panel8_PrinterLogs
        Me.Panel8_PrinterLogs.Location = New System.Drawing.Point(672, 152)
        Me.Panel8_PrinterLogs.Name = "Panel8_PrinterLogs"
        Me.Panel8_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel8_PrinterLogs.TabIndex = 15
        'Panel9_PrinterLogs
        Me.Panel9_PrinterLogs.Location = New System.Drawing.Point(672, 626)
        Me.Panel9_PrinterLogs.Name = "Panel9_PrinterLogs"
        Me.Panel9_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel9_PrinterLogs.TabIndex = 16
        'lbl_printer_id_3_PrinterLogs
        Me.lbl_printer_id_3_PrinterLogs.Location = New System.Drawing.Point(672, 70)
        Me.lbl_printer_id_3_PrinterLogs.Name = "lbl_printer_id_3_PrinterLogs"
        Me.lbl_printer_id_3_PrinterLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_3_PrinterLogs.Visible = False
        Me.lbl_printer_id_3_PrinterLogs.TabIndex = 17
        'lbl_time_3_PrinterLogs
        Me.lbl_time_3_PrinterLogs.Location = New System.Drawing.Point(672, 110)
        Me.lbl_time_3_PrinterLogs.Name = "lbl_time_3_PrinterLogs"
        Me.lbl_time_3_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_time_3_PrinterLogs.TabIndex = 18
        'lbl_sent_by_3_PrinterLogs
        Me.lbl_sent_by_3_PrinterLogs.Location = New System.Drawing.Point(672, 90)
        Me.lbl_sent_by_3_PrinterLogs.Name = "lbl_sent_by_3_PrinterLogs"
        Me.lbl_sent_by_3_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_sent_by_3_PrinterLogs.TabIndex = 19
        'lbl_printer_3_PrinterLogs
        Me.lbl_printer_3_PrinterLogs.Location = New System.Drawing.Point(672, 130)
        Me.lbl_printer_3_PrinterLogs.Name = "lbl_printer_3_PrinterLogs"
        Me.lbl_printer_3_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_printer_3_PrinterLogs.TabIndex = 20
        'btnReprint_3_PrinterLogs
        Me.btnReprint_3_PrinterLogs.Location = New System.Drawing.Point(672, 630)
        Me.btnReprint_3_PrinterLogs.Name = "btnReprint_3_PrinterLogs"
        Me.btnReprint_3_PrinterLogs.Size = New System.Drawing.Size(324, 50)
        Me.btnReprint_3_PrinterLogs.TabIndex = 21
        Me.btnReprint_3_PrinterLogs.Text = "Resend"
        Me.btnReprint_3_PrinterLogs.UseVisualStyleBackColor = True
        'lbl_inv_3_PrinterLogs
        Me.lbl_inv_3_PrinterLogs.Location = New System.Drawing.Point(672, 70)
        Me.lbl_inv_3_PrinterLogs.Name = "lbl_inv_3_PrinterLogs"
        Me.lbl_inv_3_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_inv_3_PrinterLogs.TabIndex = 22
        'lbl_3_PrinterLogs
        Me.lbl_3_PrinterLogs.Location = New System.Drawing.Point(672, 154)
        Me.lbl_3_PrinterLogs.Name = "lbl_3_PrinterLogs"
        Me.lbl_3_PrinterLogs.Size = New System.Drawing.Size(324, 470)
        Me.lbl_3_PrinterLogs.TabIndex = 23
        'Panel10_PrinterLogs
        Me.Panel10_PrinterLogs.Location = New System.Drawing.Point(1004, 152)
        Me.Panel10_PrinterLogs.Name = "Panel10_PrinterLogs"
        Me.Panel10_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel10_PrinterLogs.TabIndex = 24
        'Panel11_PrinterLogs
        Me.Panel11_PrinterLogs.Location = New System.Drawing.Point(1004, 626)
        Me.Panel11_PrinterLogs.Name = "Panel11_PrinterLogs"
        Me.Panel11_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel11_PrinterLogs.TabIndex = 25
        'lbl_printer_id_4_PrinterLogs
        Me.lbl_printer_id_4_PrinterLogs.Location = New System.Drawing.Point(1004, 70)
        Me.lbl_printer_id_4_PrinterLogs.Name = "lbl_printer_id_4_PrinterLogs"
        Me.lbl_printer_id_4_PrinterLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_4_PrinterLogs.Visible = False
        Me.lbl_printer_id_4_PrinterLogs.TabIndex = 26
        'lbl_time_4_PrinterLogs
        Me.lbl_time_4_PrinterLogs.Location = New System.Drawing.Point(1004, 110)
        Me.lbl_time_4_PrinterLogs.Name = "lbl_time_4_PrinterLogs"
        Me.lbl_time_4_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_time_4_PrinterLogs.TabIndex = 27
        'lbl_sent_by_4_PrinterLogs
        Me.lbl_sent_by_4_PrinterLogs.Location = New System.Drawing.Point(1004, 90)
        Me.lbl_sent_by_4_PrinterLogs.Name = "lbl_sent_by_4_PrinterLogs"
        Me.lbl_sent_by_4_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_sent_by_4_PrinterLogs.TabIndex = 28
        'lbl_printer_4_PrinterLogs
        Me.lbl_printer_4_PrinterLogs.Location = New System.Drawing.Point(1004, 130)
        Me.lbl_printer_4_PrinterLogs.Name = "lbl_printer_4_PrinterLogs"
        Me.lbl_printer_4_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_printer_4_PrinterLogs.TabIndex = 29
        'btnReprint_4_PrinterLogs
        Me.btnReprint_4_PrinterLogs.Location = New System.Drawing.Point(1004, 630)
        Me.btnReprint_4_PrinterLogs.Name = "btnReprint_4_PrinterLogs"
        Me.btnReprint_4_PrinterLogs.Size = New System.Drawing.Size(324, 50)
        Me.btnReprint_4_PrinterLogs.TabIndex = 30
        Me.btnReprint_4_PrinterLogs.Text = "Resend"
        Me.btnReprint_4_PrinterLogs.UseVisualStyleBackColor = True
        'lbl_inv_4_PrinterLogs
        Me.lbl_inv_4_PrinterLogs.Location = New System.Drawing.Point(1004, 70)
        Me.lbl_inv_4_PrinterLogs.Name = "lbl_inv_4_PrinterLogs"
        Me.lbl_inv_4_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_inv_4_PrinterLogs.TabIndex = 31
        'lbl_4_PrinterLogs
        Me.lbl_4_PrinterLogs.Location = New System.Drawing.Point(1004, 154)
        Me.lbl_4_PrinterLogs.Name = "lbl_4_PrinterLogs"
        Me.lbl_4_PrinterLogs.Size = New System.Drawing.Size(324, 470)
        Me.lbl_4_PrinterLogs.TabIndex = 32
        'Panel5_PrinterLogs
        Me.Panel5_PrinterLogs.Location = New System.Drawing.Point(8, 626)
        Me.Panel5_PrinterLogs.Name = "Panel5_PrinterLogs"
        Me.Panel5_PrinterLogs.Size = New System.Drawing.Size(324, 1)
        Me.Panel5_PrinterLogs.TabIndex = 33
        'lbl_printer_id_1_PrinterLogs
        Me.lbl_printer_id_1_PrinterLogs.Location = New System.Drawing.Point(8, 70)
        Me.lbl_printer_id_1_PrinterLogs.Name = "lbl_printer_id_1_PrinterLogs"
        Me.lbl_printer_id_1_PrinterLogs.Size = New System.Drawing.Size(10, 10)
        Me.lbl_printer_id_1_PrinterLogs.Visible = False
        Me.lbl_printer_id_1_PrinterLogs.TabIndex = 34
        'lbl_time_1_PrinterLogs
        Me.lbl_time_1_PrinterLogs.Location = New System.Drawing.Point(8, 110)
        Me.lbl_time_1_PrinterLogs.Name = "lbl_time_1_PrinterLogs"
        Me.lbl_time_1_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_time_1_PrinterLogs.TabIndex = 35
        'lbl_sent_by_1_PrinterLogs
        Me.lbl_sent_by_1_PrinterLogs.Location = New System.Drawing.Point(8, 90)
        Me.lbl_sent_by_1_PrinterLogs.Name = "lbl_sent_by_1_PrinterLogs"
        Me.lbl_sent_by_1_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_sent_by_1_PrinterLogs.TabIndex = 36
        'lbl_printer_1_PrinterLogs
        Me.lbl_printer_1_PrinterLogs.Location = New System.Drawing.Point(8, 130)
        Me.lbl_printer_1_PrinterLogs.Name = "lbl_printer_1_PrinterLogs"
        Me.lbl_printer_1_PrinterLogs.Size = New System.Drawing.Size(324, 20)
        Me.lbl_printer_1_PrinterLogs.TabIndex = 37
        'lblTimeNow_PrinterLogs
        Me.lblTimeNow_PrinterLogs.Location = New System.Drawing.Point(8, 20)
        Me.lblTimeNow_PrinterLogs.Name = "lblTimeNow_PrinterLogs"
        Me.lblTimeNow_PrinterLogs.Size = New System.Drawing.Size(200, 24)
        Me.lblTimeNow_PrinterLogs.TabIndex = 38
        'btnFirst_PrinterLogs
        Me.btnFirst_PrinterLogs.Location = New System.Drawing.Point(700, 8)
        Me.btnFirst_PrinterLogs.Name = "btnFirst_PrinterLogs"
        Me.btnFirst_PrinterLogs.Size = New System.Drawing.Size(100, 54)
        Me.btnFirst_PrinterLogs.TabIndex = 39
        Me.btnFirst_PrinterLogs.Text = "First"
        Me.btnFirst_PrinterLogs.UseVisualStyleBackColor = True
        'btnNext_PrinterLogs
        Me.btnNext_PrinterLogs.Location = New System.Drawing.Point(916, 8)
        Me.btnNext_PrinterLogs.Name = "btnNext_PrinterLogs"
        Me.btnNext_PrinterLogs.Size = New System.Drawing.Size(100, 54)
        Me.btnNext_PrinterLogs.TabIndex = 40
        Me.btnNext_PrinterLogs.Text = "Next"
        Me.btnNext_PrinterLogs.UseVisualStyleBackColor = True
        'btnPrevious_PrinterLogs
        Me.btnPrevious_PrinterLogs.Location = New System.Drawing.Point(808, 8)
        Me.btnPrevious_PrinterLogs.Name = "btnPrevious_PrinterLogs"
        Me.btnPrevious_PrinterLogs.Size = New System.Drawing.Size(100, 54)
        Me.btnPrevious_PrinterLogs.TabIndex = 41
        Me.btnPrevious_PrinterLogs.Text = "Previous"
        Me.btnPrevious_PrinterLogs.UseVisualStyleBackColor = True
        'Button30
        Me.Button30.Location = New System.Drawing.Point(8, 8)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(100, 54)
        Me.Button30.TabIndex = 1
        Me.Button30.Text = "@"
        Me.Button30.UseVisualStyleBackColor = True
        'xPanel_OpenTill
        Me.xPanel_OpenTill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_OpenTill.Controls.Add(Me.inner_OpenTill)
        Me.xPanel_OpenTill.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_OpenTill.Name = "xPanel_OpenTill"
        Me.xPanel_OpenTill.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_OpenTill.TabIndex = 33
        'inner_OpenTill
        Me.inner_OpenTill.Controls.Add(Me.btnNoSale)
        Me.inner_OpenTill.Controls.Add(Me.t_till_reason)
        Me.inner_OpenTill.Controls.Add(Me.Label107)
        Me.inner_OpenTill.Controls.Add(Me.btnCancelOpenTill)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_10)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_9)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_5)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_11)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_3)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_2)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_8)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_7)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_6)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_12)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_4)
        Me.inner_OpenTill.Controls.Add(Me.btnReasonTill_1)
        Me.inner_OpenTill.Location = New System.Drawing.Point(0, 0)
        Me.inner_OpenTill.Name = "inner_OpenTill"
        Me.inner_OpenTill.Size = New System.Drawing.Size(1342, 712)
        Me.inner_OpenTill.TabIndex = 0
        't_till_reason
        Me.t_till_reason.Location = New System.Drawing.Point(8, 36)
        Me.t_till_reason.Name = "t_till_reason"
        Me.t_till_reason.Size = New System.Drawing.Size(368, 26)
        Me.t_till_reason.TabIndex = 0
        'Label107
        Me.Label107.Location = New System.Drawing.Point(8, 8)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(540, 24)
        Me.Label107.TabIndex = 1
        'btnCancelOpenTill
        Me.btnCancelOpenTill.Location = New System.Drawing.Point(384, 72)
        Me.btnCancelOpenTill.Name = "btnCancelOpenTill"
        Me.btnCancelOpenTill.Size = New System.Drawing.Size(168, 54)
        Me.btnCancelOpenTill.TabIndex = 2
        Me.btnCancelOpenTill.Text = "Cancel Open Till"
        Me.btnCancelOpenTill.UseVisualStyleBackColor = True
        'btnReasonTill_10
        Me.btnReasonTill_10.Location = New System.Drawing.Point(674, 136)
        Me.btnReasonTill_10.Name = "btnReasonTill_10"
        Me.btnReasonTill_10.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_10.TabIndex = 3
        Me.btnReasonTill_10.Text = "Tour Guides"
        Me.btnReasonTill_10.UseVisualStyleBackColor = True
        'btnReasonTill_9
        Me.btnReasonTill_9.Location = New System.Drawing.Point(560, 136)
        Me.btnReasonTill_9.Name = "btnReasonTill_9"
        Me.btnReasonTill_9.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_9.TabIndex = 4
        Me.btnReasonTill_9.Text = "Misc 1"
        Me.btnReasonTill_9.UseVisualStyleBackColor = True
        'btnReasonTill_5
        Me.btnReasonTill_5.Location = New System.Drawing.Point(560, 72)
        Me.btnReasonTill_5.Name = "btnReasonTill_5"
        Me.btnReasonTill_5.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_5.TabIndex = 5
        Me.btnReasonTill_5.Text = "Accidental"
        Me.btnReasonTill_5.UseVisualStyleBackColor = True
        'btnReasonTill_11
        Me.btnReasonTill_11.Location = New System.Drawing.Point(788, 136)
        Me.btnReasonTill_11.Name = "btnReasonTill_11"
        Me.btnReasonTill_11.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_11.TabIndex = 6
        Me.btnReasonTill_11.Text = "Not Sure"
        Me.btnReasonTill_11.UseVisualStyleBackColor = True
        'btnReasonTill_3
        Me.btnReasonTill_3.Location = New System.Drawing.Point(788, 8)
        Me.btnReasonTill_3.Name = "btnReasonTill_3"
        Me.btnReasonTill_3.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_3.TabIndex = 7
        Me.btnReasonTill_3.Text = "Refunded Order"
        Me.btnReasonTill_3.UseVisualStyleBackColor = True
        'btnReasonTill_2
        Me.btnReasonTill_2.Location = New System.Drawing.Point(674, 8)
        Me.btnReasonTill_2.Name = "btnReasonTill_2"
        Me.btnReasonTill_2.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_2.TabIndex = 8
        Me.btnReasonTill_2.Text = "Wrong Total Given"
        Me.btnReasonTill_2.UseVisualStyleBackColor = True
        'btnReasonTill_8
        Me.btnReasonTill_8.Location = New System.Drawing.Point(902, 72)
        Me.btnReasonTill_8.Name = "btnReasonTill_8"
        Me.btnReasonTill_8.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_8.TabIndex = 9
        Me.btnReasonTill_8.Text = "Change Exchange"
        Me.btnReasonTill_8.UseVisualStyleBackColor = True
        'btnReasonTill_7
        Me.btnReasonTill_7.Location = New System.Drawing.Point(788, 72)
        Me.btnReasonTill_7.Name = "btnReasonTill_7"
        Me.btnReasonTill_7.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_7.TabIndex = 10
        Me.btnReasonTill_7.Text = "Expenses"
        Me.btnReasonTill_7.UseVisualStyleBackColor = True
        'btnReasonTill_6
        Me.btnReasonTill_6.Location = New System.Drawing.Point(674, 72)
        Me.btnReasonTill_6.Name = "btnReasonTill_6"
        Me.btnReasonTill_6.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_6.TabIndex = 11
        Me.btnReasonTill_6.Text = "Manager Request"
        Me.btnReasonTill_6.UseVisualStyleBackColor = True
        'btnReasonTill_12
        Me.btnReasonTill_12.Location = New System.Drawing.Point(902, 136)
        Me.btnReasonTill_12.Name = "btnReasonTill_12"
        Me.btnReasonTill_12.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_12.TabIndex = 12
        Me.btnReasonTill_12.Text = "Other"
        Me.btnReasonTill_12.UseVisualStyleBackColor = True
        'btnReasonTill_4
        Me.btnReasonTill_4.Location = New System.Drawing.Point(902, 8)
        Me.btnReasonTill_4.Name = "btnReasonTill_4"
        Me.btnReasonTill_4.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_4.TabIndex = 13
        Me.btnReasonTill_4.Text = "Till Report"
        Me.btnReasonTill_4.UseVisualStyleBackColor = True
        'btnReasonTill_1
        Me.btnReasonTill_1.Location = New System.Drawing.Point(560, 8)
        Me.btnReasonTill_1.Name = "btnReasonTill_1"
        Me.btnReasonTill_1.Size = New System.Drawing.Size(110, 60)
        Me.btnReasonTill_1.TabIndex = 14
        Me.btnReasonTill_1.Text = "Need Change"
        Me.btnReasonTill_1.UseVisualStyleBackColor = True
        'xPanel_Search
        Me.xPanel_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Search.Controls.Add(Me.btnCloseSearch)
        Me.xPanel_Search.Controls.Add(Me.Panel1_Search)
        Me.xPanel_Search.Controls.Add(Me.lbl5_customer_Search)
        Me.xPanel_Search.Controls.Add(Me.lbl4_customer_Search)
        Me.xPanel_Search.Controls.Add(Me.lbl3_customer_Search)
        Me.xPanel_Search.Controls.Add(Me.lbl2_customer_Search)
        Me.xPanel_Search.Controls.Add(Me.lbl1_customer_Search)
        Me.xPanel_Search.Controls.Add(Me.dg_Search)
        Me.xPanel_Search.Controls.Add(Me.btnSelect_Search)
        Me.xPanel_Search.Controls.Add(Me.btnDeleteOrder_Search)
        Me.xPanel_Search.Controls.Add(Me.btnPrint_Search)
        Me.xPanel_Search.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Search.Name = "xPanel_Search"
        Me.xPanel_Search.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_Search.TabIndex = 34
        'btnCloseSearch
        Me.btnCloseSearch.Location = New System.Drawing.Point(648, 8)
        Me.btnCloseSearch.Name = "btnCloseSearch"
        Me.btnCloseSearch.Size = New System.Drawing.Size(132, 54)
        Me.btnCloseSearch.TabIndex = 0
        Me.btnCloseSearch.Text = "Close Search"
        Me.btnCloseSearch.UseVisualStyleBackColor = True
        'Panel1_Search
        Me.Panel1_Search.Location = New System.Drawing.Point(576, 70)
        Me.Panel1_Search.Name = "Panel1_Search"
        Me.Panel1_Search.Size = New System.Drawing.Size(200, 30)
        Me.Panel1_Search.TabIndex = 1
        'lbl5_customer_Search
        Me.lbl5_customer_Search.Location = New System.Drawing.Point(657, 70)
        Me.lbl5_customer_Search.Name = "lbl5_customer_Search"
        Me.lbl5_customer_Search.Size = New System.Drawing.Size(99, 24)
        Me.lbl5_customer_Search.TabIndex = 2
        'lbl4_customer_Search
        Me.lbl4_customer_Search.Location = New System.Drawing.Point(427, 70)
        Me.lbl4_customer_Search.Name = "lbl4_customer_Search"
        Me.lbl4_customer_Search.Size = New System.Drawing.Size(230, 24)
        Me.lbl4_customer_Search.TabIndex = 3
        'lbl3_customer_Search
        Me.lbl3_customer_Search.Location = New System.Drawing.Point(257, 70)
        Me.lbl3_customer_Search.Name = "lbl3_customer_Search"
        Me.lbl3_customer_Search.Size = New System.Drawing.Size(170, 24)
        Me.lbl3_customer_Search.TabIndex = 4
        'lbl2_customer_Search
        Me.lbl2_customer_Search.Location = New System.Drawing.Point(107, 70)
        Me.lbl2_customer_Search.Name = "lbl2_customer_Search"
        Me.lbl2_customer_Search.Size = New System.Drawing.Size(150, 24)
        Me.lbl2_customer_Search.TabIndex = 5
        'lbl1_customer_Search
        Me.lbl1_customer_Search.Location = New System.Drawing.Point(8, 70)
        Me.lbl1_customer_Search.Name = "lbl1_customer_Search"
        Me.lbl1_customer_Search.Size = New System.Drawing.Size(99, 24)
        Me.lbl1_customer_Search.TabIndex = 6
        'dg_Search
        Me.dg_Search.AllowUserToAddRows = False
        Me.dg_Search.ReadOnly = True
        Me.dg_Search.RowHeadersVisible = False
        Me.dg_Search.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_Search.Location = New System.Drawing.Point(8, 96)
        Me.dg_Search.Name = "dg_Search"
        Me.dg_Search.Size = New System.Drawing.Size(780, 606)
        Me.dg_Search.TabIndex = 7
        'btnSelect_Search
        Me.btnSelect_Search.Location = New System.Drawing.Point(788, 8)
        Me.btnSelect_Search.Name = "btnSelect_Search"
        Me.btnSelect_Search.Size = New System.Drawing.Size(100, 54)
        Me.btnSelect_Search.TabIndex = 8
        Me.btnSelect_Search.Text = "Select"
        Me.btnSelect_Search.UseVisualStyleBackColor = True
        'btnDeleteOrder_Search
        Me.btnDeleteOrder_Search.Location = New System.Drawing.Point(896, 8)
        Me.btnDeleteOrder_Search.Name = "btnDeleteOrder_Search"
        Me.btnDeleteOrder_Search.Size = New System.Drawing.Size(132, 54)
        Me.btnDeleteOrder_Search.TabIndex = 9
        Me.btnDeleteOrder_Search.Text = "Delete Order"
        Me.btnDeleteOrder_Search.UseVisualStyleBackColor = True
        'btnPrint_Search
        Me.btnPrint_Search.Location = New System.Drawing.Point(1036, 8)
        Me.btnPrint_Search.Name = "btnPrint_Search"
        Me.btnPrint_Search.Size = New System.Drawing.Size(100, 54)
        Me.btnPrint_Search.TabIndex = 10
        Me.btnPrint_Search.Text = "Print"
        Me.btnPrint_Search.UseVisualStyleBackColor = True
        'xPanel_Recall
        Me.xPanel_Recall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Recall.Controls.Add(Me.inner_Recall)
        Me.xPanel_Recall.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Recall.Name = "xPanel_Recall"
        Me.xPanel_Recall.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_Recall.TabIndex = 35
        'inner_Recall
        Me.inner_Recall.Controls.Add(Me.btnCancelRecall)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_31)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_30)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_29)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_28)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_27)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_26)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_25)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_24)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_23)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_22)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_21)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_20)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_19)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_18)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_17)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_16)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_15)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_14)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_13)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_12)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_11)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_10)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_9)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_8)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_7)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_6)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_5)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_4)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_3)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_2)
        Me.inner_Recall.Controls.Add(Me.btn_recall_pro_1)
        Me.inner_Recall.Controls.Add(Me.lblSelect_Recall)
        Me.inner_Recall.Controls.Add(Me.lblStatic_Recall)
        Me.inner_Recall.Controls.Add(Me.btnRecallMore)
        Me.inner_Recall.Location = New System.Drawing.Point(0, 0)
        Me.inner_Recall.Name = "inner_Recall"
        Me.inner_Recall.Size = New System.Drawing.Size(1342, 712)
        Me.inner_Recall.TabIndex = 0
        'btnCancelRecall
        Me.btnCancelRecall.Location = New System.Drawing.Point(264, 8)
        Me.btnCancelRecall.Name = "btnCancelRecall"
        Me.btnCancelRecall.Size = New System.Drawing.Size(141, 54)
        Me.btnCancelRecall.TabIndex = 0
        Me.btnCancelRecall.Text = "Cancel Recall"
        Me.btnCancelRecall.UseVisualStyleBackColor = True
        'btn_recall_pro_31
        Me.btn_recall_pro_31.Location = New System.Drawing.Point(413, 392)
        Me.btn_recall_pro_31.Name = "btn_recall_pro_31"
        Me.btn_recall_pro_31.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_31.TabIndex = 1
        Me.btn_recall_pro_31.UseVisualStyleBackColor = True
        'btn_recall_pro_30
        Me.btn_recall_pro_30.Location = New System.Drawing.Point(869, 328)
        Me.btn_recall_pro_30.Name = "btn_recall_pro_30"
        Me.btn_recall_pro_30.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_30.TabIndex = 2
        Me.btn_recall_pro_30.UseVisualStyleBackColor = True
        'btn_recall_pro_29
        Me.btn_recall_pro_29.Location = New System.Drawing.Point(755, 328)
        Me.btn_recall_pro_29.Name = "btn_recall_pro_29"
        Me.btn_recall_pro_29.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_29.TabIndex = 3
        Me.btn_recall_pro_29.UseVisualStyleBackColor = True
        'btn_recall_pro_28
        Me.btn_recall_pro_28.Location = New System.Drawing.Point(641, 328)
        Me.btn_recall_pro_28.Name = "btn_recall_pro_28"
        Me.btn_recall_pro_28.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_28.TabIndex = 4
        Me.btn_recall_pro_28.UseVisualStyleBackColor = True
        'btn_recall_pro_27
        Me.btn_recall_pro_27.Location = New System.Drawing.Point(527, 328)
        Me.btn_recall_pro_27.Name = "btn_recall_pro_27"
        Me.btn_recall_pro_27.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_27.TabIndex = 5
        Me.btn_recall_pro_27.UseVisualStyleBackColor = True
        'btn_recall_pro_26
        Me.btn_recall_pro_26.Location = New System.Drawing.Point(413, 328)
        Me.btn_recall_pro_26.Name = "btn_recall_pro_26"
        Me.btn_recall_pro_26.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_26.TabIndex = 6
        Me.btn_recall_pro_26.UseVisualStyleBackColor = True
        'btn_recall_pro_25
        Me.btn_recall_pro_25.Location = New System.Drawing.Point(869, 264)
        Me.btn_recall_pro_25.Name = "btn_recall_pro_25"
        Me.btn_recall_pro_25.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_25.TabIndex = 7
        Me.btn_recall_pro_25.UseVisualStyleBackColor = True
        'btn_recall_pro_24
        Me.btn_recall_pro_24.Location = New System.Drawing.Point(755, 264)
        Me.btn_recall_pro_24.Name = "btn_recall_pro_24"
        Me.btn_recall_pro_24.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_24.TabIndex = 8
        Me.btn_recall_pro_24.UseVisualStyleBackColor = True
        'btn_recall_pro_23
        Me.btn_recall_pro_23.Location = New System.Drawing.Point(641, 264)
        Me.btn_recall_pro_23.Name = "btn_recall_pro_23"
        Me.btn_recall_pro_23.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_23.TabIndex = 9
        Me.btn_recall_pro_23.UseVisualStyleBackColor = True
        'btn_recall_pro_22
        Me.btn_recall_pro_22.Location = New System.Drawing.Point(527, 264)
        Me.btn_recall_pro_22.Name = "btn_recall_pro_22"
        Me.btn_recall_pro_22.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_22.TabIndex = 10
        Me.btn_recall_pro_22.UseVisualStyleBackColor = True
        'btn_recall_pro_21
        Me.btn_recall_pro_21.Location = New System.Drawing.Point(413, 264)
        Me.btn_recall_pro_21.Name = "btn_recall_pro_21"
        Me.btn_recall_pro_21.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_21.TabIndex = 11
        Me.btn_recall_pro_21.UseVisualStyleBackColor = True
        'btn_recall_pro_20
        Me.btn_recall_pro_20.Location = New System.Drawing.Point(869, 200)
        Me.btn_recall_pro_20.Name = "btn_recall_pro_20"
        Me.btn_recall_pro_20.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_20.TabIndex = 12
        Me.btn_recall_pro_20.UseVisualStyleBackColor = True
        'btn_recall_pro_19
        Me.btn_recall_pro_19.Location = New System.Drawing.Point(755, 200)
        Me.btn_recall_pro_19.Name = "btn_recall_pro_19"
        Me.btn_recall_pro_19.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_19.TabIndex = 13
        Me.btn_recall_pro_19.UseVisualStyleBackColor = True
        'btn_recall_pro_18
        Me.btn_recall_pro_18.Location = New System.Drawing.Point(641, 200)
        Me.btn_recall_pro_18.Name = "btn_recall_pro_18"
        Me.btn_recall_pro_18.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_18.TabIndex = 14
        Me.btn_recall_pro_18.UseVisualStyleBackColor = True
        'btn_recall_pro_17
        Me.btn_recall_pro_17.Location = New System.Drawing.Point(527, 200)
        Me.btn_recall_pro_17.Name = "btn_recall_pro_17"
        Me.btn_recall_pro_17.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_17.TabIndex = 15
        Me.btn_recall_pro_17.UseVisualStyleBackColor = True
        'btn_recall_pro_16
        Me.btn_recall_pro_16.Location = New System.Drawing.Point(413, 200)
        Me.btn_recall_pro_16.Name = "btn_recall_pro_16"
        Me.btn_recall_pro_16.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_16.TabIndex = 16
        Me.btn_recall_pro_16.UseVisualStyleBackColor = True
        'btn_recall_pro_15
        Me.btn_recall_pro_15.Location = New System.Drawing.Point(869, 136)
        Me.btn_recall_pro_15.Name = "btn_recall_pro_15"
        Me.btn_recall_pro_15.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_15.TabIndex = 17
        Me.btn_recall_pro_15.UseVisualStyleBackColor = True
        'btn_recall_pro_14
        Me.btn_recall_pro_14.Location = New System.Drawing.Point(755, 136)
        Me.btn_recall_pro_14.Name = "btn_recall_pro_14"
        Me.btn_recall_pro_14.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_14.TabIndex = 18
        Me.btn_recall_pro_14.UseVisualStyleBackColor = True
        'btn_recall_pro_13
        Me.btn_recall_pro_13.Location = New System.Drawing.Point(641, 136)
        Me.btn_recall_pro_13.Name = "btn_recall_pro_13"
        Me.btn_recall_pro_13.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_13.TabIndex = 19
        Me.btn_recall_pro_13.UseVisualStyleBackColor = True
        'btn_recall_pro_12
        Me.btn_recall_pro_12.Location = New System.Drawing.Point(527, 136)
        Me.btn_recall_pro_12.Name = "btn_recall_pro_12"
        Me.btn_recall_pro_12.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_12.TabIndex = 20
        Me.btn_recall_pro_12.UseVisualStyleBackColor = True
        'btn_recall_pro_11
        Me.btn_recall_pro_11.Location = New System.Drawing.Point(413, 136)
        Me.btn_recall_pro_11.Name = "btn_recall_pro_11"
        Me.btn_recall_pro_11.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_11.TabIndex = 21
        Me.btn_recall_pro_11.UseVisualStyleBackColor = True
        'btn_recall_pro_10
        Me.btn_recall_pro_10.Location = New System.Drawing.Point(869, 72)
        Me.btn_recall_pro_10.Name = "btn_recall_pro_10"
        Me.btn_recall_pro_10.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_10.TabIndex = 22
        Me.btn_recall_pro_10.UseVisualStyleBackColor = True
        'btn_recall_pro_9
        Me.btn_recall_pro_9.Location = New System.Drawing.Point(755, 72)
        Me.btn_recall_pro_9.Name = "btn_recall_pro_9"
        Me.btn_recall_pro_9.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_9.TabIndex = 23
        Me.btn_recall_pro_9.UseVisualStyleBackColor = True
        'btn_recall_pro_8
        Me.btn_recall_pro_8.Location = New System.Drawing.Point(641, 72)
        Me.btn_recall_pro_8.Name = "btn_recall_pro_8"
        Me.btn_recall_pro_8.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_8.TabIndex = 24
        Me.btn_recall_pro_8.UseVisualStyleBackColor = True
        'btn_recall_pro_7
        Me.btn_recall_pro_7.Location = New System.Drawing.Point(527, 72)
        Me.btn_recall_pro_7.Name = "btn_recall_pro_7"
        Me.btn_recall_pro_7.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_7.TabIndex = 25
        Me.btn_recall_pro_7.UseVisualStyleBackColor = True
        'btn_recall_pro_6
        Me.btn_recall_pro_6.Location = New System.Drawing.Point(413, 72)
        Me.btn_recall_pro_6.Name = "btn_recall_pro_6"
        Me.btn_recall_pro_6.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_6.TabIndex = 26
        Me.btn_recall_pro_6.UseVisualStyleBackColor = True
        'btn_recall_pro_5
        Me.btn_recall_pro_5.Location = New System.Drawing.Point(869, 8)
        Me.btn_recall_pro_5.Name = "btn_recall_pro_5"
        Me.btn_recall_pro_5.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_5.TabIndex = 27
        Me.btn_recall_pro_5.UseVisualStyleBackColor = True
        'btn_recall_pro_4
        Me.btn_recall_pro_4.Location = New System.Drawing.Point(755, 8)
        Me.btn_recall_pro_4.Name = "btn_recall_pro_4"
        Me.btn_recall_pro_4.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_4.TabIndex = 28
        Me.btn_recall_pro_4.UseVisualStyleBackColor = True
        'btn_recall_pro_3
        Me.btn_recall_pro_3.Location = New System.Drawing.Point(641, 8)
        Me.btn_recall_pro_3.Name = "btn_recall_pro_3"
        Me.btn_recall_pro_3.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_3.TabIndex = 29
        Me.btn_recall_pro_3.UseVisualStyleBackColor = True
        'btn_recall_pro_2
        Me.btn_recall_pro_2.Location = New System.Drawing.Point(527, 8)
        Me.btn_recall_pro_2.Name = "btn_recall_pro_2"
        Me.btn_recall_pro_2.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_2.TabIndex = 30
        Me.btn_recall_pro_2.UseVisualStyleBackColor = True
        'btn_recall_pro_1
        Me.btn_recall_pro_1.Location = New System.Drawing.Point(413, 8)
        Me.btn_recall_pro_1.Name = "btn_recall_pro_1"
        Me.btn_recall_pro_1.Size = New System.Drawing.Size(110, 60)
        Me.btn_recall_pro_1.TabIndex = 31
        Me.btn_recall_pro_1.UseVisualStyleBackColor = True
        'lblSelect_Recall
        Me.lblSelect_Recall.Location = New System.Drawing.Point(8, 8)
        Me.lblSelect_Recall.Name = "lblSelect_Recall"
        Me.lblSelect_Recall.Size = New System.Drawing.Size(120, 24)
        Me.lblSelect_Recall.TabIndex = 32
        Me.lblSelect_Recall.Text = "Select"
        'lblStatic_Recall
        Me.lblStatic_Recall.Location = New System.Drawing.Point(136, 8)
        Me.lblStatic_Recall.Name = "lblStatic_Recall"
        Me.lblStatic_Recall.Size = New System.Drawing.Size(120, 24)
        Me.lblStatic_Recall.TabIndex = 33
        'btnRecallMore
        Me.btnRecallMore.Location = New System.Drawing.Point(987, 8)
        Me.btnRecallMore.Name = "btnRecallMore"
        Me.btnRecallMore.Size = New System.Drawing.Size(123, 54)
        Me.btnRecallMore.TabIndex = 34
        Me.btnRecallMore.Text = "Recall More"
        Me.btnRecallMore.UseVisualStyleBackColor = True
        'xPanel_TillExpenses
        Me.xPanel_TillExpenses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_TillExpenses.Controls.Add(Me.inner_TillExpenses)
        Me.xPanel_TillExpenses.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_TillExpenses.Name = "xPanel_TillExpenses"
        Me.xPanel_TillExpenses.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_TillExpenses.TabIndex = 36
        'inner_TillExpenses
        Me.inner_TillExpenses.Controls.Add(Me.btnCloseTillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.chkWages_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_7_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_8_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.t_notes_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_9_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.lblAmount_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_4_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_5_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btnOK_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_6_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_Dot_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_1_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_0_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_2_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.btn_3_TillExpenses)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button43)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button41)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button40)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button22)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button21)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button23)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button7)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button8)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button20)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button24)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button6)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button9)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button19)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button1)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button16)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button31)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button5)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button32)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button10)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button33)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button18)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button34)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button15)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button35)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button4)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button36)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button11)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button37)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button17)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button38)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button14)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button39)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button3)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button28)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button12)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button27)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button26)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button25)
        Me.inner_TillExpenses.Controls.Add(Me.tillExpenseNote_Button13)
        Me.inner_TillExpenses.Location = New System.Drawing.Point(0, 0)
        Me.inner_TillExpenses.Name = "inner_TillExpenses"
        Me.inner_TillExpenses.Size = New System.Drawing.Size(1342, 712)
        Me.inner_TillExpenses.TabIndex = 0
        'btnCloseTillExpenses
        Me.btnCloseTillExpenses.Location = New System.Drawing.Point(512, 8)
        Me.btnCloseTillExpenses.Name = "btnCloseTillExpenses"
        Me.btnCloseTillExpenses.Size = New System.Drawing.Size(195, 54)
        Me.btnCloseTillExpenses.TabIndex = 0
        Me.btnCloseTillExpenses.Text = "Close Till Expenses"
        Me.btnCloseTillExpenses.UseVisualStyleBackColor = True
        'chkWages_TillExpenses
        Me.chkWages_TillExpenses.Location = New System.Drawing.Point(384, 8)
        Me.chkWages_TillExpenses.Name = "chkWages_TillExpenses"
        Me.chkWages_TillExpenses.Size = New System.Drawing.Size(120, 26)
        Me.chkWages_TillExpenses.TabIndex = 1
        Me.chkWages_TillExpenses.Text = "Wages"
        Me.chkWages_TillExpenses.UseVisualStyleBackColor = True
        'btn_7_TillExpenses
        Me.btn_7_TillExpenses.Location = New System.Drawing.Point(715, 8)
        Me.btn_7_TillExpenses.Name = "btn_7_TillExpenses"
        Me.btn_7_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_7_TillExpenses.TabIndex = 2
        Me.btn_7_TillExpenses.Text = "7"
        Me.btn_7_TillExpenses.UseVisualStyleBackColor = True
        'btn_8_TillExpenses
        Me.btn_8_TillExpenses.Location = New System.Drawing.Point(809, 8)
        Me.btn_8_TillExpenses.Name = "btn_8_TillExpenses"
        Me.btn_8_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_8_TillExpenses.TabIndex = 3
        Me.btn_8_TillExpenses.Text = "8"
        Me.btn_8_TillExpenses.UseVisualStyleBackColor = True
        't_notes_TillExpenses
        Me.t_notes_TillExpenses.Location = New System.Drawing.Point(136, 8)
        Me.t_notes_TillExpenses.Name = "t_notes_TillExpenses"
        Me.t_notes_TillExpenses.Size = New System.Drawing.Size(240, 26)
        Me.t_notes_TillExpenses.TabIndex = 4
        'btn_9_TillExpenses
        Me.btn_9_TillExpenses.Location = New System.Drawing.Point(903, 8)
        Me.btn_9_TillExpenses.Name = "btn_9_TillExpenses"
        Me.btn_9_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_9_TillExpenses.TabIndex = 5
        Me.btn_9_TillExpenses.Text = "9"
        Me.btn_9_TillExpenses.UseVisualStyleBackColor = True
        'lblAmount_TillExpenses
        Me.lblAmount_TillExpenses.Location = New System.Drawing.Point(8, 8)
        Me.lblAmount_TillExpenses.Name = "lblAmount_TillExpenses"
        Me.lblAmount_TillExpenses.Size = New System.Drawing.Size(120, 24)
        Me.lblAmount_TillExpenses.TabIndex = 6
        'btn_4_TillExpenses
        Me.btn_4_TillExpenses.Location = New System.Drawing.Point(715, 82)
        Me.btn_4_TillExpenses.Name = "btn_4_TillExpenses"
        Me.btn_4_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_4_TillExpenses.TabIndex = 7
        Me.btn_4_TillExpenses.Text = "4"
        Me.btn_4_TillExpenses.UseVisualStyleBackColor = True
        'btn_5_TillExpenses
        Me.btn_5_TillExpenses.Location = New System.Drawing.Point(809, 82)
        Me.btn_5_TillExpenses.Name = "btn_5_TillExpenses"
        Me.btn_5_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_5_TillExpenses.TabIndex = 8
        Me.btn_5_TillExpenses.Text = "5"
        Me.btn_5_TillExpenses.UseVisualStyleBackColor = True
        'btnOK_TillExpenses
        Me.btnOK_TillExpenses.Location = New System.Drawing.Point(715, 304)
        Me.btnOK_TillExpenses.Name = "btnOK_TillExpenses"
        Me.btnOK_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btnOK_TillExpenses.TabIndex = 9
        Me.btnOK_TillExpenses.Text = "OK"
        Me.btnOK_TillExpenses.UseVisualStyleBackColor = True
        'btn_6_TillExpenses
        Me.btn_6_TillExpenses.Location = New System.Drawing.Point(903, 82)
        Me.btn_6_TillExpenses.Name = "btn_6_TillExpenses"
        Me.btn_6_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_6_TillExpenses.TabIndex = 10
        Me.btn_6_TillExpenses.Text = "6"
        Me.btn_6_TillExpenses.UseVisualStyleBackColor = True
        'btn_Dot_TillExpenses
        Me.btn_Dot_TillExpenses.Location = New System.Drawing.Point(715, 230)
        Me.btn_Dot_TillExpenses.Name = "btn_Dot_TillExpenses"
        Me.btn_Dot_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_Dot_TillExpenses.TabIndex = 11
        Me.btn_Dot_TillExpenses.Text = "."
        Me.btn_Dot_TillExpenses.UseVisualStyleBackColor = True
        'btn_1_TillExpenses
        Me.btn_1_TillExpenses.Location = New System.Drawing.Point(715, 156)
        Me.btn_1_TillExpenses.Name = "btn_1_TillExpenses"
        Me.btn_1_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_1_TillExpenses.TabIndex = 12
        Me.btn_1_TillExpenses.Text = "1"
        Me.btn_1_TillExpenses.UseVisualStyleBackColor = True
        'btn_0_TillExpenses
        Me.btn_0_TillExpenses.Location = New System.Drawing.Point(809, 230)
        Me.btn_0_TillExpenses.Name = "btn_0_TillExpenses"
        Me.btn_0_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_0_TillExpenses.TabIndex = 13
        Me.btn_0_TillExpenses.Text = "0"
        Me.btn_0_TillExpenses.UseVisualStyleBackColor = True
        'btn_2_TillExpenses
        Me.btn_2_TillExpenses.Location = New System.Drawing.Point(809, 156)
        Me.btn_2_TillExpenses.Name = "btn_2_TillExpenses"
        Me.btn_2_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_2_TillExpenses.TabIndex = 14
        Me.btn_2_TillExpenses.Text = "2"
        Me.btn_2_TillExpenses.UseVisualStyleBackColor = True
        'btn_3_TillExpenses
        Me.btn_3_TillExpenses.Location = New System.Drawing.Point(903, 156)
        Me.btn_3_TillExpenses.Name = "btn_3_TillExpenses"
        Me.btn_3_TillExpenses.Size = New System.Drawing.Size(90, 70)
        Me.btn_3_TillExpenses.TabIndex = 15
        Me.btn_3_TillExpenses.Text = "3"
        Me.btn_3_TillExpenses.UseVisualStyleBackColor = True
        'tillExpenseNote_Button43
        Me.tillExpenseNote_Button43.Location = New System.Drawing.Point(616, 550)
        Me.tillExpenseNote_Button43.Name = "tillExpenseNote_Button43"
        Me.tillExpenseNote_Button43.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button43.TabIndex = 16
        Me.tillExpenseNote_Button43.Text = "-"
        Me.tillExpenseNote_Button43.UseVisualStyleBackColor = True
        'tillExpenseNote_Button41
        Me.tillExpenseNote_Button41.Location = New System.Drawing.Point(540, 550)
        Me.tillExpenseNote_Button41.Name = "tillExpenseNote_Button41"
        Me.tillExpenseNote_Button41.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button41.TabIndex = 17
        Me.tillExpenseNote_Button41.Text = "&Backspace"
        Me.tillExpenseNote_Button41.UseVisualStyleBackColor = True
        'tillExpenseNote_Button40
        Me.tillExpenseNote_Button40.Location = New System.Drawing.Point(464, 550)
        Me.tillExpenseNote_Button40.Name = "tillExpenseNote_Button40"
        Me.tillExpenseNote_Button40.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button40.TabIndex = 18
        Me.tillExpenseNote_Button40.Text = "SPACE"
        Me.tillExpenseNote_Button40.UseVisualStyleBackColor = True
        'tillExpenseNote_Button22
        Me.tillExpenseNote_Button22.Location = New System.Drawing.Point(8, 494)
        Me.tillExpenseNote_Button22.Name = "tillExpenseNote_Button22"
        Me.tillExpenseNote_Button22.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button22.TabIndex = 19
        Me.tillExpenseNote_Button22.Text = "A"
        Me.tillExpenseNote_Button22.UseVisualStyleBackColor = True
        'tillExpenseNote_Button21
        Me.tillExpenseNote_Button21.Location = New System.Drawing.Point(692, 438)
        Me.tillExpenseNote_Button21.Name = "tillExpenseNote_Button21"
        Me.tillExpenseNote_Button21.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button21.TabIndex = 20
        Me.tillExpenseNote_Button21.Text = "P"
        Me.tillExpenseNote_Button21.UseVisualStyleBackColor = True
        'tillExpenseNote_Button23
        Me.tillExpenseNote_Button23.Location = New System.Drawing.Point(84, 494)
        Me.tillExpenseNote_Button23.Name = "tillExpenseNote_Button23"
        Me.tillExpenseNote_Button23.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button23.TabIndex = 21
        Me.tillExpenseNote_Button23.Text = "S"
        Me.tillExpenseNote_Button23.UseVisualStyleBackColor = True
        'tillExpenseNote_Button7
        Me.tillExpenseNote_Button7.Location = New System.Drawing.Point(388, 382)
        Me.tillExpenseNote_Button7.Name = "tillExpenseNote_Button7"
        Me.tillExpenseNote_Button7.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button7.TabIndex = 22
        Me.tillExpenseNote_Button7.Text = "6"
        Me.tillExpenseNote_Button7.UseVisualStyleBackColor = True
        'tillExpenseNote_Button8
        Me.tillExpenseNote_Button8.Location = New System.Drawing.Point(464, 382)
        Me.tillExpenseNote_Button8.Name = "tillExpenseNote_Button8"
        Me.tillExpenseNote_Button8.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button8.TabIndex = 23
        Me.tillExpenseNote_Button8.Text = "7"
        Me.tillExpenseNote_Button8.UseVisualStyleBackColor = True
        'tillExpenseNote_Button20
        Me.tillExpenseNote_Button20.Location = New System.Drawing.Point(616, 438)
        Me.tillExpenseNote_Button20.Name = "tillExpenseNote_Button20"
        Me.tillExpenseNote_Button20.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button20.TabIndex = 24
        Me.tillExpenseNote_Button20.Text = "O"
        Me.tillExpenseNote_Button20.UseVisualStyleBackColor = True
        'tillExpenseNote_Button24
        Me.tillExpenseNote_Button24.Location = New System.Drawing.Point(160, 494)
        Me.tillExpenseNote_Button24.Name = "tillExpenseNote_Button24"
        Me.tillExpenseNote_Button24.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button24.TabIndex = 25
        Me.tillExpenseNote_Button24.Text = "D"
        Me.tillExpenseNote_Button24.UseVisualStyleBackColor = True
        'tillExpenseNote_Button6
        Me.tillExpenseNote_Button6.Location = New System.Drawing.Point(312, 382)
        Me.tillExpenseNote_Button6.Name = "tillExpenseNote_Button6"
        Me.tillExpenseNote_Button6.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button6.TabIndex = 26
        Me.tillExpenseNote_Button6.Text = "5"
        Me.tillExpenseNote_Button6.UseVisualStyleBackColor = True
        'tillExpenseNote_Button9
        Me.tillExpenseNote_Button9.Location = New System.Drawing.Point(540, 382)
        Me.tillExpenseNote_Button9.Name = "tillExpenseNote_Button9"
        Me.tillExpenseNote_Button9.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button9.TabIndex = 27
        Me.tillExpenseNote_Button9.Text = "8"
        Me.tillExpenseNote_Button9.UseVisualStyleBackColor = True
        'tillExpenseNote_Button19
        Me.tillExpenseNote_Button19.Location = New System.Drawing.Point(540, 438)
        Me.tillExpenseNote_Button19.Name = "tillExpenseNote_Button19"
        Me.tillExpenseNote_Button19.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button19.TabIndex = 28
        Me.tillExpenseNote_Button19.Text = "I"
        Me.tillExpenseNote_Button19.UseVisualStyleBackColor = True
        'tillExpenseNote_Button1
        Me.tillExpenseNote_Button1.Location = New System.Drawing.Point(8, 382)
        Me.tillExpenseNote_Button1.Name = "tillExpenseNote_Button1"
        Me.tillExpenseNote_Button1.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button1.TabIndex = 29
        Me.tillExpenseNote_Button1.Text = "1"
        Me.tillExpenseNote_Button1.UseVisualStyleBackColor = True
        'tillExpenseNote_Button16
        Me.tillExpenseNote_Button16.Location = New System.Drawing.Point(312, 438)
        Me.tillExpenseNote_Button16.Name = "tillExpenseNote_Button16"
        Me.tillExpenseNote_Button16.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button16.TabIndex = 30
        Me.tillExpenseNote_Button16.Text = "T"
        Me.tillExpenseNote_Button16.UseVisualStyleBackColor = True
        'tillExpenseNote_Button31
        Me.tillExpenseNote_Button31.Location = New System.Drawing.Point(540, 494)
        Me.tillExpenseNote_Button31.Name = "tillExpenseNote_Button31"
        Me.tillExpenseNote_Button31.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button31.TabIndex = 31
        Me.tillExpenseNote_Button31.Text = "K"
        Me.tillExpenseNote_Button31.UseVisualStyleBackColor = True
        'tillExpenseNote_Button5
        Me.tillExpenseNote_Button5.Location = New System.Drawing.Point(236, 382)
        Me.tillExpenseNote_Button5.Name = "tillExpenseNote_Button5"
        Me.tillExpenseNote_Button5.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button5.TabIndex = 32
        Me.tillExpenseNote_Button5.Text = "4"
        Me.tillExpenseNote_Button5.UseVisualStyleBackColor = True
        'tillExpenseNote_Button32
        Me.tillExpenseNote_Button32.Location = New System.Drawing.Point(616, 494)
        Me.tillExpenseNote_Button32.Name = "tillExpenseNote_Button32"
        Me.tillExpenseNote_Button32.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button32.TabIndex = 33
        Me.tillExpenseNote_Button32.Text = "L"
        Me.tillExpenseNote_Button32.UseVisualStyleBackColor = True
        'tillExpenseNote_Button10
        Me.tillExpenseNote_Button10.Location = New System.Drawing.Point(616, 382)
        Me.tillExpenseNote_Button10.Name = "tillExpenseNote_Button10"
        Me.tillExpenseNote_Button10.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button10.TabIndex = 34
        Me.tillExpenseNote_Button10.Text = "9"
        Me.tillExpenseNote_Button10.UseVisualStyleBackColor = True
        'tillExpenseNote_Button33
        Me.tillExpenseNote_Button33.Location = New System.Drawing.Point(692, 494)
        Me.tillExpenseNote_Button33.Name = "tillExpenseNote_Button33"
        Me.tillExpenseNote_Button33.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button33.TabIndex = 35
        Me.tillExpenseNote_Button33.Text = "Z"
        Me.tillExpenseNote_Button33.UseVisualStyleBackColor = True
        'tillExpenseNote_Button18
        Me.tillExpenseNote_Button18.Location = New System.Drawing.Point(464, 438)
        Me.tillExpenseNote_Button18.Name = "tillExpenseNote_Button18"
        Me.tillExpenseNote_Button18.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button18.TabIndex = 36
        Me.tillExpenseNote_Button18.Text = "U"
        Me.tillExpenseNote_Button18.UseVisualStyleBackColor = True
        'tillExpenseNote_Button34
        Me.tillExpenseNote_Button34.Location = New System.Drawing.Point(8, 550)
        Me.tillExpenseNote_Button34.Name = "tillExpenseNote_Button34"
        Me.tillExpenseNote_Button34.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button34.TabIndex = 37
        Me.tillExpenseNote_Button34.Text = "X"
        Me.tillExpenseNote_Button34.UseVisualStyleBackColor = True
        'tillExpenseNote_Button15
        Me.tillExpenseNote_Button15.Location = New System.Drawing.Point(236, 438)
        Me.tillExpenseNote_Button15.Name = "tillExpenseNote_Button15"
        Me.tillExpenseNote_Button15.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button15.TabIndex = 38
        Me.tillExpenseNote_Button15.Text = "R"
        Me.tillExpenseNote_Button15.UseVisualStyleBackColor = True
        'tillExpenseNote_Button35
        Me.tillExpenseNote_Button35.Location = New System.Drawing.Point(84, 550)
        Me.tillExpenseNote_Button35.Name = "tillExpenseNote_Button35"
        Me.tillExpenseNote_Button35.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button35.TabIndex = 39
        Me.tillExpenseNote_Button35.Text = "C"
        Me.tillExpenseNote_Button35.UseVisualStyleBackColor = True
        'tillExpenseNote_Button4
        Me.tillExpenseNote_Button4.Location = New System.Drawing.Point(160, 382)
        Me.tillExpenseNote_Button4.Name = "tillExpenseNote_Button4"
        Me.tillExpenseNote_Button4.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button4.TabIndex = 40
        Me.tillExpenseNote_Button4.Text = "3"
        Me.tillExpenseNote_Button4.UseVisualStyleBackColor = True
        'tillExpenseNote_Button36
        Me.tillExpenseNote_Button36.Location = New System.Drawing.Point(160, 550)
        Me.tillExpenseNote_Button36.Name = "tillExpenseNote_Button36"
        Me.tillExpenseNote_Button36.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button36.TabIndex = 41
        Me.tillExpenseNote_Button36.Text = "V"
        Me.tillExpenseNote_Button36.UseVisualStyleBackColor = True
        'tillExpenseNote_Button11
        Me.tillExpenseNote_Button11.Location = New System.Drawing.Point(692, 382)
        Me.tillExpenseNote_Button11.Name = "tillExpenseNote_Button11"
        Me.tillExpenseNote_Button11.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button11.TabIndex = 42
        Me.tillExpenseNote_Button11.Text = "0"
        Me.tillExpenseNote_Button11.UseVisualStyleBackColor = True
        'tillExpenseNote_Button37
        Me.tillExpenseNote_Button37.Location = New System.Drawing.Point(236, 550)
        Me.tillExpenseNote_Button37.Name = "tillExpenseNote_Button37"
        Me.tillExpenseNote_Button37.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button37.TabIndex = 43
        Me.tillExpenseNote_Button37.Text = "B"
        Me.tillExpenseNote_Button37.UseVisualStyleBackColor = True
        'tillExpenseNote_Button17
        Me.tillExpenseNote_Button17.Location = New System.Drawing.Point(388, 438)
        Me.tillExpenseNote_Button17.Name = "tillExpenseNote_Button17"
        Me.tillExpenseNote_Button17.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button17.TabIndex = 44
        Me.tillExpenseNote_Button17.Text = "Y"
        Me.tillExpenseNote_Button17.UseVisualStyleBackColor = True
        'tillExpenseNote_Button38
        Me.tillExpenseNote_Button38.Location = New System.Drawing.Point(312, 550)
        Me.tillExpenseNote_Button38.Name = "tillExpenseNote_Button38"
        Me.tillExpenseNote_Button38.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button38.TabIndex = 45
        Me.tillExpenseNote_Button38.Text = "N"
        Me.tillExpenseNote_Button38.UseVisualStyleBackColor = True
        'tillExpenseNote_Button14
        Me.tillExpenseNote_Button14.Location = New System.Drawing.Point(160, 438)
        Me.tillExpenseNote_Button14.Name = "tillExpenseNote_Button14"
        Me.tillExpenseNote_Button14.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button14.TabIndex = 46
        Me.tillExpenseNote_Button14.Text = "E"
        Me.tillExpenseNote_Button14.UseVisualStyleBackColor = True
        'tillExpenseNote_Button39
        Me.tillExpenseNote_Button39.Location = New System.Drawing.Point(388, 550)
        Me.tillExpenseNote_Button39.Name = "tillExpenseNote_Button39"
        Me.tillExpenseNote_Button39.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button39.TabIndex = 47
        Me.tillExpenseNote_Button39.Text = "M"
        Me.tillExpenseNote_Button39.UseVisualStyleBackColor = True
        'tillExpenseNote_Button3
        Me.tillExpenseNote_Button3.Location = New System.Drawing.Point(84, 382)
        Me.tillExpenseNote_Button3.Name = "tillExpenseNote_Button3"
        Me.tillExpenseNote_Button3.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button3.TabIndex = 48
        Me.tillExpenseNote_Button3.Text = "2"
        Me.tillExpenseNote_Button3.UseVisualStyleBackColor = True
        'tillExpenseNote_Button28
        Me.tillExpenseNote_Button28.Location = New System.Drawing.Point(464, 494)
        Me.tillExpenseNote_Button28.Name = "tillExpenseNote_Button28"
        Me.tillExpenseNote_Button28.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button28.TabIndex = 49
        Me.tillExpenseNote_Button28.Text = "J"
        Me.tillExpenseNote_Button28.UseVisualStyleBackColor = True
        'tillExpenseNote_Button12
        Me.tillExpenseNote_Button12.Location = New System.Drawing.Point(8, 438)
        Me.tillExpenseNote_Button12.Name = "tillExpenseNote_Button12"
        Me.tillExpenseNote_Button12.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button12.TabIndex = 50
        Me.tillExpenseNote_Button12.Text = "Q"
        Me.tillExpenseNote_Button12.UseVisualStyleBackColor = True
        'tillExpenseNote_Button27
        Me.tillExpenseNote_Button27.Location = New System.Drawing.Point(388, 494)
        Me.tillExpenseNote_Button27.Name = "tillExpenseNote_Button27"
        Me.tillExpenseNote_Button27.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button27.TabIndex = 51
        Me.tillExpenseNote_Button27.Text = "H"
        Me.tillExpenseNote_Button27.UseVisualStyleBackColor = True
        'tillExpenseNote_Button26
        Me.tillExpenseNote_Button26.Location = New System.Drawing.Point(312, 494)
        Me.tillExpenseNote_Button26.Name = "tillExpenseNote_Button26"
        Me.tillExpenseNote_Button26.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button26.TabIndex = 52
        Me.tillExpenseNote_Button26.Text = "G"
        Me.tillExpenseNote_Button26.UseVisualStyleBackColor = True
        'tillExpenseNote_Button25
        Me.tillExpenseNote_Button25.Location = New System.Drawing.Point(236, 494)
        Me.tillExpenseNote_Button25.Name = "tillExpenseNote_Button25"
        Me.tillExpenseNote_Button25.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button25.TabIndex = 53
        Me.tillExpenseNote_Button25.Text = "F"
        Me.tillExpenseNote_Button25.UseVisualStyleBackColor = True
        'tillExpenseNote_Button13
        Me.tillExpenseNote_Button13.Location = New System.Drawing.Point(84, 438)
        Me.tillExpenseNote_Button13.Name = "tillExpenseNote_Button13"
        Me.tillExpenseNote_Button13.Size = New System.Drawing.Size(72, 52)
        Me.tillExpenseNote_Button13.TabIndex = 54
        Me.tillExpenseNote_Button13.Text = "W"
        Me.tillExpenseNote_Button13.UseVisualStyleBackColor = True
        'xPanel_TillReport
        Me.xPanel_TillReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_TillReport.Controls.Add(Me.inner_TillReport)
        Me.xPanel_TillReport.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_TillReport.Name = "xPanel_TillReport"
        Me.xPanel_TillReport.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_TillReport.TabIndex = 37
        'inner_TillReport
        Me.inner_TillReport.Controls.Add(Me.btnCloseTillReport)
        Me.inner_TillReport.Controls.Add(Me.btnDetailed_TillReport)
        Me.inner_TillReport.Controls.Add(Me.btnHelpCount_TillReport)
        Me.inner_TillReport.Controls.Add(Me.lnkOpenTables_TillReport)
        Me.inner_TillReport.Controls.Add(Me.lblFloat_TillReport)
        Me.inner_TillReport.Controls.Add(Me.btnCloseSession_TillReport)
        Me.inner_TillReport.Controls.Add(Me.chkAdvanced_TillReport)
        Me.inner_TillReport.Controls.Add(Me.btnPrintReport_TillReport)
        Me.inner_TillReport.Controls.Add(Me.dgSales_TillReport)
        Me.inner_TillReport.Controls.Add(Me.chkAllReport_TillReport)
        Me.inner_TillReport.Location = New System.Drawing.Point(0, 0)
        Me.inner_TillReport.Name = "inner_TillReport"
        Me.inner_TillReport.Size = New System.Drawing.Size(1342, 712)
        Me.inner_TillReport.TabIndex = 0
        'btnCloseTillReport
        Me.btnCloseTillReport.Location = New System.Drawing.Point(500, 8)
        Me.btnCloseTillReport.Name = "btnCloseTillReport"
        Me.btnCloseTillReport.Size = New System.Drawing.Size(177, 54)
        Me.btnCloseTillReport.TabIndex = 0
        Me.btnCloseTillReport.Text = "Close Till Report"
        Me.btnCloseTillReport.UseVisualStyleBackColor = True
        'btnDetailed_TillReport
        Me.btnDetailed_TillReport.Location = New System.Drawing.Point(685, 8)
        Me.btnDetailed_TillReport.Name = "btnDetailed_TillReport"
        Me.btnDetailed_TillReport.Size = New System.Drawing.Size(100, 54)
        Me.btnDetailed_TillReport.TabIndex = 1
        Me.btnDetailed_TillReport.Text = "Detailed"
        Me.btnDetailed_TillReport.UseVisualStyleBackColor = True
        'btnHelpCount_TillReport
        Me.btnHelpCount_TillReport.Location = New System.Drawing.Point(793, 8)
        Me.btnHelpCount_TillReport.Name = "btnHelpCount_TillReport"
        Me.btnHelpCount_TillReport.Size = New System.Drawing.Size(114, 54)
        Me.btnHelpCount_TillReport.TabIndex = 2
        Me.btnHelpCount_TillReport.Text = "Help Count"
        Me.btnHelpCount_TillReport.UseVisualStyleBackColor = True
        'lnkOpenTables_TillReport
        Me.lnkOpenTables_TillReport.Location = New System.Drawing.Point(136, 8)
        Me.lnkOpenTables_TillReport.Name = "lnkOpenTables_TillReport"
        Me.lnkOpenTables_TillReport.Size = New System.Drawing.Size(100, 20)
        Me.lnkOpenTables_TillReport.TabIndex = 3
        Me.lnkOpenTables_TillReport.Text = "Open Tables"
        'lblFloat_TillReport
        Me.lblFloat_TillReport.Location = New System.Drawing.Point(8, 8)
        Me.lblFloat_TillReport.Name = "lblFloat_TillReport"
        Me.lblFloat_TillReport.Size = New System.Drawing.Size(120, 24)
        Me.lblFloat_TillReport.TabIndex = 4
        'btnCloseSession_TillReport
        Me.btnCloseSession_TillReport.Location = New System.Drawing.Point(915, 8)
        Me.btnCloseSession_TillReport.Name = "btnCloseSession_TillReport"
        Me.btnCloseSession_TillReport.Size = New System.Drawing.Size(141, 54)
        Me.btnCloseSession_TillReport.TabIndex = 5
        Me.btnCloseSession_TillReport.Text = "Close Session"
        Me.btnCloseSession_TillReport.UseVisualStyleBackColor = True
        'chkAdvanced_TillReport
        Me.chkAdvanced_TillReport.Location = New System.Drawing.Point(244, 8)
        Me.chkAdvanced_TillReport.Name = "chkAdvanced_TillReport"
        Me.chkAdvanced_TillReport.Size = New System.Drawing.Size(120, 26)
        Me.chkAdvanced_TillReport.TabIndex = 6
        Me.chkAdvanced_TillReport.Text = "Advanced"
        Me.chkAdvanced_TillReport.UseVisualStyleBackColor = True
        'btnPrintReport_TillReport
        Me.btnPrintReport_TillReport.Location = New System.Drawing.Point(1064, 8)
        Me.btnPrintReport_TillReport.Name = "btnPrintReport_TillReport"
        Me.btnPrintReport_TillReport.Size = New System.Drawing.Size(132, 54)
        Me.btnPrintReport_TillReport.TabIndex = 7
        Me.btnPrintReport_TillReport.Text = "Print Report"
        Me.btnPrintReport_TillReport.UseVisualStyleBackColor = True
        'dgSales_TillReport
        Me.dgSales_TillReport.AllowUserToAddRows = False
        Me.dgSales_TillReport.ReadOnly = True
        Me.dgSales_TillReport.RowHeadersVisible = False
        Me.dgSales_TillReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSales_TillReport.Location = New System.Drawing.Point(8, 70)
        Me.dgSales_TillReport.Name = "dgSales_TillReport"
        Me.dgSales_TillReport.Size = New System.Drawing.Size(760, 620)
        Me.dgSales_TillReport.TabIndex = 8
        'chkAllReport_TillReport
        Me.chkAllReport_TillReport.Location = New System.Drawing.Point(372, 8)
        Me.chkAllReport_TillReport.Name = "chkAllReport_TillReport"
        Me.chkAllReport_TillReport.Size = New System.Drawing.Size(120, 26)
        Me.chkAllReport_TillReport.TabIndex = 9
        Me.chkAllReport_TillReport.Text = "All Report"
        Me.chkAllReport_TillReport.UseVisualStyleBackColor = True
        'xPanel_TillFloat
        Me.xPanel_TillFloat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_TillFloat.Controls.Add(Me.inner_TillFloat)
        Me.xPanel_TillFloat.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_TillFloat.Name = "xPanel_TillFloat"
        Me.xPanel_TillFloat.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_TillFloat.TabIndex = 38
        'inner_TillFloat
        Me.inner_TillFloat.Controls.Add(Me.btnCloseTillFloat)
        Me.inner_TillFloat.Controls.Add(Me.Button1_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.lblCurrency)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button1_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button31_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button32_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button33_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button34_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button35_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button36_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button37_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button38_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.customer_Button39_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.t_float_TillFloat)
        Me.inner_TillFloat.Controls.Add(Me.btnOkTillFloat)
        Me.inner_TillFloat.Location = New System.Drawing.Point(0, 0)
        Me.inner_TillFloat.Name = "inner_TillFloat"
        Me.inner_TillFloat.Size = New System.Drawing.Size(1342, 712)
        Me.inner_TillFloat.TabIndex = 0
        'btnCloseTillFloat
        Me.btnCloseTillFloat.Location = New System.Drawing.Point(384, 8)
        Me.btnCloseTillFloat.Name = "btnCloseTillFloat"
        Me.btnCloseTillFloat.Size = New System.Drawing.Size(168, 54)
        Me.btnCloseTillFloat.TabIndex = 0
        Me.btnCloseTillFloat.Text = "Close Till Float"
        Me.btnCloseTillFloat.UseVisualStyleBackColor = True
        'Button1_TillFloat
        Me.Button1_TillFloat.Location = New System.Drawing.Point(560, 8)
        Me.Button1_TillFloat.Name = "Button1_TillFloat"
        Me.Button1_TillFloat.Size = New System.Drawing.Size(100, 54)
        Me.Button1_TillFloat.TabIndex = 1
        Me.Button1_TillFloat.Text = "Clear"
        Me.Button1_TillFloat.UseVisualStyleBackColor = True
        'lblCurrency
        Me.lblCurrency.Location = New System.Drawing.Point(8, 8)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(120, 24)
        Me.lblCurrency.TabIndex = 2
        Me.lblCurrency.Text = "Currency"
        'customer_Button1_TillFloat
        Me.customer_Button1_TillFloat.Location = New System.Drawing.Point(668, 156)
        Me.customer_Button1_TillFloat.Name = "customer_Button1_TillFloat"
        Me.customer_Button1_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button1_TillFloat.TabIndex = 3
        Me.customer_Button1_TillFloat.Text = "1"
        Me.customer_Button1_TillFloat.UseVisualStyleBackColor = True
        'customer_Button31_TillFloat
        Me.customer_Button31_TillFloat.Location = New System.Drawing.Point(762, 156)
        Me.customer_Button31_TillFloat.Name = "customer_Button31_TillFloat"
        Me.customer_Button31_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button31_TillFloat.TabIndex = 4
        Me.customer_Button31_TillFloat.Text = "2"
        Me.customer_Button31_TillFloat.UseVisualStyleBackColor = True
        'customer_Button32_TillFloat
        Me.customer_Button32_TillFloat.Location = New System.Drawing.Point(856, 156)
        Me.customer_Button32_TillFloat.Name = "customer_Button32_TillFloat"
        Me.customer_Button32_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button32_TillFloat.TabIndex = 5
        Me.customer_Button32_TillFloat.Text = "3"
        Me.customer_Button32_TillFloat.UseVisualStyleBackColor = True
        'customer_Button33_TillFloat
        Me.customer_Button33_TillFloat.Location = New System.Drawing.Point(668, 82)
        Me.customer_Button33_TillFloat.Name = "customer_Button33_TillFloat"
        Me.customer_Button33_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button33_TillFloat.TabIndex = 6
        Me.customer_Button33_TillFloat.Text = "4"
        Me.customer_Button33_TillFloat.UseVisualStyleBackColor = True
        'customer_Button34_TillFloat
        Me.customer_Button34_TillFloat.Location = New System.Drawing.Point(762, 82)
        Me.customer_Button34_TillFloat.Name = "customer_Button34_TillFloat"
        Me.customer_Button34_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button34_TillFloat.TabIndex = 7
        Me.customer_Button34_TillFloat.Text = "5"
        Me.customer_Button34_TillFloat.UseVisualStyleBackColor = True
        'customer_Button35_TillFloat
        Me.customer_Button35_TillFloat.Location = New System.Drawing.Point(856, 82)
        Me.customer_Button35_TillFloat.Name = "customer_Button35_TillFloat"
        Me.customer_Button35_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button35_TillFloat.TabIndex = 8
        Me.customer_Button35_TillFloat.Text = "6"
        Me.customer_Button35_TillFloat.UseVisualStyleBackColor = True
        'customer_Button36_TillFloat
        Me.customer_Button36_TillFloat.Location = New System.Drawing.Point(668, 8)
        Me.customer_Button36_TillFloat.Name = "customer_Button36_TillFloat"
        Me.customer_Button36_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button36_TillFloat.TabIndex = 9
        Me.customer_Button36_TillFloat.Text = "7"
        Me.customer_Button36_TillFloat.UseVisualStyleBackColor = True
        'customer_Button37_TillFloat
        Me.customer_Button37_TillFloat.Location = New System.Drawing.Point(762, 8)
        Me.customer_Button37_TillFloat.Name = "customer_Button37_TillFloat"
        Me.customer_Button37_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button37_TillFloat.TabIndex = 10
        Me.customer_Button37_TillFloat.Text = "8"
        Me.customer_Button37_TillFloat.UseVisualStyleBackColor = True
        'customer_Button38_TillFloat
        Me.customer_Button38_TillFloat.Location = New System.Drawing.Point(856, 8)
        Me.customer_Button38_TillFloat.Name = "customer_Button38_TillFloat"
        Me.customer_Button38_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button38_TillFloat.TabIndex = 11
        Me.customer_Button38_TillFloat.Text = "9"
        Me.customer_Button38_TillFloat.UseVisualStyleBackColor = True
        'customer_Button39_TillFloat
        Me.customer_Button39_TillFloat.Location = New System.Drawing.Point(668, 230)
        Me.customer_Button39_TillFloat.Name = "customer_Button39_TillFloat"
        Me.customer_Button39_TillFloat.Size = New System.Drawing.Size(90, 70)
        Me.customer_Button39_TillFloat.TabIndex = 12
        Me.customer_Button39_TillFloat.Text = "0"
        Me.customer_Button39_TillFloat.UseVisualStyleBackColor = True
        't_float_TillFloat
        Me.t_float_TillFloat.Location = New System.Drawing.Point(136, 8)
        Me.t_float_TillFloat.Name = "t_float_TillFloat"
        Me.t_float_TillFloat.Size = New System.Drawing.Size(240, 26)
        Me.t_float_TillFloat.TabIndex = 13
        'btnOkTillFloat
        Me.btnOkTillFloat.Location = New System.Drawing.Point(668, 304)
        Me.btnOkTillFloat.Name = "btnOkTillFloat"
        Me.btnOkTillFloat.Size = New System.Drawing.Size(90, 70)
        Me.btnOkTillFloat.TabIndex = 14
        Me.btnOkTillFloat.Text = "Ok Till Float"
        Me.btnOkTillFloat.UseVisualStyleBackColor = True
        'xPanel_Error
        Me.xPanel_Error.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Error.Controls.Add(Me.inner_Error)
        Me.xPanel_Error.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Error.Name = "xPanel_Error"
        Me.xPanel_Error.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_Error.TabIndex = 39
        'inner_Error
        Me.inner_Error.Controls.Add(Me.btnCancel_Error)
        Me.inner_Error.Controls.Add(Me.btnOk_Error)
        Me.inner_Error.Controls.Add(Me.lblError_Error)
        Me.inner_Error.Location = New System.Drawing.Point(0, 0)
        Me.inner_Error.Name = "inner_Error"
        Me.inner_Error.Size = New System.Drawing.Size(1342, 712)
        Me.inner_Error.TabIndex = 0
        'btnCancel_Error
        Me.btnCancel_Error.Location = New System.Drawing.Point(136, 8)
        Me.btnCancel_Error.Name = "btnCancel_Error"
        Me.btnCancel_Error.Size = New System.Drawing.Size(100, 54)
        Me.btnCancel_Error.TabIndex = 0
        Me.btnCancel_Error.Text = "Cancel"
        Me.btnCancel_Error.UseVisualStyleBackColor = True
        'btnOk_Error
        Me.btnOk_Error.Location = New System.Drawing.Point(244, 8)
        Me.btnOk_Error.Name = "btnOk_Error"
        Me.btnOk_Error.Size = New System.Drawing.Size(100, 54)
        Me.btnOk_Error.TabIndex = 1
        Me.btnOk_Error.Text = "OK"
        Me.btnOk_Error.UseVisualStyleBackColor = True
        'lblError_Error
        Me.lblError_Error.Location = New System.Drawing.Point(8, 8)
        Me.lblError_Error.Name = "lblError_Error"
        Me.lblError_Error.Size = New System.Drawing.Size(120, 24)
        Me.lblError_Error.TabIndex = 2
        'xPanel_ClocksApp
        Me.xPanel_ClocksApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_ClocksApp.Controls.Add(Me.pnlClocksLoggedIn)
        Me.xPanel_ClocksApp.Controls.Add(Me.pnlClocksLogin)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnCloseClocksApp)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_9)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_8)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_7)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_6)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_5)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_4)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_3)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_2)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_1)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_out)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_in)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_0)
        Me.xPanel_ClocksApp.Controls.Add(Me.lnkGoClocksApp)
        Me.xPanel_ClocksApp.Controls.Add(Me.btnClocks_clear)
        Me.xPanel_ClocksApp.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_ClocksApp.Name = "xPanel_ClocksApp"
        Me.xPanel_ClocksApp.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_ClocksApp.TabIndex = 40
        'pnlClocksLoggedIn
        Me.pnlClocksLoggedIn.Controls.Add(Me.lblClocksStars)
        Me.pnlClocksLoggedIn.Controls.Add(Me.btnLogoutClocksApp)
        Me.pnlClocksLoggedIn.Controls.Add(Me.lblAppID)
        Me.pnlClocksLoggedIn.Location = New System.Drawing.Point(5000, 5000)
        Me.pnlClocksLoggedIn.Name = "pnlClocksLoggedIn"
        Me.pnlClocksLoggedIn.Size = New System.Drawing.Size(700, 200)
        Me.pnlClocksLoggedIn.TabIndex = 0
        'lblClocksStars
        Me.lblClocksStars.Location = New System.Drawing.Point(8, 8)
        Me.lblClocksStars.Name = "lblClocksStars"
        Me.lblClocksStars.Size = New System.Drawing.Size(120, 24)
        Me.lblClocksStars.TabIndex = 0
        'btnLogoutClocksApp
        Me.btnLogoutClocksApp.Location = New System.Drawing.Point(264, 8)
        Me.btnLogoutClocksApp.Name = "btnLogoutClocksApp"
        Me.btnLogoutClocksApp.Size = New System.Drawing.Size(177, 54)
        Me.btnLogoutClocksApp.TabIndex = 1
        Me.btnLogoutClocksApp.Text = "Logout Clocks App"
        Me.btnLogoutClocksApp.UseVisualStyleBackColor = True
        'lblAppID
        Me.lblAppID.Location = New System.Drawing.Point(136, 8)
        Me.lblAppID.Name = "lblAppID"
        Me.lblAppID.Size = New System.Drawing.Size(120, 24)
        Me.lblAppID.TabIndex = 2
        'lblClocksAppIDCaption
        Me.lblClocksAppIDCaption.Location = New System.Drawing.Point(8, 8)
        Me.lblClocksAppIDCaption.Name = "lblClocksAppIDCaption"
        Me.lblClocksAppIDCaption.Size = New System.Drawing.Size(116, 26)
        Me.lblClocksAppIDCaption.Text = "App ID"
        'lblClocksPasscodeCaption
        Me.lblClocksPasscodeCaption.Location = New System.Drawing.Point(8, 42)
        Me.lblClocksPasscodeCaption.Name = "lblClocksPasscodeCaption"
        Me.lblClocksPasscodeCaption.Size = New System.Drawing.Size(116, 26)
        Me.lblClocksPasscodeCaption.Text = "Passcode"
        'lblClocksBranchCaption
        Me.lblClocksBranchCaption.Location = New System.Drawing.Point(8, 76)
        Me.lblClocksBranchCaption.Name = "lblClocksBranchCaption"
        Me.lblClocksBranchCaption.Size = New System.Drawing.Size(116, 26)
        Me.lblClocksBranchCaption.Text = "Branch Code"
        'pnlClocksLogin
        Me.pnlClocksLogin.Controls.Add(Me.btnLoginClocksApp)
        Me.pnlClocksLogin.Controls.Add(Me.lblClocksAppIDCaption)
        Me.pnlClocksLogin.Controls.Add(Me.lblClocksPasscodeCaption)
        Me.pnlClocksLogin.Controls.Add(Me.lblClocksBranchCaption)
        Me.pnlClocksLogin.Controls.Add(Me.t_appPasscode)
        Me.pnlClocksLogin.Controls.Add(Me.t_appID)
        Me.pnlClocksLogin.Controls.Add(Me.t_branchCode)
        Me.pnlClocksLogin.Location = New System.Drawing.Point(5000, 5000)
        Me.pnlClocksLogin.Name = "pnlClocksLogin"
        Me.pnlClocksLogin.Size = New System.Drawing.Size(700, 200)
        Me.pnlClocksLogin.TabIndex = 1
        'btnLoginClocksApp
        Me.btnLoginClocksApp.Location = New System.Drawing.Point(380, 8)
        Me.btnLoginClocksApp.Name = "btnLoginClocksApp"
        Me.btnLoginClocksApp.Size = New System.Drawing.Size(168, 54)
        Me.btnLoginClocksApp.TabIndex = 0
        Me.btnLoginClocksApp.Text = "Login Clocks App"
        Me.btnLoginClocksApp.UseVisualStyleBackColor = True
        't_appPasscode
        Me.t_appPasscode.Location = New System.Drawing.Point(130, 42)
        Me.t_appPasscode.Name = "t_appPasscode"
        Me.t_appPasscode.Size = New System.Drawing.Size(240, 26)
        Me.t_appPasscode.TabIndex = 1
        't_appID
        Me.t_appID.Location = New System.Drawing.Point(130, 8)
        Me.t_appID.Name = "t_appID"
        Me.t_appID.Size = New System.Drawing.Size(240, 26)
        Me.t_appID.TabIndex = 2
        't_branchCode
        Me.t_branchCode.Location = New System.Drawing.Point(130, 76)
        Me.t_branchCode.Name = "t_branchCode"
        Me.t_branchCode.Size = New System.Drawing.Size(240, 26)
        Me.t_branchCode.TabIndex = 3
        'btnCloseClocksApp
        Me.btnCloseClocksApp.Location = New System.Drawing.Point(1160, 640)
        Me.btnCloseClocksApp.Name = "btnCloseClocksApp"
        Me.btnCloseClocksApp.Size = New System.Drawing.Size(168, 54)
        Me.btnCloseClocksApp.TabIndex = 2
        Me.btnCloseClocksApp.Text = "Close Clocks App"
        Me.btnCloseClocksApp.UseVisualStyleBackColor = True
        'btnClocks_9
        Me.btnClocks_9.Location = New System.Drawing.Point(494, 8)
        Me.btnClocks_9.Name = "btnClocks_9"
        Me.btnClocks_9.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_9.TabIndex = 3
        Me.btnClocks_9.Text = "9"
        Me.btnClocks_9.UseVisualStyleBackColor = True
        'btnClocks_8
        Me.btnClocks_8.Location = New System.Drawing.Point(400, 8)
        Me.btnClocks_8.Name = "btnClocks_8"
        Me.btnClocks_8.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_8.TabIndex = 4
        Me.btnClocks_8.Text = "8"
        Me.btnClocks_8.UseVisualStyleBackColor = True
        'btnClocks_7
        Me.btnClocks_7.Location = New System.Drawing.Point(306, 8)
        Me.btnClocks_7.Name = "btnClocks_7"
        Me.btnClocks_7.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_7.TabIndex = 5
        Me.btnClocks_7.Text = "7"
        Me.btnClocks_7.UseVisualStyleBackColor = True
        'btnClocks_6
        Me.btnClocks_6.Location = New System.Drawing.Point(494, 82)
        Me.btnClocks_6.Name = "btnClocks_6"
        Me.btnClocks_6.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_6.TabIndex = 6
        Me.btnClocks_6.Text = "6"
        Me.btnClocks_6.UseVisualStyleBackColor = True
        'btnClocks_5
        Me.btnClocks_5.Location = New System.Drawing.Point(400, 82)
        Me.btnClocks_5.Name = "btnClocks_5"
        Me.btnClocks_5.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_5.TabIndex = 7
        Me.btnClocks_5.Text = "5"
        Me.btnClocks_5.UseVisualStyleBackColor = True
        'btnClocks_4
        Me.btnClocks_4.Location = New System.Drawing.Point(306, 82)
        Me.btnClocks_4.Name = "btnClocks_4"
        Me.btnClocks_4.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_4.TabIndex = 8
        Me.btnClocks_4.Text = "4"
        Me.btnClocks_4.UseVisualStyleBackColor = True
        'btnClocks_3
        Me.btnClocks_3.Location = New System.Drawing.Point(494, 156)
        Me.btnClocks_3.Name = "btnClocks_3"
        Me.btnClocks_3.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_3.TabIndex = 9
        Me.btnClocks_3.Text = "3"
        Me.btnClocks_3.UseVisualStyleBackColor = True
        'btnClocks_2
        Me.btnClocks_2.Location = New System.Drawing.Point(400, 156)
        Me.btnClocks_2.Name = "btnClocks_2"
        Me.btnClocks_2.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_2.TabIndex = 10
        Me.btnClocks_2.Text = "2"
        Me.btnClocks_2.UseVisualStyleBackColor = True
        'btnClocks_1
        Me.btnClocks_1.Location = New System.Drawing.Point(306, 156)
        Me.btnClocks_1.Name = "btnClocks_1"
        Me.btnClocks_1.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_1.TabIndex = 11
        Me.btnClocks_1.Text = "1"
        Me.btnClocks_1.UseVisualStyleBackColor = True
        'btnClocks_out
        Me.btnClocks_out.Location = New System.Drawing.Point(592, 8)
        Me.btnClocks_out.Name = "btnClocks_out"
        Me.btnClocks_out.Size = New System.Drawing.Size(100, 54)
        Me.btnClocks_out.TabIndex = 12
        Me.btnClocks_out.Text = "Out"
        Me.btnClocks_out.UseVisualStyleBackColor = True
        'btnClocks_in
        Me.btnClocks_in.Location = New System.Drawing.Point(700, 8)
        Me.btnClocks_in.Name = "btnClocks_in"
        Me.btnClocks_in.Size = New System.Drawing.Size(100, 54)
        Me.btnClocks_in.TabIndex = 13
        Me.btnClocks_in.Text = "In"
        Me.btnClocks_in.UseVisualStyleBackColor = True
        'btnClocks_0
        Me.btnClocks_0.Location = New System.Drawing.Point(306, 230)
        Me.btnClocks_0.Name = "btnClocks_0"
        Me.btnClocks_0.Size = New System.Drawing.Size(90, 70)
        Me.btnClocks_0.TabIndex = 14
        Me.btnClocks_0.Text = "0"
        Me.btnClocks_0.UseVisualStyleBackColor = True
        'lnkGoClocksApp
        Me.lnkGoClocksApp.Location = New System.Drawing.Point(8, 680)
        Me.lnkGoClocksApp.Name = "lnkGoClocksApp"
        Me.lnkGoClocksApp.Size = New System.Drawing.Size(114, 20)
        Me.lnkGoClocksApp.TabIndex = 15
        Me.lnkGoClocksApp.Text = "Go Clocks App"
        'btnClocks_clear
        Me.btnClocks_clear.Location = New System.Drawing.Point(808, 8)
        Me.btnClocks_clear.Name = "btnClocks_clear"
        Me.btnClocks_clear.Size = New System.Drawing.Size(100, 54)
        Me.btnClocks_clear.TabIndex = 16
        Me.btnClocks_clear.Text = "Clear"
        Me.btnClocks_clear.UseVisualStyleBackColor = True
        'xPanel_PayTable
        Me.xPanel_PayTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_PayTable.Controls.Add(Me.panelToHidePayTable)
        Me.xPanel_PayTable.Controls.Add(Me.btn2Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn1Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn50Cents_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn20Cents_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn10Cents_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn5Cents_2)
        Me.xPanel_PayTable.Controls.Add(Me.lblPrinterLogsRightByTablePay)
        Me.xPanel_PayTable.Controls.Add(Me.btn100Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnGroupee_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnUnion_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnJCB_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnDiners_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnMulitpay_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnEftpos_2_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnLoyalty_2)
        Me.xPanel_PayTable.Controls.Add(Me.lblTotal_2_2)
        Me.xPanel_PayTable.Controls.Add(Me.lblAlreadyPaid_2)
        Me.xPanel_PayTable.Controls.Add(Me.txtTotal_2)
        Me.xPanel_PayTable.Controls.Add(Me.txtChange_2)
        Me.xPanel_PayTable.Controls.Add(Me.txtAmountEntered_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnVoucher)
        Me.xPanel_PayTable.Controls.Add(Me.btnSplit)
        Me.xPanel_PayTable.Controls.Add(Me.btnSearchCustomersTable)
        Me.xPanel_PayTable.Controls.Add(Me.btn5Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn10Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn20Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.btn50Dollars_2)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_7)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_8)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_9)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_4)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_5)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_6)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_1)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_2)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_3)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_Dot)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtn_0)
        Me.xPanel_PayTable.Controls.Add(Me.btnClearLast_2)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtnCash)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtnVisa)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtnMastercard)
        Me.xPanel_PayTable.Controls.Add(Me.YYbtnAmex)
        Me.xPanel_PayTable.Controls.Add(Me.btnPayPal_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnCharity_2)
        Me.xPanel_PayTable.Controls.Add(Me.btnCancelTablePay)
        Me.xPanel_PayTable.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_PayTable.Name = "xPanel_PayTable"
        Me.xPanel_PayTable.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_PayTable.TabIndex = 41
        'panelToHidePayTable
        Me.panelToHidePayTable.Location = New System.Drawing.Point(0, 0)
        Me.panelToHidePayTable.Name = "panelToHidePayTable"
        Me.panelToHidePayTable.Size = New System.Drawing.Size(0, 0)
        Me.panelToHidePayTable.TabIndex = 0
        'btn2Dollars_2
        Me.btn2Dollars_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn2Dollars_2.Location = New System.Drawing.Point(454, 76)
        Me.btn2Dollars_2.Name = "btn2Dollars_2"
        Me.btn2Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn2Dollars_2.TabIndex = 1
        Me.btn2Dollars_2.Text = "$2"
        'btn1Dollars_2
        Me.btn1Dollars_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn1Dollars_2.Location = New System.Drawing.Point(340, 76)
        Me.btn1Dollars_2.Name = "btn1Dollars_2"
        Me.btn1Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn1Dollars_2.TabIndex = 2
        Me.btn1Dollars_2.Text = "$1"
        'btn50Cents_2
        Me.btn50Cents_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn50Cents_2.Location = New System.Drawing.Point(682, 8)
        Me.btn50Cents_2.Name = "btn50Cents_2"
        Me.btn50Cents_2.Size = New System.Drawing.Size(110, 64)
        Me.btn50Cents_2.TabIndex = 3
        Me.btn50Cents_2.Text = "50c"
        'btn20Cents_2
        Me.btn20Cents_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn20Cents_2.Location = New System.Drawing.Point(568, 8)
        Me.btn20Cents_2.Name = "btn20Cents_2"
        Me.btn20Cents_2.Size = New System.Drawing.Size(110, 64)
        Me.btn20Cents_2.TabIndex = 4
        Me.btn20Cents_2.Text = "20c"
        'btn10Cents_2
        Me.btn10Cents_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn10Cents_2.Location = New System.Drawing.Point(454, 8)
        Me.btn10Cents_2.Name = "btn10Cents_2"
        Me.btn10Cents_2.Size = New System.Drawing.Size(110, 64)
        Me.btn10Cents_2.TabIndex = 5
        Me.btn10Cents_2.Text = "10c"
        'btn5Cents_2
        Me.btn5Cents_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn5Cents_2.Location = New System.Drawing.Point(340, 8)
        Me.btn5Cents_2.Name = "btn5Cents_2"
        Me.btn5Cents_2.Size = New System.Drawing.Size(110, 64)
        Me.btn5Cents_2.TabIndex = 6
        Me.btn5Cents_2.Text = "5c"
        'lblPrinterLogsRightByTablePay
        Me.lblPrinterLogsRightByTablePay.Location = New System.Drawing.Point(8, 240)
        Me.lblPrinterLogsRightByTablePay.Name = "lblPrinterLogsRightByTablePay"
        Me.lblPrinterLogsRightByTablePay.Size = New System.Drawing.Size(320, 460)
        Me.lblPrinterLogsRightByTablePay.TabIndex = 7
        'btn100Dollars_2
        Me.btn100Dollars_2.Location = New System.Drawing.Point(568, 144)
        Me.btn100Dollars_2.Name = "btn100Dollars_2"
        Me.btn100Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn100Dollars_2.TabIndex = 8
        Me.btn100Dollars_2.Text = "$100"
        Me.btn100Dollars_2.UseVisualStyleBackColor = True
        'btnGroupee_2
        Me.btnGroupee_2.Location = New System.Drawing.Point(1068, 8)
        Me.btnGroupee_2.Name = "btnGroupee_2"
        Me.btnGroupee_2.Size = New System.Drawing.Size(120, 64)
        Me.btnGroupee_2.TabIndex = 9
        Me.btnGroupee_2.Text = "Groupee"
        Me.btnGroupee_2.UseVisualStyleBackColor = True
        'btnUnion_2
        Me.btnUnion_2.Location = New System.Drawing.Point(1192, 8)
        Me.btnUnion_2.Name = "btnUnion_2"
        Me.btnUnion_2.Size = New System.Drawing.Size(120, 64)
        Me.btnUnion_2.TabIndex = 10
        Me.btnUnion_2.Text = "UnionPay"
        Me.btnUnion_2.UseVisualStyleBackColor = True
        'btnJCB_2
        Me.btnJCB_2.Location = New System.Drawing.Point(820, 76)
        Me.btnJCB_2.Name = "btnJCB_2"
        Me.btnJCB_2.Size = New System.Drawing.Size(120, 64)
        Me.btnJCB_2.TabIndex = 11
        Me.btnJCB_2.Text = "JCB"
        Me.btnJCB_2.UseVisualStyleBackColor = True
        'btnDiners_2
        Me.btnDiners_2.Location = New System.Drawing.Point(944, 76)
        Me.btnDiners_2.Name = "btnDiners_2"
        Me.btnDiners_2.Size = New System.Drawing.Size(120, 64)
        Me.btnDiners_2.TabIndex = 12
        Me.btnDiners_2.Text = "Diners"
        Me.btnDiners_2.UseVisualStyleBackColor = True
        'btnMulitpay_2
        Me.btnMulitpay_2.Location = New System.Drawing.Point(1068, 76)
        Me.btnMulitpay_2.Name = "btnMulitpay_2"
        Me.btnMulitpay_2.Size = New System.Drawing.Size(120, 64)
        Me.btnMulitpay_2.TabIndex = 13
        Me.btnMulitpay_2.Text = "Multipay"
        Me.btnMulitpay_2.UseVisualStyleBackColor = True
        'btnEftpos_2_2
        Me.btnEftpos_2_2.Location = New System.Drawing.Point(820, 8)
        Me.btnEftpos_2_2.Name = "btnEftpos_2_2"
        Me.btnEftpos_2_2.Size = New System.Drawing.Size(120, 64)
        Me.btnEftpos_2_2.TabIndex = 14
        Me.btnEftpos_2_2.Text = "EFTPOS"
        Me.btnEftpos_2_2.UseVisualStyleBackColor = True
        'btnLoyalty_2
        Me.btnLoyalty_2.Location = New System.Drawing.Point(944, 8)
        Me.btnLoyalty_2.Name = "btnLoyalty_2"
        Me.btnLoyalty_2.Size = New System.Drawing.Size(120, 64)
        Me.btnLoyalty_2.TabIndex = 15
        Me.btnLoyalty_2.Text = "Loyalty"
        Me.btnLoyalty_2.UseVisualStyleBackColor = True
        'lblTotal_2_2
        Me.lblTotal_2_2.Location = New System.Drawing.Point(8, 46)
        Me.lblTotal_2_2.Name = "lblTotal_2_2"
        Me.lblTotal_2_2.Size = New System.Drawing.Size(320, 30)
        Me.lblTotal_2_2.TabIndex = 16
        'lblAlreadyPaid_2
        Me.lblAlreadyPaid_2.Location = New System.Drawing.Point(8, 84)
        Me.lblAlreadyPaid_2.Name = "lblAlreadyPaid_2"
        Me.lblAlreadyPaid_2.Size = New System.Drawing.Size(320, 30)
        Me.lblAlreadyPaid_2.TabIndex = 17
        'txtTotal_2
        Me.txtTotal_2.Location = New System.Drawing.Point(8, 122)
        Me.txtTotal_2.Name = "txtTotal_2"
        Me.txtTotal_2.Size = New System.Drawing.Size(320, 30)
        Me.txtTotal_2.TabIndex = 18
        'txtChange_2
        Me.txtChange_2.Location = New System.Drawing.Point(8, 198)
        Me.txtChange_2.Name = "txtChange_2"
        Me.txtChange_2.Size = New System.Drawing.Size(320, 30)
        Me.txtChange_2.TabIndex = 19
        'txtAmountEntered_2
        Me.txtAmountEntered_2.Location = New System.Drawing.Point(8, 160)
        Me.txtAmountEntered_2.Name = "txtAmountEntered_2"
        Me.txtAmountEntered_2.Size = New System.Drawing.Size(320, 30)
        Me.txtAmountEntered_2.TabIndex = 20
        'btnVoucher
        Me.btnVoucher.Location = New System.Drawing.Point(1192, 76)
        Me.btnVoucher.Name = "btnVoucher"
        Me.btnVoucher.Size = New System.Drawing.Size(120, 64)
        Me.btnVoucher.TabIndex = 21
        Me.btnVoucher.Text = "Gift Voucher"
        Me.btnVoucher.UseVisualStyleBackColor = True
        'btnSplit
        Me.btnSplit.Location = New System.Drawing.Point(340, 220)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(200, 60)
        Me.btnSplit.TabIndex = 22
        Me.btnSplit.Text = "Split"
        Me.btnSplit.UseVisualStyleBackColor = True
        'btnSearchCustomersTable
        Me.btnSearchCustomersTable.Location = New System.Drawing.Point(544, 220)
        Me.btnSearchCustomersTable.Name = "btnSearchCustomersTable"
        Me.btnSearchCustomersTable.Size = New System.Drawing.Size(200, 60)
        Me.btnSearchCustomersTable.TabIndex = 23
        Me.btnSearchCustomersTable.Text = "Search Customers"
        Me.btnSearchCustomersTable.UseVisualStyleBackColor = True
        'YYbtn_7
        Me.YYbtn_7.Location = New System.Drawing.Point(340, 300)
        Me.YYbtn_7.Name = "YYbtn_7"
        Me.YYbtn_7.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_7.Text = "7"
        Me.YYbtn_7.UseVisualStyleBackColor = True
        'YYbtn_8
        Me.YYbtn_8.Location = New System.Drawing.Point(454, 300)
        Me.YYbtn_8.Name = "YYbtn_8"
        Me.YYbtn_8.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_8.Text = "8"
        Me.YYbtn_8.UseVisualStyleBackColor = True
        'YYbtn_9
        Me.YYbtn_9.Location = New System.Drawing.Point(568, 300)
        Me.YYbtn_9.Name = "YYbtn_9"
        Me.YYbtn_9.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_9.Text = "9"
        Me.YYbtn_9.UseVisualStyleBackColor = True
        'YYbtn_4
        Me.YYbtn_4.Location = New System.Drawing.Point(340, 384)
        Me.YYbtn_4.Name = "YYbtn_4"
        Me.YYbtn_4.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_4.Text = "4"
        Me.YYbtn_4.UseVisualStyleBackColor = True
        'YYbtn_5
        Me.YYbtn_5.Location = New System.Drawing.Point(454, 384)
        Me.YYbtn_5.Name = "YYbtn_5"
        Me.YYbtn_5.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_5.Text = "5"
        Me.YYbtn_5.UseVisualStyleBackColor = True
        'YYbtn_6
        Me.YYbtn_6.Location = New System.Drawing.Point(568, 384)
        Me.YYbtn_6.Name = "YYbtn_6"
        Me.YYbtn_6.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_6.Text = "6"
        Me.YYbtn_6.UseVisualStyleBackColor = True
        'YYbtn_1
        Me.YYbtn_1.Location = New System.Drawing.Point(340, 468)
        Me.YYbtn_1.Name = "YYbtn_1"
        Me.YYbtn_1.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_1.Text = "1"
        Me.YYbtn_1.UseVisualStyleBackColor = True
        'YYbtn_2
        Me.YYbtn_2.Location = New System.Drawing.Point(454, 468)
        Me.YYbtn_2.Name = "YYbtn_2"
        Me.YYbtn_2.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_2.Text = "2"
        Me.YYbtn_2.UseVisualStyleBackColor = True
        'YYbtn_3
        Me.YYbtn_3.Location = New System.Drawing.Point(568, 468)
        Me.YYbtn_3.Name = "YYbtn_3"
        Me.YYbtn_3.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_3.Text = "3"
        Me.YYbtn_3.UseVisualStyleBackColor = True
        'YYbtn_Dot
        Me.YYbtn_Dot.Location = New System.Drawing.Point(340, 552)
        Me.YYbtn_Dot.Name = "YYbtn_Dot"
        Me.YYbtn_Dot.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_Dot.Text = "."
        Me.YYbtn_Dot.UseVisualStyleBackColor = True
        'YYbtn_0
        Me.YYbtn_0.Location = New System.Drawing.Point(454, 552)
        Me.YYbtn_0.Name = "YYbtn_0"
        Me.YYbtn_0.Size = New System.Drawing.Size(110, 80)
        Me.YYbtn_0.Text = "0"
        Me.YYbtn_0.UseVisualStyleBackColor = True
        'btnClearLast_2
        Me.btnClearLast_2.Location = New System.Drawing.Point(568, 552)
        Me.btnClearLast_2.Name = "btnClearLast_2"
        Me.btnClearLast_2.Size = New System.Drawing.Size(110, 80)
        Me.btnClearLast_2.Text = "Clear"
        Me.btnClearLast_2.UseVisualStyleBackColor = True
        'YYbtnCash
        Me.YYbtnCash.Location = New System.Drawing.Point(682, 144)
        Me.YYbtnCash.Name = "YYbtnCash"
        Me.YYbtnCash.Size = New System.Drawing.Size(110, 64)
        Me.YYbtnCash.Text = "Cash"
        Me.YYbtnCash.UseVisualStyleBackColor = True
        'YYbtnVisa
        Me.YYbtnVisa.Location = New System.Drawing.Point(820, 144)
        Me.YYbtnVisa.Name = "YYbtnVisa"
        Me.YYbtnVisa.Size = New System.Drawing.Size(120, 64)
        Me.YYbtnVisa.Text = "Visa"
        Me.YYbtnVisa.UseVisualStyleBackColor = True
        'YYbtnMastercard
        Me.YYbtnMastercard.Location = New System.Drawing.Point(944, 144)
        Me.YYbtnMastercard.Name = "YYbtnMastercard"
        Me.YYbtnMastercard.Size = New System.Drawing.Size(120, 64)
        Me.YYbtnMastercard.Text = "MasterCard"
        Me.YYbtnMastercard.UseVisualStyleBackColor = True
        'YYbtnAmex
        Me.YYbtnAmex.Location = New System.Drawing.Point(1068, 144)
        Me.YYbtnAmex.Name = "YYbtnAmex"
        Me.YYbtnAmex.Size = New System.Drawing.Size(120, 64)
        Me.YYbtnAmex.Text = "Amex"
        Me.YYbtnAmex.UseVisualStyleBackColor = True
        'btnPayPal_2
        Me.btnPayPal_2.Location = New System.Drawing.Point(1192, 144)
        Me.btnPayPal_2.Name = "btnPayPal_2"
        Me.btnPayPal_2.Size = New System.Drawing.Size(120, 64)
        Me.btnPayPal_2.Text = "PayPal"
        Me.btnPayPal_2.UseVisualStyleBackColor = True
        'btnCharity_2
        Me.btnCharity_2.Location = New System.Drawing.Point(820, 212)
        Me.btnCharity_2.Name = "btnCharity_2"
        Me.btnCharity_2.Size = New System.Drawing.Size(120, 64)
        Me.btnCharity_2.Text = "Charity"
        Me.btnCharity_2.UseVisualStyleBackColor = True
        'btnCancelTablePay
        Me.btnCancelTablePay.Location = New System.Drawing.Point(1192, 636)
        Me.btnCancelTablePay.Name = "btnCancelTablePay"
        Me.btnCancelTablePay.Size = New System.Drawing.Size(120, 64)
        Me.btnCancelTablePay.Text = "Cancel"
        Me.btnCancelTablePay.UseVisualStyleBackColor = True
        'btn5Dollars_2
        Me.btn5Dollars_2.Location = New System.Drawing.Point(568, 76)
        Me.btn5Dollars_2.Name = "btn5Dollars_2"
        Me.btn5Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn5Dollars_2.TabIndex = 24
        Me.btn5Dollars_2.Text = "$5"
        Me.btn5Dollars_2.UseVisualStyleBackColor = True
        'btn10Dollars_2
        Me.btn10Dollars_2.Location = New System.Drawing.Point(682, 76)
        Me.btn10Dollars_2.Name = "btn10Dollars_2"
        Me.btn10Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn10Dollars_2.TabIndex = 25
        Me.btn10Dollars_2.Text = "$10"
        Me.btn10Dollars_2.UseVisualStyleBackColor = True
        'btn20Dollars_2
        Me.btn20Dollars_2.Location = New System.Drawing.Point(340, 144)
        Me.btn20Dollars_2.Name = "btn20Dollars_2"
        Me.btn20Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn20Dollars_2.TabIndex = 26
        Me.btn20Dollars_2.Text = "$20"
        Me.btn20Dollars_2.UseVisualStyleBackColor = True
        'btn50Dollars_2
        Me.btn50Dollars_2.Location = New System.Drawing.Point(454, 144)
        Me.btn50Dollars_2.Name = "btn50Dollars_2"
        Me.btn50Dollars_2.Size = New System.Drawing.Size(110, 64)
        Me.btn50Dollars_2.TabIndex = 27
        Me.btn50Dollars_2.Text = "$50"
        Me.btn50Dollars_2.UseVisualStyleBackColor = True
        'xPanel_TableOptions
        Me.xPanel_TableOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_TableOptions.Controls.Add(Me.btnDisplayOrderItems)
        Me.xPanel_TableOptions.Controls.Add(Me.btnAddToTable)
        Me.xPanel_TableOptions.Controls.Add(Me.lblPrinterLogsRightByTable)
        Me.xPanel_TableOptions.Controls.Add(Me.dgTableCart)
        Me.xPanel_TableOptions.Controls.Add(Me.lblTableTotal)
        Me.xPanel_TableOptions.Controls.Add(Me.lblTableNumber)
        Me.xPanel_TableOptions.Controls.Add(Me.lblTipsTotal)
        Me.xPanel_TableOptions.Controls.Add(Me.lblTips)
        Me.xPanel_TableOptions.Controls.Add(Me.btnCovers)
        Me.xPanel_TableOptions.Controls.Add(Me.lblTapNumber)
        Me.xPanel_TableOptions.Controls.Add(Me.btnPayTableOrder)
        Me.xPanel_TableOptions.Controls.Add(Me.btnTableAddTips)
        Me.xPanel_TableOptions.Controls.Add(Me.btnCancelTableOptions)
        Me.xPanel_TableOptions.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_TableOptions.Name = "xPanel_TableOptions"
        Me.xPanel_TableOptions.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_TableOptions.TabIndex = 42
        'btnDisplayOrderItems
        Me.btnDisplayOrderItems.Location = New System.Drawing.Point(530, 614)
        Me.btnDisplayOrderItems.Name = "btnDisplayOrderItems"
        Me.btnDisplayOrderItems.Size = New System.Drawing.Size(170, 70)
        Me.btnDisplayOrderItems.TabIndex = 0
        Me.btnDisplayOrderItems.Text = "Display Order Items"
        Me.btnDisplayOrderItems.UseVisualStyleBackColor = True
        'btnAddToTable
        Me.btnAddToTable.Location = New System.Drawing.Point(356, 614)
        Me.btnAddToTable.Name = "btnAddToTable"
        Me.btnAddToTable.Size = New System.Drawing.Size(170, 70)
        Me.btnAddToTable.TabIndex = 1
        Me.btnAddToTable.Text = "Add To Table"
        Me.btnAddToTable.UseVisualStyleBackColor = True
        'lblPrinterLogsRightByTable
        Me.lblPrinterLogsRightByTable.Location = New System.Drawing.Point(720, 44)
        Me.lblPrinterLogsRightByTable.Name = "lblPrinterLogsRightByTable"
        Me.lblPrinterLogsRightByTable.Size = New System.Drawing.Size(614, 560)
        Me.lblPrinterLogsRightByTable.TabIndex = 2
        'dgTableCart
        Me.dgTableCart.AllowUserToAddRows = False
        Me.dgTableCart.ReadOnly = True
        Me.dgTableCart.RowHeadersVisible = False
        Me.dgTableCart.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTableCart.Location = New System.Drawing.Point(8, 44)
        Me.dgTableCart.Name = "dgTableCart"
        Me.dgTableCart.Size = New System.Drawing.Size(700, 560)
        Me.dgTableCart.TabIndex = 3
        'lblTableTotal
        Me.lblTableTotal.Location = New System.Drawing.Point(416, 8)
        Me.lblTableTotal.Name = "lblTableTotal"
        Me.lblTableTotal.Size = New System.Drawing.Size(200, 28)
        Me.lblTableTotal.TabIndex = 4
        'lblTableNumber
        Me.lblTableNumber.Location = New System.Drawing.Point(8, 8)
        Me.lblTableNumber.Name = "lblTableNumber"
        Me.lblTableNumber.Size = New System.Drawing.Size(200, 28)
        Me.lblTableNumber.TabIndex = 5
        'lblTipsTotal
        Me.lblTipsTotal.Location = New System.Drawing.Point(824, 8)
        Me.lblTipsTotal.Name = "lblTipsTotal"
        Me.lblTipsTotal.Size = New System.Drawing.Size(200, 28)
        Me.lblTipsTotal.TabIndex = 6
        'lblTips
        Me.lblTips.Location = New System.Drawing.Point(620, 8)
        Me.lblTips.Name = "lblTips"
        Me.lblTips.Size = New System.Drawing.Size(200, 28)
        Me.lblTips.TabIndex = 7
        Me.lblTips.Text = "Tips"
        'btnCovers
        Me.btnCovers.Location = New System.Drawing.Point(182, 614)
        Me.btnCovers.Name = "btnCovers"
        Me.btnCovers.Size = New System.Drawing.Size(170, 70)
        Me.btnCovers.TabIndex = 8
        Me.btnCovers.Text = "Covers"
        Me.btnCovers.UseVisualStyleBackColor = True
        'lblTapNumber
        Me.lblTapNumber.Location = New System.Drawing.Point(212, 8)
        Me.lblTapNumber.Name = "lblTapNumber"
        Me.lblTapNumber.Size = New System.Drawing.Size(200, 28)
        Me.lblTapNumber.TabIndex = 9
        'btnTableAddTips
        Me.btnTableAddTips.Location = New System.Drawing.Point(704, 614)
        Me.btnTableAddTips.Name = "btnTableAddTips"
        Me.btnTableAddTips.Size = New System.Drawing.Size(170, 70)
        Me.btnTableAddTips.TabIndex = 12
        Me.btnTableAddTips.Text = "Add Tip"
        Me.btnTableAddTips.UseVisualStyleBackColor = True
        'btnCancelTableOptions
        Me.btnCancelTableOptions.Location = New System.Drawing.Point(1160, 614)
        Me.btnCancelTableOptions.Name = "btnCancelTableOptions"
        Me.btnCancelTableOptions.Size = New System.Drawing.Size(170, 70)
        Me.btnCancelTableOptions.TabIndex = 13
        Me.btnCancelTableOptions.Text = "Floor Map"
        Me.btnCancelTableOptions.UseVisualStyleBackColor = True
        'btnPayTableOrder
        Me.btnPayTableOrder.Location = New System.Drawing.Point(8, 614)
        Me.btnPayTableOrder.Name = "btnPayTableOrder"
        Me.btnPayTableOrder.Size = New System.Drawing.Size(170, 70)
        Me.btnPayTableOrder.TabIndex = 10
        Me.btnPayTableOrder.Text = "Pay Table Order"
        Me.btnPayTableOrder.UseVisualStyleBackColor = True
        'btnPrint
        Me.xPanel_TableOptions.Controls.Add(Me.btnPrint)
        Me.btnPrint.Location = New System.Drawing.Point(878, 614)
        Me.btnPrint.Size = New System.Drawing.Size(170, 70)
        Me.btnPrint.TabIndex = 14
        Me.btnPrint.Text = "Print Bill"
        Me.btnPrint.UseVisualStyleBackColor = True
        'Panel1_Login_New
        Me.Panel1_Login_New.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1_Login_New.Controls.Add(Me.lblLogin_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btnClear_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_7_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_8_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_9_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_0_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_4_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_3_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_5_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_2_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_6_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btn_1_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.lblNumberEntered_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.lblWrongPass_Login_New)
        Me.Panel1_Login_New.Controls.Add(Me.btnLogin_Login_New)
        Me.Panel1_Login_New.Location = New System.Drawing.Point(5000, 5000)
        Me.Panel1_Login_New.Name = "Panel1_Login_New"
        Me.Panel1_Login_New.Size = New System.Drawing.Size(440, 560)
        Me.Panel1_Login_New.TabIndex = 43
        'lblLogin_Login_New
        Me.lblLogin_Login_New.Location = New System.Drawing.Point(8, 8)
        Me.lblLogin_Login_New.Name = "lblLogin_Login_New"
        Me.lblLogin_Login_New.Size = New System.Drawing.Size(120, 24)
        Me.lblLogin_Login_New.TabIndex = 0
        Me.lblLogin_Login_New.Text = "Login"
        'btnClear_Login_New
        Me.btnClear_Login_New.Location = New System.Drawing.Point(72, 396)
        Me.btnClear_Login_New.Name = "btnClear_Login_New"
        Me.btnClear_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btnClear_Login_New.TabIndex = 1
        Me.btnClear_Login_New.Text = "Clear"
        Me.btnClear_Login_New.UseVisualStyleBackColor = True
        'btn_7_Login_New
        Me.btn_7_Login_New.Location = New System.Drawing.Point(72, 96)
        Me.btn_7_Login_New.Name = "btn_7_Login_New"
        Me.btn_7_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_7_Login_New.TabIndex = 2
        Me.btn_7_Login_New.Text = "7"
        Me.btn_7_Login_New.UseVisualStyleBackColor = True
        'btn_8_Login_New
        Me.btn_8_Login_New.Location = New System.Drawing.Point(172, 96)
        Me.btn_8_Login_New.Name = "btn_8_Login_New"
        Me.btn_8_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_8_Login_New.TabIndex = 3
        Me.btn_8_Login_New.Text = "8"
        Me.btn_8_Login_New.UseVisualStyleBackColor = True
        'btn_9_Login_New
        Me.btn_9_Login_New.Location = New System.Drawing.Point(272, 96)
        Me.btn_9_Login_New.Name = "btn_9_Login_New"
        Me.btn_9_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_9_Login_New.TabIndex = 4
        Me.btn_9_Login_New.Text = "9"
        Me.btn_9_Login_New.UseVisualStyleBackColor = True
        'btn_0_Login_New
        Me.btn_0_Login_New.Location = New System.Drawing.Point(172, 396)
        Me.btn_0_Login_New.Name = "btn_0_Login_New"
        Me.btn_0_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_0_Login_New.TabIndex = 5
        Me.btn_0_Login_New.Text = "0"
        Me.btn_0_Login_New.UseVisualStyleBackColor = True
        'btn_4_Login_New
        Me.btn_4_Login_New.Location = New System.Drawing.Point(72, 196)
        Me.btn_4_Login_New.Name = "btn_4_Login_New"
        Me.btn_4_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_4_Login_New.TabIndex = 6
        Me.btn_4_Login_New.Text = "4"
        Me.btn_4_Login_New.UseVisualStyleBackColor = True
        'btn_3_Login_New
        Me.btn_3_Login_New.Location = New System.Drawing.Point(272, 296)
        Me.btn_3_Login_New.Name = "btn_3_Login_New"
        Me.btn_3_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_3_Login_New.TabIndex = 7
        Me.btn_3_Login_New.Text = "3"
        Me.btn_3_Login_New.UseVisualStyleBackColor = True
        'btn_5_Login_New
        Me.btn_5_Login_New.Location = New System.Drawing.Point(172, 196)
        Me.btn_5_Login_New.Name = "btn_5_Login_New"
        Me.btn_5_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_5_Login_New.TabIndex = 8
        Me.btn_5_Login_New.Text = "5"
        Me.btn_5_Login_New.UseVisualStyleBackColor = True
        'btn_2_Login_New
        Me.btn_2_Login_New.Location = New System.Drawing.Point(172, 296)
        Me.btn_2_Login_New.Name = "btn_2_Login_New"
        Me.btn_2_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_2_Login_New.TabIndex = 9
        Me.btn_2_Login_New.Text = "2"
        Me.btn_2_Login_New.UseVisualStyleBackColor = True
        'btn_6_Login_New
        Me.btn_6_Login_New.Location = New System.Drawing.Point(272, 196)
        Me.btn_6_Login_New.Name = "btn_6_Login_New"
        Me.btn_6_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_6_Login_New.TabIndex = 10
        Me.btn_6_Login_New.Text = "6"
        Me.btn_6_Login_New.UseVisualStyleBackColor = True
        'btn_1_Login_New
        Me.btn_1_Login_New.Location = New System.Drawing.Point(72, 296)
        Me.btn_1_Login_New.Name = "btn_1_Login_New"
        Me.btn_1_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btn_1_Login_New.TabIndex = 11
        Me.btn_1_Login_New.Text = "1"
        Me.btn_1_Login_New.UseVisualStyleBackColor = True
        'lblNumberEntered_Login_New
        Me.lblNumberEntered_Login_New.Location = New System.Drawing.Point(72, 20)
        Me.lblNumberEntered_Login_New.Name = "lblNumberEntered_Login_New"
        Me.lblNumberEntered_Login_New.Size = New System.Drawing.Size(296, 40)
        Me.lblNumberEntered_Login_New.TabIndex = 12
        'lblWrongPass_Login_New
        Me.lblWrongPass_Login_New.Location = New System.Drawing.Point(72, 64)
        Me.lblWrongPass_Login_New.Name = "lblWrongPass_Login_New"
        Me.lblWrongPass_Login_New.Size = New System.Drawing.Size(296, 24)
        Me.lblWrongPass_Login_New.TabIndex = 13
        Me.lblWrongPass_Login_New.Text = "Wrong passcode!"
        Me.lblWrongPass_Login_New.Visible = False
        'btnLogin_Login_New
        Me.btnLogin_Login_New.Location = New System.Drawing.Point(272, 396)
        Me.btnLogin_Login_New.Name = "btnLogin_Login_New"
        Me.btnLogin_Login_New.Size = New System.Drawing.Size(96, 96)
        Me.btnLogin_Login_New.TabIndex = 14
        Me.btnLogin_Login_New.Text = "Login"
        Me.btnLogin_Login_New.UseVisualStyleBackColor = True
        'xPanel_LoginFirst
        Me.xPanel_LoginFirst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_LoginFirst.Controls.Add(Me.btnOrderOnline_Login_New)
        Me.xPanel_LoginFirst.Controls.Add(Me.btnClockOut_Login_New)
        Me.xPanel_LoginFirst.Controls.Add(Me.btnClockIn_Login_New)
        Me.xPanel_LoginFirst.Controls.Add(Me.LinkLabel4)
        Me.xPanel_LoginFirst.Controls.Add(Me.LinkLabel2)
        Me.xPanel_LoginFirst.Controls.Add(Me.lblClock_Login_New)
        Me.xPanel_LoginFirst.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_LoginFirst.Name = "xPanel_LoginFirst"
        Me.xPanel_LoginFirst.Size = New System.Drawing.Size(560, 600)
        Me.xPanel_LoginFirst.TabIndex = 44
        'btnOrderOnline_Login_New
        Me.btnOrderOnline_Login_New.Location = New System.Drawing.Point(20, 180)
        Me.btnOrderOnline_Login_New.Name = "btnOrderOnline_Login_New"
        Me.btnOrderOnline_Login_New.Size = New System.Drawing.Size(300, 70)
        Me.btnOrderOnline_Login_New.TabIndex = 0
        Me.btnOrderOnline_Login_New.Text = "Order Online"
        Me.btnOrderOnline_Login_New.UseVisualStyleBackColor = True
        'btnClockOut_Login_New
        Me.btnClockOut_Login_New.Location = New System.Drawing.Point(20, 100)
        Me.btnClockOut_Login_New.Name = "btnClockOut_Login_New"
        Me.btnClockOut_Login_New.Size = New System.Drawing.Size(300, 70)
        Me.btnClockOut_Login_New.TabIndex = 1
        Me.btnClockOut_Login_New.Text = "Clock Out"
        Me.btnClockOut_Login_New.UseVisualStyleBackColor = True
        'btnClockIn_Login_New
        Me.btnClockIn_Login_New.Location = New System.Drawing.Point(20, 20)
        Me.btnClockIn_Login_New.Name = "btnClockIn_Login_New"
        Me.btnClockIn_Login_New.Size = New System.Drawing.Size(300, 70)
        Me.btnClockIn_Login_New.TabIndex = 2
        Me.btnClockIn_Login_New.Text = "Clock In"
        Me.btnClockIn_Login_New.UseVisualStyleBackColor = True
        'LinkLabel4
        Me.LinkLabel4.Location = New System.Drawing.Point(20, 330)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(300, 22)
        Me.LinkLabel4.TabIndex = 3
        Me.LinkLabel4.Text = "Chat app"
        'LinkLabel2
        Me.LinkLabel2.Location = New System.Drawing.Point(20, 356)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(300, 22)
        Me.LinkLabel2.TabIndex = 4
        Me.LinkLabel2.Text = "Website"
        'lblClock_Login_New
        Me.lblClock_Login_New.Location = New System.Drawing.Point(20, 270)
        Me.lblClock_Login_New.Name = "lblClock_Login_New"
        Me.lblClock_Login_New.Size = New System.Drawing.Size(520, 50)
        Me.lblClock_Login_New.TabIndex = 5
        'xPanel_Floor
        Me.xPanel_Floor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Floor.Controls.Add(Me.xPanel_covers)
        Me.xPanel_Floor.Controls.Add(Me.panelToHideFloor)
        Me.xPanel_Floor.Controls.Add(Me.tbl116)
        Me.xPanel_Floor.Controls.Add(Me.tbl149)
        Me.xPanel_Floor.Controls.Add(Me.tbl142)
        Me.xPanel_Floor.Controls.Add(Me.tbl123)
        Me.xPanel_Floor.Controls.Add(Me.tbl137)
        Me.xPanel_Floor.Controls.Add(Me.tbl105)
        Me.xPanel_Floor.Controls.Add(Me.tbl111)
        Me.xPanel_Floor.Controls.Add(Me.tbl131)
        Me.xPanel_Floor.Controls.Add(Me.tbl117)
        Me.xPanel_Floor.Controls.Add(Me.tbl148)
        Me.xPanel_Floor.Controls.Add(Me.tbl143)
        Me.xPanel_Floor.Controls.Add(Me.tbl122)
        Me.xPanel_Floor.Controls.Add(Me.tbl136)
        Me.xPanel_Floor.Controls.Add(Me.tbl106)
        Me.xPanel_Floor.Controls.Add(Me.tbl110)
        Me.xPanel_Floor.Controls.Add(Me.tbl132)
        Me.xPanel_Floor.Controls.Add(Me.tbl118)
        Me.xPanel_Floor.Controls.Add(Me.tbl147)
        Me.xPanel_Floor.Controls.Add(Me.tbl144)
        Me.xPanel_Floor.Controls.Add(Me.tbl121)
        Me.xPanel_Floor.Controls.Add(Me.tbl135)
        Me.xPanel_Floor.Controls.Add(Me.tbl107)
        Me.xPanel_Floor.Controls.Add(Me.tbl109)
        Me.xPanel_Floor.Controls.Add(Me.tbl133)
        Me.xPanel_Floor.Controls.Add(Me.tbl119)
        Me.xPanel_Floor.Controls.Add(Me.tbl146)
        Me.xPanel_Floor.Controls.Add(Me.tbl145)
        Me.xPanel_Floor.Controls.Add(Me.tbl120)
        Me.xPanel_Floor.Controls.Add(Me.tbl134)
        Me.xPanel_Floor.Controls.Add(Me.tbl108)
        Me.xPanel_Floor.Controls.Add(Me.lblReservation2)
        Me.xPanel_Floor.Controls.Add(Me.lblReservation3)
        Me.xPanel_Floor.Controls.Add(Me.lblReservation1)
        Me.xPanel_Floor.Controls.Add(Me.btnFloorMapDGVisible)
        Me.xPanel_Floor.Controls.Add(Me.lnkAddReservation)
        Me.xPanel_Floor.Controls.Add(Me.lnkSearchBookings)
        Me.xPanel_Floor.Controls.Add(Me.lnkOnlineBooking)
        Me.xPanel_Floor.Controls.Add(Me.btnLogoutFromFloor)
        Me.xPanel_Floor.Controls.Add(Me.dgReservations)
        Me.xPanel_Floor.Controls.Add(Me.btnBackoffice)
        Me.xPanel_Floor.Controls.Add(Me.btnPOSSettings)
        Me.xPanel_Floor.Controls.Add(Me.lblPrinterLogsRight)
        Me.xPanel_Floor.Controls.Add(Me.btnReservationDown)
        Me.xPanel_Floor.Controls.Add(Me.btnReservationUp)
        Me.xPanel_Floor.Controls.Add(Me.tbl151)
        Me.xPanel_Floor.Controls.Add(Me.tbl152)
        Me.xPanel_Floor.Controls.Add(Me.tbl160)
        Me.xPanel_Floor.Controls.Add(Me.tbl159)
        Me.xPanel_Floor.Controls.Add(Me.tbl158)
        Me.xPanel_Floor.Controls.Add(Me.tbl157)
        Me.xPanel_Floor.Controls.Add(Me.tbl156)
        Me.xPanel_Floor.Controls.Add(Me.tbl155)
        Me.xPanel_Floor.Controls.Add(Me.tbl154)
        Me.xPanel_Floor.Controls.Add(Me.tbl153)
        Me.xPanel_Floor.Controls.Add(Me.tbl170)
        Me.xPanel_Floor.Controls.Add(Me.tbl169)
        Me.xPanel_Floor.Controls.Add(Me.tbl168)
        Me.xPanel_Floor.Controls.Add(Me.tbl167)
        Me.xPanel_Floor.Controls.Add(Me.tbl166)
        Me.xPanel_Floor.Controls.Add(Me.tbl165)
        Me.xPanel_Floor.Controls.Add(Me.tbl164)
        Me.xPanel_Floor.Controls.Add(Me.tbl163)
        Me.xPanel_Floor.Controls.Add(Me.tbl162)
        Me.xPanel_Floor.Controls.Add(Me.tbl161)
        Me.xPanel_Floor.Controls.Add(Me.tbl180)
        Me.xPanel_Floor.Controls.Add(Me.tbl179)
        Me.xPanel_Floor.Controls.Add(Me.tbl178)
        Me.xPanel_Floor.Controls.Add(Me.tbl177)
        Me.xPanel_Floor.Controls.Add(Me.tbl176)
        Me.xPanel_Floor.Controls.Add(Me.tbl175)
        Me.xPanel_Floor.Controls.Add(Me.tbl174)
        Me.xPanel_Floor.Controls.Add(Me.tbl173)
        Me.xPanel_Floor.Controls.Add(Me.tbl172)
        Me.xPanel_Floor.Controls.Add(Me.tbl171)
        Me.xPanel_Floor.Controls.Add(Me.tbl190)
        Me.xPanel_Floor.Controls.Add(Me.tbl189)
        Me.xPanel_Floor.Controls.Add(Me.tbl188)
        Me.xPanel_Floor.Controls.Add(Me.tbl187)
        Me.xPanel_Floor.Controls.Add(Me.tbl186)
        Me.xPanel_Floor.Controls.Add(Me.tbl185)
        Me.xPanel_Floor.Controls.Add(Me.tbl184)
        Me.xPanel_Floor.Controls.Add(Me.tbl183)
        Me.xPanel_Floor.Controls.Add(Me.tbl182)
        Me.xPanel_Floor.Controls.Add(Me.tbl181)
        Me.xPanel_Floor.Controls.Add(Me.tbl200)
        Me.xPanel_Floor.Controls.Add(Me.tbl199)
        Me.xPanel_Floor.Controls.Add(Me.tbl198)
        Me.xPanel_Floor.Controls.Add(Me.tbl197)
        Me.xPanel_Floor.Controls.Add(Me.tbl196)
        Me.xPanel_Floor.Controls.Add(Me.tbl195)
        Me.xPanel_Floor.Controls.Add(Me.tbl194)
        Me.xPanel_Floor.Controls.Add(Me.tbl193)
        Me.xPanel_Floor.Controls.Add(Me.tbl192)
        Me.xPanel_Floor.Controls.Add(Me.tbl191)
        Me.xPanel_Floor.Controls.Add(Me.xPanel_PrinterStatus)
        Me.xPanel_Floor.Controls.Add(Me.Panel3)
        Me.xPanel_Floor.Controls.Add(Me.tbl1)
        Me.xPanel_Floor.Controls.Add(Me.tbl2)
        Me.xPanel_Floor.Controls.Add(Me.tbl3)
        Me.xPanel_Floor.Controls.Add(Me.tbl4)
        Me.xPanel_Floor.Controls.Add(Me.tbl5)
        Me.xPanel_Floor.Controls.Add(Me.tbl6)
        Me.xPanel_Floor.Controls.Add(Me.tbl7)
        Me.xPanel_Floor.Controls.Add(Me.tbl8)
        Me.xPanel_Floor.Controls.Add(Me.tbl9)
        Me.xPanel_Floor.Controls.Add(Me.tbl10)
        Me.xPanel_Floor.Controls.Add(Me.tbl11)
        Me.xPanel_Floor.Controls.Add(Me.tbl12)
        Me.xPanel_Floor.Controls.Add(Me.tbl13)
        Me.xPanel_Floor.Controls.Add(Me.tbl14)
        Me.xPanel_Floor.Controls.Add(Me.tbl15)
        Me.xPanel_Floor.Controls.Add(Me.tbl16)
        Me.xPanel_Floor.Controls.Add(Me.tbl17)
        Me.xPanel_Floor.Controls.Add(Me.tbl18)
        Me.xPanel_Floor.Controls.Add(Me.tbl19)
        Me.xPanel_Floor.Controls.Add(Me.tbl20)
        Me.xPanel_Floor.Controls.Add(Me.tbl21)
        Me.xPanel_Floor.Controls.Add(Me.tbl22)
        Me.xPanel_Floor.Controls.Add(Me.tbl23)
        Me.xPanel_Floor.Controls.Add(Me.tbl24)
        Me.xPanel_Floor.Controls.Add(Me.tbl25)
        Me.xPanel_Floor.Controls.Add(Me.tbl26)
        Me.xPanel_Floor.Controls.Add(Me.tbl27)
        Me.xPanel_Floor.Controls.Add(Me.tbl28)
        Me.xPanel_Floor.Controls.Add(Me.tbl29)
        Me.xPanel_Floor.Controls.Add(Me.tbl30)
        Me.xPanel_Floor.Controls.Add(Me.tbl31)
        Me.xPanel_Floor.Controls.Add(Me.tbl32)
        Me.xPanel_Floor.Controls.Add(Me.tbl33)
        Me.xPanel_Floor.Controls.Add(Me.tbl34)
        Me.xPanel_Floor.Controls.Add(Me.tbl35)
        Me.xPanel_Floor.Controls.Add(Me.tbl36)
        Me.xPanel_Floor.Controls.Add(Me.tbl37)
        Me.xPanel_Floor.Controls.Add(Me.tbl38)
        Me.xPanel_Floor.Controls.Add(Me.tbl39)
        Me.xPanel_Floor.Controls.Add(Me.tbl40)
        Me.xPanel_Floor.Controls.Add(Me.tbl41)
        Me.xPanel_Floor.Controls.Add(Me.tbl42)
        Me.xPanel_Floor.Controls.Add(Me.tbl43)
        Me.xPanel_Floor.Controls.Add(Me.tbl44)
        Me.xPanel_Floor.Controls.Add(Me.tbl45)
        Me.xPanel_Floor.Controls.Add(Me.tbl46)
        Me.xPanel_Floor.Controls.Add(Me.tbl47)
        Me.xPanel_Floor.Controls.Add(Me.tbl48)
        Me.xPanel_Floor.Controls.Add(Me.tbl49)
        Me.xPanel_Floor.Controls.Add(Me.tbl50)
        Me.xPanel_Floor.Controls.Add(Me.tbl101)
        Me.xPanel_Floor.Controls.Add(Me.tbl102)
        Me.xPanel_Floor.Controls.Add(Me.tbl103)
        Me.xPanel_Floor.Controls.Add(Me.tbl104)
        Me.xPanel_Floor.Controls.Add(Me.tbl112)
        Me.xPanel_Floor.Controls.Add(Me.tbl113)
        Me.xPanel_Floor.Controls.Add(Me.tbl114)
        Me.xPanel_Floor.Controls.Add(Me.tbl115)
        Me.xPanel_Floor.Controls.Add(Me.tbl124)
        Me.xPanel_Floor.Controls.Add(Me.tbl125)
        Me.xPanel_Floor.Controls.Add(Me.tbl126)
        Me.xPanel_Floor.Controls.Add(Me.tbl127)
        Me.xPanel_Floor.Controls.Add(Me.tbl128)
        Me.xPanel_Floor.Controls.Add(Me.tbl129)
        Me.xPanel_Floor.Controls.Add(Me.tbl130)
        Me.xPanel_Floor.Controls.Add(Me.tbl138)
        Me.xPanel_Floor.Controls.Add(Me.tbl139)
        Me.xPanel_Floor.Controls.Add(Me.tbl140)
        Me.xPanel_Floor.Controls.Add(Me.tbl141)
        Me.xPanel_Floor.Controls.Add(Me.tbl150)
        Me.xPanel_Floor.Location = New System.Drawing.Point(15, 20)
        Me.xPanel_Floor.Name = "xPanel_Floor"
        Me.xPanel_Floor.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_Floor.TabIndex = 45
        Me.xPanel_Floor.Visible = False
        'xPanel_covers
        Me.xPanel_covers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_covers.Controls.Add(Me.btn_15_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_20_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_Other_covers)
        Me.xPanel_covers.Controls.Add(Me.btnCancel_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_19_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_18_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_17_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_16_covers)
        Me.xPanel_covers.Controls.Add(Me.lblTableForCovers)
        Me.xPanel_covers.Controls.Add(Me.btn_2_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_7_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_3_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_14_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_1_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_8_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_6_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_13_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_10_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_9_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_5_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_12_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_11_covers)
        Me.xPanel_covers.Controls.Add(Me.btn_4_covers)
        Me.xPanel_covers.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_covers.Name = "xPanel_covers"
        Me.xPanel_covers.Size = New System.Drawing.Size(262, 620)
        Me.xPanel_covers.TabIndex = 0
        'btn_15_covers
        Me.btn_15_covers.Location = New System.Drawing.Point(168, 324)
        Me.btn_15_covers.Name = "btn_15_covers"
        Me.btn_15_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_15_covers.TabIndex = 0
        Me.btn_15_covers.Text = "15"
        Me.btn_15_covers.UseVisualStyleBackColor = True
        'btn_Other_covers
        Me.btn_Other_covers.Location = New System.Drawing.Point(8, 545)
        Me.btn_Other_covers.Name = "btn_Other_covers"
        Me.btn_Other_covers.Size = New System.Drawing.Size(116, 67)
        Me.btn_Other_covers.TabIndex = 30
        Me.btn_Other_covers.Text = "Other"
        Me.btn_Other_covers.UseVisualStyleBackColor = True
        'btnCancel_covers
        Me.btnCancel_covers.Location = New System.Drawing.Point(128, 545)
        Me.btnCancel_covers.Name = "btnCancel_covers"
        Me.btnCancel_covers.Size = New System.Drawing.Size(116, 67)
        Me.btnCancel_covers.TabIndex = 31
        Me.btnCancel_covers.Text = "Cancel"
        Me.btnCancel_covers.UseVisualStyleBackColor = True
        'btn_20_covers
        Me.btn_20_covers.Location = New System.Drawing.Point(88, 466)
        Me.btn_20_covers.Name = "btn_20_covers"
        Me.btn_20_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_20_covers.TabIndex = 1
        Me.btn_20_covers.Text = "20"
        Me.btn_20_covers.UseVisualStyleBackColor = True
        'btn_19_covers
        Me.btn_19_covers.Location = New System.Drawing.Point(8, 466)
        Me.btn_19_covers.Name = "btn_19_covers"
        Me.btn_19_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_19_covers.TabIndex = 2
        Me.btn_19_covers.Text = "19"
        Me.btn_19_covers.UseVisualStyleBackColor = True
        'btn_18_covers
        Me.btn_18_covers.Location = New System.Drawing.Point(168, 395)
        Me.btn_18_covers.Name = "btn_18_covers"
        Me.btn_18_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_18_covers.TabIndex = 3
        Me.btn_18_covers.Text = "18"
        Me.btn_18_covers.UseVisualStyleBackColor = True
        'btn_17_covers
        Me.btn_17_covers.Location = New System.Drawing.Point(88, 395)
        Me.btn_17_covers.Name = "btn_17_covers"
        Me.btn_17_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_17_covers.TabIndex = 4
        Me.btn_17_covers.Text = "17"
        Me.btn_17_covers.UseVisualStyleBackColor = True
        'btn_16_covers
        Me.btn_16_covers.Location = New System.Drawing.Point(8, 395)
        Me.btn_16_covers.Name = "btn_16_covers"
        Me.btn_16_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_16_covers.TabIndex = 5
        Me.btn_16_covers.Text = "16"
        Me.btn_16_covers.UseVisualStyleBackColor = True
        'lblTableForCovers
        Me.lblTableForCovers.Location = New System.Drawing.Point(8, 8)
        Me.lblTableForCovers.Name = "lblTableForCovers"
        Me.lblTableForCovers.Size = New System.Drawing.Size(240, 24)
        Me.lblTableForCovers.TabIndex = 6
        'btn_2_covers
        Me.btn_2_covers.Location = New System.Drawing.Point(88, 40)
        Me.btn_2_covers.Name = "btn_2_covers"
        Me.btn_2_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_2_covers.TabIndex = 7
        Me.btn_2_covers.Text = "2"
        Me.btn_2_covers.UseVisualStyleBackColor = True
        'btn_7_covers
        Me.btn_7_covers.Location = New System.Drawing.Point(8, 182)
        Me.btn_7_covers.Name = "btn_7_covers"
        Me.btn_7_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_7_covers.TabIndex = 8
        Me.btn_7_covers.Text = "7"
        Me.btn_7_covers.UseVisualStyleBackColor = True
        'btn_3_covers
        Me.btn_3_covers.Location = New System.Drawing.Point(168, 40)
        Me.btn_3_covers.Name = "btn_3_covers"
        Me.btn_3_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_3_covers.TabIndex = 9
        Me.btn_3_covers.Text = "3"
        Me.btn_3_covers.UseVisualStyleBackColor = True
        'btn_14_covers
        Me.btn_14_covers.Location = New System.Drawing.Point(88, 324)
        Me.btn_14_covers.Name = "btn_14_covers"
        Me.btn_14_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_14_covers.TabIndex = 10
        Me.btn_14_covers.Text = "14"
        Me.btn_14_covers.UseVisualStyleBackColor = True
        'btn_1_covers
        Me.btn_1_covers.Location = New System.Drawing.Point(8, 40)
        Me.btn_1_covers.Name = "btn_1_covers"
        Me.btn_1_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_1_covers.TabIndex = 11
        Me.btn_1_covers.Text = "1"
        Me.btn_1_covers.UseVisualStyleBackColor = True
        'btn_8_covers
        Me.btn_8_covers.Location = New System.Drawing.Point(88, 182)
        Me.btn_8_covers.Name = "btn_8_covers"
        Me.btn_8_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_8_covers.TabIndex = 12
        Me.btn_8_covers.Text = "8"
        Me.btn_8_covers.UseVisualStyleBackColor = True
        'btn_6_covers
        Me.btn_6_covers.Location = New System.Drawing.Point(168, 111)
        Me.btn_6_covers.Name = "btn_6_covers"
        Me.btn_6_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_6_covers.TabIndex = 13
        Me.btn_6_covers.Text = "6"
        Me.btn_6_covers.UseVisualStyleBackColor = True
        'btn_13_covers
        Me.btn_13_covers.Location = New System.Drawing.Point(8, 324)
        Me.btn_13_covers.Name = "btn_13_covers"
        Me.btn_13_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_13_covers.TabIndex = 14
        Me.btn_13_covers.Text = "13"
        Me.btn_13_covers.UseVisualStyleBackColor = True
        'btn_10_covers
        Me.btn_10_covers.Location = New System.Drawing.Point(8, 253)
        Me.btn_10_covers.Name = "btn_10_covers"
        Me.btn_10_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_10_covers.TabIndex = 15
        Me.btn_10_covers.Text = "10"
        Me.btn_10_covers.UseVisualStyleBackColor = True
        'btn_9_covers
        Me.btn_9_covers.Location = New System.Drawing.Point(168, 182)
        Me.btn_9_covers.Name = "btn_9_covers"
        Me.btn_9_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_9_covers.TabIndex = 16
        Me.btn_9_covers.Text = "9"
        Me.btn_9_covers.UseVisualStyleBackColor = True
        'btn_5_covers
        Me.btn_5_covers.Location = New System.Drawing.Point(88, 111)
        Me.btn_5_covers.Name = "btn_5_covers"
        Me.btn_5_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_5_covers.TabIndex = 17
        Me.btn_5_covers.Text = "5"
        Me.btn_5_covers.UseVisualStyleBackColor = True
        'btn_12_covers
        Me.btn_12_covers.Location = New System.Drawing.Point(168, 253)
        Me.btn_12_covers.Name = "btn_12_covers"
        Me.btn_12_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_12_covers.TabIndex = 18
        Me.btn_12_covers.Text = "12"
        Me.btn_12_covers.UseVisualStyleBackColor = True
        'btn_11_covers
        Me.btn_11_covers.Location = New System.Drawing.Point(88, 253)
        Me.btn_11_covers.Name = "btn_11_covers"
        Me.btn_11_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_11_covers.TabIndex = 19
        Me.btn_11_covers.Text = "11"
        Me.btn_11_covers.UseVisualStyleBackColor = True
        'btn_4_covers
        Me.btn_4_covers.Location = New System.Drawing.Point(8, 111)
        Me.btn_4_covers.Name = "btn_4_covers"
        Me.btn_4_covers.Size = New System.Drawing.Size(76, 67)
        Me.btn_4_covers.TabIndex = 20
        Me.btn_4_covers.Text = "4"
        Me.btn_4_covers.UseVisualStyleBackColor = True
        'panelToHideFloor
        Me.panelToHideFloor.Location = New System.Drawing.Point(0, 0)
        Me.panelToHideFloor.Name = "panelToHideFloor"
        Me.panelToHideFloor.Size = New System.Drawing.Size(0, 0)
        Me.panelToHideFloor.TabIndex = 1
        'tbl116
        Me.tbl116.Location = New System.Drawing.Point(305, 61)
        Me.tbl116.Name = "tbl116"
        Me.tbl116.Size = New System.Drawing.Size(60, 42)
        Me.tbl116.TabIndex = 2
        Me.tbl116.Text = "116"
        Me.tbl116.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl116.ForeColor = System.Drawing.Color.White
        Me.tbl116.Visible = False
        Me.tbl116.UseVisualStyleBackColor = False
        'tbl149
        Me.tbl149.Location = New System.Drawing.Point(488, 244)
        Me.tbl149.Name = "tbl149"
        Me.tbl149.Size = New System.Drawing.Size(60, 42)
        Me.tbl149.TabIndex = 3
        Me.tbl149.Text = "149"
        Me.tbl149.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl149.ForeColor = System.Drawing.Color.White
        Me.tbl149.Visible = False
        Me.tbl149.UseVisualStyleBackColor = False
        'tbl142
        Me.tbl142.Location = New System.Drawing.Point(61, 244)
        Me.tbl142.Name = "tbl142"
        Me.tbl142.Size = New System.Drawing.Size(60, 42)
        Me.tbl142.TabIndex = 4
        Me.tbl142.Text = "142"
        Me.tbl142.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl142.ForeColor = System.Drawing.Color.White
        Me.tbl142.Visible = False
        Me.tbl142.UseVisualStyleBackColor = False
        'tbl123
        Me.tbl123.Location = New System.Drawing.Point(122, 122)
        Me.tbl123.Name = "tbl123"
        Me.tbl123.Size = New System.Drawing.Size(60, 42)
        Me.tbl123.TabIndex = 5
        Me.tbl123.Text = "123"
        Me.tbl123.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl123.ForeColor = System.Drawing.Color.White
        Me.tbl123.Visible = False
        Me.tbl123.UseVisualStyleBackColor = False
        'tbl137
        Me.tbl137.Location = New System.Drawing.Point(366, 183)
        Me.tbl137.Name = "tbl137"
        Me.tbl137.Size = New System.Drawing.Size(60, 42)
        Me.tbl137.TabIndex = 6
        Me.tbl137.Text = "137"
        Me.tbl137.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl137.ForeColor = System.Drawing.Color.White
        Me.tbl137.Visible = False
        Me.tbl137.UseVisualStyleBackColor = False
        'tbl105
        Me.tbl105.Location = New System.Drawing.Point(244, 0)
        Me.tbl105.Name = "tbl105"
        Me.tbl105.Size = New System.Drawing.Size(60, 42)
        Me.tbl105.TabIndex = 7
        Me.tbl105.Text = "105"
        Me.tbl105.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl105.ForeColor = System.Drawing.Color.White
        Me.tbl105.Visible = False
        Me.tbl105.UseVisualStyleBackColor = False
        'tbl111
        Me.tbl111.Location = New System.Drawing.Point(0, 61)
        Me.tbl111.Name = "tbl111"
        Me.tbl111.Size = New System.Drawing.Size(60, 42)
        Me.tbl111.TabIndex = 8
        Me.tbl111.Text = "111"
        Me.tbl111.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl111.ForeColor = System.Drawing.Color.White
        Me.tbl111.Visible = False
        Me.tbl111.UseVisualStyleBackColor = False
        'tbl131
        Me.tbl131.Location = New System.Drawing.Point(0, 183)
        Me.tbl131.Name = "tbl131"
        Me.tbl131.Size = New System.Drawing.Size(60, 42)
        Me.tbl131.TabIndex = 9
        Me.tbl131.Text = "131"
        Me.tbl131.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl131.ForeColor = System.Drawing.Color.White
        Me.tbl131.Visible = False
        Me.tbl131.UseVisualStyleBackColor = False
        'tbl117
        Me.tbl117.Location = New System.Drawing.Point(366, 61)
        Me.tbl117.Name = "tbl117"
        Me.tbl117.Size = New System.Drawing.Size(60, 42)
        Me.tbl117.TabIndex = 10
        Me.tbl117.Text = "117"
        Me.tbl117.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl117.ForeColor = System.Drawing.Color.White
        Me.tbl117.Visible = False
        Me.tbl117.UseVisualStyleBackColor = False
        'tbl148
        Me.tbl148.Location = New System.Drawing.Point(427, 244)
        Me.tbl148.Name = "tbl148"
        Me.tbl148.Size = New System.Drawing.Size(60, 42)
        Me.tbl148.TabIndex = 11
        Me.tbl148.Text = "148"
        Me.tbl148.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl148.ForeColor = System.Drawing.Color.White
        Me.tbl148.Visible = False
        Me.tbl148.UseVisualStyleBackColor = False
        'tbl143
        Me.tbl143.Location = New System.Drawing.Point(122, 244)
        Me.tbl143.Name = "tbl143"
        Me.tbl143.Size = New System.Drawing.Size(60, 42)
        Me.tbl143.TabIndex = 12
        Me.tbl143.Text = "143"
        Me.tbl143.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl143.ForeColor = System.Drawing.Color.White
        Me.tbl143.Visible = False
        Me.tbl143.UseVisualStyleBackColor = False
        'tbl122
        Me.tbl122.Location = New System.Drawing.Point(61, 122)
        Me.tbl122.Name = "tbl122"
        Me.tbl122.Size = New System.Drawing.Size(60, 42)
        Me.tbl122.TabIndex = 13
        Me.tbl122.Text = "122"
        Me.tbl122.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl122.ForeColor = System.Drawing.Color.White
        Me.tbl122.Visible = False
        Me.tbl122.UseVisualStyleBackColor = False
        'tbl136
        Me.tbl136.Location = New System.Drawing.Point(305, 183)
        Me.tbl136.Name = "tbl136"
        Me.tbl136.Size = New System.Drawing.Size(60, 42)
        Me.tbl136.TabIndex = 14
        Me.tbl136.Text = "136"
        Me.tbl136.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl136.ForeColor = System.Drawing.Color.White
        Me.tbl136.Visible = False
        Me.tbl136.UseVisualStyleBackColor = False
        'tbl106
        Me.tbl106.Location = New System.Drawing.Point(305, 0)
        Me.tbl106.Name = "tbl106"
        Me.tbl106.Size = New System.Drawing.Size(60, 42)
        Me.tbl106.TabIndex = 15
        Me.tbl106.Text = "106"
        Me.tbl106.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl106.ForeColor = System.Drawing.Color.White
        Me.tbl106.Visible = False
        Me.tbl106.UseVisualStyleBackColor = False
        'tbl110
        Me.tbl110.Location = New System.Drawing.Point(549, 0)
        Me.tbl110.Name = "tbl110"
        Me.tbl110.Size = New System.Drawing.Size(60, 42)
        Me.tbl110.TabIndex = 16
        Me.tbl110.Text = "110"
        Me.tbl110.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl110.ForeColor = System.Drawing.Color.White
        Me.tbl110.Visible = False
        Me.tbl110.UseVisualStyleBackColor = False
        'tbl132
        Me.tbl132.Location = New System.Drawing.Point(61, 183)
        Me.tbl132.Name = "tbl132"
        Me.tbl132.Size = New System.Drawing.Size(60, 42)
        Me.tbl132.TabIndex = 17
        Me.tbl132.Text = "132"
        Me.tbl132.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl132.ForeColor = System.Drawing.Color.White
        Me.tbl132.Visible = False
        Me.tbl132.UseVisualStyleBackColor = False
        'tbl118
        Me.tbl118.Location = New System.Drawing.Point(427, 61)
        Me.tbl118.Name = "tbl118"
        Me.tbl118.Size = New System.Drawing.Size(60, 42)
        Me.tbl118.TabIndex = 18
        Me.tbl118.Text = "118"
        Me.tbl118.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl118.ForeColor = System.Drawing.Color.White
        Me.tbl118.Visible = False
        Me.tbl118.UseVisualStyleBackColor = False
        'tbl147
        Me.tbl147.Location = New System.Drawing.Point(366, 244)
        Me.tbl147.Name = "tbl147"
        Me.tbl147.Size = New System.Drawing.Size(60, 42)
        Me.tbl147.TabIndex = 19
        Me.tbl147.Text = "147"
        Me.tbl147.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl147.ForeColor = System.Drawing.Color.White
        Me.tbl147.Visible = False
        Me.tbl147.UseVisualStyleBackColor = False
        'tbl144
        Me.tbl144.Location = New System.Drawing.Point(183, 244)
        Me.tbl144.Name = "tbl144"
        Me.tbl144.Size = New System.Drawing.Size(60, 42)
        Me.tbl144.TabIndex = 20
        Me.tbl144.Text = "144"
        Me.tbl144.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl144.ForeColor = System.Drawing.Color.White
        Me.tbl144.Visible = False
        Me.tbl144.UseVisualStyleBackColor = False
        'tbl121
        Me.tbl121.Location = New System.Drawing.Point(0, 122)
        Me.tbl121.Name = "tbl121"
        Me.tbl121.Size = New System.Drawing.Size(60, 42)
        Me.tbl121.TabIndex = 21
        Me.tbl121.Text = "121"
        Me.tbl121.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl121.ForeColor = System.Drawing.Color.White
        Me.tbl121.Visible = False
        Me.tbl121.UseVisualStyleBackColor = False
        'tbl135
        Me.tbl135.Location = New System.Drawing.Point(244, 183)
        Me.tbl135.Name = "tbl135"
        Me.tbl135.Size = New System.Drawing.Size(60, 42)
        Me.tbl135.TabIndex = 22
        Me.tbl135.Text = "135"
        Me.tbl135.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl135.ForeColor = System.Drawing.Color.White
        Me.tbl135.Visible = False
        Me.tbl135.UseVisualStyleBackColor = False
        'tbl107
        Me.tbl107.Location = New System.Drawing.Point(366, 0)
        Me.tbl107.Name = "tbl107"
        Me.tbl107.Size = New System.Drawing.Size(60, 42)
        Me.tbl107.TabIndex = 23
        Me.tbl107.Text = "107"
        Me.tbl107.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl107.ForeColor = System.Drawing.Color.White
        Me.tbl107.Visible = False
        Me.tbl107.UseVisualStyleBackColor = False
        'tbl109
        Me.tbl109.Location = New System.Drawing.Point(488, 0)
        Me.tbl109.Name = "tbl109"
        Me.tbl109.Size = New System.Drawing.Size(60, 42)
        Me.tbl109.TabIndex = 24
        Me.tbl109.Text = "109"
        Me.tbl109.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl109.ForeColor = System.Drawing.Color.White
        Me.tbl109.Visible = False
        Me.tbl109.UseVisualStyleBackColor = False
        'tbl133
        Me.tbl133.Location = New System.Drawing.Point(122, 183)
        Me.tbl133.Name = "tbl133"
        Me.tbl133.Size = New System.Drawing.Size(60, 42)
        Me.tbl133.TabIndex = 25
        Me.tbl133.Text = "133"
        Me.tbl133.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl133.ForeColor = System.Drawing.Color.White
        Me.tbl133.Visible = False
        Me.tbl133.UseVisualStyleBackColor = False
        'tbl119
        Me.tbl119.Location = New System.Drawing.Point(488, 61)
        Me.tbl119.Name = "tbl119"
        Me.tbl119.Size = New System.Drawing.Size(60, 42)
        Me.tbl119.TabIndex = 26
        Me.tbl119.Text = "119"
        Me.tbl119.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl119.ForeColor = System.Drawing.Color.White
        Me.tbl119.Visible = False
        Me.tbl119.UseVisualStyleBackColor = False
        'tbl146
        Me.tbl146.Location = New System.Drawing.Point(305, 244)
        Me.tbl146.Name = "tbl146"
        Me.tbl146.Size = New System.Drawing.Size(60, 42)
        Me.tbl146.TabIndex = 27
        Me.tbl146.Text = "146"
        Me.tbl146.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl146.ForeColor = System.Drawing.Color.White
        Me.tbl146.Visible = False
        Me.tbl146.UseVisualStyleBackColor = False
        'tbl145
        Me.tbl145.Location = New System.Drawing.Point(244, 244)
        Me.tbl145.Name = "tbl145"
        Me.tbl145.Size = New System.Drawing.Size(60, 42)
        Me.tbl145.TabIndex = 28
        Me.tbl145.Text = "145"
        Me.tbl145.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl145.ForeColor = System.Drawing.Color.White
        Me.tbl145.Visible = False
        Me.tbl145.UseVisualStyleBackColor = False
        'tbl120
        Me.tbl120.Location = New System.Drawing.Point(549, 61)
        Me.tbl120.Name = "tbl120"
        Me.tbl120.Size = New System.Drawing.Size(60, 42)
        Me.tbl120.TabIndex = 29
        Me.tbl120.Text = "120"
        Me.tbl120.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl120.ForeColor = System.Drawing.Color.White
        Me.tbl120.Visible = False
        Me.tbl120.UseVisualStyleBackColor = False
        'tbl134
        Me.tbl134.Location = New System.Drawing.Point(183, 183)
        Me.tbl134.Name = "tbl134"
        Me.tbl134.Size = New System.Drawing.Size(60, 42)
        Me.tbl134.TabIndex = 30
        Me.tbl134.Text = "134"
        Me.tbl134.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl134.ForeColor = System.Drawing.Color.White
        Me.tbl134.Visible = False
        Me.tbl134.UseVisualStyleBackColor = False
        'tbl108
        Me.tbl108.Location = New System.Drawing.Point(427, 0)
        Me.tbl108.Name = "tbl108"
        Me.tbl108.Size = New System.Drawing.Size(60, 42)
        Me.tbl108.TabIndex = 31
        Me.tbl108.Text = "108"
        Me.tbl108.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl108.ForeColor = System.Drawing.Color.White
        Me.tbl108.Visible = False
        Me.tbl108.UseVisualStyleBackColor = False
        'lblReservation2
        Me.lblReservation2.Location = New System.Drawing.Point(774, 432)
        Me.lblReservation2.Name = "lblReservation2"
        Me.lblReservation2.Size = New System.Drawing.Size(150, 22)
        Me.lblReservation2.TabIndex = 32
        'lblReservation3
        Me.lblReservation3.Location = New System.Drawing.Point(928, 432)
        Me.lblReservation3.Name = "lblReservation3"
        Me.lblReservation3.Size = New System.Drawing.Size(150, 22)
        Me.lblReservation3.TabIndex = 33
        'lblReservation1
        Me.lblReservation1.Location = New System.Drawing.Point(620, 432)
        Me.lblReservation1.Name = "lblReservation1"
        Me.lblReservation1.Size = New System.Drawing.Size(150, 22)
        Me.lblReservation1.TabIndex = 34
        'btnFloorMapDGVisible
        Me.btnFloorMapDGVisible.Location = New System.Drawing.Point(928, 460)
        Me.btnFloorMapDGVisible.Name = "btnFloorMapDGVisible"
        Me.btnFloorMapDGVisible.Size = New System.Drawing.Size(150, 44)
        Me.btnFloorMapDGVisible.TabIndex = 35
        Me.btnFloorMapDGVisible.Text = "Floor Map DGVisible"
        Me.btnFloorMapDGVisible.UseVisualStyleBackColor = True
        'dgReservations
        Me.dgReservations.AllowUserToAddRows = False
        Me.dgReservations.ReadOnly = True
        Me.dgReservations.RowHeadersVisible = False
        Me.dgReservations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgReservations.Location = New System.Drawing.Point(620, 128)
        Me.dgReservations.Name = "dgReservations"
        Me.dgReservations.Size = New System.Drawing.Size(460, 300)
        Me.dgReservations.TabIndex = 36
        'btnBackoffice
        Me.btnBackoffice.Location = New System.Drawing.Point(620, 508)
        Me.btnBackoffice.Name = "btnBackoffice"
        Me.btnBackoffice.Size = New System.Drawing.Size(150, 44)
        Me.btnBackoffice.TabIndex = 37
        Me.btnBackoffice.Text = "Backoffice"
        Me.btnBackoffice.UseVisualStyleBackColor = True
        'btnPOSSettings
        Me.btnPOSSettings.Location = New System.Drawing.Point(774, 508)
        Me.btnPOSSettings.Name = "btnPOSSettings"
        Me.btnPOSSettings.Size = New System.Drawing.Size(150, 44)
        Me.btnPOSSettings.TabIndex = 25
        Me.btnPOSSettings.Text = "POS Settings"
        Me.btnPOSSettings.UseVisualStyleBackColor = True
        'lblPrinterLogsRight
        Me.lblPrinterLogsRight.Location = New System.Drawing.Point(1090, 128)
        Me.lblPrinterLogsRight.Name = "lblPrinterLogsRight"
        Me.lblPrinterLogsRight.Size = New System.Drawing.Size(248, 500)
        Me.lblPrinterLogsRight.TabIndex = 38
        'btnReservationDown
        Me.btnReservationDown.Location = New System.Drawing.Point(774, 460)
        Me.btnReservationDown.Name = "btnReservationDown"
        Me.btnReservationDown.Size = New System.Drawing.Size(150, 44)
        Me.btnReservationDown.TabIndex = 39
        Me.btnReservationDown.Text = "Reservation Down"
        Me.btnReservationDown.UseVisualStyleBackColor = True
        'btnReservationUp
        Me.btnReservationUp.Location = New System.Drawing.Point(620, 460)
        Me.btnReservationUp.Name = "btnReservationUp"
        Me.btnReservationUp.Size = New System.Drawing.Size(150, 44)
        Me.btnReservationUp.TabIndex = 40
        Me.btnReservationUp.Text = "Reservation Up"
        Me.btnReservationUp.UseVisualStyleBackColor = True
        'tbl151
        Me.tbl151.Location = New System.Drawing.Point(334, 244)
        Me.tbl151.Name = "tbl151"
        Me.tbl151.Size = New System.Drawing.Size(60, 42)
        Me.tbl151.TabIndex = 41
        Me.tbl151.Text = "151"
        Me.tbl151.UseVisualStyleBackColor = True
        'tbl152
        Me.tbl152.Location = New System.Drawing.Point(400, 244)
        Me.tbl152.Name = "tbl152"
        Me.tbl152.Size = New System.Drawing.Size(60, 42)
        Me.tbl152.TabIndex = 42
        Me.tbl152.Text = "152"
        Me.tbl152.UseVisualStyleBackColor = True
        'tbl160
        Me.tbl160.Location = New System.Drawing.Point(334, 292)
        Me.tbl160.Name = "tbl160"
        Me.tbl160.Size = New System.Drawing.Size(60, 42)
        Me.tbl160.TabIndex = 43
        Me.tbl160.Text = "160"
        Me.tbl160.UseVisualStyleBackColor = True
        'tbl159
        Me.tbl159.Location = New System.Drawing.Point(268, 292)
        Me.tbl159.Name = "tbl159"
        Me.tbl159.Size = New System.Drawing.Size(60, 42)
        Me.tbl159.TabIndex = 44
        Me.tbl159.Text = "159"
        Me.tbl159.UseVisualStyleBackColor = True
        'tbl158
        Me.tbl158.Location = New System.Drawing.Point(202, 292)
        Me.tbl158.Name = "tbl158"
        Me.tbl158.Size = New System.Drawing.Size(60, 42)
        Me.tbl158.TabIndex = 45
        Me.tbl158.Text = "158"
        Me.tbl158.UseVisualStyleBackColor = True
        'tbl157
        Me.tbl157.Location = New System.Drawing.Point(136, 292)
        Me.tbl157.Name = "tbl157"
        Me.tbl157.Size = New System.Drawing.Size(60, 42)
        Me.tbl157.TabIndex = 46
        Me.tbl157.Text = "157"
        Me.tbl157.UseVisualStyleBackColor = True
        'tbl156
        Me.tbl156.Location = New System.Drawing.Point(70, 292)
        Me.tbl156.Name = "tbl156"
        Me.tbl156.Size = New System.Drawing.Size(60, 42)
        Me.tbl156.TabIndex = 47
        Me.tbl156.Text = "156"
        Me.tbl156.UseVisualStyleBackColor = True
        'tbl155
        Me.tbl155.Location = New System.Drawing.Point(4, 292)
        Me.tbl155.Name = "tbl155"
        Me.tbl155.Size = New System.Drawing.Size(60, 42)
        Me.tbl155.TabIndex = 48
        Me.tbl155.Text = "155"
        Me.tbl155.UseVisualStyleBackColor = True
        'tbl154
        Me.tbl154.Location = New System.Drawing.Point(532, 244)
        Me.tbl154.Name = "tbl154"
        Me.tbl154.Size = New System.Drawing.Size(60, 42)
        Me.tbl154.TabIndex = 49
        Me.tbl154.Text = "154"
        Me.tbl154.UseVisualStyleBackColor = True
        'tbl153
        Me.tbl153.Location = New System.Drawing.Point(466, 244)
        Me.tbl153.Name = "tbl153"
        Me.tbl153.Size = New System.Drawing.Size(60, 42)
        Me.tbl153.TabIndex = 50
        Me.tbl153.Text = "153"
        Me.tbl153.UseVisualStyleBackColor = True
        'tbl170
        Me.tbl170.Location = New System.Drawing.Point(400, 340)
        Me.tbl170.Name = "tbl170"
        Me.tbl170.Size = New System.Drawing.Size(60, 42)
        Me.tbl170.TabIndex = 51
        Me.tbl170.Text = "170"
        Me.tbl170.UseVisualStyleBackColor = True
        'tbl169
        Me.tbl169.Location = New System.Drawing.Point(334, 340)
        Me.tbl169.Name = "tbl169"
        Me.tbl169.Size = New System.Drawing.Size(60, 42)
        Me.tbl169.TabIndex = 52
        Me.tbl169.Text = "169"
        Me.tbl169.UseVisualStyleBackColor = True
        'tbl168
        Me.tbl168.Location = New System.Drawing.Point(268, 340)
        Me.tbl168.Name = "tbl168"
        Me.tbl168.Size = New System.Drawing.Size(60, 42)
        Me.tbl168.TabIndex = 53
        Me.tbl168.Text = "168"
        Me.tbl168.UseVisualStyleBackColor = True
        'tbl167
        Me.tbl167.Location = New System.Drawing.Point(202, 340)
        Me.tbl167.Name = "tbl167"
        Me.tbl167.Size = New System.Drawing.Size(60, 42)
        Me.tbl167.TabIndex = 54
        Me.tbl167.Text = "167"
        Me.tbl167.UseVisualStyleBackColor = True
        'tbl166
        Me.tbl166.Location = New System.Drawing.Point(136, 340)
        Me.tbl166.Name = "tbl166"
        Me.tbl166.Size = New System.Drawing.Size(60, 42)
        Me.tbl166.TabIndex = 55
        Me.tbl166.Text = "166"
        Me.tbl166.UseVisualStyleBackColor = True
        'tbl165
        Me.tbl165.Location = New System.Drawing.Point(70, 340)
        Me.tbl165.Name = "tbl165"
        Me.tbl165.Size = New System.Drawing.Size(60, 42)
        Me.tbl165.TabIndex = 56
        Me.tbl165.Text = "165"
        Me.tbl165.UseVisualStyleBackColor = True
        'tbl164
        Me.tbl164.Location = New System.Drawing.Point(4, 340)
        Me.tbl164.Name = "tbl164"
        Me.tbl164.Size = New System.Drawing.Size(60, 42)
        Me.tbl164.TabIndex = 57
        Me.tbl164.Text = "164"
        Me.tbl164.UseVisualStyleBackColor = True
        'tbl163
        Me.tbl163.Location = New System.Drawing.Point(532, 292)
        Me.tbl163.Name = "tbl163"
        Me.tbl163.Size = New System.Drawing.Size(60, 42)
        Me.tbl163.TabIndex = 58
        Me.tbl163.Text = "163"
        Me.tbl163.UseVisualStyleBackColor = True
        'tbl162
        Me.tbl162.Location = New System.Drawing.Point(466, 292)
        Me.tbl162.Name = "tbl162"
        Me.tbl162.Size = New System.Drawing.Size(60, 42)
        Me.tbl162.TabIndex = 59
        Me.tbl162.Text = "162"
        Me.tbl162.UseVisualStyleBackColor = True
        'tbl161
        Me.tbl161.Location = New System.Drawing.Point(400, 292)
        Me.tbl161.Name = "tbl161"
        Me.tbl161.Size = New System.Drawing.Size(60, 42)
        Me.tbl161.TabIndex = 60
        Me.tbl161.Text = "161"
        Me.tbl161.UseVisualStyleBackColor = True
        'tbl180
        Me.tbl180.Location = New System.Drawing.Point(466, 388)
        Me.tbl180.Name = "tbl180"
        Me.tbl180.Size = New System.Drawing.Size(60, 42)
        Me.tbl180.TabIndex = 61
        Me.tbl180.Text = "180"
        Me.tbl180.UseVisualStyleBackColor = True
        'tbl179
        Me.tbl179.Location = New System.Drawing.Point(400, 388)
        Me.tbl179.Name = "tbl179"
        Me.tbl179.Size = New System.Drawing.Size(60, 42)
        Me.tbl179.TabIndex = 62
        Me.tbl179.Text = "179"
        Me.tbl179.UseVisualStyleBackColor = True
        'tbl178
        Me.tbl178.Location = New System.Drawing.Point(334, 388)
        Me.tbl178.Name = "tbl178"
        Me.tbl178.Size = New System.Drawing.Size(60, 42)
        Me.tbl178.TabIndex = 63
        Me.tbl178.Text = "178"
        Me.tbl178.UseVisualStyleBackColor = True
        'tbl177
        Me.tbl177.Location = New System.Drawing.Point(268, 388)
        Me.tbl177.Name = "tbl177"
        Me.tbl177.Size = New System.Drawing.Size(60, 42)
        Me.tbl177.TabIndex = 64
        Me.tbl177.Text = "177"
        Me.tbl177.UseVisualStyleBackColor = True
        'tbl176
        Me.tbl176.Location = New System.Drawing.Point(202, 388)
        Me.tbl176.Name = "tbl176"
        Me.tbl176.Size = New System.Drawing.Size(60, 42)
        Me.tbl176.TabIndex = 65
        Me.tbl176.Text = "176"
        Me.tbl176.UseVisualStyleBackColor = True
        'tbl175
        Me.tbl175.Location = New System.Drawing.Point(136, 388)
        Me.tbl175.Name = "tbl175"
        Me.tbl175.Size = New System.Drawing.Size(60, 42)
        Me.tbl175.TabIndex = 66
        Me.tbl175.Text = "175"
        Me.tbl175.UseVisualStyleBackColor = True
        'tbl174
        Me.tbl174.Location = New System.Drawing.Point(70, 388)
        Me.tbl174.Name = "tbl174"
        Me.tbl174.Size = New System.Drawing.Size(60, 42)
        Me.tbl174.TabIndex = 67
        Me.tbl174.Text = "174"
        Me.tbl174.UseVisualStyleBackColor = True
        'tbl173
        Me.tbl173.Location = New System.Drawing.Point(4, 388)
        Me.tbl173.Name = "tbl173"
        Me.tbl173.Size = New System.Drawing.Size(60, 42)
        Me.tbl173.TabIndex = 68
        Me.tbl173.Text = "173"
        Me.tbl173.UseVisualStyleBackColor = True
        'tbl172
        Me.tbl172.Location = New System.Drawing.Point(532, 340)
        Me.tbl172.Name = "tbl172"
        Me.tbl172.Size = New System.Drawing.Size(60, 42)
        Me.tbl172.TabIndex = 69
        Me.tbl172.Text = "172"
        Me.tbl172.UseVisualStyleBackColor = True
        'tbl171
        Me.tbl171.Location = New System.Drawing.Point(466, 340)
        Me.tbl171.Name = "tbl171"
        Me.tbl171.Size = New System.Drawing.Size(60, 42)
        Me.tbl171.TabIndex = 70
        Me.tbl171.Text = "171"
        Me.tbl171.UseVisualStyleBackColor = True
        'tbl190
        Me.tbl190.Location = New System.Drawing.Point(532, 436)
        Me.tbl190.Name = "tbl190"
        Me.tbl190.Size = New System.Drawing.Size(60, 42)
        Me.tbl190.TabIndex = 71
        Me.tbl190.Text = "190"
        Me.tbl190.UseVisualStyleBackColor = True
        'tbl189
        Me.tbl189.Location = New System.Drawing.Point(466, 436)
        Me.tbl189.Name = "tbl189"
        Me.tbl189.Size = New System.Drawing.Size(60, 42)
        Me.tbl189.TabIndex = 72
        Me.tbl189.Text = "189"
        Me.tbl189.UseVisualStyleBackColor = True
        'tbl188
        Me.tbl188.Location = New System.Drawing.Point(400, 436)
        Me.tbl188.Name = "tbl188"
        Me.tbl188.Size = New System.Drawing.Size(60, 42)
        Me.tbl188.TabIndex = 73
        Me.tbl188.Text = "188"
        Me.tbl188.UseVisualStyleBackColor = True
        'tbl187
        Me.tbl187.Location = New System.Drawing.Point(334, 436)
        Me.tbl187.Name = "tbl187"
        Me.tbl187.Size = New System.Drawing.Size(60, 42)
        Me.tbl187.TabIndex = 74
        Me.tbl187.Text = "187"
        Me.tbl187.UseVisualStyleBackColor = True
        'tbl186
        Me.tbl186.Location = New System.Drawing.Point(268, 436)
        Me.tbl186.Name = "tbl186"
        Me.tbl186.Size = New System.Drawing.Size(60, 42)
        Me.tbl186.TabIndex = 75
        Me.tbl186.Text = "186"
        Me.tbl186.UseVisualStyleBackColor = True
        'tbl185
        Me.tbl185.Location = New System.Drawing.Point(202, 436)
        Me.tbl185.Name = "tbl185"
        Me.tbl185.Size = New System.Drawing.Size(60, 42)
        Me.tbl185.TabIndex = 76
        Me.tbl185.Text = "185"
        Me.tbl185.UseVisualStyleBackColor = True
        'tbl184
        Me.tbl184.Location = New System.Drawing.Point(136, 436)
        Me.tbl184.Name = "tbl184"
        Me.tbl184.Size = New System.Drawing.Size(60, 42)
        Me.tbl184.TabIndex = 77
        Me.tbl184.Text = "184"
        Me.tbl184.UseVisualStyleBackColor = True
        'tbl183
        Me.tbl183.Location = New System.Drawing.Point(70, 436)
        Me.tbl183.Name = "tbl183"
        Me.tbl183.Size = New System.Drawing.Size(60, 42)
        Me.tbl183.TabIndex = 78
        Me.tbl183.Text = "183"
        Me.tbl183.UseVisualStyleBackColor = True
        'tbl182
        Me.tbl182.Location = New System.Drawing.Point(4, 436)
        Me.tbl182.Name = "tbl182"
        Me.tbl182.Size = New System.Drawing.Size(60, 42)
        Me.tbl182.TabIndex = 79
        Me.tbl182.Text = "182"
        Me.tbl182.UseVisualStyleBackColor = True
        'tbl181
        Me.tbl181.Location = New System.Drawing.Point(532, 388)
        Me.tbl181.Name = "tbl181"
        Me.tbl181.Size = New System.Drawing.Size(60, 42)
        Me.tbl181.TabIndex = 80
        Me.tbl181.Text = "181"
        Me.tbl181.UseVisualStyleBackColor = True
        'tbl200
        Me.tbl200.Location = New System.Drawing.Point(4, 532)
        Me.tbl200.Name = "tbl200"
        Me.tbl200.Size = New System.Drawing.Size(60, 42)
        Me.tbl200.TabIndex = 81
        Me.tbl200.Text = "200"
        Me.tbl200.UseVisualStyleBackColor = True
        'tbl199
        Me.tbl199.Location = New System.Drawing.Point(532, 484)
        Me.tbl199.Name = "tbl199"
        Me.tbl199.Size = New System.Drawing.Size(60, 42)
        Me.tbl199.TabIndex = 82
        Me.tbl199.Text = "199"
        Me.tbl199.UseVisualStyleBackColor = True
        'tbl198
        Me.tbl198.Location = New System.Drawing.Point(466, 484)
        Me.tbl198.Name = "tbl198"
        Me.tbl198.Size = New System.Drawing.Size(60, 42)
        Me.tbl198.TabIndex = 83
        Me.tbl198.Text = "198"
        Me.tbl198.UseVisualStyleBackColor = True
        'tbl197
        Me.tbl197.Location = New System.Drawing.Point(400, 484)
        Me.tbl197.Name = "tbl197"
        Me.tbl197.Size = New System.Drawing.Size(60, 42)
        Me.tbl197.TabIndex = 84
        Me.tbl197.Text = "197"
        Me.tbl197.UseVisualStyleBackColor = True
        'tbl196
        Me.tbl196.Location = New System.Drawing.Point(334, 484)
        Me.tbl196.Name = "tbl196"
        Me.tbl196.Size = New System.Drawing.Size(60, 42)
        Me.tbl196.TabIndex = 85
        Me.tbl196.Text = "196"
        Me.tbl196.UseVisualStyleBackColor = True
        'tbl195
        Me.tbl195.Location = New System.Drawing.Point(268, 484)
        Me.tbl195.Name = "tbl195"
        Me.tbl195.Size = New System.Drawing.Size(60, 42)
        Me.tbl195.TabIndex = 86
        Me.tbl195.Text = "195"
        Me.tbl195.UseVisualStyleBackColor = True
        'tbl194
        Me.tbl194.Location = New System.Drawing.Point(202, 484)
        Me.tbl194.Name = "tbl194"
        Me.tbl194.Size = New System.Drawing.Size(60, 42)
        Me.tbl194.TabIndex = 87
        Me.tbl194.Text = "194"
        Me.tbl194.UseVisualStyleBackColor = True
        'tbl193
        Me.tbl193.Location = New System.Drawing.Point(136, 484)
        Me.tbl193.Name = "tbl193"
        Me.tbl193.Size = New System.Drawing.Size(60, 42)
        Me.tbl193.TabIndex = 88
        Me.tbl193.Text = "193"
        Me.tbl193.UseVisualStyleBackColor = True
        'tbl192
        Me.tbl192.Location = New System.Drawing.Point(70, 484)
        Me.tbl192.Name = "tbl192"
        Me.tbl192.Size = New System.Drawing.Size(60, 42)
        Me.tbl192.TabIndex = 89
        Me.tbl192.Text = "192"
        Me.tbl192.UseVisualStyleBackColor = True
        'tbl191
        Me.tbl191.Location = New System.Drawing.Point(4, 484)
        Me.tbl191.Name = "tbl191"
        Me.tbl191.Size = New System.Drawing.Size(60, 42)
        Me.tbl191.TabIndex = 90
        Me.tbl191.Text = "191"
        Me.tbl191.UseVisualStyleBackColor = True
        'xPanel_PrinterStatus
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus1)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus2)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus5)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus4)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus3)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus8)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus7)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatus6)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName1)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName2)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName8)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName7)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName6)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName5)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName4)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusName3)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink1)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink8)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink7)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink6)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink5)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink4)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink3)
        Me.xPanel_PrinterStatus.Controls.Add(Me.printerStatusLink2)
        Me.xPanel_PrinterStatus.Location = New System.Drawing.Point(620, 640)
        Me.xPanel_PrinterStatus.Name = "xPanel_PrinterStatus"
        Me.xPanel_PrinterStatus.Size = New System.Drawing.Size(720, 48)
        Me.xPanel_PrinterStatus.TabIndex = 91
        'printerStatus1
        Me.printerStatus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus1.Location = New System.Drawing.Point(0, 4)
        Me.printerStatus1.Name = "printerStatus1"
        Me.printerStatus1.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus1.TabIndex = 0
        'printerStatus2
        Me.printerStatus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus2.Location = New System.Drawing.Point(90, 4)
        Me.printerStatus2.Name = "printerStatus2"
        Me.printerStatus2.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus2.TabIndex = 1
        'printerStatus5
        Me.printerStatus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus5.Location = New System.Drawing.Point(360, 4)
        Me.printerStatus5.Name = "printerStatus5"
        Me.printerStatus5.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus5.TabIndex = 2
        'printerStatus4
        Me.printerStatus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus4.Location = New System.Drawing.Point(270, 4)
        Me.printerStatus4.Name = "printerStatus4"
        Me.printerStatus4.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus4.TabIndex = 3
        'printerStatus3
        Me.printerStatus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus3.Location = New System.Drawing.Point(180, 4)
        Me.printerStatus3.Name = "printerStatus3"
        Me.printerStatus3.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus3.TabIndex = 4
        'printerStatus8
        Me.printerStatus8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus8.Location = New System.Drawing.Point(630, 4)
        Me.printerStatus8.Name = "printerStatus8"
        Me.printerStatus8.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus8.TabIndex = 5
        'printerStatus7
        Me.printerStatus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus7.Location = New System.Drawing.Point(540, 4)
        Me.printerStatus7.Name = "printerStatus7"
        Me.printerStatus7.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus7.TabIndex = 6
        'printerStatus6
        Me.printerStatus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus6.Location = New System.Drawing.Point(450, 4)
        Me.printerStatus6.Name = "printerStatus6"
        Me.printerStatus6.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus6.TabIndex = 7
        'printerStatusName1
        Me.printerStatusName1.Location = New System.Drawing.Point(22, 4)
        Me.printerStatusName1.Name = "printerStatusName1"
        Me.printerStatusName1.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName1.TabIndex = 8
        Me.printerStatusName1.Text = "Printer 1"
        'printerStatusName2
        Me.printerStatusName2.Location = New System.Drawing.Point(112, 4)
        Me.printerStatusName2.Name = "printerStatusName2"
        Me.printerStatusName2.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName2.TabIndex = 9
        Me.printerStatusName2.Text = "Printer 2"
        'printerStatusName8
        Me.printerStatusName8.Location = New System.Drawing.Point(652, 4)
        Me.printerStatusName8.Name = "printerStatusName8"
        Me.printerStatusName8.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName8.TabIndex = 10
        Me.printerStatusName8.Text = "Printer 8"
        'printerStatusName7
        Me.printerStatusName7.Location = New System.Drawing.Point(562, 4)
        Me.printerStatusName7.Name = "printerStatusName7"
        Me.printerStatusName7.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName7.TabIndex = 11
        Me.printerStatusName7.Text = "Printer 7"
        'printerStatusName6
        Me.printerStatusName6.Location = New System.Drawing.Point(472, 4)
        Me.printerStatusName6.Name = "printerStatusName6"
        Me.printerStatusName6.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName6.TabIndex = 12
        Me.printerStatusName6.Text = "Printer 6"
        'printerStatusName5
        Me.printerStatusName5.Location = New System.Drawing.Point(382, 4)
        Me.printerStatusName5.Name = "printerStatusName5"
        Me.printerStatusName5.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName5.TabIndex = 13
        Me.printerStatusName5.Text = "Printer 5"
        'printerStatusName4
        Me.printerStatusName4.Location = New System.Drawing.Point(292, 4)
        Me.printerStatusName4.Name = "printerStatusName4"
        Me.printerStatusName4.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName4.TabIndex = 14
        Me.printerStatusName4.Text = "Printer 4"
        'printerStatusName3
        Me.printerStatusName3.Location = New System.Drawing.Point(202, 4)
        Me.printerStatusName3.Name = "printerStatusName3"
        Me.printerStatusName3.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusName3.TabIndex = 15
        Me.printerStatusName3.Text = "Printer 3"
        'printerStatusLink1
        Me.printerStatusLink1.Location = New System.Drawing.Point(22, 26)
        Me.printerStatusLink1.Name = "printerStatusLink1"
        Me.printerStatusLink1.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink1.TabIndex = 16
        Me.printerStatusLink1.Text = "0"
        'printerStatusLink8
        Me.printerStatusLink8.Location = New System.Drawing.Point(652, 26)
        Me.printerStatusLink8.Name = "printerStatusLink8"
        Me.printerStatusLink8.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink8.TabIndex = 17
        Me.printerStatusLink8.Text = "0"
        'printerStatusLink7
        Me.printerStatusLink7.Location = New System.Drawing.Point(562, 26)
        Me.printerStatusLink7.Name = "printerStatusLink7"
        Me.printerStatusLink7.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink7.TabIndex = 18
        Me.printerStatusLink7.Text = "0"
        'printerStatusLink6
        Me.printerStatusLink6.Location = New System.Drawing.Point(472, 26)
        Me.printerStatusLink6.Name = "printerStatusLink6"
        Me.printerStatusLink6.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink6.TabIndex = 19
        Me.printerStatusLink6.Text = "0"
        'printerStatusLink5
        Me.printerStatusLink5.Location = New System.Drawing.Point(382, 26)
        Me.printerStatusLink5.Name = "printerStatusLink5"
        Me.printerStatusLink5.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink5.TabIndex = 20
        Me.printerStatusLink5.Text = "0"
        'printerStatusLink4
        Me.printerStatusLink4.Location = New System.Drawing.Point(292, 26)
        Me.printerStatusLink4.Name = "printerStatusLink4"
        Me.printerStatusLink4.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink4.TabIndex = 21
        Me.printerStatusLink4.Text = "0"
        'printerStatusLink3
        Me.printerStatusLink3.Location = New System.Drawing.Point(202, 26)
        Me.printerStatusLink3.Name = "printerStatusLink3"
        Me.printerStatusLink3.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink3.TabIndex = 22
        Me.printerStatusLink3.Text = "0"
        'printerStatusLink2
        Me.printerStatusLink2.Location = New System.Drawing.Point(112, 26)
        Me.printerStatusLink2.Name = "printerStatusLink2"
        Me.printerStatusLink2.Size = New System.Drawing.Size(66, 18)
        Me.printerStatusLink2.TabIndex = 23
        Me.printerStatusLink2.Text = "0"
        'Panel3
        Me.Panel3.Controls.Add(Me.btn5)
        Me.Panel3.Controls.Add(Me.lblTimeNow)
        Me.Panel3.Controls.Add(Me.btnOnlineOrdering)
        Me.Panel3.Controls.Add(Me.lblTimeNowFloor)
        Me.Panel3.Controls.Add(Me.btn6)
        Me.Panel3.Controls.Add(Me.btnGetTakeaway)
        Me.Panel3.Controls.Add(Me.btnRefresh)
        Me.Panel3.Controls.Add(Me.btn1)
        Me.Panel3.Controls.Add(Me.btn2)
        Me.Panel3.Controls.Add(Me.btn3)
        Me.Panel3.Controls.Add(Me.btn4)
        Me.Panel3.Location = New System.Drawing.Point(620, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(640, 118)
        Me.Panel3.TabIndex = 92
        'btn5
        Me.btn5.Location = New System.Drawing.Point(506, 8)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(132, 45)
        Me.btn5.TabIndex = 0
        Me.btn5.Text = "Tab"
        Me.btn5.UseVisualStyleBackColor = True
        'lblTimeNow
        Me.lblTimeNow.Location = New System.Drawing.Point(0, 30)
        Me.lblTimeNow.Name = "lblTimeNow"
        Me.lblTimeNow.Size = New System.Drawing.Size(270, 22)
        Me.lblTimeNow.TabIndex = 1
        'btnOnlineOrdering
        Me.btnOnlineOrdering.Location = New System.Drawing.Point(282, 8)
        Me.btnOnlineOrdering.Name = "btnOnlineOrdering"
        Me.btnOnlineOrdering.Size = New System.Drawing.Size(120, 45)
        Me.btnOnlineOrdering.TabIndex = 2
        Me.btnOnlineOrdering.Text = "Online Ordering"
        Me.btnOnlineOrdering.UseVisualStyleBackColor = True
        'lblTimeNowFloor
        Me.lblTimeNowFloor.Location = New System.Drawing.Point(0, 8)
        Me.lblTimeNowFloor.Name = "lblTimeNowFloor"
        Me.lblTimeNowFloor.Size = New System.Drawing.Size(270, 22)
        Me.lblTimeNowFloor.TabIndex = 3
        'btn6
        Me.btn6.Location = New System.Drawing.Point(404, 57)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(100, 55)
        Me.btn6.TabIndex = 4
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        'btnGetTakeaway
        Me.btnGetTakeaway.Location = New System.Drawing.Point(506, 57)
        Me.btnGetTakeaway.Name = "btnGetTakeaway"
        Me.btnGetTakeaway.Size = New System.Drawing.Size(132, 55)
        Me.btnGetTakeaway.TabIndex = 5
        Me.btnGetTakeaway.Text = "Get Takeaway"
        Me.btnGetTakeaway.UseVisualStyleBackColor = True
        'btnRefresh
        Me.btnRefresh.Location = New System.Drawing.Point(404, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 45)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        'btn1
        Me.btn1.Location = New System.Drawing.Point(0, 57)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(100, 55)
        Me.btn1.TabIndex = 7
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        'btn2
        Me.btn2.Location = New System.Drawing.Point(101, 57)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(100, 55)
        Me.btn2.TabIndex = 8
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        'btn3
        Me.btn3.Location = New System.Drawing.Point(202, 57)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(100, 55)
        Me.btn3.TabIndex = 9
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        'btn4
        Me.btn4.Location = New System.Drawing.Point(303, 57)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(100, 55)
        Me.btn4.TabIndex = 10
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        'tbl1
        Me.tbl1.Location = New System.Drawing.Point(4, 4)
        Me.tbl1.Name = "tbl1"
        Me.tbl1.Size = New System.Drawing.Size(60, 42)
        Me.tbl1.TabIndex = 93
        Me.tbl1.Text = "1"
        Me.tbl1.UseVisualStyleBackColor = True
        'tbl2
        Me.tbl2.Location = New System.Drawing.Point(70, 4)
        Me.tbl2.Name = "tbl2"
        Me.tbl2.Size = New System.Drawing.Size(60, 42)
        Me.tbl2.TabIndex = 94
        Me.tbl2.Text = "2"
        Me.tbl2.UseVisualStyleBackColor = True
        'tbl3
        Me.tbl3.Location = New System.Drawing.Point(136, 4)
        Me.tbl3.Name = "tbl3"
        Me.tbl3.Size = New System.Drawing.Size(60, 42)
        Me.tbl3.TabIndex = 95
        Me.tbl3.Text = "3"
        Me.tbl3.UseVisualStyleBackColor = True
        'tbl4
        Me.tbl4.Location = New System.Drawing.Point(202, 4)
        Me.tbl4.Name = "tbl4"
        Me.tbl4.Size = New System.Drawing.Size(60, 42)
        Me.tbl4.TabIndex = 96
        Me.tbl4.Text = "4"
        Me.tbl4.UseVisualStyleBackColor = True
        'tbl5
        Me.tbl5.Location = New System.Drawing.Point(268, 4)
        Me.tbl5.Name = "tbl5"
        Me.tbl5.Size = New System.Drawing.Size(60, 42)
        Me.tbl5.TabIndex = 97
        Me.tbl5.Text = "5"
        Me.tbl5.UseVisualStyleBackColor = True
        'tbl6
        Me.tbl6.Location = New System.Drawing.Point(334, 4)
        Me.tbl6.Name = "tbl6"
        Me.tbl6.Size = New System.Drawing.Size(60, 42)
        Me.tbl6.TabIndex = 98
        Me.tbl6.Text = "6"
        Me.tbl6.UseVisualStyleBackColor = True
        'tbl7
        Me.tbl7.Location = New System.Drawing.Point(400, 4)
        Me.tbl7.Name = "tbl7"
        Me.tbl7.Size = New System.Drawing.Size(60, 42)
        Me.tbl7.TabIndex = 99
        Me.tbl7.Text = "7"
        Me.tbl7.UseVisualStyleBackColor = True
        'tbl8
        Me.tbl8.Location = New System.Drawing.Point(466, 4)
        Me.tbl8.Name = "tbl8"
        Me.tbl8.Size = New System.Drawing.Size(60, 42)
        Me.tbl8.TabIndex = 100
        Me.tbl8.Text = "8"
        Me.tbl8.UseVisualStyleBackColor = True
        'tbl9
        Me.tbl9.Location = New System.Drawing.Point(532, 4)
        Me.tbl9.Name = "tbl9"
        Me.tbl9.Size = New System.Drawing.Size(60, 42)
        Me.tbl9.TabIndex = 101
        Me.tbl9.Text = "9"
        Me.tbl9.UseVisualStyleBackColor = True
        'tbl10
        Me.tbl10.Location = New System.Drawing.Point(4, 52)
        Me.tbl10.Name = "tbl10"
        Me.tbl10.Size = New System.Drawing.Size(60, 42)
        Me.tbl10.TabIndex = 102
        Me.tbl10.Text = "10"
        Me.tbl10.UseVisualStyleBackColor = True
        'tbl11
        Me.tbl11.Location = New System.Drawing.Point(70, 52)
        Me.tbl11.Name = "tbl11"
        Me.tbl11.Size = New System.Drawing.Size(60, 42)
        Me.tbl11.TabIndex = 103
        Me.tbl11.Text = "11"
        Me.tbl11.UseVisualStyleBackColor = True
        'tbl12
        Me.tbl12.Location = New System.Drawing.Point(136, 52)
        Me.tbl12.Name = "tbl12"
        Me.tbl12.Size = New System.Drawing.Size(60, 42)
        Me.tbl12.TabIndex = 104
        Me.tbl12.Text = "12"
        Me.tbl12.UseVisualStyleBackColor = True
        'tbl13
        Me.tbl13.Location = New System.Drawing.Point(202, 52)
        Me.tbl13.Name = "tbl13"
        Me.tbl13.Size = New System.Drawing.Size(60, 42)
        Me.tbl13.TabIndex = 105
        Me.tbl13.Text = "13"
        Me.tbl13.UseVisualStyleBackColor = True
        'tbl14
        Me.tbl14.Location = New System.Drawing.Point(268, 52)
        Me.tbl14.Name = "tbl14"
        Me.tbl14.Size = New System.Drawing.Size(60, 42)
        Me.tbl14.TabIndex = 106
        Me.tbl14.Text = "14"
        Me.tbl14.UseVisualStyleBackColor = True
        'tbl15
        Me.tbl15.Location = New System.Drawing.Point(334, 52)
        Me.tbl15.Name = "tbl15"
        Me.tbl15.Size = New System.Drawing.Size(60, 42)
        Me.tbl15.TabIndex = 107
        Me.tbl15.Text = "15"
        Me.tbl15.UseVisualStyleBackColor = True
        'tbl16
        Me.tbl16.Location = New System.Drawing.Point(400, 52)
        Me.tbl16.Name = "tbl16"
        Me.tbl16.Size = New System.Drawing.Size(60, 42)
        Me.tbl16.TabIndex = 108
        Me.tbl16.Text = "16"
        Me.tbl16.UseVisualStyleBackColor = True
        'tbl17
        Me.tbl17.Location = New System.Drawing.Point(466, 52)
        Me.tbl17.Name = "tbl17"
        Me.tbl17.Size = New System.Drawing.Size(60, 42)
        Me.tbl17.TabIndex = 109
        Me.tbl17.Text = "17"
        Me.tbl17.UseVisualStyleBackColor = True
        'tbl18
        Me.tbl18.Location = New System.Drawing.Point(532, 52)
        Me.tbl18.Name = "tbl18"
        Me.tbl18.Size = New System.Drawing.Size(60, 42)
        Me.tbl18.TabIndex = 110
        Me.tbl18.Text = "18"
        Me.tbl18.UseVisualStyleBackColor = True
        'tbl19
        Me.tbl19.Location = New System.Drawing.Point(4, 100)
        Me.tbl19.Name = "tbl19"
        Me.tbl19.Size = New System.Drawing.Size(60, 42)
        Me.tbl19.TabIndex = 111
        Me.tbl19.Text = "19"
        Me.tbl19.UseVisualStyleBackColor = True
        'tbl20
        Me.tbl20.Location = New System.Drawing.Point(70, 100)
        Me.tbl20.Name = "tbl20"
        Me.tbl20.Size = New System.Drawing.Size(60, 42)
        Me.tbl20.TabIndex = 112
        Me.tbl20.Text = "20"
        Me.tbl20.UseVisualStyleBackColor = True
        'tbl21
        Me.tbl21.Location = New System.Drawing.Point(136, 100)
        Me.tbl21.Name = "tbl21"
        Me.tbl21.Size = New System.Drawing.Size(60, 42)
        Me.tbl21.TabIndex = 113
        Me.tbl21.Text = "21"
        Me.tbl21.UseVisualStyleBackColor = True
        'tbl22
        Me.tbl22.Location = New System.Drawing.Point(202, 100)
        Me.tbl22.Name = "tbl22"
        Me.tbl22.Size = New System.Drawing.Size(60, 42)
        Me.tbl22.TabIndex = 114
        Me.tbl22.Text = "22"
        Me.tbl22.UseVisualStyleBackColor = True
        'tbl23
        Me.tbl23.Location = New System.Drawing.Point(268, 100)
        Me.tbl23.Name = "tbl23"
        Me.tbl23.Size = New System.Drawing.Size(60, 42)
        Me.tbl23.TabIndex = 115
        Me.tbl23.Text = "23"
        Me.tbl23.UseVisualStyleBackColor = True
        'tbl24
        Me.tbl24.Location = New System.Drawing.Point(334, 100)
        Me.tbl24.Name = "tbl24"
        Me.tbl24.Size = New System.Drawing.Size(60, 42)
        Me.tbl24.TabIndex = 116
        Me.tbl24.Text = "24"
        Me.tbl24.UseVisualStyleBackColor = True
        'tbl25
        Me.tbl25.Location = New System.Drawing.Point(400, 100)
        Me.tbl25.Name = "tbl25"
        Me.tbl25.Size = New System.Drawing.Size(60, 42)
        Me.tbl25.TabIndex = 117
        Me.tbl25.Text = "25"
        Me.tbl25.UseVisualStyleBackColor = True
        'tbl26
        Me.tbl26.Location = New System.Drawing.Point(466, 100)
        Me.tbl26.Name = "tbl26"
        Me.tbl26.Size = New System.Drawing.Size(60, 42)
        Me.tbl26.TabIndex = 118
        Me.tbl26.Text = "26"
        Me.tbl26.UseVisualStyleBackColor = True
        'tbl27
        Me.tbl27.Location = New System.Drawing.Point(532, 100)
        Me.tbl27.Name = "tbl27"
        Me.tbl27.Size = New System.Drawing.Size(60, 42)
        Me.tbl27.TabIndex = 119
        Me.tbl27.Text = "27"
        Me.tbl27.UseVisualStyleBackColor = True
        'tbl28
        Me.tbl28.Location = New System.Drawing.Point(4, 148)
        Me.tbl28.Name = "tbl28"
        Me.tbl28.Size = New System.Drawing.Size(60, 42)
        Me.tbl28.TabIndex = 120
        Me.tbl28.Text = "28"
        Me.tbl28.UseVisualStyleBackColor = True
        'tbl29
        Me.tbl29.Location = New System.Drawing.Point(70, 148)
        Me.tbl29.Name = "tbl29"
        Me.tbl29.Size = New System.Drawing.Size(60, 42)
        Me.tbl29.TabIndex = 121
        Me.tbl29.Text = "29"
        Me.tbl29.UseVisualStyleBackColor = True
        'tbl30
        Me.tbl30.Location = New System.Drawing.Point(136, 148)
        Me.tbl30.Name = "tbl30"
        Me.tbl30.Size = New System.Drawing.Size(60, 42)
        Me.tbl30.TabIndex = 122
        Me.tbl30.Text = "30"
        Me.tbl30.UseVisualStyleBackColor = True
        'tbl31
        Me.tbl31.Location = New System.Drawing.Point(202, 148)
        Me.tbl31.Name = "tbl31"
        Me.tbl31.Size = New System.Drawing.Size(60, 42)
        Me.tbl31.TabIndex = 123
        Me.tbl31.Text = "31"
        Me.tbl31.UseVisualStyleBackColor = True
        'tbl32
        Me.tbl32.Location = New System.Drawing.Point(268, 148)
        Me.tbl32.Name = "tbl32"
        Me.tbl32.Size = New System.Drawing.Size(60, 42)
        Me.tbl32.TabIndex = 124
        Me.tbl32.Text = "32"
        Me.tbl32.UseVisualStyleBackColor = True
        'tbl33
        Me.tbl33.Location = New System.Drawing.Point(334, 148)
        Me.tbl33.Name = "tbl33"
        Me.tbl33.Size = New System.Drawing.Size(60, 42)
        Me.tbl33.TabIndex = 125
        Me.tbl33.Text = "33"
        Me.tbl33.UseVisualStyleBackColor = True
        'tbl34
        Me.tbl34.Location = New System.Drawing.Point(400, 148)
        Me.tbl34.Name = "tbl34"
        Me.tbl34.Size = New System.Drawing.Size(60, 42)
        Me.tbl34.TabIndex = 126
        Me.tbl34.Text = "34"
        Me.tbl34.UseVisualStyleBackColor = True
        'tbl35
        Me.tbl35.Location = New System.Drawing.Point(466, 148)
        Me.tbl35.Name = "tbl35"
        Me.tbl35.Size = New System.Drawing.Size(60, 42)
        Me.tbl35.TabIndex = 127
        Me.tbl35.Text = "35"
        Me.tbl35.UseVisualStyleBackColor = True
        'tbl36
        Me.tbl36.Location = New System.Drawing.Point(532, 148)
        Me.tbl36.Name = "tbl36"
        Me.tbl36.Size = New System.Drawing.Size(60, 42)
        Me.tbl36.TabIndex = 128
        Me.tbl36.Text = "36"
        Me.tbl36.UseVisualStyleBackColor = True
        'tbl37
        Me.tbl37.Location = New System.Drawing.Point(4, 196)
        Me.tbl37.Name = "tbl37"
        Me.tbl37.Size = New System.Drawing.Size(60, 42)
        Me.tbl37.TabIndex = 129
        Me.tbl37.Text = "37"
        Me.tbl37.UseVisualStyleBackColor = True
        'tbl38
        Me.tbl38.Location = New System.Drawing.Point(70, 196)
        Me.tbl38.Name = "tbl38"
        Me.tbl38.Size = New System.Drawing.Size(60, 42)
        Me.tbl38.TabIndex = 130
        Me.tbl38.Text = "38"
        Me.tbl38.UseVisualStyleBackColor = True
        'tbl39
        Me.tbl39.Location = New System.Drawing.Point(136, 196)
        Me.tbl39.Name = "tbl39"
        Me.tbl39.Size = New System.Drawing.Size(60, 42)
        Me.tbl39.TabIndex = 131
        Me.tbl39.Text = "39"
        Me.tbl39.UseVisualStyleBackColor = True
        'tbl40
        Me.tbl40.Location = New System.Drawing.Point(202, 196)
        Me.tbl40.Name = "tbl40"
        Me.tbl40.Size = New System.Drawing.Size(60, 42)
        Me.tbl40.TabIndex = 132
        Me.tbl40.Text = "40"
        Me.tbl40.UseVisualStyleBackColor = True
        'tbl41
        Me.tbl41.Location = New System.Drawing.Point(268, 196)
        Me.tbl41.Name = "tbl41"
        Me.tbl41.Size = New System.Drawing.Size(60, 42)
        Me.tbl41.TabIndex = 133
        Me.tbl41.Text = "41"
        Me.tbl41.UseVisualStyleBackColor = True
        'tbl42
        Me.tbl42.Location = New System.Drawing.Point(334, 196)
        Me.tbl42.Name = "tbl42"
        Me.tbl42.Size = New System.Drawing.Size(60, 42)
        Me.tbl42.TabIndex = 134
        Me.tbl42.Text = "42"
        Me.tbl42.UseVisualStyleBackColor = True
        'tbl43
        Me.tbl43.Location = New System.Drawing.Point(400, 196)
        Me.tbl43.Name = "tbl43"
        Me.tbl43.Size = New System.Drawing.Size(60, 42)
        Me.tbl43.TabIndex = 135
        Me.tbl43.Text = "43"
        Me.tbl43.UseVisualStyleBackColor = True
        'tbl44
        Me.tbl44.Location = New System.Drawing.Point(466, 196)
        Me.tbl44.Name = "tbl44"
        Me.tbl44.Size = New System.Drawing.Size(60, 42)
        Me.tbl44.TabIndex = 136
        Me.tbl44.Text = "44"
        Me.tbl44.UseVisualStyleBackColor = True
        'tbl45
        Me.tbl45.Location = New System.Drawing.Point(532, 196)
        Me.tbl45.Name = "tbl45"
        Me.tbl45.Size = New System.Drawing.Size(60, 42)
        Me.tbl45.TabIndex = 137
        Me.tbl45.Text = "45"
        Me.tbl45.UseVisualStyleBackColor = True
        'tbl46
        Me.tbl46.Location = New System.Drawing.Point(4, 244)
        Me.tbl46.Name = "tbl46"
        Me.tbl46.Size = New System.Drawing.Size(60, 42)
        Me.tbl46.TabIndex = 138
        Me.tbl46.Text = "46"
        Me.tbl46.UseVisualStyleBackColor = True
        'tbl47
        Me.tbl47.Location = New System.Drawing.Point(70, 244)
        Me.tbl47.Name = "tbl47"
        Me.tbl47.Size = New System.Drawing.Size(60, 42)
        Me.tbl47.TabIndex = 139
        Me.tbl47.Text = "47"
        Me.tbl47.UseVisualStyleBackColor = True
        'tbl48
        Me.tbl48.Location = New System.Drawing.Point(136, 244)
        Me.tbl48.Name = "tbl48"
        Me.tbl48.Size = New System.Drawing.Size(60, 42)
        Me.tbl48.TabIndex = 140
        Me.tbl48.Text = "48"
        Me.tbl48.UseVisualStyleBackColor = True
        'tbl49
        Me.tbl49.Location = New System.Drawing.Point(202, 244)
        Me.tbl49.Name = "tbl49"
        Me.tbl49.Size = New System.Drawing.Size(60, 42)
        Me.tbl49.TabIndex = 141
        Me.tbl49.Text = "49"
        Me.tbl49.UseVisualStyleBackColor = True
        'tbl50
        Me.tbl50.Location = New System.Drawing.Point(268, 244)
        Me.tbl50.Name = "tbl50"
        Me.tbl50.Size = New System.Drawing.Size(60, 42)
        Me.tbl50.TabIndex = 142
        Me.tbl50.Text = "50"
        Me.tbl50.UseVisualStyleBackColor = True
        'tbl101
        Me.tbl101.Location = New System.Drawing.Point(0, 0)
        Me.tbl101.Name = "tbl101"
        Me.tbl101.Size = New System.Drawing.Size(60, 42)
        Me.tbl101.TabIndex = 143
        Me.tbl101.Text = "101"
        Me.tbl101.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl101.ForeColor = System.Drawing.Color.White
        Me.tbl101.Visible = False
        Me.tbl101.UseVisualStyleBackColor = False
        'tbl102
        Me.tbl102.Location = New System.Drawing.Point(61, 0)
        Me.tbl102.Name = "tbl102"
        Me.tbl102.Size = New System.Drawing.Size(60, 42)
        Me.tbl102.TabIndex = 144
        Me.tbl102.Text = "102"
        Me.tbl102.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl102.ForeColor = System.Drawing.Color.White
        Me.tbl102.Visible = False
        Me.tbl102.UseVisualStyleBackColor = False
        'tbl103
        Me.tbl103.Location = New System.Drawing.Point(122, 0)
        Me.tbl103.Name = "tbl103"
        Me.tbl103.Size = New System.Drawing.Size(60, 42)
        Me.tbl103.TabIndex = 145
        Me.tbl103.Text = "103"
        Me.tbl103.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl103.ForeColor = System.Drawing.Color.White
        Me.tbl103.Visible = False
        Me.tbl103.UseVisualStyleBackColor = False
        'tbl104
        Me.tbl104.Location = New System.Drawing.Point(183, 0)
        Me.tbl104.Name = "tbl104"
        Me.tbl104.Size = New System.Drawing.Size(60, 42)
        Me.tbl104.TabIndex = 146
        Me.tbl104.Text = "104"
        Me.tbl104.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl104.ForeColor = System.Drawing.Color.White
        Me.tbl104.Visible = False
        Me.tbl104.UseVisualStyleBackColor = False
        'tbl112
        Me.tbl112.Location = New System.Drawing.Point(61, 61)
        Me.tbl112.Name = "tbl112"
        Me.tbl112.Size = New System.Drawing.Size(60, 42)
        Me.tbl112.TabIndex = 147
        Me.tbl112.Text = "112"
        Me.tbl112.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl112.ForeColor = System.Drawing.Color.White
        Me.tbl112.Visible = False
        Me.tbl112.UseVisualStyleBackColor = False
        'tbl113
        Me.tbl113.Location = New System.Drawing.Point(122, 61)
        Me.tbl113.Name = "tbl113"
        Me.tbl113.Size = New System.Drawing.Size(60, 42)
        Me.tbl113.TabIndex = 148
        Me.tbl113.Text = "113"
        Me.tbl113.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl113.ForeColor = System.Drawing.Color.White
        Me.tbl113.Visible = False
        Me.tbl113.UseVisualStyleBackColor = False
        'tbl114
        Me.tbl114.Location = New System.Drawing.Point(183, 61)
        Me.tbl114.Name = "tbl114"
        Me.tbl114.Size = New System.Drawing.Size(60, 42)
        Me.tbl114.TabIndex = 149
        Me.tbl114.Text = "114"
        Me.tbl114.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl114.ForeColor = System.Drawing.Color.White
        Me.tbl114.Visible = False
        Me.tbl114.UseVisualStyleBackColor = False
        'tbl115
        Me.tbl115.Location = New System.Drawing.Point(244, 61)
        Me.tbl115.Name = "tbl115"
        Me.tbl115.Size = New System.Drawing.Size(60, 42)
        Me.tbl115.TabIndex = 150
        Me.tbl115.Text = "115"
        Me.tbl115.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl115.ForeColor = System.Drawing.Color.White
        Me.tbl115.Visible = False
        Me.tbl115.UseVisualStyleBackColor = False
        'tbl124
        Me.tbl124.Location = New System.Drawing.Point(183, 122)
        Me.tbl124.Name = "tbl124"
        Me.tbl124.Size = New System.Drawing.Size(60, 42)
        Me.tbl124.TabIndex = 151
        Me.tbl124.Text = "124"
        Me.tbl124.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl124.ForeColor = System.Drawing.Color.White
        Me.tbl124.Visible = False
        Me.tbl124.UseVisualStyleBackColor = False
        'tbl125
        Me.tbl125.Location = New System.Drawing.Point(244, 122)
        Me.tbl125.Name = "tbl125"
        Me.tbl125.Size = New System.Drawing.Size(60, 42)
        Me.tbl125.TabIndex = 152
        Me.tbl125.Text = "125"
        Me.tbl125.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl125.ForeColor = System.Drawing.Color.White
        Me.tbl125.Visible = False
        Me.tbl125.UseVisualStyleBackColor = False
        'tbl126
        Me.tbl126.Location = New System.Drawing.Point(305, 122)
        Me.tbl126.Name = "tbl126"
        Me.tbl126.Size = New System.Drawing.Size(60, 42)
        Me.tbl126.TabIndex = 153
        Me.tbl126.Text = "126"
        Me.tbl126.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl126.ForeColor = System.Drawing.Color.White
        Me.tbl126.Visible = False
        Me.tbl126.UseVisualStyleBackColor = False
        'tbl127
        Me.tbl127.Location = New System.Drawing.Point(366, 122)
        Me.tbl127.Name = "tbl127"
        Me.tbl127.Size = New System.Drawing.Size(60, 42)
        Me.tbl127.TabIndex = 154
        Me.tbl127.Text = "127"
        Me.tbl127.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl127.ForeColor = System.Drawing.Color.White
        Me.tbl127.Visible = False
        Me.tbl127.UseVisualStyleBackColor = False
        'tbl128
        Me.tbl128.Location = New System.Drawing.Point(427, 122)
        Me.tbl128.Name = "tbl128"
        Me.tbl128.Size = New System.Drawing.Size(60, 42)
        Me.tbl128.TabIndex = 155
        Me.tbl128.Text = "128"
        Me.tbl128.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl128.ForeColor = System.Drawing.Color.White
        Me.tbl128.Visible = False
        Me.tbl128.UseVisualStyleBackColor = False
        'tbl129
        Me.tbl129.Location = New System.Drawing.Point(488, 122)
        Me.tbl129.Name = "tbl129"
        Me.tbl129.Size = New System.Drawing.Size(60, 42)
        Me.tbl129.TabIndex = 156
        Me.tbl129.Text = "129"
        Me.tbl129.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl129.ForeColor = System.Drawing.Color.White
        Me.tbl129.Visible = False
        Me.tbl129.UseVisualStyleBackColor = False
        'tbl130
        Me.tbl130.Location = New System.Drawing.Point(549, 122)
        Me.tbl130.Name = "tbl130"
        Me.tbl130.Size = New System.Drawing.Size(60, 42)
        Me.tbl130.TabIndex = 157
        Me.tbl130.Text = "130"
        Me.tbl130.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl130.ForeColor = System.Drawing.Color.White
        Me.tbl130.Visible = False
        Me.tbl130.UseVisualStyleBackColor = False
        'tbl138
        Me.tbl138.Location = New System.Drawing.Point(427, 183)
        Me.tbl138.Name = "tbl138"
        Me.tbl138.Size = New System.Drawing.Size(60, 42)
        Me.tbl138.TabIndex = 158
        Me.tbl138.Text = "138"
        Me.tbl138.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl138.ForeColor = System.Drawing.Color.White
        Me.tbl138.Visible = False
        Me.tbl138.UseVisualStyleBackColor = False
        'tbl139
        Me.tbl139.Location = New System.Drawing.Point(488, 183)
        Me.tbl139.Name = "tbl139"
        Me.tbl139.Size = New System.Drawing.Size(60, 42)
        Me.tbl139.TabIndex = 159
        Me.tbl139.Text = "139"
        Me.tbl139.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl139.ForeColor = System.Drawing.Color.White
        Me.tbl139.Visible = False
        Me.tbl139.UseVisualStyleBackColor = False
        'tbl140
        Me.tbl140.Location = New System.Drawing.Point(549, 183)
        Me.tbl140.Name = "tbl140"
        Me.tbl140.Size = New System.Drawing.Size(60, 42)
        Me.tbl140.TabIndex = 160
        Me.tbl140.Text = "140"
        Me.tbl140.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.tbl140.ForeColor = System.Drawing.Color.White
        Me.tbl140.Visible = False
        Me.tbl140.UseVisualStyleBackColor = False
        'tbl141
        Me.tbl141.Location = New System.Drawing.Point(0, 244)
        Me.tbl141.Name = "tbl141"
        Me.tbl141.Size = New System.Drawing.Size(60, 42)
        Me.tbl141.TabIndex = 161
        Me.tbl141.Text = "141"
        Me.tbl141.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl141.ForeColor = System.Drawing.Color.White
        Me.tbl141.Visible = False
        Me.tbl141.UseVisualStyleBackColor = False
        'tbl150
        Me.tbl150.Location = New System.Drawing.Point(549, 244)
        Me.tbl150.Name = "tbl150"
        Me.tbl150.Size = New System.Drawing.Size(60, 42)
        Me.tbl150.TabIndex = 162
        Me.tbl150.Text = "150"
        Me.tbl150.BackColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tbl150.ForeColor = System.Drawing.Color.White
        Me.tbl150.Visible = False
        Me.tbl150.UseVisualStyleBackColor = False
        'xPanel_Main
        Me.xPanel_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPanel_Main.Controls.Add(Me.btnTillFloat_Main)
        Me.xPanel_Main.Controls.Add(Me.btnOpenTill_Main)
        Me.xPanel_Main.Controls.Add(Me.panelToHideMainForm)
        Me.xPanel_Main.Controls.Add(Me.btnPreview)
        Me.xPanel_Main.Controls.Add(Me.btnCalculator)
        Me.xPanel_Main.Controls.Add(Me.btnHelp2)
        Me.xPanel_Main.Controls.Add(Me.btnPayTakeaway)
        Me.xPanel_Main.Controls.Add(Me.btnShowFloor)
        Me.xPanel_Main.Controls.Add(Me.btnBarcodeSearch)
        Me.xPanel_Main.Controls.Add(Me.btnPayTake)
        Me.xPanel_Main.Controls.Add(Me.btnGiftVoucher2)
        Me.xPanel_Main.Controls.Add(Me.btnSendThenPay)
        Me.xPanel_Main.Controls.Add(Me.btn_entree)
        Me.xPanel_Main.Controls.Add(Me.btn_main)
        Me.xPanel_Main.Controls.Add(Me.printerLink_Main)
        Me.xPanel_Main.Controls.Add(Me.printerName_Main)
        Me.xPanel_Main.Controls.Add(Me.printerStatus_Main)
        Me.xPanel_Main.Controls.Add(Me.btn_desssert)
        Me.xPanel_Main.Controls.Add(Me.btn_sides)
        Me.xPanel_Main.Controls.Add(Me.btnReprintTable_Main)
        Me.xPanel_Main.Controls.Add(Me.btnMergeOrder_Main)
        Me.xPanel_Main.Controls.Add(Me.btnDeleteOrder_Main)
        Me.xPanel_Main.Controls.Add(Me.btnViewOrder_Main)
        Me.xPanel_Main.Controls.Add(Me.btnReCallOrder_Main)
        Me.xPanel_Main.Controls.Add(Me.btnTillExpenses_Main)
        Me.xPanel_Main.Controls.Add(Me.btnTillReport_Main)
        Me.xPanel_Main.Controls.Add(Me.btnEnablePositionPanel)
        Me.xPanel_Main.Controls.Add(Me.lnkSupportReply)
        Me.xPanel_Main.Controls.Add(Me.btnAddNewCustomer)
        Me.xPanel_Main.Controls.Add(Me.lnkCustomerStatement)
        Me.xPanel_Main.Controls.Add(Me.btnInviteSMS)
        Me.xPanel_Main.Controls.Add(Me.btnSeparators)
        Me.xPanel_Main.Controls.Add(Me.btnHurry)
        Me.xPanel_Main.Controls.Add(Me.btnMyCustomer)
        Me.xPanel_Main.Controls.Add(Me.btnDelivery)
        Me.xPanel_Main.Controls.Add(Me.panelEmailTop)
        Me.xPanel_Main.Controls.Add(Me.txtDiscount)
        Me.xPanel_Main.Controls.Add(Me.dgCart)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_35)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_30)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_25)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_20)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_15)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_10)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_5)
        Me.xPanel_Main.Controls.Add(Me.lblTotal)
        Me.xPanel_Main.Controls.Add(Me.btn_print_half_way)
        Me.xPanel_Main.Controls.Add(Me.btnAppend)
        Me.xPanel_Main.Controls.Add(Me.lblLastOrderTotal)
        Me.xPanel_Main.Controls.Add(Me.lblLastOrder)
        Me.xPanel_Main.Controls.Add(Me.btn_show_pay)
        Me.xPanel_Main.Controls.Add(Me.btnAddDiscount)
        Me.xPanel_Main.Controls.Add(Me.btnAccount_2)
        Me.xPanel_Main.Controls.Add(Me.lblTot)
        Me.xPanel_Main.Controls.Add(Me.btnEftpos_2)
        Me.xPanel_Main.Controls.Add(Me.btnCash_2)
        Me.xPanel_Main.Controls.Add(Me.btnAppendTakeaway)
        Me.xPanel_Main.Controls.Add(Me.btn_left_cat_1)
        Me.xPanel_Main.Controls.Add(Me.btn_left_cat_4)
        Me.xPanel_Main.Controls.Add(Me.btn_left_cat_3)
        Me.xPanel_Main.Controls.Add(Me.btn_left_cat_2)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_1)
        Me.xPanel_Main.Controls.Add(Me.btnSelectTable)
        Me.xPanel_Main.Controls.Add(Me.lblProduct)
        Me.xPanel_Main.Controls.Add(Me.btnFirstPage)
        Me.xPanel_Main.Controls.Add(Me.btnNextPage)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_34)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_33)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_32)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_31)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_29)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_28)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_27)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_26)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_24)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_23)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_22)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_21)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_19)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_18)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_17)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_16)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_14)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_13)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_12)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_11)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_9)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_8)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_7)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_6)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_3)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_2)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_1)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_2)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_6)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_4)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_5)
        Me.xPanel_Main.Controls.Add(Me.btn_cat_3)
        Me.xPanel_Main.Controls.Add(Me.btn_pro_4)
        Me.xPanel_Main.Controls.Add(Me.lblDesc)
        Me.xPanel_Main.Controls.Add(Me.btn_show_options)
        Me.xPanel_Main.Controls.Add(Me.lblCustomersTable)
        Me.xPanel_Main.Location = New System.Drawing.Point(5000, 5000)
        Me.xPanel_Main.Name = "xPanel_Main"
        Me.xPanel_Main.Size = New System.Drawing.Size(1342, 712)
        Me.xPanel_Main.TabIndex = 46
        'panelToHideMainForm
        Me.panelToHideMainForm.Location = New System.Drawing.Point(0, 0)
        Me.panelToHideMainForm.Name = "panelToHideMainForm"
        Me.panelToHideMainForm.Size = New System.Drawing.Size(0, 0)
        Me.panelToHideMainForm.TabIndex = 0
        'btnPreview
        Me.btnPreview.Location = New System.Drawing.Point(4, 574)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(101, 40)
        Me.btnPreview.TabIndex = 1
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        'btnCalculator
        Me.btnCalculator.Location = New System.Drawing.Point(109, 574)
        Me.btnCalculator.Name = "btnCalculator"
        Me.btnCalculator.Size = New System.Drawing.Size(101, 40)
        Me.btnCalculator.TabIndex = 2
        Me.btnCalculator.Text = "Calculator"
        Me.btnCalculator.UseVisualStyleBackColor = True
        'btnHelp2
        Me.btnHelp2.Location = New System.Drawing.Point(214, 574)
        Me.btnHelp2.Name = "btnHelp2"
        Me.btnHelp2.Size = New System.Drawing.Size(101, 40)
        Me.btnHelp2.TabIndex = 3
        Me.btnHelp2.Text = "Help 2"
        Me.btnHelp2.UseVisualStyleBackColor = True
        'btnPayTakeaway
        Me.btnPayTakeaway.Location = New System.Drawing.Point(1191, 642)
        Me.btnPayTakeaway.Name = "btnPayTakeaway"
        Me.btnPayTakeaway.Size = New System.Drawing.Size(145, 58)
        Me.btnPayTakeaway.TabIndex = 4
        Me.btnPayTakeaway.Text = "Pay Takeaway"
        Me.btnPayTakeaway.UseVisualStyleBackColor = True
        'btnShowFloor
        Me.btnShowFloor.Location = New System.Drawing.Point(1042, 642)
        Me.btnShowFloor.Name = "btnShowFloor"
        Me.btnShowFloor.Size = New System.Drawing.Size(145, 58)
        Me.btnShowFloor.TabIndex = 5
        Me.btnShowFloor.Text = "Show Floor"
        Me.btnShowFloor.UseVisualStyleBackColor = True
        'btnBarcodeSearch
        Me.btnBarcodeSearch.Location = New System.Drawing.Point(893, 580)
        Me.btnBarcodeSearch.Name = "btnBarcodeSearch"
        Me.btnBarcodeSearch.Size = New System.Drawing.Size(145, 58)
        Me.btnBarcodeSearch.TabIndex = 6
        Me.btnBarcodeSearch.Text = "Barcode Search"
        Me.btnBarcodeSearch.UseVisualStyleBackColor = True
        'btnPayTake
        Me.btnPayTake.Location = New System.Drawing.Point(893, 642)
        Me.btnPayTake.Name = "btnPayTake"
        Me.btnPayTake.Size = New System.Drawing.Size(145, 58)
        Me.btnPayTake.TabIndex = 7
        Me.btnPayTake.Text = "Pay Take"
        Me.btnPayTake.UseVisualStyleBackColor = True
        'btnGiftVoucher2
        Me.btnGiftVoucher2.Location = New System.Drawing.Point(744, 642)
        Me.btnGiftVoucher2.Name = "btnGiftVoucher2"
        Me.btnGiftVoucher2.Size = New System.Drawing.Size(145, 58)
        Me.btnGiftVoucher2.TabIndex = 8
        Me.btnGiftVoucher2.Text = "Gift Voucher 2"
        Me.btnGiftVoucher2.UseVisualStyleBackColor = True
        'btnSendThenPay
        Me.btnSendThenPay.Location = New System.Drawing.Point(744, 518)
        Me.btnSendThenPay.Name = "btnSendThenPay"
        Me.btnSendThenPay.Size = New System.Drawing.Size(145, 58)
        Me.btnSendThenPay.TabIndex = 9
        Me.btnSendThenPay.Text = "Send Then Pay"
        Me.btnSendThenPay.UseVisualStyleBackColor = True
        'btn_entree
        Me.btn_entree.Location = New System.Drawing.Point(319, 574)
        Me.btn_entree.Name = "btn_entree"
        Me.btn_entree.Size = New System.Drawing.Size(101, 40)
        Me.btn_entree.TabIndex = 10
        Me.btn_entree.Text = "Entree"
        Me.btn_entree.UseVisualStyleBackColor = True
        'btn_main
        Me.btn_main.Location = New System.Drawing.Point(424, 574)
        Me.btn_main.Name = "btn_main"
        Me.btn_main.Text = "Main"
        Me.btn_main.Size = New System.Drawing.Size(101, 40)
        Me.btn_main.TabIndex = 11
        Me.btn_main.UseVisualStyleBackColor = True
        'printerLink_Main
        Me.printerLink_Main.Location = New System.Drawing.Point(252, 552)
        Me.printerLink_Main.Name = "printerLink_Main"
        Me.printerLink_Main.Size = New System.Drawing.Size(80, 20)
        Me.printerLink_Main.TabIndex = 12
        'printerName_Main
        Me.printerName_Main.Location = New System.Drawing.Point(28, 552)
        Me.printerName_Main.Name = "printerName_Main"
        Me.printerName_Main.Size = New System.Drawing.Size(220, 20)
        Me.printerName_Main.TabIndex = 13
        'printerStatus_Main
        Me.printerStatus_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.printerStatus_Main.Location = New System.Drawing.Point(4, 552)
        Me.printerStatus_Main.Name = "printerStatus_Main"
        Me.printerStatus_Main.Size = New System.Drawing.Size(20, 20)
        Me.printerStatus_Main.TabIndex = 14
        'btn_desssert
        Me.btn_desssert.Location = New System.Drawing.Point(529, 574)
        Me.btn_desssert.Name = "btn_desssert"
        Me.btn_desssert.Size = New System.Drawing.Size(101, 40)
        Me.btn_desssert.TabIndex = 15
        Me.btn_desssert.Text = "Desssert"
        Me.btn_desssert.UseVisualStyleBackColor = True
        'btn_sides
        Me.btn_sides.Location = New System.Drawing.Point(634, 574)
        Me.btn_sides.Name = "btn_sides"
        Me.btn_sides.Size = New System.Drawing.Size(101, 40)
        Me.btn_sides.TabIndex = 16
        Me.btn_sides.Text = "Sides"
        Me.btn_sides.UseVisualStyleBackColor = True
        'btnReprintTable_Main
        Me.btnReprintTable_Main.Location = New System.Drawing.Point(4, 618)
        Me.btnReprintTable_Main.Name = "btnReprintTable_Main"
        Me.btnReprintTable_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnReprintTable_Main.TabIndex = 17
        Me.btnReprintTable_Main.Text = "Reprint Table"
        Me.btnReprintTable_Main.UseVisualStyleBackColor = True
        'btnMergeOrder_Main
        Me.btnMergeOrder_Main.Location = New System.Drawing.Point(109, 618)
        Me.btnMergeOrder_Main.Name = "btnMergeOrder_Main"
        Me.btnMergeOrder_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnMergeOrder_Main.TabIndex = 18
        Me.btnMergeOrder_Main.Text = "Merge Order"
        Me.btnMergeOrder_Main.UseVisualStyleBackColor = True
        'btnDeleteOrder_Main
        Me.btnDeleteOrder_Main.Location = New System.Drawing.Point(214, 618)
        Me.btnDeleteOrder_Main.Name = "btnDeleteOrder_Main"
        Me.btnDeleteOrder_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnDeleteOrder_Main.TabIndex = 19
        Me.btnDeleteOrder_Main.Text = "Delete Order"
        Me.btnDeleteOrder_Main.UseVisualStyleBackColor = True
        'btnViewOrder_Main
        Me.btnViewOrder_Main.Location = New System.Drawing.Point(319, 618)
        Me.btnViewOrder_Main.Name = "btnViewOrder_Main"
        Me.btnViewOrder_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnViewOrder_Main.TabIndex = 20
        Me.btnViewOrder_Main.Text = "View Order"
        Me.btnViewOrder_Main.UseVisualStyleBackColor = True
        'btnReCallOrder_Main
        Me.btnReCallOrder_Main.Location = New System.Drawing.Point(424, 618)
        Me.btnReCallOrder_Main.Name = "btnReCallOrder_Main"
        Me.btnReCallOrder_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnReCallOrder_Main.TabIndex = 21
        Me.btnReCallOrder_Main.Text = "Re Call Order"
        Me.btnReCallOrder_Main.UseVisualStyleBackColor = True
        'btnTillExpenses_Main
        Me.btnTillExpenses_Main.Location = New System.Drawing.Point(529, 618)
        Me.btnTillExpenses_Main.Name = "btnTillExpenses_Main"
        Me.btnTillExpenses_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnTillExpenses_Main.TabIndex = 22
        Me.btnTillExpenses_Main.Text = "Till Expenses"
        Me.btnTillExpenses_Main.UseVisualStyleBackColor = True
        'btnTillReport_Main
        Me.btnTillReport_Main.Location = New System.Drawing.Point(634, 618)
        Me.btnTillReport_Main.Name = "btnTillReport_Main"
        Me.btnTillReport_Main.Size = New System.Drawing.Size(101, 40)
        Me.btnTillReport_Main.TabIndex = 23
        Me.btnTillReport_Main.Text = "Till Report"
        Me.btnTillReport_Main.UseVisualStyleBackColor = True
        'btnEnablePositionPanel
        Me.btnEnablePositionPanel.Location = New System.Drawing.Point(4, 662)
        Me.btnEnablePositionPanel.Name = "btnEnablePositionPanel"
        Me.btnEnablePositionPanel.Size = New System.Drawing.Size(101, 40)
        Me.btnEnablePositionPanel.TabIndex = 24
        Me.btnEnablePositionPanel.Text = "Enable Position Panel"
        Me.btnEnablePositionPanel.UseVisualStyleBackColor = True
        'btnCalculatorEqual
        Me.btnCalculatorEqual.Location = New System.Drawing.Point(8, 630)
        Me.btnCalculatorEqual.Name = "btnCalculatorEqual"
        Me.btnCalculatorEqual.Size = New System.Drawing.Size(156, 50)
        Me.btnCalculatorEqual.TabIndex = 26
        Me.btnCalculatorEqual.Text = "Calculator"
        Me.btnCalculatorEqual.UseVisualStyleBackColor = True
        'lnkSupportReply
        Me.lnkSupportReply.Location = New System.Drawing.Point(340, 552)
        Me.lnkSupportReply.Name = "lnkSupportReply"
        Me.lnkSupportReply.Size = New System.Drawing.Size(390, 20)
        Me.lnkSupportReply.TabIndex = 27
        Me.lnkSupportReply.Text = "Support Reply"
        Me.lnkSupportReply.Visible = False
        'btnAddNewCustomer
        Me.btnAddNewCustomer.Location = New System.Drawing.Point(1042, 4)
        Me.btnAddNewCustomer.Name = "btnAddNewCustomer"
        Me.btnAddNewCustomer.Size = New System.Drawing.Size(145, 44)
        Me.btnAddNewCustomer.TabIndex = 28
        Me.btnAddNewCustomer.Text = "Add New Customer"
        Me.btnAddNewCustomer.UseVisualStyleBackColor = True
        'lnkCustomerStatement
        Me.lnkCustomerStatement.Location = New System.Drawing.Point(1150, 76)
        Me.lnkCustomerStatement.Name = "lnkCustomerStatement"
        Me.lnkCustomerStatement.Size = New System.Drawing.Size(186, 20)
        Me.lnkCustomerStatement.TabIndex = 29
        Me.lnkCustomerStatement.Text = "Customer Statement"
        'btnInviteSMS
        Me.btnInviteSMS.Location = New System.Drawing.Point(319, 662)
        Me.btnInviteSMS.Name = "btnInviteSMS"
        Me.btnInviteSMS.Size = New System.Drawing.Size(101, 40)
        Me.btnInviteSMS.TabIndex = 30
        Me.btnInviteSMS.Text = "Invite SMS"
        Me.btnInviteSMS.UseVisualStyleBackColor = True
        'btnMyCustomer
        Me.btnMyCustomer.Location = New System.Drawing.Point(893, 4)
        Me.btnMyCustomer.Name = "btnMyCustomer"
        Me.btnMyCustomer.Size = New System.Drawing.Size(145, 44)
        Me.btnMyCustomer.TabIndex = 31
        Me.btnMyCustomer.Text = "Select Customer"
        Me.btnMyCustomer.UseVisualStyleBackColor = True
        'btnDelivery
        Me.btnDelivery.Location = New System.Drawing.Point(1191, 4)
        Me.btnDelivery.Name = "btnDelivery"
        Me.btnDelivery.Size = New System.Drawing.Size(145, 44)
        Me.btnDelivery.TabIndex = 32
        Me.btnDelivery.Text = "Delivery"
        Me.btnDelivery.UseVisualStyleBackColor = True
        'panelEmailTop
        Me.panelEmailTop.Location = New System.Drawing.Point(744, 98)
        Me.panelEmailTop.Name = "panelEmailTop"
        Me.panelEmailTop.Size = New System.Drawing.Size(592, 0)
        Me.panelEmailTop.TabIndex = 33
        'txtDiscount
        Me.txtDiscount.Location = New System.Drawing.Point(960, 404)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(110, 26)
        Me.txtDiscount.TabIndex = 34
        'dgCart
        Me.dgCart.AllowUserToAddRows = False
        Me.dgCart.ReadOnly = True
        Me.dgCart.RowHeadersVisible = False
        Me.dgCart.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCart.Location = New System.Drawing.Point(744, 98)
        Me.dgCart.Name = "dgCart"
        Me.dgCart.Size = New System.Drawing.Size(592, 300)
        Me.dgCart.TabIndex = 35
        'btn_pro_35
        Me.btn_pro_35.Location = New System.Drawing.Point(618, 472)
        Me.btn_pro_35.Name = "btn_pro_35"
        Me.btn_pro_35.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_35.TabIndex = 36
        Me.btn_pro_35.UseVisualStyleBackColor = True
        'btn_pro_30
        Me.btn_pro_30.Location = New System.Drawing.Point(618, 394)
        Me.btn_pro_30.Name = "btn_pro_30"
        Me.btn_pro_30.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_30.TabIndex = 37
        Me.btn_pro_30.UseVisualStyleBackColor = True
        'btn_pro_25
        Me.btn_pro_25.Location = New System.Drawing.Point(618, 316)
        Me.btn_pro_25.Name = "btn_pro_25"
        Me.btn_pro_25.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_25.TabIndex = 38
        Me.btn_pro_25.UseVisualStyleBackColor = True
        'btn_pro_20
        Me.btn_pro_20.Location = New System.Drawing.Point(618, 238)
        Me.btn_pro_20.Name = "btn_pro_20"
        Me.btn_pro_20.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_20.TabIndex = 39
        Me.btn_pro_20.UseVisualStyleBackColor = True
        'btn_pro_15
        Me.btn_pro_15.Location = New System.Drawing.Point(618, 160)
        Me.btn_pro_15.Name = "btn_pro_15"
        Me.btn_pro_15.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_15.TabIndex = 40
        Me.btn_pro_15.UseVisualStyleBackColor = True
        'btn_pro_10
        Me.btn_pro_10.Location = New System.Drawing.Point(618, 82)
        Me.btn_pro_10.Name = "btn_pro_10"
        Me.btn_pro_10.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_10.TabIndex = 41
        Me.btn_pro_10.UseVisualStyleBackColor = True
        'btn_pro_5
        Me.btn_pro_5.Location = New System.Drawing.Point(618, 4)
        Me.btn_pro_5.Name = "btn_pro_5"
        Me.btn_pro_5.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_5.TabIndex = 42
        Me.btn_pro_5.Text = "5"
        Me.btn_pro_5.UseVisualStyleBackColor = True
        'lblTotal
        Me.lblTotal.Location = New System.Drawing.Point(804, 404)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(150, 26)
        Me.lblTotal.TabIndex = 43
        Me.lblTotal.Text = "$0.00"
        'btn_print_half_way
        Me.btn_print_half_way.Location = New System.Drawing.Point(744, 580)
        Me.btn_print_half_way.Name = "btn_print_half_way"
        Me.btn_print_half_way.Size = New System.Drawing.Size(145, 58)
        Me.btn_print_half_way.TabIndex = 44
        Me.btn_print_half_way.Text = "Print half way"
        Me.btn_print_half_way.UseVisualStyleBackColor = True
        'btnAppend
        Me.btnAppend.Location = New System.Drawing.Point(1042, 518)
        Me.btnAppend.Name = "btnAppend"
        Me.btnAppend.Size = New System.Drawing.Size(145, 58)
        Me.btnAppend.TabIndex = 45
        Me.btnAppend.Text = "Append"
        Me.btnAppend.UseVisualStyleBackColor = True
        'lblLastOrderTotal
        Me.lblLastOrderTotal.Location = New System.Drawing.Point(1196, 404)
        Me.lblLastOrderTotal.Name = "lblLastOrderTotal"
        Me.lblLastOrderTotal.Size = New System.Drawing.Size(140, 24)
        Me.lblLastOrderTotal.TabIndex = 46
        Me.lblLastOrderTotal.Text = "$0.00"
        'lblLastOrder
        Me.lblLastOrder.Location = New System.Drawing.Point(1076, 404)
        Me.lblLastOrder.Name = "lblLastOrder"
        Me.lblLastOrder.Size = New System.Drawing.Size(120, 24)
        Me.lblLastOrder.TabIndex = 47
        Me.lblLastOrder.Text = "Last order:"
        'btn_show_pay
        Me.btn_show_pay.Location = New System.Drawing.Point(1191, 456)
        Me.btn_show_pay.Name = "btn_show_pay"
        Me.btn_show_pay.Size = New System.Drawing.Size(145, 58)
        Me.btn_show_pay.TabIndex = 48
        Me.btn_show_pay.Text = "Pay"
        Me.btn_show_pay.UseVisualStyleBackColor = True
        'btnAddDiscount
        Me.btnAddDiscount.Location = New System.Drawing.Point(1191, 518)
        Me.btnAddDiscount.Name = "btnAddDiscount"
        Me.btnAddDiscount.Size = New System.Drawing.Size(145, 58)
        Me.btnAddDiscount.TabIndex = 49
        Me.btnAddDiscount.Text = "Add Discount"
        Me.btnAddDiscount.UseVisualStyleBackColor = True
        'btnAccount_2
        Me.btnAccount_2.Location = New System.Drawing.Point(1042, 456)
        Me.btnAccount_2.Name = "btnAccount_2"
        Me.btnAccount_2.Size = New System.Drawing.Size(145, 58)
        Me.btnAccount_2.TabIndex = 50
        Me.btnAccount_2.Text = "Account"
        Me.btnAccount_2.UseVisualStyleBackColor = True
        'lblTot
        Me.lblTot.Location = New System.Drawing.Point(744, 404)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(60, 26)
        Me.lblTot.TabIndex = 51
        Me.lblTot.Text = "Total:"
        'btnEftpos_2
        Me.btnEftpos_2.Location = New System.Drawing.Point(893, 456)
        Me.btnEftpos_2.Name = "btnEftpos_2"
        Me.btnEftpos_2.Size = New System.Drawing.Size(145, 58)
        Me.btnEftpos_2.TabIndex = 52
        Me.btnEftpos_2.Text = "EFTPOS"
        Me.btnEftpos_2.UseVisualStyleBackColor = True
        'btnCash_2
        Me.btnCash_2.Location = New System.Drawing.Point(744, 456)
        Me.btnCash_2.Name = "btnCash_2"
        Me.btnCash_2.Size = New System.Drawing.Size(145, 58)
        Me.btnCash_2.TabIndex = 53
        Me.btnCash_2.Text = "Cash"
        Me.btnCash_2.UseVisualStyleBackColor = True
        'btnAppendTakeaway
        Me.btnAppendTakeaway.Location = New System.Drawing.Point(893, 518)
        Me.btnAppendTakeaway.Name = "btnAppendTakeaway"
        Me.btnAppendTakeaway.Size = New System.Drawing.Size(145, 58)
        Me.btnAppendTakeaway.TabIndex = 54
        Me.btnAppendTakeaway.Text = "Append Takeaway"
        Me.btnAppendTakeaway.UseVisualStyleBackColor = True
        'btn_left_cat_1
        Me.btn_left_cat_1.Location = New System.Drawing.Point(4, 4)
        Me.btn_left_cat_1.Name = "btn_left_cat_1"
        Me.btn_left_cat_1.Size = New System.Drawing.Size(62, 44)
        Me.btn_left_cat_1.TabIndex = 55
        Me.btn_left_cat_1.Text = "Page 1"
        Me.btn_left_cat_1.UseVisualStyleBackColor = True
        'btn_left_cat_4
        Me.btn_left_cat_4.Location = New System.Drawing.Point(70, 52)
        Me.btn_left_cat_4.Name = "btn_left_cat_4"
        Me.btn_left_cat_4.Size = New System.Drawing.Size(62, 44)
        Me.btn_left_cat_4.TabIndex = 56
        Me.btn_left_cat_4.Text = "Page 4"
        Me.btn_left_cat_4.UseVisualStyleBackColor = True
        'btn_left_cat_3
        Me.btn_left_cat_3.Location = New System.Drawing.Point(4, 52)
        Me.btn_left_cat_3.Name = "btn_left_cat_3"
        Me.btn_left_cat_3.Size = New System.Drawing.Size(62, 44)
        Me.btn_left_cat_3.TabIndex = 57
        Me.btn_left_cat_3.Text = "Page 3"
        Me.btn_left_cat_3.UseVisualStyleBackColor = True
        'btn_left_cat_2
        Me.btn_left_cat_2.Location = New System.Drawing.Point(70, 4)
        Me.btn_left_cat_2.Name = "btn_left_cat_2"
        Me.btn_left_cat_2.Size = New System.Drawing.Size(62, 44)
        Me.btn_left_cat_2.TabIndex = 58
        Me.btn_left_cat_2.Text = "Page 2"
        Me.btn_left_cat_2.UseVisualStyleBackColor = True
        'btn_cat_1
        Me.btn_cat_1.Location = New System.Drawing.Point(4, 100)
        Me.btn_cat_1.Name = "btn_cat_1"
        Me.btn_cat_1.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_1.TabIndex = 59
        Me.btn_cat_1.Text = "1"
        Me.btn_cat_1.UseVisualStyleBackColor = True
        'btnSelectTable
        Me.btnSelectTable.Location = New System.Drawing.Point(744, 4)
        Me.btnSelectTable.Name = "btnSelectTable"
        Me.btnSelectTable.Size = New System.Drawing.Size(145, 44)
        Me.btnSelectTable.TabIndex = 60
        Me.btnSelectTable.Text = "Select Table"
        Me.btnSelectTable.UseVisualStyleBackColor = True
        'lblProduct
        Me.lblProduct.Location = New System.Drawing.Point(744, 52)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(592, 22)
        Me.lblProduct.TabIndex = 61
        Me.lblProduct.Text = "Product"
        'btnFirstPage
        Me.btnFirstPage.Location = New System.Drawing.Point(4, 488)
        Me.btnFirstPage.Name = "btnFirstPage"
        Me.btnFirstPage.Size = New System.Drawing.Size(62, 56)
        Me.btnFirstPage.TabIndex = 62
        Me.btnFirstPage.Text = "First Page"
        Me.btnFirstPage.UseVisualStyleBackColor = True
        'btnNextPage
        Me.btnNextPage.Location = New System.Drawing.Point(70, 488)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(62, 56)
        Me.btnNextPage.TabIndex = 63
        Me.btnNextPage.Text = "Next Page"
        Me.btnNextPage.UseVisualStyleBackColor = True
        'btn_pro_34
        Me.btn_pro_34.Location = New System.Drawing.Point(498, 472)
        Me.btn_pro_34.Name = "btn_pro_34"
        Me.btn_pro_34.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_34.TabIndex = 64
        Me.btn_pro_34.UseVisualStyleBackColor = True
        'btn_pro_33
        Me.btn_pro_33.Location = New System.Drawing.Point(378, 472)
        Me.btn_pro_33.Name = "btn_pro_33"
        Me.btn_pro_33.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_33.TabIndex = 65
        Me.btn_pro_33.UseVisualStyleBackColor = True
        'btn_pro_32
        Me.btn_pro_32.Location = New System.Drawing.Point(258, 472)
        Me.btn_pro_32.Name = "btn_pro_32"
        Me.btn_pro_32.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_32.TabIndex = 66
        Me.btn_pro_32.UseVisualStyleBackColor = True
        'btn_pro_31
        Me.btn_pro_31.Location = New System.Drawing.Point(138, 472)
        Me.btn_pro_31.Name = "btn_pro_31"
        Me.btn_pro_31.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_31.TabIndex = 67
        Me.btn_pro_31.UseVisualStyleBackColor = True
        'btn_pro_29
        Me.btn_pro_29.Location = New System.Drawing.Point(498, 394)
        Me.btn_pro_29.Name = "btn_pro_29"
        Me.btn_pro_29.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_29.TabIndex = 68
        Me.btn_pro_29.UseVisualStyleBackColor = True
        'btn_pro_28
        Me.btn_pro_28.Location = New System.Drawing.Point(378, 394)
        Me.btn_pro_28.Name = "btn_pro_28"
        Me.btn_pro_28.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_28.TabIndex = 69
        Me.btn_pro_28.UseVisualStyleBackColor = True
        'btn_pro_27
        Me.btn_pro_27.Location = New System.Drawing.Point(258, 394)
        Me.btn_pro_27.Name = "btn_pro_27"
        Me.btn_pro_27.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_27.TabIndex = 70
        Me.btn_pro_27.UseVisualStyleBackColor = True
        'btn_pro_26
        Me.btn_pro_26.Location = New System.Drawing.Point(138, 394)
        Me.btn_pro_26.Name = "btn_pro_26"
        Me.btn_pro_26.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_26.TabIndex = 71
        Me.btn_pro_26.UseVisualStyleBackColor = True
        'btn_pro_24
        Me.btn_pro_24.Location = New System.Drawing.Point(498, 316)
        Me.btn_pro_24.Name = "btn_pro_24"
        Me.btn_pro_24.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_24.TabIndex = 72
        Me.btn_pro_24.UseVisualStyleBackColor = True
        'btn_pro_23
        Me.btn_pro_23.Location = New System.Drawing.Point(378, 316)
        Me.btn_pro_23.Name = "btn_pro_23"
        Me.btn_pro_23.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_23.TabIndex = 73
        Me.btn_pro_23.UseVisualStyleBackColor = True
        'btn_pro_22
        Me.btn_pro_22.Location = New System.Drawing.Point(258, 316)
        Me.btn_pro_22.Name = "btn_pro_22"
        Me.btn_pro_22.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_22.TabIndex = 74
        Me.btn_pro_22.UseVisualStyleBackColor = True
        'btn_pro_21
        Me.btn_pro_21.Location = New System.Drawing.Point(138, 316)
        Me.btn_pro_21.Name = "btn_pro_21"
        Me.btn_pro_21.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_21.TabIndex = 75
        Me.btn_pro_21.UseVisualStyleBackColor = True
        'btn_pro_19
        Me.btn_pro_19.Location = New System.Drawing.Point(498, 238)
        Me.btn_pro_19.Name = "btn_pro_19"
        Me.btn_pro_19.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_19.TabIndex = 76
        Me.btn_pro_19.UseVisualStyleBackColor = True
        'btn_pro_18
        Me.btn_pro_18.Location = New System.Drawing.Point(378, 238)
        Me.btn_pro_18.Name = "btn_pro_18"
        Me.btn_pro_18.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_18.TabIndex = 77
        Me.btn_pro_18.UseVisualStyleBackColor = True
        'btn_pro_17
        Me.btn_pro_17.Location = New System.Drawing.Point(258, 238)
        Me.btn_pro_17.Name = "btn_pro_17"
        Me.btn_pro_17.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_17.TabIndex = 78
        Me.btn_pro_17.UseVisualStyleBackColor = True
        'btn_pro_16
        Me.btn_pro_16.Location = New System.Drawing.Point(138, 238)
        Me.btn_pro_16.Name = "btn_pro_16"
        Me.btn_pro_16.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_16.TabIndex = 79
        Me.btn_pro_16.UseVisualStyleBackColor = True
        'btn_pro_14
        Me.btn_pro_14.Location = New System.Drawing.Point(498, 160)
        Me.btn_pro_14.Name = "btn_pro_14"
        Me.btn_pro_14.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_14.TabIndex = 80
        Me.btn_pro_14.UseVisualStyleBackColor = True
        'btn_pro_13
        Me.btn_pro_13.Location = New System.Drawing.Point(378, 160)
        Me.btn_pro_13.Name = "btn_pro_13"
        Me.btn_pro_13.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_13.TabIndex = 81
        Me.btn_pro_13.UseVisualStyleBackColor = True
        'btn_pro_12
        Me.btn_pro_12.Location = New System.Drawing.Point(258, 160)
        Me.btn_pro_12.Name = "btn_pro_12"
        Me.btn_pro_12.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_12.TabIndex = 82
        Me.btn_pro_12.UseVisualStyleBackColor = True
        'btn_pro_11
        Me.btn_pro_11.Location = New System.Drawing.Point(138, 160)
        Me.btn_pro_11.Name = "btn_pro_11"
        Me.btn_pro_11.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_11.TabIndex = 83
        Me.btn_pro_11.UseVisualStyleBackColor = True
        'btn_pro_9
        Me.btn_pro_9.Location = New System.Drawing.Point(498, 82)
        Me.btn_pro_9.Name = "btn_pro_9"
        Me.btn_pro_9.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_9.TabIndex = 84
        Me.btn_pro_9.Text = "9"
        Me.btn_pro_9.UseVisualStyleBackColor = True
        'btn_pro_8
        Me.btn_pro_8.Location = New System.Drawing.Point(378, 82)
        Me.btn_pro_8.Name = "btn_pro_8"
        Me.btn_pro_8.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_8.TabIndex = 85
        Me.btn_pro_8.Text = "8"
        Me.btn_pro_8.UseVisualStyleBackColor = True
        'btn_pro_7
        Me.btn_pro_7.Location = New System.Drawing.Point(258, 82)
        Me.btn_pro_7.Name = "btn_pro_7"
        Me.btn_pro_7.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_7.TabIndex = 86
        Me.btn_pro_7.Text = "7"
        Me.btn_pro_7.UseVisualStyleBackColor = True
        'btn_pro_6
        Me.btn_pro_6.Location = New System.Drawing.Point(138, 82)
        Me.btn_pro_6.Name = "btn_pro_6"
        Me.btn_pro_6.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_6.TabIndex = 87
        Me.btn_pro_6.Text = "6"
        Me.btn_pro_6.UseVisualStyleBackColor = True
        'btn_pro_3
        Me.btn_pro_3.Location = New System.Drawing.Point(378, 4)
        Me.btn_pro_3.Name = "btn_pro_3"
        Me.btn_pro_3.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_3.TabIndex = 88
        Me.btn_pro_3.Text = "3"
        Me.btn_pro_3.UseVisualStyleBackColor = True
        'btn_pro_2
        Me.btn_pro_2.Location = New System.Drawing.Point(258, 4)
        Me.btn_pro_2.Name = "btn_pro_2"
        Me.btn_pro_2.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_2.TabIndex = 89
        Me.btn_pro_2.Text = "2"
        Me.btn_pro_2.UseVisualStyleBackColor = True
        'btn_pro_1
        Me.btn_pro_1.Location = New System.Drawing.Point(138, 4)
        Me.btn_pro_1.Name = "btn_pro_1"
        Me.btn_pro_1.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_1.TabIndex = 90
        Me.btn_pro_1.Text = "1"
        Me.btn_pro_1.UseVisualStyleBackColor = True
        'btn_cat_2
        Me.btn_cat_2.Location = New System.Drawing.Point(4, 164)
        Me.btn_cat_2.Name = "btn_cat_2"
        Me.btn_cat_2.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_2.TabIndex = 91
        Me.btn_cat_2.Text = "2"
        Me.btn_cat_2.UseVisualStyleBackColor = True
        'btn_cat_6
        Me.btn_cat_6.Location = New System.Drawing.Point(4, 420)
        Me.btn_cat_6.Name = "btn_cat_6"
        Me.btn_cat_6.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_6.TabIndex = 92
        Me.btn_cat_6.Text = "6"
        Me.btn_cat_6.UseVisualStyleBackColor = True
        'btn_cat_4
        Me.btn_cat_4.Location = New System.Drawing.Point(4, 292)
        Me.btn_cat_4.Name = "btn_cat_4"
        Me.btn_cat_4.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_4.TabIndex = 93
        Me.btn_cat_4.Text = "4"
        Me.btn_cat_4.UseVisualStyleBackColor = True
        'btn_cat_5
        Me.btn_cat_5.Location = New System.Drawing.Point(4, 356)
        Me.btn_cat_5.Name = "btn_cat_5"
        Me.btn_cat_5.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_5.TabIndex = 94
        Me.btn_cat_5.Text = "5"
        Me.btn_cat_5.UseVisualStyleBackColor = True
        'btn_cat_3
        Me.btn_cat_3.Location = New System.Drawing.Point(4, 228)
        Me.btn_cat_3.Name = "btn_cat_3"
        Me.btn_cat_3.Size = New System.Drawing.Size(128, 60)
        Me.btn_cat_3.TabIndex = 95
        Me.btn_cat_3.Text = "3"
        Me.btn_cat_3.UseVisualStyleBackColor = True
        'btn_pro_4
        Me.btn_pro_4.Location = New System.Drawing.Point(498, 4)
        Me.btn_pro_4.Name = "btn_pro_4"
        Me.btn_pro_4.Size = New System.Drawing.Size(116, 74)
        Me.btn_pro_4.TabIndex = 96
        Me.btn_pro_4.Text = "4"
        Me.btn_pro_4.UseVisualStyleBackColor = True
        'lblDesc
        Me.lblDesc.Location = New System.Drawing.Point(744, 432)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(592, 20)
        Me.lblDesc.TabIndex = 97
        'btnNoSale
        Me.btnNoSale.Location = New System.Drawing.Point(560, 200)
        Me.btnNoSale.Name = "btnNoSale"
        Me.btnNoSale.Size = New System.Drawing.Size(145, 58)
        Me.btnNoSale.TabIndex = 98
        Me.btnNoSale.Text = "No Sale"
        Me.btnNoSale.UseVisualStyleBackColor = True
        'btn_show_options
        Me.btn_show_options.Location = New System.Drawing.Point(1191, 580)
        Me.btn_show_options.Name = "btn_show_options"
        Me.btn_show_options.Size = New System.Drawing.Size(145, 58)
        Me.btn_show_options.TabIndex = 99
        Me.btn_show_options.Text = "Options"
        Me.btn_show_options.UseVisualStyleBackColor = True
        'lblCustomersTable
        Me.lblCustomersTable.Location = New System.Drawing.Point(744, 76)
        Me.lblCustomersTable.Name = "lblCustomersTable"
        Me.lblCustomersTable.Size = New System.Drawing.Size(400, 20)
        Me.lblCustomersTable.TabIndex = 100
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        Me.POSMenuToolStripMenuItem.Name = "POSMenuToolStripMenuItem"
        Me.Label63.Name = "Label63"
        Me.Panel8.Name = "Panel8"
        Me.Label62.Name = "Label62"
        Me.Label65.Name = "Label65"
        Me.Label64.Name = "Label64"
        Me.lblCost.Name = "lblCost"
        Me.Panel2_Login_New.Name = "Panel2_Login_New"
        Me.Label68.Name = "Label68"
        Me.lbl1.Name = "lbl1"
        Me.Panel9.Name = "Panel9"
        Me.Panel12.Name = "Panel12"
        Me.Label78.Name = "Label78"
        Me.Label77.Name = "Label77"
        Me.Label4.Name = "Label4"
        Me.Label2.Name = "Label2"
        Me.Label73.Name = "Label73"
        Me.Label74.Name = "Label74"
        Me.Label75.Name = "Label75"
        Me.Label81.Name = "Label81"
        Me.Label80.Name = "Label80"
        Me.Label79.Name = "Label79"
        Me.Panel2.Name = "Panel2"
        Me.Label14.Name = "Label14"
        Me.btnLogoutFromFloor.Name = "btnLogoutFromFloor"
        Me.btnLogoutFromFloor.Location = New System.Drawing.Point(1211, 662)
        Me.btnLogoutFromFloor.Size = New System.Drawing.Size(129, 44)
        Me.btnLogoutFromFloor.Text = "Logout"
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox2.Name = "TextBox2"
        Me.Panel14.Name = "Panel14"
        Me.TextBox3.Name = "TextBox3"
        Me.Label15.Name = "Label15"
        Me.Label67.Name = "Label67"
        Me.Label69.Name = "Label69"
        Me.Label70.Name = "Label70"
        Me.Label82.Name = "Label82"
        Me.Label83.Name = "Label83"
        Me.Label84.Name = "Label84"
        Me.Label85.Name = "Label85"
        Me.Label86.Name = "Label86"
        Me.Label87.Name = "Label87"
        Me.Label88.Name = "Label88"
        Me.lbl_timer_2.Name = "lbl_timer_2"
        Me.Label89.Name = "Label89"
        Me.TextBox4.Name = "TextBox4"
        Me.Label90.Name = "Label90"
        Me.Label91.Name = "Label91"
        Me.Label92.Name = "Label92"
        Me.Label93.Name = "Label93"
        Me.Label94.Name = "Label94"
        Me.Label95.Name = "Label95"
        Me.Label96.Name = "Label96"
        Me.Label97.Name = "Label97"
        Me.Label98.Name = "Label98"
        Me.Label99.Name = "Label99"
        Me.Label100.Name = "Label100"
        Me.Label101.Name = "Label101"
        Me.TextBox5.Name = "TextBox5"
        Me.Panel11.Name = "Panel11"
        Me.Label102.Name = "Label102"
        Me.Label103.Name = "Label103"
        Me.Label104.Name = "Label104"
        Me.TextBox6.Name = "TextBox6"
        Me.Label105.Name = "Label105"
        Me.Label106.Name = "Label106"
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox10.Name = "TextBox10"
        Me.PictureBox1.Name = "PictureBox1"
        Me.TextBox11.Name = "TextBox11"
        Me.Label108.Name = "Label108"
        Me.Label109.Name = "Label109"
        Me.Label110.Name = "Label110"
        Me.Label111.Name = "Label111"
        Me.Label112.Name = "Label112"
        Me.Label113.Name = "Label113"
        Me.Label114.Name = "Label114"
        Me.Label115.Name = "Label115"
        Me.Label116.Name = "Label116"
        Me.TextBox12.Name = "TextBox12"
        Me.Label117.Name = "Label117"
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox14.Name = "TextBox14"
        Me.Label118.Name = "Label118"
        Me.Label119.Name = "Label119"
        Me.Panel15.Name = "Panel15"
        Me.Panel16.Name = "Panel16"
        Me.Label120.Name = "Label120"
        Me.Panel17.Name = "Panel17"
        Me.Label121.Name = "Label121"
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox16.Name = "TextBox16"
        Me.Label122.Name = "Label122"
        Me.Label123.Name = "Label123"
        Me.TextBox17.Name = "TextBox17"
        Me.Label124.Name = "Label124"
        Me.Label125.Name = "Label125"
        Me.Label126.Name = "Label126"
        Me.Label127.Name = "Label127"
        Me.Panel18.Name = "Panel18"
        Me.Label128.Name = "Label128"
        Me.Label129.Name = "Label129"
        Me.Label130.Name = "Label130"
        Me.TextBox18.Name = "TextBox18"
        Me.Label131.Name = "Label131"
        Me.PictureBox2.Name = "PictureBox2"
        Me.TextBox19.Name = "TextBox19"
        Me.Panel19.Name = "Panel19"
        Me.Panel20.Name = "Panel20"
        Me.pnlTop.Name = "pnlTop"
        Me.pnlBottom.Name = "pnlBottom"
        Me.btnInformation.Name = "btnInformation"
        Me.Label132.Name = "Label132"
        Me.Label133.Name = "Label133"
        Me.Label134.Name = "Label134"
        Me.Label135.Name = "Label135"
        Me.Label136.Name = "Label136"
        Me.Label137.Name = "Label137"
        Me.Label138.Name = "Label138"
        Me.Label140.Name = "Label140"
        Me.Label141.Name = "Label141"
        Me.Label142.Name = "Label142"
        Me.Label143.Name = "Label143"
        Me.Label144.Name = "Label144"
        Me.Label145.Name = "Label145"
        Me.Label147.Name = "Label147"
        Me.Label148.Name = "Label148"
        Me.Label149.Name = "Label149"
        Me.Label150.Name = "Label150"
        Me.Label151.Name = "Label151"
        Me.Label152.Name = "Label152"
        Me.TextBox20.Name = "TextBox20"
        Me.Label154.Name = "Label154"
        Me.Label153.Name = "Label153"
        Me.PictureBox3.Name = "PictureBox3"
        Me.TextBox22.Name = "TextBox22"
        Me.Panel21.Name = "Panel21"
        Me.TextBox23.Name = "TextBox23"
        Me.btnSeparators.Location = New System.Drawing.Point(424, 662)
        Me.btnSeparators.Name = "btnSeparators"
        Me.btnSeparators.Size = New System.Drawing.Size(101, 40)
        Me.btnSeparators.Text = "Separators"
        Me.Label156.Name = "Label156"
        Me.TextBox24.Name = "TextBox24"
        Me.Label160.Name = "Label160"
        Me.TextBox25.Name = "TextBox25"
        Me.Label163.Name = "Label163"
        Me.Label165.Name = "Label165"
        Me.TextBox26.Name = "TextBox26"
        Me.Label166.Name = "Label166"
        Me.btnPrint.Name = "btnPrint"
        Me.Label180.Name = "Label180"
        Me.GroupBoxAdvanced.Name = "GroupBoxAdvanced"
        Me.Label175.Name = "Label175"
        Me.Label176.Name = "Label176"
        Me.Label177.Name = "Label177"
        Me.Label178.Name = "Label178"
        Me.Label179.Name = "Label179"
        Me.Label181.Name = "Label181"
        Me.Label182.Name = "Label182"
        Me.Button29.Name = "Button29"
        Me.Label159.Name = "Label159"
        Me.lnkOnlineBooking.Name = "lnkOnlineBooking"
        Me.lnkOnlineBooking.Location = New System.Drawing.Point(1078, 662)
        Me.lnkOnlineBooking.Size = New System.Drawing.Size(129, 20)
        Me.lnkOnlineBooking.Text = "Online Booking"
        Me.lnkSearchBookings.Name = "lnkSearchBookings"
        Me.lnkSearchBookings.Location = New System.Drawing.Point(1211, 612)
        Me.lnkSearchBookings.Size = New System.Drawing.Size(129, 44)
        Me.lnkSearchBookings.Text = "Search Bookings"
        Me.lnkAddReservation.Name = "lnkAddReservation"
        Me.lnkAddReservation.Location = New System.Drawing.Point(1078, 612)
        Me.lnkAddReservation.Size = New System.Drawing.Size(129, 44)
        Me.lnkAddReservation.Text = "Add Reservation"
        Me.Panel22.Name = "Panel22"
        Me.Panel23.Name = "Panel23"
        Me.lblPrinterLogsRightSearch.Name = "lblPrinterLogsRightSearch"
        Me.Panel25.Name = "Panel25"
        Me.Label184.Name = "Label184"
        Me.Label183.Name = "Label183"
        Me.Label72.Name = "Label72"
        Me.Panel24.Name = "Panel24"
        Me.Panel26.Name = "Panel26"
        Me.Label185.Name = "Label185"
        Me.btnBirdEye.Name = "btnBirdEye"
        Me.Button42.Name = "Button42"
        Me.dgSales.Name = "dgSales"
        Me.btnMinimize.Name = "btnMinimize"
        Me.Label186.Name = "Label186"
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.Label187.Name = "Label187"
        Me.Label191.Name = "Label191"
        Me.Label190.Name = "Label190"
        Me.Label189.Name = "Label189"
        Me.pnlHideKeyboardCustomize.Name = "pnlHideKeyboardCustomize"
        Me.Label55.Name = "Label55"
        Me.Label76.Name = "Label76"
        Me.PictureBox4.Name = "PictureBox4"
        Me.Label56.Name = "Label56"
        Me.Label57.Name = "Label57"
        Me.Label58.Name = "Label58"
        Me.Label61.Name = "Label61"
        Me.Label59.Name = "Label59"
        Me.Label60.Name = "Label60"
        Me.Panel13.Name = "Panel13"
        Me.Panel27.Name = "Panel27"
        Me.PictureBox5.Name = "PictureBox5"
        Me.Panel28.Name = "Panel28"
        Me.Label146.Name = "Label146"
        Me.Label188.Name = "Label188"
        Me.Label192.Name = "Label192"
        Me.Panel29.Name = "Panel29"
        Me.Label193.Name = "Label193"
        Me.Label194.Name = "Label194"
        Me.Label195.Name = "Label195"
        Me.Label196.Name = "Label196"
        Me.btnHurry.Location = New System.Drawing.Point(529, 662)
        Me.btnHurry.Name = "btnHurry"
        Me.btnHurry.Size = New System.Drawing.Size(101, 40)
        Me.btnHurry.Text = "Hurry"
        Me.btnUnion.Name = "btnUnion"
        Me.Panel31.Name = "Panel31"
        Me.Panel32.Name = "Panel32"
        Me.btnSwitch.Name = "btnSwitch"
        Me.TextBox21.Name = "TextBox21"
        Me.Label157.Name = "Label157"
        Me.Label158.Name = "Label158"
        Me.Label155.Name = "Label155"
        Me.Label162.Name = "Label162"
        Me.Label161.Name = "Label161"
        Me.GroupBox5.Name = "GroupBox5"
        Me.Label164.Name = "Label164"
        Me.Label167.Name = "Label167"
        Me.Label168.Name = "Label168"
        Me.Label169.Name = "Label169"
        Me.Label170.Name = "Label170"
        Me.Label171.Name = "Label171"
        Me.Label172.Name = "Label172"
        Me.Label173.Name = "Label173"
        Me.Label174.Name = "Label174"
        Me.Label139.Name = "Label139"
        Me.chkMaximise.Name = "chkMaximise"
        Me.TextBox28.Name = "TextBox28"
        Me.Label197.Name = "Label197"
        Me.Panel33.Name = "Panel33"
        Me.Panel34.Name = "Panel34"
        Me.Label198.Name = "Label198"
        Me.Label199.Name = "Label199"
        Me.Label200.Name = "Label200"
        Me.Label201.Name = "Label201"
        Me.Label202.Name = "Label202"
        Me.Label203.Name = "Label203"
        Me.Label204.Name = "Label204"
        Me.Label205.Name = "Label205"
        Me.btnSurchageAmex.Name = "btnSurchageAmex"
        Me.lblError.Name = "lblError"
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnClocksApp)
        Me.Controls.Add(Me.lblTrialDays)
        Me.Controls.Add(Me.lnkAddDays)
        Me.Controls.Add(Me.xPanel_Information)
        Me.Controls.Add(Me.xPanel_Delivery)
        Me.Controls.Add(Me.xPanel_Customer)
        Me.Controls.Add(Me.xPanel_Append)
        Me.Controls.Add(Me.xPanel_Misc)
        Me.Controls.Add(Me.xPanel_PrinterPreview)
        Me.Controls.Add(Me.xPanel_BarcodeSearch)
        Me.Controls.Add(Me.xPanel_Discount)
        Me.Controls.Add(Me.xPanel_PayTakeaway)
        Me.Controls.Add(Me.xPanel_Pizza)
        Me.Controls.Add(Me.xPanel_Usuals)
        Me.Controls.Add(Me.xPanel_DiscoutNote)
        Me.Controls.Add(Me.xPanel_SelectUsual)
        Me.Controls.Add(Me.xPanel_OnlineLogs)
        Me.Controls.Add(Me.xPanel_SMSPro)
        Me.Controls.Add(Me.xPanel_Separators)
        Me.Controls.Add(Me.xPanel_PayiTakeOut)
        Me.Controls.Add(Me.xPanel_AddCustomer)
        Me.Controls.Add(Me.xPanel_InviteSMS)
        Me.Controls.Add(Me.xPanel_Change)
        Me.Controls.Add(Me.xPanel_popup)
        Me.Controls.Add(Me.xPanel_Customize)
        Me.Controls.Add(Me.xPanel_Tap)
        Me.Controls.Add(Me.xPanel_Trial)
        Me.Controls.Add(Me.xPanel_Times)
        Me.Controls.Add(Me.xPanel_extendTrial)
        Me.Controls.Add(Me.xPanel_Split)
        Me.Controls.Add(Me.xPanel_Login)
        Me.Controls.Add(Me.xPanel_PrinterLogs)
        Me.Controls.Add(Me.xPanel_OpenTill)
        Me.Controls.Add(Me.xPanel_Search)
        Me.Controls.Add(Me.xPanel_Recall)
        Me.Controls.Add(Me.xPanel_TillExpenses)
        Me.Controls.Add(Me.xPanel_TillReport)
        Me.Controls.Add(Me.xPanel_TillFloat)
        Me.Controls.Add(Me.xPanel_Error)
        Me.Controls.Add(Me.xPanel_ClocksApp)
        Me.Controls.Add(Me.xPanel_PayTable)
        Me.Controls.Add(Me.xPanel_TableOptions)
        Me.Controls.Add(Me.Panel1_Login_New)
        Me.Controls.Add(Me.xPanel_LoginFirst)
        Me.Controls.Add(Me.xPanel_Floor)
        Me.Controls.Add(Me.xPanel_Main)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgSearchResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg_BarcodeSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn5Cents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn10Cents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn20Cents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn50Cents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn1Dollar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn2Dollars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_picture_CustomPizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgAll_SelectUsual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn5Cents_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn10Cents_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn20Cents_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn50Cents_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn1Dollar_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn2Dollars_i, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSplitMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSplitSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dg_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSales_TillReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn2Dollars_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn1Dollars_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn50Cents_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn20Cents_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn10Cents_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn5Cents_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTableCart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgReservations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.printerStatus_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgCart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xPanel_Main.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.xPanel_PrinterStatus.ResumeLayout(False)
        Me.xPanel_covers.ResumeLayout(False)
        Me.xPanel_Floor.ResumeLayout(False)
        Me.xPanel_LoginFirst.ResumeLayout(False)
        Me.Panel1_Login_New.ResumeLayout(False)
        Me.xPanel_TableOptions.ResumeLayout(False)
        Me.xPanel_PayTable.ResumeLayout(False)
        Me.pnlClocksLogin.ResumeLayout(False)
        Me.pnlClocksLoggedIn.ResumeLayout(False)
        Me.xPanel_ClocksApp.ResumeLayout(False)
        Me.inner_Error.ResumeLayout(False)
        Me.xPanel_Error.ResumeLayout(False)
        Me.inner_TillFloat.ResumeLayout(False)
        Me.xPanel_TillFloat.ResumeLayout(False)
        Me.inner_TillReport.ResumeLayout(False)
        Me.xPanel_TillReport.ResumeLayout(False)
        Me.inner_TillExpenses.ResumeLayout(False)
        Me.xPanel_TillExpenses.ResumeLayout(False)
        Me.inner_Recall.ResumeLayout(False)
        Me.xPanel_Recall.ResumeLayout(False)
        Me.xPanel_Search.ResumeLayout(False)
        Me.inner_OpenTill.ResumeLayout(False)
        Me.xPanel_OpenTill.ResumeLayout(False)
        Me.inner_PrinterLogs.ResumeLayout(False)
        Me.xPanel_PrinterLogs.ResumeLayout(False)
        Me.xPanel_Login.ResumeLayout(False)
        Me.xPanel_Split.ResumeLayout(False)
        Me.xPanel_extendTrial.ResumeLayout(False)
        Me.xPanel_Times.ResumeLayout(False)
        Me.xPanel_Trial.ResumeLayout(False)
        Me.xPanel_Tap.ResumeLayout(False)
        Me.inner_Customize.ResumeLayout(False)
        Me.xPanel_Customize.ResumeLayout(False)
        Me.inner_Popup.ResumeLayout(False)
        Me.xPanel_popup.ResumeLayout(False)
        Me.xPanel_Change.ResumeLayout(False)
        Me.inner_InviteSMS.ResumeLayout(False)
        Me.xPanel_InviteSMS.ResumeLayout(False)
        Me.inner_AddCustomer.ResumeLayout(False)
        Me.xPanel_AddCustomer.ResumeLayout(False)
        Me.inner_PayiTakeOut.ResumeLayout(False)
        Me.xPanel_PayiTakeOut.ResumeLayout(False)
        Me.inner_Separators.ResumeLayout(False)
        Me.xPanel_Separators.ResumeLayout(False)
        Me.inner_SMSPro.ResumeLayout(False)
        Me.xPanel_SMSPro.ResumeLayout(False)
        Me.inner_OnlineLogs.ResumeLayout(False)
        Me.xPanel_OnlineLogs.ResumeLayout(False)
        Me.inner_SelectUsual.ResumeLayout(False)
        Me.xPanel_SelectUsual.ResumeLayout(False)
        Me.inner_DiscoutNote.ResumeLayout(False)
        Me.xPanel_DiscoutNote.ResumeLayout(False)
        Me.inner_Usuals.ResumeLayout(False)
        Me.xPanel_Usuals.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1_CustomPizza.ResumeLayout(False)
        Me.inner_Pizza.ResumeLayout(False)
        Me.xPanel_Pizza.ResumeLayout(False)
        Me.inner_Information.ResumeLayout(False)
        Me.xPanel_Information.ResumeLayout(False)
        Me.inner_PayTakeaway.ResumeLayout(False)
        Me.xPanel_PayTakeaway.ResumeLayout(False)
        Me.inner_Discount.ResumeLayout(False)
        Me.xPanel_Discount.ResumeLayout(False)
        Me.inner_BarcodeSearch.ResumeLayout(False)
        Me.xPanel_BarcodeSearch.ResumeLayout(False)
        Me.inner_PrinterPreview.ResumeLayout(False)
        Me.xPanel_PrinterPreview.ResumeLayout(False)
        Me.inner_Misc.ResumeLayout(False)
        Me.xPanel_Misc.ResumeLayout(False)
        Me.inner_Append.ResumeLayout(False)
        Me.xPanel_Append.ResumeLayout(False)
        Me.inner_Customer.ResumeLayout(False)
        Me.xPanel_Customer.ResumeLayout(False)
        Me.inner_Delivery.ResumeLayout(False)
        Me.xPanel_Delivery.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
