Namespace TordaFen
Partial Class frmVideoInput700
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents pnlDegital5 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog62 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog72 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital2 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital3 As System.Windows.Forms.Panel
    Friend WithEvents pnlDegital4 As System.Windows.Forms.Panel
    Friend WithEvents pnlAnalog7 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAnalog6 As System.Windows.Forms.GroupBox
    Friend WithEvents grp5SignalKind As System.Windows.Forms.GroupBox
    Friend WithEvents cmbKind5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpDigitalSelect As System.Windows.Forms.GroupBox
    Friend WithEvents optDigital As System.Windows.Forms.RadioButton
    Friend WithEvents optAnalog As System.Windows.Forms.RadioButton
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
End Class
End Namespace
