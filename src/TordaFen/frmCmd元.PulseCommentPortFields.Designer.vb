Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblms3 As Label
    Friend WithEvents txPalse3 As TextBox
    Friend WithEvents lblms2 As Label
    Friend WithEvents txPalse2 As TextBox
    Friend WithEvents lblms1 As Label
    Friend WithEvents txPalse1 As TextBox
    Friend WithEvents lblDaryComment As Label
    Friend WithEvents lblComment1 As Label
    Friend WithEvents lblComment2 As Label
    Friend WithEvents lblComment9 As Label
    Friend WithEvents lblComment8 As Label
    Friend WithEvents lblComment7 As Label
    Friend WithEvents lblComment6 As Label
    Friend WithEvents lblComment5 As Label
    Friend WithEvents lblComment4 As Label
    Friend WithEvents lblComment3 As Label
    Friend WithEvents lblCC1 As Label
    Friend WithEvents lblCC3 As Label
    Friend WithEvents lblCC2 As Label
    Friend WithEvents lblComments As Label
    Friend WithEvents lblNo As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rdoStop As RadioButton
    Friend WithEvents rdoStay As RadioButton
    Friend WithEvents pnlCEC As Panel
    Friend WithEvents grpPort As GroupBox
    Friend WithEvents chkPort19 As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkPort10 As CheckBox
    Friend WithEvents chkPort9 As CheckBox
    Friend WithEvents chkPort8 As CheckBox
    Friend WithEvents chkPort7 As CheckBox
    Friend WithEvents chkPort2 As CheckBox
    Friend WithEvents chkPort1 As CheckBox
    Friend WithEvents chkPort14 As CheckBox
    Friend WithEvents chkPort13 As CheckBox
    Friend WithEvents chkPort12 As CheckBox
    Friend WithEvents chkPort11 As CheckBox
    Friend WithEvents cmbDisplay As ComboBox
    Friend WithEvents Label66 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents cmbDelimiter As ComboBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents txAscii31 As TextBox
    Friend WithEvents lblInterval As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label69 As Label
    Friend WithEvents lblCEC1 As Label
    Friend WithEvents cmbCEC1 As ComboBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents grpOut4 As Panel
End Class
End Namespace
