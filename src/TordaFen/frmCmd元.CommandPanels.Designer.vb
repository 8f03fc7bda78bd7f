Namespace TordaFen
    Partial Class frmCmd元
        Inherits System.Windows.Forms.Form

        Friend WithEvents Label2 As Label
        Friend WithEvents lblMemoComment As Label
        Friend WithEvents Label1 As Label
        Friend WithEvents txMemo As TextBox
        Friend WithEvents pnlCommand As Panel
        Friend WithEvents lblNext As Label
        Friend WithEvents lblRetryCount As Label
        Friend WithEvents lblTimeOut As Label
        Friend WithEvents pnlCC As Panel
        Friend WithEvents cmbCC1 As ComboBox
        Friend WithEvents lblCC1CH1 As Label
        Friend WithEvents lblPalse9 As Label
        Friend WithEvents lblCC3CH3 As Label
        Friend WithEvents lblPalse8 As Label
        Friend WithEvents lblCC3CH2 As Label
        Friend WithEvents lblPalse7 As Label
        Friend WithEvents lblCC3CH1 As Label
        Friend WithEvents lblPalse6 As Label
        Friend WithEvents lblCC2CH3 As Label
        Friend WithEvents lblPalse5 As Label
        Friend WithEvents lblCC2CH2 As Label
        Friend WithEvents lblPalse4 As Label
        Friend WithEvents lblCC2CH1 As Label
        Friend WithEvents lblPalse3 As Label
        Friend WithEvents lblCC1CH3 As Label
        Friend WithEvents lblPalse2 As Label
        Friend WithEvents lblCC1CH2 As Label
        Friend WithEvents lblPalse1 As Label
        Friend WithEvents cmbCC9 As ComboBox
        Friend WithEvents cmbCC8 As ComboBox
        Friend WithEvents cmbCC7 As ComboBox
        Friend WithEvents cmbCC6 As ComboBox
        Friend WithEvents cmbCC5 As ComboBox
        Friend WithEvents cmbCC4 As ComboBox
        Friend WithEvents cmbCC3 As ComboBox
        Friend WithEvents cmbCC2 As ComboBox
        Friend WithEvents pnlRecv As Panel
        Friend WithEvents btnRecvCmd As Button
        Friend WithEvents lblCmd As Label
        Friend WithEvents grdRecvCmd As DataGridView
        Friend WithEvents cmbNext As ComboBox
        Friend WithEvents grpData As GroupBox
        Friend WithEvents btnClear As Button
        Friend WithEvents Label5 As Label
        Friend WithEvents Label40 As Label
        Friend WithEvents Label39 As Label
        Friend WithEvents lbl30 As Label
        Friend WithEvents txAscii30 As TextBox
        Friend WithEvents lbl29 As Label
        Friend WithEvents txAscii29 As TextBox
    End Class
End Namespace
