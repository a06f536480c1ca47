Partial Class frmFloorMap
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbl32 As System.Windows.Forms.Button
    Friend WithEvents tbl22 As System.Windows.Forms.Button
    Friend WithEvents tbl31 As System.Windows.Forms.Button
    Friend WithEvents tbl23 As System.Windows.Forms.Button
    Friend WithEvents tbl24 As System.Windows.Forms.Button
    Friend WithEvents tbl25 As System.Windows.Forms.Button
    Friend WithEvents tbl26 As System.Windows.Forms.Button
    Friend WithEvents tbl27 As System.Windows.Forms.Button
    Friend WithEvents tbl28 As System.Windows.Forms.Button
    Friend WithEvents tbl29 As System.Windows.Forms.Button
    Friend WithEvents tbl30 As System.Windows.Forms.Button
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents lnkSaveAs As LinkLabel
    Friend WithEvents Label2 As Label
    Friend WithEvents cboMaps As ComboBox
    Friend WithEvents lnkDeleteMap As LinkLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btn5 As Button
    Friend WithEvents tbl121 As System.Windows.Forms.Button
    Friend WithEvents tbl145 As System.Windows.Forms.Button
    Friend WithEvents tbl120 As System.Windows.Forms.Button
End Class
