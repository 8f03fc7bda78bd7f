Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumPosH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NumPosV2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbResolution2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cmbMonitorAspect2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblResolution2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackColor2 As System.Windows.Forms.Button
    Friend WithEvents picBackColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabTimingOut3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbScroll3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbTestPattern3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuto3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPosH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents NumPosV3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbResolution3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbMonitorAspect3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblResolution3 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackColor3 As System.Windows.Forms.Button
    Friend WithEvents picBackColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabTimingOut4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbScroll4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label

End Class
End Namespace
