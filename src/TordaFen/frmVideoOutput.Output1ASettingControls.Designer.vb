Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbDeepColorOutput8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox36 As System.Windows.Forms.ComboBox
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents GroupBox83 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents GroupBox84 As System.Windows.Forms.GroupBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents ComboBox38 As System.Windows.Forms.ComboBox
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents ComboBox41 As System.Windows.Forms.ComboBox
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents ComboBox42 As System.Windows.Forms.ComboBox
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents ComboBox43 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector1A As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector1A As System.Windows.Forms.Label
    Friend WithEvents btnHDCP1A As System.Windows.Forms.Button
    Friend WithEvents cmbEqualizer1A As System.Windows.Forms.ComboBox
    Friend WithEvents lblEqualizer1A As System.Windows.Forms.Label
    Friend WithEvents cmbCECConnect1A As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching1A As System.Windows.Forms.ComboBox
    Friend WithEvents lblWipColor1A As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblVideoSwitching1A As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor1A As System.Windows.Forms.Button
    Friend WithEvents picWipColor1A As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode1A As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed1A As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVideoOutput1A As System.Windows.Forms.Label
    Friend WithEvents GroupBox79 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount1A As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount1A As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone1A As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways1A As System.Windows.Forms.RadioButton
End Class
End Namespace
