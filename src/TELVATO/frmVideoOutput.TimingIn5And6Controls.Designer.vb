Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents numInPosH5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents numInPosV5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeH5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents numOverScan5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn6 As System.Windows.Forms.TabPage
    Friend WithEvents btnInAuto6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents numInPosV6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox

End Class
End Namespace
