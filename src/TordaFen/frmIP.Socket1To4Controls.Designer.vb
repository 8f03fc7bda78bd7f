Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbRS_Func2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbRS_Func1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabSocket As System.Windows.Forms.TabControl
    Friend WithEvents TabPage01 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage02 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage03 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage04 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage05 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage06 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage07 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage08 As System.Windows.Forms.TabPage
    Friend WithEvents txPass1 As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents cmbPJLink1 As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents cmbLAN_Func1 As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txPass2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cmbPJLink2 As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents cmbLAN_Func2 As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents txPass3 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents cmbPJLink3 As ComboBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents cmbLAN_Func3 As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents txPass4 As TextBox
    Friend WithEvents Label31 As Label
End Class
End Namespace
