Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbDeepColor3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReg4 As System.Windows.Forms.Button
    Friend WithEvents chkSp10_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents cmbAV4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cmbPC4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColor4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq51 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReg5 As System.Windows.Forms.Button
    Friend WithEvents chkSp10_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cmbAV5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents cmbPC5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
End Class
End Namespace
