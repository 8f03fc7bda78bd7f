Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents numInMaskBottom1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents numInPosV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeV1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents btnInAuto1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuto1 As System.Windows.Forms.Button
    Friend WithEvents numOverScan1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbScroll1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabTimingOut2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbScroll2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbTestPattern2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuto2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
End Class
End Namespace
