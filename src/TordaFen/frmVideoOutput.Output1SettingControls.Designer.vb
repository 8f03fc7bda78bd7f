Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbResolution1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbMonitorAspect1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCPOutputMode1 As System.Windows.Forms.Label
    Friend WithEvents cmbHDCPOutputMode1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSyncOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSyncOutput1 As System.Windows.Forms.Label
    Friend WithEvents lblHDCP1 As System.Windows.Forms.Label
    Friend WithEvents grpHDCP1 As System.Windows.Forms.GroupBox
    Friend WithEvents optRetryCount1 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone1 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways1 As System.Windows.Forms.RadioButton
    Friend WithEvents numHDCPRetryCount1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWipColor1 As System.Windows.Forms.Button
    Friend WithEvents picWipColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTestPattern1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCECConnect1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCECConnect1 As System.Windows.Forms.Label
    Friend WithEvents lblWipColor1 As System.Windows.Forms.Label
    Friend WithEvents lblResolution1 As System.Windows.Forms.Label
    Friend WithEvents lblSwitchingSpeedx1 As System.Windows.Forms.Label
    Friend WithEvents numSwitchingSpeed1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSwitchingSpeed1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lblBackColor As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackColor1 As System.Windows.Forms.Button
    Friend WithEvents picBackColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents lblVideoOutput1 As System.Windows.Forms.Label
    Friend WithEvents cmbVideoOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoSwitching1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblVideoSwitching1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents tabOutputTiming1 As System.Windows.Forms.TabControl
    Friend WithEvents TabTimingOut1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom1 As System.Windows.Forms.NumericUpDown

End Class
End Namespace
