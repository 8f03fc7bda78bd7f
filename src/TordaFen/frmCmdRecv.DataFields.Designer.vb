Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label38 As Label
    Friend WithEvents grpData As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txMemo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbJudeg As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnClearData As Button
    Friend WithEvents btnClearMask As Button
    Friend WithEvents grdPJ As DataGridView
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents lbl30 As Label
    Friend WithEvents txAscii30 As TextBox
    Friend WithEvents lbl29 As Label
    Friend WithEvents txAscii29 As TextBox
    Friend WithEvents lbl28 As Label
    Friend WithEvents txAscii28 As TextBox
    Friend WithEvents lbl27 As Label
    Friend WithEvents txAscii27 As TextBox
    Friend WithEvents lbl26 As Label
    Friend WithEvents txAscii26 As TextBox
    Friend WithEvents lbl25 As Label
    Friend WithEvents txAscii25 As TextBox
    Friend WithEvents lbl24 As Label
    Friend WithEvents txAscii24 As TextBox
    Friend WithEvents lbl23 As Label
    Friend WithEvents txAscii23 As TextBox
    Friend WithEvents lbl22 As Label
    Friend WithEvents txAscii22 As TextBox
    Friend WithEvents lbl21 As Label
    Friend WithEvents txAscii21 As TextBox
    Friend WithEvents lbl20 As Label
    Friend WithEvents txAscii20 As TextBox
    Friend WithEvents lbl19 As Label
    Friend WithEvents txAscii19 As TextBox
    Friend WithEvents lbl18 As Label
    Friend WithEvents txAscii18 As TextBox
    Friend WithEvents lbl17 As Label
    Friend WithEvents txAscii17 As TextBox
    Friend WithEvents lbl16 As Label
    Friend WithEvents txAscii16 As TextBox
    Friend WithEvents lbl15 As Label
End Class
End Namespace
