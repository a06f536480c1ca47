' Declares, as one part of the main form class, fields holding buttons, a check box, a link label
' and two panels. Each field is Friend WithEvents, so code anywhere in the assembly can reach it,
' and methods of the class can bind to its events through Handles clauses.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Each field starts as Nothing. Handles bindings take effect only once a control is assigned,
    ''' and assigning a new control moves them from the old control to the new one. Declaration
    ''' order sets neither screen position nor tab order.
    ''' </summary>
    Friend WithEvents tillExpenseNote_Button22 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button21 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button23 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button7 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button8 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button20 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button24 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button6 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button9 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button19 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button1 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button16 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button31 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button5 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button32 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button10 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button33 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button18 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button34 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button15 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button35 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button4 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button36 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button11 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button37 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button17 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button38 As System.Windows.Forms.Button

    ''' <summary>
    ''' The numbers in these names do not follow declaration order, so a button cannot be found by
    ''' counting down the list.
    ''' </summary>
    Friend WithEvents tillExpenseNote_Button14 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button39 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button3 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button28 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button12 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button27 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button26 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button25 As System.Windows.Forms.Button
    Friend WithEvents tillExpenseNote_Button13 As System.Windows.Forms.Button
    ''' <summary>
    ''' This button lacks the tillExpenseNote_ prefix, so a search by that prefix misses it.
    ''' </summary>
    Friend WithEvents Button43 As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the buttons, a CheckBox holds a Boolean Checked state and raises CheckedChanged when
    ''' that state changes.
    ''' </summary>
    Friend WithEvents chkMaximise As System.Windows.Forms.CheckBox
    Friend WithEvents btn3_Discount As System.Windows.Forms.Button
    Friend WithEvents btnOnlinePayment As System.Windows.Forms.Button
    ''' <summary>
    ''' A LinkLabel raises LinkClicked when its link text is clicked.
    ''' </summary>
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Hiding a panel also hides every control it contains.
    ''' </summary>
    Friend WithEvents panelToHideMainForm As System.Windows.Forms.Panel
    Friend WithEvents panelToHideFloor As System.Windows.Forms.Panel
#End Region

End Class
