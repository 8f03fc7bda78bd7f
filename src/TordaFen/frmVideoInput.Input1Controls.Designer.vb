Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents tabControl As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents cmbSyncOff1 As ComboBox
    Friend WithEvents lblInputOffCheck1 As Label
    Friend WithEvents btnTiming1 As Button
    Friend WithEvents grpDegital1 As GroupBox
    Friend WithEvents cmbEqu1 As ComboBox
    Friend WithEvents cmbHDCP1 As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents optOff1 As RadioButton
    Friend WithEvents optOn1 As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numCount1 As NumericUpDown
    Friend WithEvents Label103 As Label
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents btn1 As Button
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents numBright1 As NumericUpDown
    Friend WithEvents numSetup1 As NumericUpDown
    Friend WithEvents Label117 As Label
    Friend WithEvents numSat1 As NumericUpDown
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents numContBlue1 As NumericUpDown
    Friend WithEvents numContGreen1 As NumericUpDown
    Friend WithEvents numHue1 As NumericUpDown
    Friend WithEvents Label122 As Label
    Friend WithEvents numContRed1 As NumericUpDown
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents cmbSyncOff2 As ComboBox
    Friend WithEvents lblInputOffCheck2 As Label
    Friend WithEvents btnTiming2 As Button
    Friend WithEvents grpDegital2 As GroupBox
    Friend WithEvents cmbEqu2 As ComboBox
End Class
End Namespace
