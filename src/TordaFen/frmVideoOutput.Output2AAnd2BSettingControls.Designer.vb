Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox87 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor2A As System.Windows.Forms.Button
    Friend WithEvents picWipColor2A As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode2A As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed2A As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVideoOutput2A As System.Windows.Forms.Label
    Friend WithEvents GroupBox89 As System.Windows.Forms.GroupBox
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount2A As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount2A As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone2A As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways2A As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode2A As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput2A As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP2A As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode2A As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeed2A As System.Windows.Forms.Label
    Friend WithEvents lblHDCPOutputMode2A As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput2A As System.Windows.Forms.ComboBox
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents lblSyncOutput2A As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput2A As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector2B As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector2B As System.Windows.Forms.Label
    Friend WithEvents btnHDCP2B As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect2B As System.Windows.Forms.ComboBox
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents lblEqualizer2B As System.Windows.Forms.Label
    Friend WithEvents GroupBox91 As System.Windows.Forms.GroupBox
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount2B As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount2B As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone2B As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways2B As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode2B As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputMode2B As System.Windows.Forms.ComboBox
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput2B As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP2B As System.Windows.Forms.Label
    Friend WithEvents lblHDCP6 As System.Windows.Forms.Label
    Friend WithEvents lblHDCP7 As System.Windows.Forms.Label

End Class
End Namespace
