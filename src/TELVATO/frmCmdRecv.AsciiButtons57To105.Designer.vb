Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents btnAscii80 As System.Windows.Forms.Button
    Friend WithEvents btnAscii79 As System.Windows.Forms.Button
    Friend WithEvents btnAscii78 As System.Windows.Forms.Button
    Friend WithEvents btnAscii77 As System.Windows.Forms.Button
    Friend WithEvents btnAscii76 As System.Windows.Forms.Button
    Friend WithEvents btnAscii75 As System.Windows.Forms.Button
    Friend WithEvents btnAscii74 As System.Windows.Forms.Button
    Friend WithEvents btnAscii73 As System.Windows.Forms.Button
    Friend WithEvents btnAscii72 As System.Windows.Forms.Button
    Friend WithEvents btnAscii71 As System.Windows.Forms.Button
    Friend WithEvents btnAscii70 As System.Windows.Forms.Button
    Friend WithEvents btnAscii69 As System.Windows.Forms.Button
    Friend WithEvents btnAscii68 As System.Windows.Forms.Button
    Friend WithEvents btnAscii67 As System.Windows.Forms.Button
    Friend WithEvents btnAscii66 As System.Windows.Forms.Button
    Friend WithEvents btnAscii65 As System.Windows.Forms.Button
    Friend WithEvents btnAscii64 As System.Windows.Forms.Button
    Friend WithEvents btnAscii63 As System.Windows.Forms.Button
    Friend WithEvents btnAscii62 As System.Windows.Forms.Button
    Friend WithEvents btnAscii61 As System.Windows.Forms.Button
    Friend WithEvents btnAscii60 As System.Windows.Forms.Button
    Friend WithEvents btnAscii59 As System.Windows.Forms.Button
    Friend WithEvents btnAscii58 As System.Windows.Forms.Button
    Friend WithEvents btnAscii57 As System.Windows.Forms.Button
End Class
End Namespace
