Partial Class frmFloorMap
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbl106 As System.Windows.Forms.Button
    Friend WithEvents tbl126 As System.Windows.Forms.Button
    Friend WithEvents tbl116 As System.Windows.Forms.Button
    Friend WithEvents tbl105 As System.Windows.Forms.Button
    Friend WithEvents tbl131 As System.Windows.Forms.Button
    Friend WithEvents tbl148 As System.Windows.Forms.Button
    Friend WithEvents tbl127 As System.Windows.Forms.Button
    Friend WithEvents tbl104 As System.Windows.Forms.Button
    Friend WithEvents tbl112 As System.Windows.Forms.Button
    Friend WithEvents tbl142 As System.Windows.Forms.Button
    Friend WithEvents tbl137 As System.Windows.Forms.Button
    Friend WithEvents tbl128 As System.Windows.Forms.Button
    Friend WithEvents tbl103 As System.Windows.Forms.Button
    Friend WithEvents tbl115 As System.Windows.Forms.Button
    Friend WithEvents tbl138 As System.Windows.Forms.Button
    Friend WithEvents tbl149 As System.Windows.Forms.Button
    Friend WithEvents tbl129 As System.Windows.Forms.Button
    Friend WithEvents tbl102 As System.Windows.Forms.Button
    Friend WithEvents tbl139 As System.Windows.Forms.Button
    Friend WithEvents tbl113 As System.Windows.Forms.Button
    Friend WithEvents tbl141 As System.Windows.Forms.Button
    Friend WithEvents tbl101 As System.Windows.Forms.Button
End Class
