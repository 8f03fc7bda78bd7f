Namespace TELVATO
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnColor0 As System.Windows.Forms.Button
    Friend WithEvents btnColor7 As System.Windows.Forms.Button
    Friend WithEvents btnColor1 As System.Windows.Forms.Button
    Friend WithEvents btnColor6 As System.Windows.Forms.Button
    Friend WithEvents btnColor3 As System.Windows.Forms.Button
    Friend WithEvents btnColor5 As System.Windows.Forms.Button
    Friend WithEvents btnColor4 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAspect As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbPosition As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnl0 As System.Windows.Forms.Panel
    Friend WithEvents cmbPowerOnBitmap1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap1 As System.Windows.Forms.Label
    Friend WithEvents pagePower As System.Windows.Forms.TabPage
    Friend WithEvents numOutCh As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pageChannel As System.Windows.Forms.TabPage
    Friend WithEvents lblIN9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpOut1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap4 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap3 As System.Windows.Forms.Label
    Friend WithEvents cmbPowerOnBitmap2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPowerOnBitmap2 As System.Windows.Forms.Label
    Friend WithEvents cmbO1I9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO1I1 As System.Windows.Forms.ComboBox
    Friend WithEvents grpOut4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbO4I9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbO4I3 As System.Windows.Forms.ComboBox
End Class
End Namespace
