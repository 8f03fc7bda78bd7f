Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbCECConnect6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents GroupBox80 As System.Windows.Forms.GroupBox
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount6 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone6 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways6 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput6 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector7 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP7 As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents GroupBox86 As System.Windows.Forms.GroupBox
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount7 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone7 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways7 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput7 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector8 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP8 As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents GroupBox88 As System.Windows.Forms.GroupBox
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount8 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone8 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways8 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
End Namespace
