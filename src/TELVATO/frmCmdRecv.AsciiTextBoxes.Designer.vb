Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents txAscii15 As System.Windows.Forms.TextBox
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents txAscii14 As System.Windows.Forms.TextBox
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents txAscii13 As System.Windows.Forms.TextBox
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents txAscii12 As System.Windows.Forms.TextBox
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents txAscii11 As System.Windows.Forms.TextBox
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents txAscii10 As System.Windows.Forms.TextBox
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents txAscii9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents txAscii8 As System.Windows.Forms.TextBox
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents txAscii7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents txAscii6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents txAscii5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents txAscii4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents txAscii3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents txAscii2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents txAscii1 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txMask30 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txMask29 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txMask28 As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txMask27 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label

End Class
End Namespace
