Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label263 As Label
    Friend WithEvents Label264 As Label
    Friend WithEvents numContBlue5 As NumericUpDown
    Friend WithEvents numContGreen5 As NumericUpDown
    Friend WithEvents numHue5 As NumericUpDown
    Friend WithEvents Label265 As Label
    Friend WithEvents numContRed5 As NumericUpDown
    Friend WithEvents Label266 As Label
    Friend WithEvents Label267 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents cmbSyncOff6 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents btnTiming6 As Button
    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents cmbKind6 As ComboBox
    Friend WithEvents Label285 As Label
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents btn6 As Button
    Friend WithEvents Label286 As Label
    Friend WithEvents Label287 As Label
    Friend WithEvents Label288 As Label
    Friend WithEvents Label289 As Label
    Friend WithEvents Label290 As Label
    Friend WithEvents Label291 As Label
    Friend WithEvents Label294 As Label
    Friend WithEvents numBright6 As NumericUpDown
    Friend WithEvents numSetup6 As NumericUpDown
    Friend WithEvents Label298 As Label
    Friend WithEvents numSat6 As NumericUpDown
    Friend WithEvents Label299 As Label
    Friend WithEvents Label300 As Label
    Friend WithEvents Label301 As Label
    Friend WithEvents Label302 As Label
    Friend WithEvents numContBlue6 As NumericUpDown
    Friend WithEvents numContGreen6 As NumericUpDown
    Friend WithEvents numHue6 As NumericUpDown
    Friend WithEvents Label303 As Label
    Friend WithEvents numContRed6 As NumericUpDown
    Friend WithEvents Label304 As Label
    Friend WithEvents Label305 As Label
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents cmbSyncOff7 As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents btnTiming7 As Button
End Class
End Namespace
