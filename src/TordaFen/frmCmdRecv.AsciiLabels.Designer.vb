Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAscii16 As TextBox
    Friend WithEvents lblAscii15 As TextBox
    Friend WithEvents lblAscii14 As TextBox
    Friend WithEvents lblAscii13 As TextBox
    Friend WithEvents lblAscii12 As TextBox
    Friend WithEvents lblAscii11 As TextBox
    Friend WithEvents lblAscii10 As TextBox
    Friend WithEvents lblAscii9 As TextBox
    Friend WithEvents lblAscii8 As TextBox
    Friend WithEvents lblAscii7 As TextBox
    Friend WithEvents lblAscii6 As TextBox
    Friend WithEvents lblAscii5 As TextBox
    Friend WithEvents lblAscii4 As TextBox
    Friend WithEvents lblAscii3 As TextBox
    Friend WithEvents lblAscii2 As TextBox
    Friend WithEvents lblAscii1 As TextBox
    Friend WithEvents lblMask30 As TextBox
    Friend WithEvents lblMask29 As TextBox
    Friend WithEvents lblMask28 As TextBox
    Friend WithEvents lblMask27 As TextBox
    Friend WithEvents lblMask26 As TextBox
    Friend WithEvents lblMask25 As TextBox
    Friend WithEvents lblMask24 As TextBox
    Friend WithEvents lblMask23 As TextBox
    Friend WithEvents lblMask22 As TextBox
    Friend WithEvents lblMask21 As TextBox
    Friend WithEvents lblMask20 As TextBox
    Friend WithEvents lblMask19 As TextBox
End Class
End Namespace
