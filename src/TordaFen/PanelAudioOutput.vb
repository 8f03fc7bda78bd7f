' A user control that shows and edits the output level and mute state of one audio channel.
' Setting Channel reloads the name labels, trackbar and level label from AudioOutputTable,
' stAudioLevel and stMute. During that reload the trackbar's ValueChanged handler is detached, so
' a refresh sends nothing. Moving the trackbar sends an @SSL command with the level in dB, and the
' mute button sends @SAM to toggle mute before repainting the indicator.
Option Explicit On
Option Infer On

Namespace TordaFen
Public Class PanelAudioOutput
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Maps dB levels to trackbar positions: a level of -20 dB sits at position 40, and
    ''' ValueChanged subtracts the offset back.
    ''' </summary>
    Private Const TRACKBAR_OFFSET = 60

#Region "Protperty"
    Private _Channel As Integer = 1
    Public Property Channel() As Integer
        Get
            Return _Channel
        End Get
        Set(ByVal value As Integer)
            ' Values below 1 are silently ignored, which keeps Channel - 1 a non-negative index
            ' into stAudioLevel and stMute.
            If value < 1 Then Exit Property
            _Channel = value
            Initialize()
        End Set
    End Property

#End Region

    Public Sub New()
        InitializeComponent()
        Initialize()
    End Sub
#Region "public Method"
    Public Sub ReLoad()
        'OutputNameとして表示するのは一番最初のChannelのデータ:この配列は仕様により、すべて同一の名前がセットされている
        lblNameOut1.Text = AudioOutputTable.GetNameUp(Channel) & vbCrLf & AudioOutputTable.GetNameDown(Channel)
        ' Level plus 60 must lie in 0..70 or the TrackBar throws. Via the Channel setter the
        ' handler is detached first, so a changed value sends no @SSL.
        trkBarOut1.Value = stAudioLevel(GetIndex(Channel)) + TRACKBAR_OFFSET
        lblOut1.Text = stAudioLevel(GetIndex(Channel)) & "dB"
        DisplayMute()
    End Sub


#End Region


#Region "private Method"

    Private Sub Initialize()
        'ユーザー操作時に動作するので、更新中は動作させないためにイベントの登録を一旦消す。
        RemoveEventHandler()
        '値を更新
        ReLoad()
        '消したイベントを登録 
        SetEventHandler()
    End Sub

    '値を更新中にイベントが起動すると制御コマンドが送られるのを防止する
    Private Sub SetEventHandler()
        AddHandler trkBarOut1.ValueChanged, AddressOf Me.trkBarOut1_ValueChanged
    End Sub
    '値を更新中にイベントが起動すると制御コマンドが送られるのを防止する
    Private Sub RemoveEventHandler()
        RemoveHandler trkBarOut1.ValueChanged, AddressOf Me.trkBarOut1_ValueChanged
    End Sub


    Private Sub trkBarOut1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If stDemoFlag Or gTimeOutFlag Then Exit Sub
        ' gSendFlag blocks the command just as the demo and timeout flags do, but the level label
        ' is then also left unchanged.
        If gSendFlag Then Exit Sub
        Dim ad As Integer

        ' Example: position 55 gives -5, so channel 2 sends "@SSL,2,-5" and the label shows
        ' "-5dB".
        ad = trkBarOut1.Value - TRACKBAR_OFFSET

        mSendMessage("@SSL," & Channel & "," & ad, True, 3, False, True)

        lblOut1.Text = ad & "dB"
    End Sub

    '巻きもどり防止：キーで値を操作するときに最大最小で回り込みしてしまう（曖昧な設定を防ぐため確定的に設定するためハンドル）
    Private Sub trkBarOut1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trkBarOut1.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            'ソフトで値が操作できないようにする。
            e.Handled = True
        End If
    End Sub


    Private Sub btnMute1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute1.Click
        If stDemoFlag Or gTimeOutFlag Then Exit Sub

        'Channel 1～3 を  index 0～2へ変換
        Dim idx As Integer = Channel - 1

        ' A muted channel (1) is sent 0 to unmute, and any other stored value is sent 1.
        If stMute(idx) = 1 Then
            mSendMessage("@SAM," & Channel & ",0", True, 3, False, True)
        Else
            mSendMessage("@SAM," & Channel & ",1", True, 3, False, True)
        End If

        DisplayMute()

    End Sub

    Private Sub DisplayMute()
        'Channel 1～3 を  index 0～2へ変換
        Dim idx As Integer = Channel - 1

        ' Values other than 0 or 1 leave the indicator colour as it was.
        Select Case stMute(idx)
            Case 0
                If picMute1.BackColor <> Color.Gray Then
                    picMute1.BackColor = Color.Gray
                End If
            Case 1
                If picMute1.BackColor <> Color.Red Then
                    picMute1.BackColor = Color.Red
                End If
        End Select

        picMute1.Refresh()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same 1-based to 0-based conversion that the mute methods compute inline as idx.
    ''' </summary>
    Private Function GetIndex(ch As Integer) As Integer
        Return CInt(ch - 1)
    End Function

#End Region

    Private Sub PanelAudioOutput_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
