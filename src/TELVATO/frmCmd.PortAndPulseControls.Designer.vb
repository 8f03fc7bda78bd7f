Namespace TELVATO
Partial Class frmCmd
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAscii18 As System.Windows.Forms.Button
    Friend WithEvents btnAscii17 As System.Windows.Forms.Button
    Friend WithEvents btnAscii16 As System.Windows.Forms.Button
    Friend WithEvents btnAscii15 As System.Windows.Forms.Button
    Friend WithEvents btnAscii14 As System.Windows.Forms.Button
    Friend WithEvents btnAscii13 As System.Windows.Forms.Button
    Friend WithEvents btnAscii12 As System.Windows.Forms.Button
    Friend WithEvents btnAscii11 As System.Windows.Forms.Button
    Friend WithEvents btnAscii10 As System.Windows.Forms.Button
    Friend WithEvents btnAscii9 As System.Windows.Forms.Button
    Friend WithEvents btnAscii8 As System.Windows.Forms.Button
    Friend WithEvents btnAscii7 As System.Windows.Forms.Button
    Friend WithEvents btnAscii6 As System.Windows.Forms.Button
    Friend WithEvents btnAscii5 As System.Windows.Forms.Button
    Friend WithEvents btnAscii4 As System.Windows.Forms.Button
    Friend WithEvents btnAscii3 As System.Windows.Forms.Button
    Friend WithEvents btnAscii2 As System.Windows.Forms.Button
    Friend WithEvents btnAscii1 As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents lblms9 As System.Windows.Forms.Label
    Friend WithEvents txPalse9 As System.Windows.Forms.TextBox
    Friend WithEvents lblms8 As System.Windows.Forms.Label
    Friend WithEvents txPalse8 As System.Windows.Forms.TextBox
    Friend WithEvents lblms7 As System.Windows.Forms.Label
    Friend WithEvents txPalse7 As System.Windows.Forms.TextBox
    Friend WithEvents lblms6 As System.Windows.Forms.Label
    Friend WithEvents txPalse6 As System.Windows.Forms.TextBox
    Friend WithEvents lblms5 As System.Windows.Forms.Label
    Friend WithEvents txPalse5 As System.Windows.Forms.TextBox
    Friend WithEvents lblms4 As System.Windows.Forms.Label
    Friend WithEvents txPalse4 As System.Windows.Forms.TextBox
    Friend WithEvents lblms3 As System.Windows.Forms.Label
    Friend WithEvents txPalse3 As System.Windows.Forms.TextBox
    Friend WithEvents lblms2 As System.Windows.Forms.Label
    Friend WithEvents txPalse2 As System.Windows.Forms.TextBox
    Friend WithEvents lblms1 As System.Windows.Forms.Label
    Friend WithEvents txPalse1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDaryComment As System.Windows.Forms.Label
    Friend WithEvents lblComment1 As System.Windows.Forms.Label
    Friend WithEvents lblComment2 As System.Windows.Forms.Label
    Friend WithEvents lblComment9 As System.Windows.Forms.Label
    Friend WithEvents lblComment8 As System.Windows.Forms.Label
    Friend WithEvents lblComment7 As System.Windows.Forms.Label
    Friend WithEvents lblComment6 As System.Windows.Forms.Label
    Friend WithEvents lblComment5 As System.Windows.Forms.Label
    Friend WithEvents lblComment4 As System.Windows.Forms.Label
    Friend WithEvents lblComment3 As System.Windows.Forms.Label
    Friend WithEvents lblCC1 As System.Windows.Forms.Label
    Friend WithEvents lblCC3 As System.Windows.Forms.Label
    Friend WithEvents lblCC2 As System.Windows.Forms.Label
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoStop As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStay As System.Windows.Forms.RadioButton
    Friend WithEvents pnlCEC As System.Windows.Forms.Panel
    Friend WithEvents grpPort As System.Windows.Forms.GroupBox
    Friend WithEvents chkPort19 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
