Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents txAscii28 As System.Windows.Forms.TextBox
    Friend WithEvents lbl27 As System.Windows.Forms.Label
    Friend WithEvents txAscii27 As System.Windows.Forms.TextBox
    Friend WithEvents lbl26 As System.Windows.Forms.Label
    Friend WithEvents txAscii26 As System.Windows.Forms.TextBox
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents txAscii25 As System.Windows.Forms.TextBox
    Friend WithEvents lbl24 As System.Windows.Forms.Label
    Friend WithEvents txAscii24 As System.Windows.Forms.TextBox
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    Friend WithEvents txAscii23 As System.Windows.Forms.TextBox
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents txAscii22 As System.Windows.Forms.TextBox
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents txAscii21 As System.Windows.Forms.TextBox
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents txAscii20 As System.Windows.Forms.TextBox
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents txAscii19 As System.Windows.Forms.TextBox
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents txAscii18 As System.Windows.Forms.TextBox
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents txAscii17 As System.Windows.Forms.TextBox
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents txAscii16 As System.Windows.Forms.TextBox
    Friend WithEvents lbl15 As System.Windows.Forms.Label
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
End Class
End Namespace
