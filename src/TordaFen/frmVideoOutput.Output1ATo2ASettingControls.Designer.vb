Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbHDCPOutputMode1A As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbVideoOutput1A As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP1A As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode1A As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeed1A As System.Windows.Forms.Label
    Friend WithEvents lblHDCPOutputMode1A As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput1A As System.Windows.Forms.ComboBox
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents lblSyncOutput1A As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput1A As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector1B As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector1B As System.Windows.Forms.Label
    Friend WithEvents btnHDCP1B As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect1B As System.Windows.Forms.ComboBox
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents lblEqualizer1B As System.Windows.Forms.Label
    Friend WithEvents GroupBox85 As System.Windows.Forms.GroupBox
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount1B As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount1B As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone1B As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways1B As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode1B As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP1B As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode1B As System.Windows.Forms.ComboBox
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput1B As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector2A As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector2A As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP2A As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer2A As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer2A As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect2A As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching2A As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor2A As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents lblVideoSwitching2A As System.Windows.Forms.Label
End Class
End Namespace
