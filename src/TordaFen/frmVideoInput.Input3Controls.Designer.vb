Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As Label
    Friend WithEvents grpDisplay As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label37 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents numBright3 As NumericUpDown
    Friend WithEvents NumSetup3 As NumericUpDown
    Friend WithEvents Label46 As Label
    Friend WithEvents NumSat3 As NumericUpDown
    Friend WithEvents Label45 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents NumContBlue3 As NumericUpDown
    Friend WithEvents NumContGreen3 As NumericUpDown
    Friend WithEvents NumHue3 As NumericUpDown
    Friend WithEvents Label38 As Label
    Friend WithEvents NumContRed3 As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents cmbSyncOff4 As ComboBox
    Friend WithEvents lblInputOffCheck4 As Label
    Friend WithEvents btnTiming4 As Button
    Friend WithEvents grpDegital4 As GroupBox
    Friend WithEvents cmbEqu4 As ComboBox
    Friend WithEvents cmbHDCP4 As ComboBox
    Friend WithEvents Label206 As Label
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents optOff4 As RadioButton
    Friend WithEvents optOn4 As RadioButton
    Friend WithEvents Label207 As Label
    Friend WithEvents numCount4 As NumericUpDown
    Friend WithEvents Label208 As Label
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents btn4 As Button
    Friend WithEvents Label210 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents Label218 As Label
End Class
End Namespace
