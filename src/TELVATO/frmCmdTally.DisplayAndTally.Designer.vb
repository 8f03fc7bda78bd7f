Namespace TELVATO
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    Friend WithEvents numDisplayTime2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone2 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink2 As System.Windows.Forms.RadioButton
    Friend WithEvents Display3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone3 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink3 As System.Windows.Forms.RadioButton
    Friend WithEvents Display4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone4 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayBlink4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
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
    Friend WithEvents optSetTallyB As System.Windows.Forms.RadioButton
    Friend WithEvents TallyC As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyC As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyC As System.Windows.Forms.RadioButton
    Friend WithEvents TallyD As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyD As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyD As System.Windows.Forms.RadioButton
    Friend WithEvents TallyE As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyE As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyE As System.Windows.Forms.RadioButton
    Friend WithEvents TallyF As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyF As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyF As System.Windows.Forms.RadioButton
    Friend WithEvents TallyG As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyG As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyG As System.Windows.Forms.RadioButton
    Friend WithEvents TallyH As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyH As System.Windows.Forms.RadioButton
End Class
End Namespace
