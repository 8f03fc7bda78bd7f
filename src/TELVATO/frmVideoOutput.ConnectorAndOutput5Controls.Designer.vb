Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label281 As System.Windows.Forms.Label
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
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents GroupBox82 As System.Windows.Forms.GroupBox
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector5 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP5 As System.Windows.Forms.Button
    Friend WithEvents cmbCECConnect5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label359 As System.Windows.Forms.Label
    Friend WithEvents Label361 As System.Windows.Forms.Label
    Friend WithEvents GroupBox90 As System.Windows.Forms.GroupBox
    Friend WithEvents Label363 As System.Windows.Forms.Label
    Friend WithEvents numHDCPRetryCount5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optRetryCount5 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryNone5 As System.Windows.Forms.RadioButton
    Friend WithEvents optRetryAlways5 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbHDCPOutputMode5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label365 As System.Windows.Forms.Label
    Friend WithEvents cmbOutputMode5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label367 As System.Windows.Forms.Label
    Friend WithEvents Label368 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColorOutput5 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cmbOutputConnector6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputConnector6 As System.Windows.Forms.Label
    Friend WithEvents btnHDCP6 As System.Windows.Forms.Button

End Class
End Namespace
