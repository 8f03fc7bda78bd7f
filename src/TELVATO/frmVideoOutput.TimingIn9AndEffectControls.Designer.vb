Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numInSizeH8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents numOverScan8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn9 As System.Windows.Forms.TabPage
    Friend WithEvents btnInAuto9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox70 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents GroupBox71 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents numInPosV9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents GroupBox72 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeV9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeH9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents numOverScan9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents numInSizeV5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeV6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeV7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeV8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabEffectOut2 As System.Windows.Forms.TabPage
    Friend WithEvents btnEffect2 As System.Windows.Forms.Button
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents numBri2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConG2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents numConR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConB2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabEffectOut3 As System.Windows.Forms.TabPage
End Class
End Namespace
