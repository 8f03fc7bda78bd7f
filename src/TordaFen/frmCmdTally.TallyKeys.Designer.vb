Namespace TordaFen
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents optSetTallyH As System.Windows.Forms.RadioButton
    Friend WithEvents TallyI As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents optExeTallyI As System.Windows.Forms.RadioButton
    Friend WithEvents optSetTallyI As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents numNonOperation1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpCommandTallyCommandF As System.Windows.Forms.GroupBox
    Friend WithEvents optExeF As System.Windows.Forms.RadioButton
    Friend WithEvents optSetF As System.Windows.Forms.RadioButton
    Friend WithEvents grpCommandTallyCommandG As System.Windows.Forms.GroupBox
    Friend WithEvents optExeG As System.Windows.Forms.RadioButton
    Friend WithEvents optSetG As System.Windows.Forms.RadioButton
    Friend WithEvents grpCommandTallyCommandH As System.Windows.Forms.GroupBox
    Friend WithEvents optExeH As System.Windows.Forms.RadioButton
    Friend WithEvents optSetH As System.Windows.Forms.RadioButton
    Friend WithEvents grpCommandTallyCommandI As System.Windows.Forms.GroupBox
    Friend WithEvents optExeI As System.Windows.Forms.RadioButton
    Friend WithEvents optSetI As System.Windows.Forms.RadioButton
    Friend WithEvents Display5 As System.Windows.Forms.TabPage
    Friend WithEvents Display6 As System.Windows.Forms.TabPage
    Friend WithEvents Display7 As System.Windows.Forms.TabPage
    Friend WithEvents Display8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayTime5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numDisplayTime5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents optDisplayNone5 As System.Windows.Forms.RadioButton
End Class
End Namespace
