Namespace TELVATO
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSyncOff6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnTiming6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKind6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents numBright6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents numSat6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents numContBlue6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents numContRed6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnTiming7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKind7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents numBright7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents numSat7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents numContBlue7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents numContRed7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnTiming8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox

End Class
End Namespace
