Namespace TordaFen
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabButton As TabControl
    Friend WithEvents Display1 As TabPage
    Friend WithEvents grpFlashTimeDisplayPower1 As GroupBox
    Friend WithEvents optDisplayTime1 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents numDisplayTime1 As NumericUpDown
    Friend WithEvents optDisplayNone1 As RadioButton
    Friend WithEvents optDisplayBlink1 As RadioButton
    Friend WithEvents FrontA As TabPage
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbExcA As ComboBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents optExeA As RadioButton
    Friend WithEvents optSetA As RadioButton
    Friend WithEvents FrontB As TabPage
    Friend WithEvents cmbExcB As ComboBox
    Friend WithEvents grpFlashTimeCommandB As GroupBox
    Friend WithEvents optBlinkTimeB As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents numTimeB As NumericUpDown
    Friend WithEvents optNoneB As RadioButton
    Friend WithEvents optBlinkB As RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents optExeB As RadioButton
    Friend WithEvents optSetB As RadioButton
    Friend WithEvents FrontC As TabPage
    Friend WithEvents cmbExcC As ComboBox
    Friend WithEvents grpFlashTimeCommandC As GroupBox
    Friend WithEvents optBlinkTimeC As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents numTimeC As NumericUpDown
    Friend WithEvents optNoneC As RadioButton
    Friend WithEvents optBlinkC As RadioButton
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents optExeC As RadioButton
    Friend WithEvents optSetC As RadioButton
    Friend WithEvents FrontD As TabPage
    Friend WithEvents cmbExcD As ComboBox
    Friend WithEvents grpFlashTimeCommandD As GroupBox
    Friend WithEvents optBlinkTimeD As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents numTimeD As NumericUpDown
    Friend WithEvents optNoneD As RadioButton
    Friend WithEvents optBlinkD As RadioButton
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents optExeD As RadioButton
End Class
End Namespace
