Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numOverScan6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn7 As System.Windows.Forms.TabPage
    Friend WithEvents btnInAuto7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox61 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents GroupBox63 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents numInPosV7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents GroupBox64 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeH7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents numOverScan7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn8 As System.Windows.Forms.TabPage
    Friend WithEvents btnInAuto8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox65 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox66 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label210 As System.Windows.Forms.Label
End Class
End Namespace
