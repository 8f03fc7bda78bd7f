Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents cmbKind8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label361 As System.Windows.Forms.Label
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents Label362 As System.Windows.Forms.Label
    Friend WithEvents Label363 As System.Windows.Forms.Label
    Friend WithEvents Label364 As System.Windows.Forms.Label
    Friend WithEvents Label365 As System.Windows.Forms.Label
    Friend WithEvents Label366 As System.Windows.Forms.Label
    Friend WithEvents Label367 As System.Windows.Forms.Label
    Friend WithEvents Label370 As System.Windows.Forms.Label
    Friend WithEvents numBright8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label374 As System.Windows.Forms.Label
    Friend WithEvents numSat8 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
