Partial Class frmFloorMap
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbl134 As System.Windows.Forms.Button
    Friend WithEvents tbl108 As System.Windows.Forms.Button
    Friend WithEvents tbl122 As System.Windows.Forms.Button
    Friend WithEvents tbl109 As System.Windows.Forms.Button
    Friend WithEvents tbl133 As System.Windows.Forms.Button
    Friend WithEvents tbl119 As System.Windows.Forms.Button
    Friend WithEvents tbl146 As System.Windows.Forms.Button
    Friend WithEvents tbl123 As System.Windows.Forms.Button
    Friend WithEvents tbl118 As System.Windows.Forms.Button
    Friend WithEvents tbl144 As System.Windows.Forms.Button
    Friend WithEvents tbl135 As System.Windows.Forms.Button
    Friend WithEvents tbl107 As System.Windows.Forms.Button
    Friend WithEvents tbl124 As System.Windows.Forms.Button
    Friend WithEvents tbl117 As System.Windows.Forms.Button
    Friend WithEvents tbl110 As System.Windows.Forms.Button
    Friend WithEvents tbl132 As System.Windows.Forms.Button
    Friend WithEvents tbl147 As System.Windows.Forms.Button
    Friend WithEvents tbl125 As System.Windows.Forms.Button
    Friend WithEvents tbl111 As System.Windows.Forms.Button
    Friend WithEvents tbl143 As System.Windows.Forms.Button
    Friend WithEvents tbl136 As System.Windows.Forms.Button
End Class
