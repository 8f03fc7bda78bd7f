Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numInMaskLeft8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents GroupBox67 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents numInPosV8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents GroupBox68 As System.Windows.Forms.GroupBox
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
End Class
End Namespace
