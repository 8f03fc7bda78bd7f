Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label305 As Label
    Friend WithEvents GroupBox82 As GroupBox
    Friend WithEvents Label306 As Label
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents Label307 As Label
    Friend WithEvents ComboBox21 As ComboBox
    Friend WithEvents Label308 As Label
    Friend WithEvents ComboBox22 As ComboBox
    Friend WithEvents Label309 As Label
    Friend WithEvents Label310 As Label
    Friend WithEvents ComboBox23 As ComboBox
    Friend WithEvents Label311 As Label
    Friend WithEvents Label312 As Label
    Friend WithEvents ComboBox24 As ComboBox
    Friend WithEvents TabPage18 As TabPage
    Friend WithEvents cmbOutputConnector5 As ComboBox
    Friend WithEvents lblOutputConnector5 As Label
    Friend WithEvents btnHDCP5 As Button
    Friend WithEvents cmbCECConnect5 As ComboBox
    Friend WithEvents lblCECConnect5 As Label
    Friend WithEvents lblOutputMode5 As Label
    Friend WithEvents GroupBox90 As GroupBox
    Friend WithEvents Label363 As Label
    Friend WithEvents numHDCPRetryCount5 As NumericUpDown
    Friend WithEvents optRetryCount5 As RadioButton
    Friend WithEvents optRetryNone5 As RadioButton
    Friend WithEvents optRetryAlways5 As RadioButton
    Friend WithEvents cmbHDCPOutputMode5 As ComboBox
    Friend WithEvents lblHDCP5 As Label
    Friend WithEvents cmbOutputMode5 As ComboBox
    Friend WithEvents lblHDCPOutputMode5 As Label
    Friend WithEvents lblDeepColorOutput5 As Label
    Friend WithEvents cmbDeepColorOutput5 As ComboBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents cmbOutputConnector6 As ComboBox
    Friend WithEvents lblOutputConnector6 As Label
    Friend WithEvents btnHDCP6 As Button
    Friend WithEvents cmbCECConnect6 As ComboBox
    Friend WithEvents lblCECConnect6 As Label
    Friend WithEvents lblOutputMode6 As Label
    Friend WithEvents GroupBox80 As GroupBox
    Friend WithEvents Label294 As Label
    Friend WithEvents numHDCPRetryCount6 As NumericUpDown
    Friend WithEvents optRetryCount6 As RadioButton
    Friend WithEvents optRetryNone6 As RadioButton
    Friend WithEvents optRetryAlways6 As RadioButton
End Class
End Namespace
