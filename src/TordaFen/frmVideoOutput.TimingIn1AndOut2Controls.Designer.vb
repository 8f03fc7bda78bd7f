Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form
    Friend WithEvents numInMaskBottom1 As NumericUpDown
    Friend WithEvents Label184 As Label
    Friend WithEvents numInMaskLeft1 As NumericUpDown
    Friend WithEvents numInMaskRight1 As NumericUpDown
    Friend WithEvents Label185 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents numInPosH1 As NumericUpDown
    Friend WithEvents Label187 As Label
    Friend WithEvents numInPosV1 As NumericUpDown
    Friend WithEvents Label190 As Label
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents numInSizeV1 As NumericUpDown
    Friend WithEvents numInSizeH1 As NumericUpDown
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents btnInAuto1 As Button
    Friend WithEvents GroupBox38 As GroupBox
    Friend WithEvents btnAuto1 As Button
    Friend WithEvents numOverScan1 As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbScroll1 As ComboBox
    Friend WithEvents TabTimingOut2 As TabPage
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents cmbScroll2 As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents cmbTestPattern2 As ComboBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents btnAuto2 As Button
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents NumMaskTop2 As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents NumMaskBottom2 As NumericUpDown
    Friend WithEvents Label16 As Label
End Class
End Namespace
