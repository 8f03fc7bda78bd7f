Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents btnAscii7 As System.Windows.Forms.Button
    Friend WithEvents btnAscii6 As System.Windows.Forms.Button
    Friend WithEvents btnAscii5 As System.Windows.Forms.Button
    Friend WithEvents btnAscii4 As System.Windows.Forms.Button
    Friend WithEvents btnAscii3 As System.Windows.Forms.Button
    Friend WithEvents btnAscii2 As System.Windows.Forms.Button
    Friend WithEvents btnAscii1 As System.Windows.Forms.Button
	Friend WithEvents lblAscii30 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii29 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii28 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii27 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii26 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii25 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii24 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii23 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii22 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii21 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii20 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii19 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii18 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii17 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii16 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii15 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii14 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii13 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii12 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii11 As System.Windows.Forms.TextBox
	Friend WithEvents lblAscii10 As System.Windows.Forms.TextBox
#End Region 
End Class
End Namespace
