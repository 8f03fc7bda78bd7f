' Drives one numbered audio input channel on the panel: a label, a level trackbar, a lip-sync
' numeric box and a source combo box. Setting Channel reloads every control from the shared
' gAudioInput entry and board state in gStatus, with handlers detached so loading sends nothing.
' User edits then send "@SSO", "@SLY" or "@SAS" commands through mSendMessage. A level change is
' undone, back to the last accepted value in PriviousValue, when sending fails or another level
' change is still in progress.
Namespace TordaFen
Public Class PanelAudioInput

    Private _Channel As Integer = 1
    Private PriviousValue As Integer
    Private ProcessingFlag As Boolean

    Sub New()
        ' この呼び出しはデザイナーで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Initialize()

    End Sub

    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            ' Channel is 1-based and stored data is read at Channel - 1, so values below 1 are
            ' ignored and nothing is reloaded.
            If value >= 1 Then
                _Channel = value
                Call SetControl()
            End If
        End Set
    End Property
    Private Sub Initialize()
        lblCH.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Handlers are removed before the controls are filled and added back afterwards, so the
    ''' assignments in BoardMode do not send commands.
    ''' </summary>
    Private Sub SetControl()

        'イベントハンドラを削除
        Call RemoveEventHandler()

        'ラベル
        lblCH.Text = GetInputLabelText(Me.Channel)

        'ボード状態設定
        Call BoardMode()

        'イベントハンドラを追加
        Call SetEventHandler()

        ' Clears the guard so the next trackbar move is sent rather than reverted.
        ProcessingFlag = False

    End Sub

    Private Sub SetEventHandler()

        AddHandler Me.trkAudioLevel.ValueChanged, AddressOf trkAudioLevel1_ValueChanged
        AddHandler numLip.ValueChanged, AddressOf numLip_ValueChanged
        AddHandler cmbSource.SelectedIndexChanged, AddressOf cmbSource_SelectedIndexChanged

    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler Me.trkAudioLevel.ValueChanged, AddressOf trkAudioLevel1_ValueChanged
        RemoveHandler numLip.ValueChanged, AddressOf numLip_ValueChanged
        RemoveHandler cmbSource.SelectedIndexChanged, AddressOf cmbSource_SelectedIndexChanged

    End Sub
    Private Sub BoardMode()

        Dim pValue As Integer = Me.Channel - 1

        ' One InWearing entry covers four channels, e.g. Channel 6 gives pValue 5 and entry 5 \ 4
        ' = 1, while Channel 4 gives entry 0.
        Select Case gStatus.InWearing(pValue \ 4)
            Case INPUT_DIGITAL, INPUT_ANALOG
                ' Only digital or analog boards show the panel and load values; any other state
                ' hides it without touching the controls.
                Me.Visible = True
                '入力ソース選択の初期化
                cmbSource.SelectedIndex = gAudioInput(pValue).InputSource
                '音声レベルの設定
                trkAudioLevel.Value = gAudioInput(pValue).Level
                ' The loaded level becomes the value a failed or blocked change returns to.
                PriviousValue = trkAudioLevel.Value
                lblAudioLevel.Text = Format(trkAudioLevel.Value, "0") & "dB"

                '入力ソース選択の表示
                LabelInputSelect.Visible = False
                cmbSource.Visible = False

                'リップシンク
                numLip.Value = gAudioInput(pValue).LipSync

            Case Else
                Me.Visible = False
        End Select

    End Sub

    Private Sub trkAudioLevel1_ValueChanged(sender As Object, e As EventArgs)

        ' While a change is being processed, the trackbar is put back instead of sending;
        ' detaching first keeps the assignment from re-entering this handler.
        If ProcessingFlag Then
            Call RemoveEventHandler()
            trkAudioLevel.Value = PriviousValue
            Call SetEventHandler()

        Else
            Try
                ProcessingFlag = True

                ' A confirmed send makes the new level the revert target; otherwise the trackbar
                ' goes back to the previous level.
                If SetAudioLevelMessage(Channel, trkAudioLevel, lblAudioLevel) Then
                    PriviousValue = trkAudioLevel.Value
                Else
                    Call RemoveEventHandler()
                    trkAudioLevel.Value = PriviousValue
                    Call SetEventHandler()
                End If
            Finally
                ' Finally clears the flag even when sending throws.
                ProcessingFlag = False
            End Try
        End If
    End Sub

    Private Sub numLip_ValueChanged(sender As Object, e As EventArgs) Handles numLip.ValueChanged
        SetAudioRipMessage(Me.Channel, numLip)
    End Sub

    Private Function SetAudioLevelMessage(ch As Integer, pTrackBar As TrackBar, pLable As Label) As Boolean
        Dim RESULT As Boolean
        Dim rtn As String

        ' When gSendFlag is set nothing is sent and False comes back, so the caller reverts the
        ' trackbar.
        If gSendFlag Then Return False

        RESULT = False
        ' Channel 2 at -10 sends "@SSO,2,-10". Success needs a reply containing "@SSO" (InStr
        ' gives 0 when absent), and only then is the label updated.
        rtn = mSendMessage("@SSO," & ch & "," & pTrackBar.Value, True, 3, False, True)
        If InStr(rtn, "@SSO") = 0 Then
        Else
            pLable.Text = Format(pTrackBar.Value, "0") & "dB"
            RESULT = True
        End If

        Return RESULT
    End Function
    Public Function SetAudioRipMessage(ByVal pChannel As Integer, ByVal pNumeric As NumericUpDown) As Boolean
        Dim mResult As Boolean ' RS232Cの応答

        ' Any non-empty reply counts as success, e.g. after sending "@SLY,3,2".
        mResult = False
        'コマンド送信"@SLY," + <in> + “,” + <0〜8>

        If mSendMessage("@SLY," & pChannel & "," & pNumeric.Value, True, 3, True, True) = "" Then
            mResult = False
        Else
            mResult = True
        End If

        Return mResult

    End Function

    Private Sub cmbSource_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource.SelectedIndexChanged
        SetAudioSourceMessage(Me.Channel, cmbSource)
        ' pMode True sends "@GSD" before the status label is redrawn.
        GetAudioSourceStatus(Me.Channel, cmbSource, lblAudioSelect, True)
    End Sub

    Public Function SetAudioSourceMessage(pChannel As Integer, ByVal pComboBox As ComboBox) As Boolean
        Dim mResult As Boolean ' RS232Cの応答

        mResult = False
        'コマンド送信"@SAS," + <in> + “,” + <ソース>
        If mSendMessage("@SAS," & pChannel & "," & pComboBox.SelectedIndex, True, 3, True, True) = "" Then
            mResult = False
        Else
            mResult = True
        End If

        Return mResult

    End Function
    Public Function GetAudioSourceStatus(pChannel As Integer, _
                                         pCombobox As ComboBox, _
                                         pLabel As Label, _
                                         pMode As Boolean _
                                         ) As Boolean
        Dim mResult As Boolean ' RS232Cの応答

        ' With pMode False the query is skipped. With pMode True an empty reply returns False and
        ' leaves the label untouched. The stored status is shown only when combo index 0 is
        ' selected: 1 gives analog, 2 gives digital, anything else a blank label.
        mResult = False
        'コマンド送信 "@GSD"
        If pMode = False OrElse mSendMessage("@GSD", True, 3, True, True) <> "" Then

            If pCombobox.SelectedIndex = 0 Then
                Select Case gAudioInput(pChannel - 1).InputSourceStatus
                    Case 1
                        pLabel.Text = "*" & My.Resources.STR_ANALOG
                    Case 2
                        pLabel.Text = "*" & My.Resources.STR_DIGITAL
                    Case Else
                        pLabel.Text = ""
                End Select
            Else
                pLabel.Text = ""
            End If
            mResult = True
        End If

        Return mResult

    End Function

End Class
End Namespace
