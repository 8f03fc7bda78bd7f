Namespace TordaFen
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Friend WithEvents optBlinkTimeH As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents numTimeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneH As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkH As System.Windows.Forms.RadioButton
    Friend WithEvents FrontI As System.Windows.Forms.TabPage
    Friend WithEvents grpFlashTimeCommandI As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeI As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numTimeI As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneI As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkI As System.Windows.Forms.RadioButton
    Friend WithEvents Display2 As System.Windows.Forms.TabPage
    Friend WithEvents grpFlashTimeDisplayPower2 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone2 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink2 As System.Windows.Forms.RadioButton
    Friend WithEvents Display3 As System.Windows.Forms.TabPage
    Friend WithEvents grpFlashTimeDisplayPower3 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone3 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink3 As System.Windows.Forms.RadioButton
    Friend WithEvents Display4 As System.Windows.Forms.TabPage
    Friend WithEvents grpFlashTimeDisplayPower4 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone4 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink4 As System.Windows.Forms.RadioButton
    Friend WithEvents grpFlashTimeCommandA As System.Windows.Forms.GroupBox
    Friend WithEvents optBlinkTimeA As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numTimeA As System.Windows.Forms.NumericUpDown
    Friend WithEvents optNoneA As System.Windows.Forms.RadioButton
    Friend WithEvents optBlinkA As System.Windows.Forms.RadioButton
    Friend WithEvents TallyA As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyA As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyA As System.Windows.Forms.RadioButton
    Friend WithEvents TallyB As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyB As System.Windows.Forms.RadioButton
End Class
End Namespace
