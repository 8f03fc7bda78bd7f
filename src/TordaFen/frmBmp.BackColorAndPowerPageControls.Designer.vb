Namespace TordaFen
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

    Friend WithEvents trkbarGreen As TrackBar
    Friend WithEvents lblGreen As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents trkbarRed As TrackBar
    Friend WithEvents lblRed As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents pic2 As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnColor2 As Button
    Friend WithEvents btnColor8 As Button
    Friend WithEvents btnColor0 As Button
    Friend WithEvents btnColor7 As Button
    Friend WithEvents btnColor1 As Button
    Friend WithEvents btnColor6 As Button
    Friend WithEvents btnColor3 As Button
    Friend WithEvents btnColor5 As Button
    Friend WithEvents btnColor4 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbAspect As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbPosition As ComboBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents picImage As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents pnl0 As Panel
    Friend WithEvents cmbPowerOnBitmap1 As ComboBox
    Friend WithEvents lblPowerOnBitmap1 As Label
    Friend WithEvents pagePower As TabPage
    Friend WithEvents numOutCh As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents pageChannel As TabPage
    Friend WithEvents lblIn9 As System.Windows.Forms.Label
    Friend WithEvents lblIn8 As System.Windows.Forms.Label
    Friend WithEvents grpOut1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIn7 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblIn6 As System.Windows.Forms.Label
    Friend WithEvents lblIn2 As System.Windows.Forms.Label
    Friend WithEvents lblIN3 As System.Windows.Forms.Label
    Friend WithEvents lblIn5 As System.Windows.Forms.Label
    Friend WithEvents lblIn4 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap4 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap3 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap2 As System.Windows.Forms.Label
    Friend WithEvents cmbO1I9 As System.Windows.Forms.ComboBox
End Class
End Namespace
