Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents btnEffect3 As System.Windows.Forms.Button
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents numBri3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConG3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents numConR3 As System.Windows.Forms.NumericUpDown
End Class
End Namespace
