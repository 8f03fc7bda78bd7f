Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAscii21 As Button
    Friend WithEvents btnAscii20 As Button
    Friend WithEvents btnAscii19 As Button
    Friend WithEvents btnAscii18 As Button
    Friend WithEvents btnAscii17 As Button
    Friend WithEvents btnAscii16 As Button
    Friend WithEvents btnAscii15 As Button
    Friend WithEvents btnAscii14 As Button
    Friend WithEvents btnAscii13 As Button
    Friend WithEvents btnAscii12 As Button
    Friend WithEvents btnAscii11 As Button
    Friend WithEvents btnAscii10 As Button
    Friend WithEvents btnAscii9 As Button
    Friend WithEvents btnAscii8 As Button
    Friend WithEvents btnAscii7 As Button
    Friend WithEvents btnAscii6 As Button
    Friend WithEvents btnAscii5 As Button
    Friend WithEvents btnAscii4 As Button
    Friend WithEvents btnAscii3 As Button
    Friend WithEvents btnAscii2 As Button
    Friend WithEvents btnAscii1 As Button
    Friend WithEvents lblAscii30 As TextBox
    Friend WithEvents lblAscii29 As TextBox
    Friend WithEvents lblAscii28 As TextBox
    Friend WithEvents lblAscii27 As TextBox
    Friend WithEvents lblAscii26 As TextBox
    Friend WithEvents lblAscii25 As TextBox
    Friend WithEvents lblAscii24 As TextBox
    Friend WithEvents lblAscii23 As TextBox
    Friend WithEvents lblAscii22 As TextBox
    Friend WithEvents lblAscii21 As TextBox
    Friend WithEvents lblAscii20 As TextBox
    Friend WithEvents lblAscii19 As TextBox
    Friend WithEvents lblAscii18 As TextBox
    Friend WithEvents lblAscii17 As TextBox
End Class
End Namespace
