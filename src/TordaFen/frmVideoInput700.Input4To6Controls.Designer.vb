Namespace TordaFen
Partial Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSyncOff4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck4 As System.Windows.Forms.Label
    Friend WithEvents btnTiming4 As System.Windows.Forms.Button
    Friend WithEvents grpDegital4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff4 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents numCount4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck5 As System.Windows.Forms.Label
    Friend WithEvents btnTiming5 As System.Windows.Forms.Button
    Friend WithEvents grpDegital5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff5 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents numCount5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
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
End Class
End Namespace
