Namespace TordaFen
Partial Class frmVideoInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents numBright4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents numSat4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents numContBlue4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numContGreen4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHue4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents numContRed4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cmbSyncOff5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOffCheck5 As System.Windows.Forms.Label
    Friend WithEvents btnTiming5 As System.Windows.Forms.Button
    Friend WithEvents grpDegital5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEqu5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHDCP5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents optOff5 As System.Windows.Forms.RadioButton
    Friend WithEvents optOn5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents numCount5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents numBright5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSetup5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents numSat5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
End Class
End Namespace
