Namespace TELVATO
Partial Class frmCmd
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMemoComment As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txMemo As System.Windows.Forms.TextBox
    Friend WithEvents pnlCommand As System.Windows.Forms.Panel
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents lblRetryCount As System.Windows.Forms.Label
    Friend WithEvents lblTimeOut As System.Windows.Forms.Label
    Friend WithEvents pnlCC As System.Windows.Forms.Panel
    Friend WithEvents cmbCC1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCC1CH1 As System.Windows.Forms.Label
    Friend WithEvents lblPalse9 As System.Windows.Forms.Label
    Friend WithEvents lblCC3CH3 As System.Windows.Forms.Label
    Friend WithEvents lblPalse8 As System.Windows.Forms.Label
    Friend WithEvents lblCC3CH2 As System.Windows.Forms.Label
    Friend WithEvents lblPalse7 As System.Windows.Forms.Label
    Friend WithEvents lblCC3CH1 As System.Windows.Forms.Label
    Friend WithEvents lblPalse6 As System.Windows.Forms.Label
    Friend WithEvents lblCC2CH3 As System.Windows.Forms.Label
    Friend WithEvents lblPalse5 As System.Windows.Forms.Label
    Friend WithEvents lblCC2CH2 As System.Windows.Forms.Label
    Friend WithEvents lblPalse4 As System.Windows.Forms.Label
    Friend WithEvents lblCC2CH1 As System.Windows.Forms.Label
    Friend WithEvents lblPalse3 As System.Windows.Forms.Label
    Friend WithEvents lblCC1CH3 As System.Windows.Forms.Label
    Friend WithEvents lblPalse2 As System.Windows.Forms.Label
    Friend WithEvents lblCC1CH2 As System.Windows.Forms.Label
    Friend WithEvents lblPalse1 As System.Windows.Forms.Label
    Friend WithEvents cmbCC9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCC2 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlRecv As System.Windows.Forms.Panel
    Friend WithEvents btnRecvCmd As System.Windows.Forms.Button
    Friend WithEvents lblCmd As System.Windows.Forms.Label
    Friend WithEvents grdRecvCmd As System.Windows.Forms.DataGridView
    Friend WithEvents cmbNext As System.Windows.Forms.ComboBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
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
End Class
End Namespace
