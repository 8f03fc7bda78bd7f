Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents GroupBox75 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor3 As System.Windows.Forms.Button
    Friend WithEvents picWipColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents GroupBox76 As System.Windows.Forms.GroupBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount3 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone3 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways3 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnHDCP4 As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents GroupBox77 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor4 As System.Windows.Forms.Button
    Friend WithEvents picWipColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents GroupBox78 As System.Windows.Forms.GroupBox
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount4 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone4 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
End Class
End Namespace
