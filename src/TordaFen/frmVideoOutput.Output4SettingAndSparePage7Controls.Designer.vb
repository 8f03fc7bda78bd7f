Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnWipColor4 As System.Windows.Forms.Button
    Friend WithEvents picWipColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOutputMode4 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVideoOutput4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox78 As System.Windows.Forms.GroupBox
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount4 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone4 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCP4 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeed4 As System.Windows.Forms.Label
    Friend WithEvents lblHDCPOutputMode4 As System.Windows.Forms.Label
    Friend WithEvents cmbSyncOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeepColorOutput4 As System.Windows.Forms.Label
    Friend WithEvents lblSyncOutput4 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSwitchingSpeedx2 As System.Windows.Forms.Label
    Friend WithEvents lblSwitchingSpeedx3 As System.Windows.Forms.Label
    Friend WithEvents lblSwitchingSpeedx4 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector1 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector2 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector3 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputConnector4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector4 As System.Windows.Forms.Label
    Friend WithEvents cmbFrameLock As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrameLock As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents GroupBox81 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
