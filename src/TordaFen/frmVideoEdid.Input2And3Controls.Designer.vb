Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkSp04_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents btnReg1 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReg2 As System.Windows.Forms.Button
    Friend WithEvents chkSp10_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbAV2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbPC2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColor2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReg3 As System.Windows.Forms.Button
    Friend WithEvents chkSp10_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbAV3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbPC3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
End Class
End Namespace
