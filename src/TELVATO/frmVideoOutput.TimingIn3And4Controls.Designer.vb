Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents numOverScan2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInAuto3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblinMaskTop3 As System.Windows.Forms.Label
    Friend WithEvents numInMaskBottom3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents numInMaskLeft3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInMaskRight3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents numInPosH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents numInPosV3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents numInSizeV3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInSizeH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents cmbAspectProcess3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents numOverScan3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbInputAspect3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents TabTimingIn4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInAuto4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox50 As System.Windows.Forms.GroupBox
    Friend WithEvents numInMaskTop4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label155 As System.Windows.Forms.Label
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
End Class
End Namespace
