Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numConB3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabEffectOut4 As System.Windows.Forms.TabPage
    Friend WithEvents btnEffect4 As System.Windows.Forms.Button
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents numBri4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConG4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents numConR4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConB4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnHDCP2 As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer2 As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor2 As System.Windows.Forms.Label
    Friend WithEvents lblCECConnect2 As System.Windows.Forms.Label
    Friend WithEvents lblVideoSwitching2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor2 As System.Windows.Forms.Button
    Friend WithEvents picWipColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode2 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVideoOutput2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount2 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone2 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP2 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeed2 As System.Windows.Forms.Label
    Friend WithEvents lblHDCPOutputMode2 As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeepColorOutput2 As System.Windows.Forms.Label
    Friend WithEvents lblSyncOutput2 As System.Windows.Forms.Label
End Class
End Namespace
