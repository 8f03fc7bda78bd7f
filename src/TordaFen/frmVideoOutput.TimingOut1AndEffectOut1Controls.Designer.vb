Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPosH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents NumPosV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents numConB1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numBri1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numConG1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents numConR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents TabOutputSetting As System.Windows.Forms.TabControl
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabImageEffect As System.Windows.Forms.TabControl
    Friend WithEvents TabEffectOut1 As System.Windows.Forms.TabPage
    Friend WithEvents btnEffect1 As System.Windows.Forms.Button
    Friend WithEvents btnHDCP1 As System.Windows.Forms.Button
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents cmbInputAspect1 As System.Windows.Forms.ComboBox
    Friend WithEvents tabOutputTiming2 As System.Windows.Forms.TabControl
    Friend WithEvents TabTimingIn1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label183 As System.Windows.Forms.Label

End Class
End Namespace
