Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents grpDegital6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff6 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numCount6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnlDegital7 As System.Windows.Forms.Panel
    Friend WithEvents cmbSyncOff7_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck7 As System.Windows.Forms.Label
    Friend WithEvents grpDegital7 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff7 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numCount7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnlDegital8 As System.Windows.Forms.Panel
    Friend WithEvents cmbSyncOff8_2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck8 As System.Windows.Forms.Label
    Friend WithEvents grpDegital8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff8 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numCount8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents pnlAnalog62 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog72 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog82 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital3 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog7 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog8 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
