Option Explicit On
Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Windows Forms designer uses this field by name for components that are not controls;
    ''' keep the name if the designer code is edited by hand.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field here is declared WithEvents, any handler bound to it with a
    ''' Handles clause is attached when a control is assigned to the field and detached if the field
    ''' is later reassigned, so such a handler never fires while the field is Nothing.
    ''' </summary>
    Friend WithEvents txSendIp42 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The trailing underscore is part of the name, so Label41_ is a separate field from Label41.
    ''' </summary>
    Friend WithEvents Label41_ As System.Windows.Forms.Label
    ''' <summary>
    ''' Each of Panel6 to Panel10 is declared just before the txSendIp and lbl fields whose first
    ''' digit is one lower, so Panel6 comes before txSendIp51 to txSendIp54 and lbl51 to lbl53.
    ''' </summary>
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The fields in each group are not declared in numeric order (txSendIp51, then 54, 53 and 52),
    ''' so find them by name rather than by position.
    ''' </summary>
    Friend WithEvents txSendIp51 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl52 As System.Windows.Forms.Label
    Friend WithEvents txSendIp54 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp53 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl53 As System.Windows.Forms.Label
    Friend WithEvents txSendIp52 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl51 As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel7 comes before the txSendIp6x and lbl6x fields, following the same one-lower numbering
    ''' as Panel6.
    ''' </summary>
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp61 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl62 As System.Windows.Forms.Label
    Friend WithEvents txSendIp64 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp63 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl63 As System.Windows.Forms.Label
    Friend WithEvents txSendIp62 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl61 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp71 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl72 As System.Windows.Forms.Label
    Friend WithEvents txSendIp74 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp73 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl73 As System.Windows.Forms.Label
    Friend WithEvents txSendIp72 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl71 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp81 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl82 As System.Windows.Forms.Label
    Friend WithEvents txSendIp84 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendIp83 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl83 As System.Windows.Forms.Label
    Friend WithEvents txSendIp82 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl81 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txSendIp91 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl92 As System.Windows.Forms.Label
    Friend WithEvents txSendIp94 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so reading a port from txPort10 to txPort12 means
    ''' converting it to an integer type before using it as a socket port.
    ''' </summary>
    Friend WithEvents txPort10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txPort12 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The send ports pair with txPort1 to txPort12 by the same socket number.
    ''' </summary>
    Friend WithEvents txSendPort1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txSendPort12 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' GroupBox1 is declared just before the ComboBox and Label whose names share the
    ''' OutBSCIConnect part.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing when no entry is chosen,
    ''' so code that reads cmbOutBSCIConnect must handle that case before indexing.
    ''' </summary>
    Friend WithEvents cmbOutBSCIConnect As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutBSCIConnect As System.Windows.Forms.Label
    Friend WithEvents lblMemoComment As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbers in Label21 to Label49 skip values and do not follow the txSendIp or panel
    ''' numbering, so a label's number says nothing about which control it sits beside.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1 raises Click only through a handler bound with Handles Button1.Click or with
    ''' AddHandler, since it is the only Button declared here.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button

    '------- 状態フラグ -------------------------
    Private DiffFlag As Boolean     'True:差分電送有り　False:需要一括電送
    '--------------------------------------------

    '------- 各種パラメータ -------------

    ''' <summary>
    ''' This is an Integer, not a Boolean, and it starts at 0.
    ''' </summary>
    Private LoadFlag As Integer

End Class
End Namespace
