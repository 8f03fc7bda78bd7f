Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbHDCPOutputMode6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputMode6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCPOutputMode6 As System.Windows.Forms.Label
    Friend WithEvents lblDeepColorOutput6 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput6 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector7 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP7 As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCECConnect7 As System.Windows.Forms.Label
    Friend WithEvents lblOutputMode7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox86 As System.Windows.Forms.GroupBox
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount7 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone7 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways7 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputMode7 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCPOutputMode7 As System.Windows.Forms.Label
    Friend WithEvents lblDeepColorOutput7 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput7 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector8 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP8 As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCECConnect8 As System.Windows.Forms.Label
    Friend WithEvents lblOutputMode8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox88 As System.Windows.Forms.GroupBox
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount8 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone8 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways8 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutputMode8 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHDCPOutputMode8 As System.Windows.Forms.Label
    Friend WithEvents lblDeepColorOutput8 As System.Windows.Forms.Label
End Class
End Namespace
