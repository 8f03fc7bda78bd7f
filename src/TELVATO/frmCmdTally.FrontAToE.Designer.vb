Namespace TELVATO
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Display1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone1 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink1 As System.Windows.Forms.RadioButton
    Friend WithEvents FrontA As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbExcA As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeA As System.Windows.Forms.RadioButton
    Friend WithEvents optSetA As System.Windows.Forms.RadioButton
    Friend WithEvents FrontB As System.Windows.Forms.TabPage
    Friend WithEvents cmbExcB As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeB As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numTimeB As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneB As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkB As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeB As System.Windows.Forms.RadioButton
    Friend WithEvents optSetB As System.Windows.Forms.RadioButton
    Friend WithEvents FrontC As System.Windows.Forms.TabPage
    Friend WithEvents cmbExcC As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeC As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numTimeC As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneC As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeC As System.Windows.Forms.RadioButton
    Friend WithEvents optSetC As System.Windows.Forms.RadioButton
    Friend WithEvents FrontD As System.Windows.Forms.TabPage
    Friend WithEvents cmbExcD As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeD As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numTimeD As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneD As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkD As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeD As System.Windows.Forms.RadioButton
    Friend WithEvents optSetD As System.Windows.Forms.RadioButton
    Friend WithEvents FrontE As System.Windows.Forms.TabPage
    Friend WithEvents cmbExcE As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeE As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents numTimeE As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneE As System.Windows.Forms.RadioButton
End Class
End Namespace
