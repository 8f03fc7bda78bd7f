Namespace TELVATO
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbJudeg As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnClearData As System.Windows.Forms.Button
    Friend WithEvents btnClearMask As System.Windows.Forms.Button
    Friend WithEvents grdPJ As System.Windows.Forms.DataGridView
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl30 As System.Windows.Forms.Label
    Friend WithEvents txAscii30 As System.Windows.Forms.TextBox
    Friend WithEvents lbl29 As System.Windows.Forms.Label
    Friend WithEvents txAscii29 As System.Windows.Forms.TextBox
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

End Class
End Namespace
