Namespace TordaFen
Partial Class frmVideoInput500
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff1 As System.Windows.Forms.ComboBox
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
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents numBright2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents numSat2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
End Class
End Namespace
