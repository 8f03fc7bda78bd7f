Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox39 As GroupBox
    Friend WithEvents NumSizeV4 As NumericUpDown
    Friend WithEvents NumSizeH4 As NumericUpDown
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents cmbResolution4 As ComboBox
    Friend WithEvents Label116 As Label
    Friend WithEvents cmbMonitorAspect4 As ComboBox
    Friend WithEvents lblResolution4 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents GroupBox40 As GroupBox
    Friend WithEvents btnBackColor4 As Button
    Friend WithEvents picBackColor4 As PictureBox
    Friend WithEvents TabTimingIn2 As TabPage
    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents btnInAuto2 As Button
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents numInMaskTop2 As NumericUpDown
    Friend WithEvents Label119 As Label
    Friend WithEvents numInMaskBottom2 As NumericUpDown
    Friend WithEvents Label120 As Label
    Friend WithEvents numInMaskLeft2 As NumericUpDown
    Friend WithEvents numInMaskRight2 As NumericUpDown
    Friend WithEvents Label121 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents GroupBox43 As GroupBox
    Friend WithEvents numInPosH2 As NumericUpDown
    Friend WithEvents Label123 As Label
    Friend WithEvents numInPosV2 As NumericUpDown
    Friend WithEvents Label124 As Label
    Friend WithEvents GroupBox44 As GroupBox
    Friend WithEvents numInSizeV2 As NumericUpDown
    Friend WithEvents numInSizeH2 As NumericUpDown
    Friend WithEvents Label125 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents cmbAspectProcess2 As ComboBox
    Friend WithEvents Label127 As Label
    Friend WithEvents Label128 As Label
End Class
End Namespace
