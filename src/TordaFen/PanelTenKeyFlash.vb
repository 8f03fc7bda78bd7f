' Edits the blink and tally settings of one ten-key number from 0 to 9. Setting TenKeyNumber loads
' FlashTime and CommandTally from gToggleBlink and gToggleLight for that number, then shows them
' in the radio buttons and the time box. When the user changes a radio button or the time, the
' handlers update the matching property and raise SettingRefreshEvent. FlashTime uses -1 for
' blinking, 0 for none, and any other value as a blink time.
Namespace TordaFen
Public Class PanelTenKeyFlash

    'イベント定義
    'SettingRefreshEventイベント定義
    Public Event SettingRefreshEvent()

    'フィールド定義
    'TenKeyNumberフィールド定義
    Private _TenKeyNumber As Integer = 1

    'フィールド定義
    'FlashTimeフィールド定義
    Private _FlashTime As Integer = 0

    'CommandTallyフィールド定義
    Private _CommndTally As Integer = 0

    'コンストラクタ定義
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Runs after InitializeComponent because SetControl writes to the designer controls. It
        ' loads number 1 before any caller can subscribe to SettingRefreshEvent.
        Call Initialize()
    End Sub

    'プロパティ定義
    '_TenKeyNumberプロパティ
    Public Property TenKeyNumber As Integer
        Get
            Return _TenKeyNumber
        End Get
        Set(value As Integer)
            ' Values outside 0 to 9 are ignored, so the number, properties and controls stay as
            ' they were. For example, 10 does nothing.
            If 0 <= value And value <= 9 Then
                _TenKeyNumber = value
                ' Must run before SetControl, because SetControl reads the FlashTime and
                ' CommandTally that this loads.
                Call SetProperty()
                Call SetControl()
            End If

        End Set
    End Property

    'FlashTimeのプロパティ定義
    Public Property FlashTime As Integer
        Get
            Return _FlashTime
        End Get
        Private Set(value As Integer)
            _FlashTime = value
        End Set
    End Property

    'CommandTallyのプロパティ定義
    Public Property CommandTally As Integer
        Get
            Return _CommndTally
        End Get
        Private Set(value As Integer)
            _CommndTally = value
        End Set
    End Property

    Private Sub Initialize()
        Call SetProperty()
        Call SetControl()
    End Sub

    'プロパティセットプロシージャ
    Private Sub SetProperty()
        Me.FlashTime = gToggleBlink(Me.TenKeyNumber)
        Me.CommandTally = gToggleLight(Me.TenKeyNumber)
    End Sub


    Private Sub SetControl()
        Call SetgrpFlashTime()
        Call SetgrpCommandTally()
    End Sub


    'コントロールへの値セットプロシージャ（grpFlashTimeコントロール用)
    Private Sub SetgrpFlashTime()
        ' Checking a radio button here also fires its CheckedChanged handler, which raises
        ' SettingRefreshEvent. No event is raised if that button was already checked.
        Select Case Me.FlashTime
            Case -1
                Me.optBlink.Checked = True
                Me.numTime.Enabled = False
            Case 0
                Me.optNone.Checked = True
                Me.numTime.Enabled = False
            Case Else

                ' The value is set before optBlinkTime is checked, so that handler reads the new
                ' time. With FlashTime 5, numTime shows 5 and is enabled. NumericUpDown throws if
                ' the value lies outside its Minimum and Maximum.
                Me.numTime.Value = CDec(Me.FlashTime)
                Me.optBlinkTime.Checked = True
                Me.numTime.Enabled = True
        End Select
    End Sub

    'コントロールへの値セットプロシージャ（grpCommandTallyコントロール用)
    Private Sub SetgrpCommandTally()
        ' Any value other than 0 or 1 leaves both tally buttons as they were.
        Select Case Me.CommandTally
            Case 0
                Me.optSet.Checked = True
            Case 1
                Me.optExe.Checked = True
        End Select
    End Sub


    Private Property _IsUsedCommandTallyBlinkTime As Boolean = True
    Public Property IsUsedCommandTallyBlinkTime As Boolean
        Get
            Return _IsUsedCommandTallyBlinkTime
        End Get
        Set(value As Boolean)
            _IsUsedCommandTallyBlinkTime = value
            ' Hiding the group leaves FlashTime unchanged.
            Me.grpFlashTime.Visible = value

        End Set
    End Property

    Private _IsUsedCommandTallyCondition As Boolean = True
    Public Property IsUsedCommandTallyCondition As Boolean
        Get
            ' Returns the stored setting, since Control.Visible reads False whenever this panel or a parent is hidden.
            Return _IsUsedCommandTallyCondition
        End Get
        Set(value As Boolean)
            _IsUsedCommandTallyCondition = value
            Me.grpCommandtally.Visible = value
        End Set
    End Property


    Private Sub optBlink_CheckedChanged(sender As Object, e As EventArgs) Handles optBlink.CheckedChanged
        If Me.optBlink.Checked Then
            Me.FlashTime = -1
            Me.numTime.Enabled = False

            'イベント発生
            RaiseEvent SettingRefreshEvent()


        End If
    End Sub


    Private Sub optNone_CheckedChanged(sender As Object, e As EventArgs) Handles optNone.CheckedChanged
        If Me.optNone.Checked Then
            Me.FlashTime = 0
            Me.numTime.Enabled = False

            'イベント発生
            RaiseEvent SettingRefreshEvent()
        End If
    End Sub

    Private Sub optBlinkTime_CheckedChanged(sender As Object, e As EventArgs) Handles optBlinkTime.CheckedChanged
        If Me.optBlinkTime.Checked Then
            ' Convert.ToInt32 rounds a decimal to the nearest integer, with ties going to even, so
            ' 2.5 becomes 2.
            Me.FlashTime = Convert.ToInt32(Me.numTime.Value)
            Me.numTime.Enabled = True

            'イベント発生
            RaiseEvent SettingRefreshEvent()
        End If
    End Sub

    Private Sub optSet_CheckedChanged(sender As Object, e As EventArgs) Handles optSet.CheckedChanged
        If Me.optSet.Checked Then
            Me.CommandTally = 0

            'イベント発生
            RaiseEvent SettingRefreshEvent()
        End If
    End Sub

    Private Sub optExe_CheckedChanged(sender As Object, e As EventArgs) Handles optExe.CheckedChanged
        If Me.optExe.Checked Then
            Me.CommandTally = 1

            'イベント発生
            RaiseEvent SettingRefreshEvent()
        End If
    End Sub

    Private Sub PanelTenKeyFlash_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub numTime_ValueChanged(sender As Object, e As EventArgs) Handles numTime.ValueChanged
        ' The time box is only read while optBlinkTime is checked. Otherwise FlashTime stays at -1
        ' or 0 and no event is raised.
        If Me.optBlinkTime.Checked Then
            Me.FlashTime = Convert.ToInt32(Me.numTime.Value)

            'イベント発生
            RaiseEvent SettingRefreshEvent()
        End If

    End Sub
End Class
End Namespace
