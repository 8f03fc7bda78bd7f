Namespace TordaFen
Partial Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblCEC4 As Label
    Friend WithEvents cmbCEC4 As ComboBox
    Friend WithEvents grpOut3 As Panel
    Friend WithEvents lblCEC3 As Label
    Friend WithEvents cmbCEC3 As ComboBox
    Friend WithEvents grpOut2 As Panel
    Friend WithEvents lblCEC2 As Label
    Friend WithEvents cmbCEC2 As ComboBox
    Friend WithEvents grpOut1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblAscii31 As TextBox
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
    Friend WithEvents lblAscii16 As TextBox
    Friend WithEvents lblAscii15 As TextBox
    Friend WithEvents lblAscii14 As TextBox
    Friend WithEvents lblAscii13 As TextBox
    Friend WithEvents lblAscii12 As TextBox
    Friend WithEvents lblAscii11 As TextBox
    Friend WithEvents lblAscii10 As TextBox
    Friend WithEvents lblAscii9 As TextBox
End Class
End Namespace
