' Edits a device's parallel settings in a dialog. On load it queries the device with a chain of
' GET commands, fills four combo boxes and three numeric boxes from Module1.gParallelSettings, and
' then sends one SET command for each change the user makes. The field LoadFlag gates almost every
' handler, so values assigned by code and repeated sends are not passed on. Once loaded, combo
' boxes ignore arrow keys and the mouse wheel. Numeric boxes accept the wheel only when idle, and
' Enter acts like Tab except on buttons.
Namespace TordaFen
Public Class frmParallelSettings

    ''' <summary>
    ''' State shared by the handlers: 0 from the start of Load until the controls are filled, 1
    ''' while a numeric SET command is being sent, and 2 when idle. Only 2 lets a change be sent or
    ''' OK close the form.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Reply to the most recent SET command, shared by every change handler.
    ''' </summary>
    Dim rMsg As String

    '**************************************************
    ' 関数名	：ProcessDialogKey
    ' 機能		：プロセス　ダイヤログ　キー
    '**************************************************
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' This result stays in place if an exception is swallowed before a result is set, so the
        ' key is reported as unprocessed.
        ProcessDialogKey = False

        Dim ctrl As Control = Me.ActiveControl
        Try
            If ctrl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctrl.Name)
                ' Buttons get the standard handling, so Enter still presses a focused button. The
                ' test is for the exact type, so a class derived from Button takes the
                ' Enter-as-Tab path below.
                If ctrl.GetType Is GetType(System.Windows.Forms.Button) Then
                    ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
                    Exit Function
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            'Enterキー
            If (keyData And Keys.KeyCode) = Keys.Enter _
                AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Enter moves focus forward and Shift+Enter moves it back. Ctrl or Alt with Enter
                ' was excluded above and falls through to the base handling. Returning True keeps
                ' the key from reaching the control.
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ProcessDialogKey = True
                Exit Function
            End If

            ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
        Catch ex As System.Exception
        End Try
    End Function

    Private Function GetCommandMe() As String

        GetCommandMe = ""
        '音声切換　デコーダーをRのリモートから調整します。音声切換が開始します。

        Dim retMsg As String = mSendMessage("@GPV", True, 3, True, True)
        If retMsg = "" Then Exit Function

        'ロックの設定	GETコマンドのレスポンスは重複します　SETコマンドは各モードに1対1の関係になります。

        retMsg = mSendMessage("@GPP", True, 3, True, True)
        If retMsg = "" Then Exit Function

        'スイッチングモード

        retMsg = mSendMessage("@GPL", True, 3, True, True)
        If retMsg = "" Then Exit Function

        'スイッチングモードがTottleの場合に有効です。
        retMsg = mSendMessage("@GPN", True, 3, True, True)
        If retMsg = "" Then Exit Function

        'スイッチキーの長押し処理を無効にします
        retMsg = mSendMessage("@GPT", True, 3, True, True)
        If retMsg = "" Then Exit Function

        'スイッチchatteringとエンコーダーchattering対策
        retMsg = mSendMessage("@GFP", True, 3, True, True)
        If retMsg = "" Then Exit Function

        GetCommandMe = retMsg

    End Function

    Private Sub frmParallelSettings_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The returned text is discarded, and the controls are filled from
            ' Module1.gParallelSettings below.
            GetCommandMe()
            ' A value of 0 makes every change handler exit while the assignments below run.
            LoadFlag = 0

            ' An index or value outside a control's range throws here: the combos allow 0..item
            ' count - 1, the encoder step 1..50, and each filter 0..300. The Catch then sets
            ' LoadFlag to 2, so a change is still sent and OK still closes the form.
            cmbAudioVolume.SelectedIndex = Module1.gParallelSettings.AudioVolumeSwitch
            numRotaryEncoder.Value = Module1.gParallelSettings.RotalyEncoder
            cmbLockSetting.SelectedIndex = Module1.gParallelSettings.LockSetting
            cmbSwitchingMode.SelectedIndex = Module1.gParallelSettings.SwitchingMode
            cmbChannelToggle.SelectedIndex = Module1.gParallelSettings.ChannelToggle
            NumSwitchFilter.Value = Module1.gParallelSettings.SwitchFilter
            NumRotaryEncoderFilter.Value = Module1.gParallelSettings.RotaryEncoderFilter

            ' Set after every control holds the loaded value, so those assignments do not
            ' echo back as SET commands.
            LoadFlag = 2
        Catch ex As Exception
            Console.Write("frmParallelSettings_Load Error=" & ex.Message)
            LoadFlag = 2
        End Try
    End Sub

    Private Sub OK_Button_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Clicks are ignored unless LoadFlag is 2.
        If LoadFlag = 2 Then
            Close()
        End If
    End Sub

    Private Sub cmbAudioVolume_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAudioVolume.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Once loaded, arrow keys are swallowed, so the selection changes only from the
            ' drop-down list. Each change then sends exactly one SET command.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbAudioVolume_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbAudioVolume.MouseWheel
        Try
            ' Marks the wheel as handled whatever LoadFlag holds. If e is not a
            ' HandledMouseEventArgs, the cast throws, the Catch swallows the exception, and the
            ' wheel goes through.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbAudioVolume_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAudioVolume.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Sends the zero-based index, so choosing the third item sends "@SPV,2".
        rMsg = mSendMessage("@SPV," & cmbAudioVolume.SelectedIndex, True, 3, True, True)
        If rMsg = "" Then Exit Sub
    End Sub

    Private Sub numRotaryEncoder_Enter(sender As Object, e As EventArgs) Handles numRotaryEncoder.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Controls(1) of a NumericUpDown is its text box. Selecting all lets typed digits replace
        ' the value.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numRotaryEncoder_LostFocus(sender As Object, e As EventArgs) Handles numRotaryEncoder.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        ' Skipped during load or a send, so values set by code do not reach
        ' mNumericUpDownLostFocus.
        mNumericUpDownLostFocus(numRotaryEncoder)
    End Sub

    Private Sub numRotaryEncoder_MouseWheel(sender As Object, e As MouseEventArgs) Handles numRotaryEncoder.MouseWheel
        ' The wheel is blocked only while LoadFlag is not 2. When idle, each wheel step changes
        ' the value, and ValueChanged sends it.
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True : Exit Sub
    End Sub

    Private Sub numRotaryEncoder_ValueChanged(sender As Object, e As EventArgs) Handles numRotaryEncoder.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' LoadFlag 1 makes the other handlers exit while the control is disabled and refocused,
        ' and OK ignores clicks until the send returns.
        LoadFlag = 1
        numRotaryEncoder.Enabled = False
        ' A value of 12 sends "@SPP,12". The reply is stored but not checked.
        rMsg = mSendMessage("@SPP," & numRotaryEncoder.Value, True, 3, True, True)
        LoadFlag = 2
        numRotaryEncoder.Enabled = True
        ' Enabled is restored before Focus, because a disabled control cannot take focus. Enter
        ' then runs with LoadFlag at 2 and selects the text again.
        numRotaryEncoder.Focus()
    End Sub


    Private Sub cmbLockSetting_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbLockSetting.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbLockSetting_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbLockSetting.MouseWheel
        Try
            ' Same wheel suppression as cmbAudioVolume.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbLockSetting_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLockSetting.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The lock setting index goes out as @SPL.
        rMsg = mSendMessage("@SPL," & cmbLockSetting.SelectedIndex, True, 3, True, True)
        If rMsg = "" Then Exit Sub
    End Sub

    Private Sub cmbSwitchingMode_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSwitchingMode.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Same arrow-key suppression as cmbAudioVolume.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSwitchingMode_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSwitchingMode.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSwitchingMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSwitchingMode.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The switching mode index goes out as @SPN.
        rMsg = mSendMessage("@SPN," & cmbSwitchingMode.SelectedIndex, True, 3, True, True)
        If rMsg = "" Then Exit Sub
    End Sub

    Private Sub cmbChannelToggle_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbChannelToggle.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Same arrow-key suppression as cmbAudioVolume.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbChannelToggle_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbChannelToggle.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbChannelToggle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChannelToggle.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The channel toggle index goes out as @SPT.
        rMsg = mSendMessage("@SPT," & cmbChannelToggle.SelectedIndex, True, 3, True, True)
        If rMsg = "" Then Exit Sub
    End Sub

    Private Sub NumSwitchFilter_Enter(sender As Object, e As EventArgs) Handles NumSwitchFilter.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Selects the inner text box, as numRotaryEncoder_Enter does, so typed digits replace the
        ' value.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumSwitchFilter_LostFocus(sender As Object, e As EventArgs) Handles NumSwitchFilter.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        ' Skipped during load or a send, as for numRotaryEncoder.
        mNumericUpDownLostFocus(NumSwitchFilter)
    End Sub

    Private Sub NumSwitchFilter_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSwitchFilter.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True : Exit Sub
    End Sub

    Private Sub NumSwitchFilter_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumSwitchFilter.Validating
        ' Validation is cancelled only while a send holds LoadFlag at 1. numRotaryEncoder has no
        ' such handler.
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handles NumSwitchFilter. It follows the same disable, send, re-enable
    ''' and refocus order as numRotaryEncoder_ValueChanged.
    ''' </summary>
    Private Sub NumChatteringFilter_ValueChanged(sender As Object, e As EventArgs) Handles NumSwitchFilter.ValueChanged
        If LoadFlag = 2 Then
            LoadFlag = 1
            NumSwitchFilter.Enabled = False
            ' Both filters share one command, so the other box's current value is sent as well.
            ' For example, 10 and 25 send "@SFP,10,25". The fourth argument is False here, unlike
            ' in the other sends.
            rMsg = mSendMessage("@SFP," & NumSwitchFilter.Value & "," & NumRotaryEncoderFilter.Value, True, 3, False, True)
            LoadFlag = 2
            NumSwitchFilter.Enabled = True
            NumSwitchFilter.Focus()
        End If
    End Sub

    Private Sub NumRotaryEncoderFilter_Enter(sender As Object, e As EventArgs) Handles NumRotaryEncoderFilter.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Same text selection as the other numeric boxes.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub NumRotaryEncoderFilter_LostFocus(sender As Object, e As EventArgs) Handles NumRotaryEncoderFilter.LostFocus
        If LoadFlag <> 2 Then Exit Sub
        mNumericUpDownLostFocus(NumRotaryEncoderFilter)
    End Sub

    Private Sub NumRotaryEncoderFilter_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumRotaryEncoderFilter.MouseWheel
        ' The wheel is blocked only while loading or sending, as for the other numeric boxes.
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True : Exit Sub
    End Sub

    Private Sub NumRotaryEncoderFilter_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumRotaryEncoderFilter.Validating
        ' Mirrors NumSwitchFilter_Validating.
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub NumRotaryEncoderFilter_ValueChanged(sender As Object, e As EventArgs) Handles NumRotaryEncoderFilter.ValueChanged
        If LoadFlag = 2 Then
            LoadFlag = 1
            NumRotaryEncoderFilter.Enabled = False
            ' The same combined command as for the switch filter, with the switch filter value
            ' first. For example, switch 10 and encoder 40 send "@SFP,10,40".
            rMsg = mSendMessage("@SFP," & NumSwitchFilter.Value & "," & NumRotaryEncoderFilter.Value, True, 3, False, True)
            LoadFlag = 2
            NumRotaryEncoderFilter.Enabled = True
            ' Refocusing after Enabled is restored brings the caret back to this box for the next
            ' edit.
            NumRotaryEncoderFilter.Focus()
        End If
    End Sub


End Class
End Namespace
