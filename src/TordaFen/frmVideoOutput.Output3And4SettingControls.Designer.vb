Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbDeepColorOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnHDCP3 As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer3 As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor3 As System.Windows.Forms.Label
    Friend WithEvents lblCECConnect3 As System.Windows.Forms.Label
    Friend WithEvents lblVideoSwitching3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox75 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor3 As System.Windows.Forms.Button
    Friend WithEvents picWipColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode3 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVideoOutput3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox76 As System.Windows.Forms.GroupBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount3 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone3 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways3 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP3 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeed3 As System.Windows.Forms.Label
    Friend WithEvents lblHDCPOutputMode3 As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeepColorOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblSyncOutput3 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnHDCP4 As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer4 As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor4 As System.Windows.Forms.Label
    Friend WithEvents lblCECConnect4 As System.Windows.Forms.Label
    Friend WithEvents lblVideoSwitching4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox77 As System.Windows.Forms.GroupBox
End Class
End Namespace
