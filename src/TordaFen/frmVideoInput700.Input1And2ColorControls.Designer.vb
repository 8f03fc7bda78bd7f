Namespace TordaFen
Partial Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label342 As Label
    Friend WithEvents Label343 As Label
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents numSharpness1 As NumericUpDown
    Friend WithEvents Label1 As Label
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
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents numSharpness2 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents btn2 As Button
    Friend WithEvents Label170 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents numBright2 As NumericUpDown
    Friend WithEvents numSetup2 As NumericUpDown
    Friend WithEvents Label182 As Label
    Friend WithEvents numSat2 As NumericUpDown
    Friend WithEvents Label183 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents numContBlue2 As NumericUpDown
    Friend WithEvents numContGreen2 As NumericUpDown
End Class
End Namespace
