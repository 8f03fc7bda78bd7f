' Holds the control fields and two private flags for a Windows Forms dialog class in the TELVATO
' namespace. The class is Partial and marked DesignerGenerated, so these fields join the other
' parts of the class into one type. Settings are grouped into numbered sets of text boxes, combo
' boxes, radio buttons and numeric spinners, spread over eight tab pages.
Namespace TELVATO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    'Component 은(는) Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents lets any
    ''' part of the class attach handlers through Handles clauses, and assigning a new control to
    ''' the field moves those handlers to it. Radio buttons that share a parent container are
    ''' mutually exclusive, so checking one clears the others in that container.
    ''' </summary>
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
    ''' <summary>
    ''' All eight pages and their child controls exist while the form is open, even when their page
    ''' is not the one shown. Values on pages the user never opened can therefore still be read.
    ''' </summary>
    Friend WithEvents TabSocket As System.Windows.Forms.TabControl
    Friend WithEvents TabPage01 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage02 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage03 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage04 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage05 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage06 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage07 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage08 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The shown declarations give five text boxes and five cmbPJLink combo boxes, but only four
    ''' cmbLAN_Func combo boxes, so code that loops over set numbers must stop at four for that
    ''' group.
    ''' </summary>
    Friend WithEvents txPass1 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbPJLink1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbLAN_Func1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txPass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbPJLink2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbLAN_Func2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txPass3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmbPJLink3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cmbLAN_Func3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txPass4 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbPJLink4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmbLAN_Func4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txPass5 As System.Windows.Forms.TextBox
    Friend WithEvents cmbPJLink5 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held between the control's Minimum and Maximum, so it must
    ''' be converted before use as an Integer. For example, a Value of 5000D gives 5000 through
    ''' CInt. These spinners are numbered 8 to 12.
    ''' </summary>
    Friend WithEvents txSendPort8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort12 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' A Dim at class level is Private to this class and starts as False.
    ''' </summary>
    Dim DiffFlag As Boolean

    ''' <summary>
    ''' Also Private to this class, and an Integer that starts at 0 rather than a Boolean.
    ''' </summary>
    Dim LoadFlag As Integer

End Class
End Namespace
