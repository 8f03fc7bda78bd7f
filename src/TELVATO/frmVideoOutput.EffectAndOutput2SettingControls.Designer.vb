Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

  Friend WithEvents btnEffect3 As System.Windows.Forms.Button
  Friend WithEvents Label238 As System.Windows.Forms.Label
  Friend WithEvents Label239 As System.Windows.Forms.Label
  Friend WithEvents numBri3 As System.Windows.Forms.NumericUpDown
  Friend WithEvents numConG3 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label240 As System.Windows.Forms.Label
  Friend WithEvents Label241 As System.Windows.Forms.Label
  Friend WithEvents Label242 As System.Windows.Forms.Label
  Friend WithEvents numConR3 As System.Windows.Forms.NumericUpDown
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
  Friend WithEvents Label248 As System.Windows.Forms.Label
  Friend WithEvents cmbCECConnect2 As System.Windows.Forms.ComboBox
  Friend WithEvents cmbVideoSwitching2 As System.Windows.Forms.ComboBox
  Friend WithEvents Label249 As System.Windows.Forms.Label
  Friend WithEvents Label250 As System.Windows.Forms.Label
  Friend WithEvents Label251 As System.Windows.Forms.Label
  Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
  Friend WithEvents btnWipColor2 As System.Windows.Forms.Button
  Friend WithEvents picWipColor2 As System.Windows.Forms.PictureBox
  Friend WithEvents Label252 As System.Windows.Forms.Label
  Friend WithEvents numSwitchingSpeed2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label253 As System.Windows.Forms.Label
  Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
  Friend WithEvents Label254 As System.Windows.Forms.Label
  Friend WithEvents numHDCPRetryCount2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents optRetryCount2 As System.Windows.Forms.RadioButton
  Friend WithEvents optRetryNone2 As System.Windows.Forms.RadioButton
  Friend WithEvents optRetryAlways2 As System.Windows.Forms.RadioButton
  Friend WithEvents cmbHDCPOutputMode2 As System.Windows.Forms.ComboBox
  Friend WithEvents cmbVideoOutput2 As System.Windows.Forms.ComboBox
  Friend WithEvents Label256 As System.Windows.Forms.Label
  Friend WithEvents cmbOutputMode2 As System.Windows.Forms.ComboBox
  Friend WithEvents Label257 As System.Windows.Forms.Label
  Friend WithEvents Label258 As System.Windows.Forms.Label
  Friend WithEvents cmbSyncOutput2 As System.Windows.Forms.ComboBox
  Friend WithEvents Label259 As System.Windows.Forms.Label
  Friend WithEvents Label260 As System.Windows.Forms.Label
  Friend WithEvents cmbDeepColorOutput2 As System.Windows.Forms.ComboBox
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents btnHDCP3 As System.Windows.Forms.Button
  Friend WithEvents cmbEqualizer3 As System.Windows.Forms.ComboBox
  Friend WithEvents Label261 As System.Windows.Forms.Label
  Friend WithEvents cmbCECConnect3 As System.Windows.Forms.ComboBox
  Friend WithEvents cmbVideoSwitching3 As System.Windows.Forms.ComboBox
End Class
End Namespace
