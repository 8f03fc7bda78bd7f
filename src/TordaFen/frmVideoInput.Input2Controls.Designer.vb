Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbHDCP2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents optOn2 As System.Windows.Forms.RadioButton
    Friend WithEvents optOff2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents numCount2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents numBright2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents numSat2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents numContBlue2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents numContRed2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck3 As System.Windows.Forms.Label
    Friend WithEvents btnTiming3 As System.Windows.Forms.Button
    Friend WithEvents grpDegital3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff3 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numCount3 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
