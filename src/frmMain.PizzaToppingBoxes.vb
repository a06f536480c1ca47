Imports JALRATIX.clsMain
Imports JALRATIX.clsProcedures
Imports JALRATIX.modFunctions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Winforms Designer"


    ''' <summary>
    ''' Friend WithEvents lets a Handles clause anywhere in frmMain bind to these boxes. Assigning a
    ''' new CheckBox to the field moves those handlers to the new instance and detaches the old one.
    ''' </summary>
    Friend WithEvents chk_topping_CustomPizza_21 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each field holds Nothing until a CheckBox instance is assigned to it, so reading Checked on
    ''' a box before the form builds its controls throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents chk_topping_CustomPizza_20 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_15 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_10 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The order of these declarations, from 21 down to 1, has no effect at run time; where a box
    ''' appears comes from properties such as its Location, and keyboard order comes from its
    ''' TabIndex.
    ''' </summary>
    Friend WithEvents chk_topping_CustomPizza_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_topping_CustomPizza_2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Because the fields are Friend, any code in the same assembly can read or set these boxes.
    ''' Setting Checked from code raises CheckedChanged just as a click does, so a handler bound by
    ''' a Handles clause also runs then.
    ''' </summary>
    Friend WithEvents chk_topping_CustomPizza_1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TabPage appears only after it is added to a TabControl's TabPages collection, and the
    ''' controls in its own Controls collection are visible only while that page is the selected
    ''' tab.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The extra-option boxes are numbered 1 to 25, apart from the 21 topping boxes. Both sets
    ''' reuse the same suffixes, so a suffix alone identifies a box only together with its prefix.
    ''' </summary>
    Friend WithEvents chk_additional_CustomPizza_25 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A name built from the topping prefix and a suffix from 22 to 25 matches no field. Code that
    ''' finds boxes by name must therefore stop the topping range at 21 and the extra-option range
    ''' at 25.
    ''' </summary>
    Friend WithEvents chk_additional_CustomPizza_24 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_23 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_22 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_21 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_20 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_17 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_15 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_additional_CustomPizza_2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Suffix 1 is the lowest in both sets and no box uses suffix 0, so a zero-based index must be
    ''' raised by one before it is joined to a prefix.
    ''' </summary>
    Friend WithEvents chk_additional_CustomPizza_1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Like TabPage2, this field is Nothing until a page is assigned to it, and that page stays
    ''' hidden until it is added to a TabControl.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
#End Region


End Class
