Namespace TordaFen
Partial Class frmVideoInput700
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck1 As System.Windows.Forms.Label
    Friend WithEvents btnTiming1 As System.Windows.Forms.Button
    Friend WithEvents grpDegital1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff1 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents numCount1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck2 As System.Windows.Forms.Label
    Friend WithEvents btnTiming2 As System.Windows.Forms.Button
    Friend WithEvents grpDegital2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents optOn2 As System.Windows.Forms.RadioButton
    Friend WithEvents optOff2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents numCount2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck3 As System.Windows.Forms.Label
    Friend WithEvents btnTiming3 As System.Windows.Forms.Button
    Friend WithEvents grpDegital3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff3 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numCount3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
End Class
End Namespace
