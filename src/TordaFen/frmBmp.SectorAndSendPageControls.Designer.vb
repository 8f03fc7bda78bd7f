Namespace TordaFen
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Label10 As Label
    Friend WithEvents trkbarBlue1 As TrackBar
    Friend WithEvents lblBlue1 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents trkbarGreen1 As TrackBar
    Friend WithEvents lblGreen1 As Label
    Friend WithEvents lblNameLine As Label
    Friend WithEvents trkbarRed1 As TrackBar
    Friend WithEvents lblRed1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents picImage1 As PictureBox
    Friend WithEvents btnColor12 As Button
    Friend WithEvents btnColor18 As Button
    Friend WithEvents btnColor10 As Button
    Friend WithEvents btnColor17 As Button
    Friend WithEvents btnColor11 As Button
    Friend WithEvents btnColor16 As Button
    Friend WithEvents btnColor13 As Button
    Friend WithEvents btnColor15 As Button
    Friend WithEvents btnColor14 As Button
    Friend WithEvents pageMem As TabPage
    Friend WithEvents grpBmp As GroupBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents lblSecterSize4 As Label
    Friend WithEvents lblSecterSize3 As Label
    Friend WithEvents lblSecterSize2 As Label
    Friend WithEvents lblSecterSize1 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents numSecterSize1 As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents numSecterSize2 As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents numSecterSize3 As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents numSecterSize4 As NumericUpDown
    Friend WithEvents numSecter As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents cmbSecterMode As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents btnSetSecter As Button
    Friend WithEvents pageSend As TabPage
    Friend WithEvents numBitmapNo0 As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents btnSend As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents txFileName As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents btnFolder As Button
    Friend WithEvents PnlStatus As Panel
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents pageBackColor As TabPage
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents trkbarBlue As TrackBar
    Friend WithEvents lblBlue As Label
    Friend WithEvents Label14 As Label

End Class
End Namespace
