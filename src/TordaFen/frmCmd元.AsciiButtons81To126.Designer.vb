Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAscii126 As System.Windows.Forms.Button
    Friend WithEvents btnAscii125 As System.Windows.Forms.Button
    Friend WithEvents btnAscii124 As System.Windows.Forms.Button
    Friend WithEvents btnAscii123 As System.Windows.Forms.Button
    Friend WithEvents btnAscii122 As System.Windows.Forms.Button
    Friend WithEvents btnAscii121 As System.Windows.Forms.Button
    Friend WithEvents btnAscii120 As System.Windows.Forms.Button
    Friend WithEvents btnAscii119 As System.Windows.Forms.Button
    Friend WithEvents btnAscii118 As System.Windows.Forms.Button
    Friend WithEvents btnAscii117 As System.Windows.Forms.Button
    Friend WithEvents btnAscii116 As System.Windows.Forms.Button
    Friend WithEvents btnAscii115 As System.Windows.Forms.Button
    Friend WithEvents btnAscii114 As System.Windows.Forms.Button
    Friend WithEvents btnAscii113 As System.Windows.Forms.Button
    Friend WithEvents btnAscii112 As System.Windows.Forms.Button
    Friend WithEvents btnAscii111 As System.Windows.Forms.Button
    Friend WithEvents btnAscii110 As System.Windows.Forms.Button
    Friend WithEvents btnAscii109 As System.Windows.Forms.Button
    Friend WithEvents btnAscii108 As System.Windows.Forms.Button
    Friend WithEvents btnAscii107 As System.Windows.Forms.Button
    Friend WithEvents btnAscii106 As System.Windows.Forms.Button
    Friend WithEvents btnAscii105 As System.Windows.Forms.Button
    Friend WithEvents btnAscii104 As System.Windows.Forms.Button
    Friend WithEvents btnAscii103 As System.Windows.Forms.Button
    Friend WithEvents btnAscii102 As System.Windows.Forms.Button
    Friend WithEvents btnAscii101 As System.Windows.Forms.Button
    Friend WithEvents btnAscii100 As System.Windows.Forms.Button
    Friend WithEvents btnAscii99 As System.Windows.Forms.Button
    Friend WithEvents btnAscii98 As System.Windows.Forms.Button
    Friend WithEvents btnAscii97 As System.Windows.Forms.Button
    Friend WithEvents btnAscii96 As System.Windows.Forms.Button
    Friend WithEvents btnAscii95 As System.Windows.Forms.Button
    Friend WithEvents btnAscii94 As System.Windows.Forms.Button
    Friend WithEvents btnAscii93 As System.Windows.Forms.Button
    Friend WithEvents btnAscii92 As System.Windows.Forms.Button
    Friend WithEvents btnAscii91 As System.Windows.Forms.Button
    Friend WithEvents btnAscii90 As System.Windows.Forms.Button
    Friend WithEvents btnAscii89 As System.Windows.Forms.Button
    Friend WithEvents btnAscii88 As System.Windows.Forms.Button
    Friend WithEvents btnAscii87 As System.Windows.Forms.Button
    Friend WithEvents btnAscii86 As System.Windows.Forms.Button
    Friend WithEvents btnAscii85 As System.Windows.Forms.Button
    Friend WithEvents btnAscii84 As System.Windows.Forms.Button
    Friend WithEvents btnAscii83 As System.Windows.Forms.Button
    Friend WithEvents btnAscii82 As System.Windows.Forms.Button
    Friend WithEvents btnAscii81 As System.Windows.Forms.Button
End Class
End Namespace
