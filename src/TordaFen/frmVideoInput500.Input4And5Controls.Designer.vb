Namespace TordaFen
Partial Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumContRed3 As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents cmbSyncOff4 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents btnTiming4 As Button
    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents cmbKind4 As ComboBox
    Friend WithEvents Label285 As Label
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents btn4 As Button
    Friend WithEvents Label286 As Label
    Friend WithEvents Label287 As Label
    Friend WithEvents Label288 As Label
    Friend WithEvents Label289 As Label
    Friend WithEvents Label290 As Label
    Friend WithEvents Label291 As Label
    Friend WithEvents Label294 As Label
    Friend WithEvents numBright4 As NumericUpDown
    Friend WithEvents numSetup4 As NumericUpDown
    Friend WithEvents Label298 As Label
    Friend WithEvents numSat4 As NumericUpDown
    Friend WithEvents Label299 As Label
    Friend WithEvents Label300 As Label
    Friend WithEvents Label301 As Label
    Friend WithEvents Label302 As Label
    Friend WithEvents numContBlue4 As NumericUpDown
    Friend WithEvents numContGreen4 As NumericUpDown
    Friend WithEvents numHue4 As NumericUpDown
    Friend WithEvents Label303 As Label
    Friend WithEvents numContRed4 As NumericUpDown
    Friend WithEvents Label304 As Label
    Friend WithEvents Label305 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents cmbSyncOff5 As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents btnTiming5 As Button
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents cmbKind5 As ComboBox
    Friend WithEvents Label323 As Label
    Friend WithEvents GroupBox47 As GroupBox
    Friend WithEvents btn7 As Button
    Friend WithEvents Label324 As Label
    Friend WithEvents Label325 As Label
    Friend WithEvents Label326 As Label
    Friend WithEvents Label327 As Label
    Friend WithEvents Label328 As Label
    Friend WithEvents Label329 As Label
End Class
End Namespace
