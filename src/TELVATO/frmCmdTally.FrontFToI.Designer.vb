Namespace TELVATO
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Friend WithEvents optBlinkE As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeE As System.Windows.Forms.RadioButton
    Friend WithEvents optSetE As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numNonOperation As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbExcI As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbExcH As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExcG As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbExcF As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents FrontF As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeF As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numTimeF As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneF As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkF As System.Windows.Forms.RadioButton
    Friend WithEvents FrontG As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeG As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents numTimeG As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneG As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkG As System.Windows.Forms.RadioButton
    Friend WithEvents FrontH As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeH As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents numTimeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneH As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkH As System.Windows.Forms.RadioButton
    Friend WithEvents FrontI As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeI As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numTimeI As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneI As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkI As System.Windows.Forms.RadioButton
    Friend WithEvents Display2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
End Namespace
