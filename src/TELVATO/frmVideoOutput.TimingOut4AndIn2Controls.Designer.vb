Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbTestPattern4 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuto4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPosH4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents NumPosV4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents cmbResolution4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents cmbMonitorAspect4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblResolution4 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackColor4 As System.Windows.Forms.Button
    Friend WithEvents picBackColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents TabTimingIn2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInAuto2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents numInPosV2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeV2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess2 As System.Windows.Forms.ComboBox
End Class
End Namespace
