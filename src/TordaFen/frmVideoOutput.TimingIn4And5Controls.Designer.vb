Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numInMaskBottom4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents GroupBox51 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents numInPosV4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeV4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeH4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents numOverScan4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn5 As System.Windows.Forms.TabPage
    Friend WithEvents btnInAuto5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents GroupBox55 As System.Windows.Forms.GroupBox
End Class
End Namespace
