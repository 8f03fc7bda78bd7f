' A button for one preset memory channel: setting Channel fills its caption and visibility from
' ModuleName.PresetMemoryTable, and clicking it sends the recall commands and then raises
' Click_Event.
Namespace TordaFen
Public Class PresetMemory

    ''' <summary>
    ''' クリックイベント
    ''' </summary>
    Public Event Click_Event()
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private _Channel As Integer
    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            _Channel = value
            Initiarize()
        End Set
    End Property

    Private Sub Initiarize()
        ' A negative Channel is stored but leaves the text and visibility unchanged; the label
        ' shows Channel itself, not Channel + 1.
        If Me.Channel >= 0 Then
            lblMem.Text = My.Resources.STR_PRESET + Space(1) & Me.Channel
            btnCrs.Text = ModuleName.PresetMemoryTable.GetNameUp(Me.Channel) + vbNewLine + ModuleName.PresetMemoryTable.GetNameDown(Me.Channel)
            Me.Visible = ModuleName.PresetMemoryTable.GetNameDisplayFlag(Me.Channel)
        End If

    End Sub

    Private Sub btnCrs_Click(sender As Object, e As EventArgs) Handles btnCrs.Click
        ' In demo mode or after a timeout the click does nothing, not even Click_Event.
        If Module1.stDemoFlag = True Then
            Exit Sub
        ElseIf gTimeOutFlag = True Then
            Exit Sub
        End If
        ' The @GSW request follows the @RPM recall, and Click_Event fires only after both sends.
        mSendMessage("@RPM," & Me.Channel, True, 3, False, True)    'Preset memory
        mSendMessage("@GSW", True, 3, False, True)                  '組み合わせスイッチの指令をコール

        RaiseEvent Click_Event()
    End Sub

    Private Sub PresetMemory_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


End Class
End Namespace
