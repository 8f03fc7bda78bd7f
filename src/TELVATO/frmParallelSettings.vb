' Reads the device's parallel settings and lets the user change them one control at a time. On
' load it sends six query commands through mSendMessage, then fills four combo boxes and three
' numeric controls from gParallelSettings. LoadFlag gates every change handler, so only edits made
' after the fill send a set command. Each command is a prefix, a comma and the control's index or
' value. The two filter controls share one command that carries both values.
Namespace TELVATO
Public Class frmParallelSettings

    ''' <summary>
    ''' Stays 0 while the controls are filled from the device. It is set to 2 once all are
    ''' filled or a fill has failed, and every handler below sends nothing unless it is 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Holds the reply to the latest set command. GetCommandMe declares its own local of the same
    ''' name, so its queries leave this field untouched.
    ''' </summary>
    Private rMsg As String

    Private Function GetCommandMe() As String

        Dim rMsg As String = ""

        rMsg = mSendMessage("@GPV", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        rMsg = mSendMessage("@GPP", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        rMsg = mSendMessage("@GPL", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        rMsg = mSendMessage("@GPN", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        rMsg = mSendMessage("@GPT", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        rMsg = mSendMessage("@GFP", True, 3, True)
        If rMsg = "" Then

            Return rMsg

        End If

        Return rMsg

    End Function

    Private Sub frmTallySettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim s1 As String

            s1 = GetCommandMe()

            ' Assigning SelectedIndex or Value below raises the change events. The flag must stay
            ' 0 until the fill ends, or each assignment would send its value back as a set
            ' command.
            LoadFlag = 0
            ' An index outside the items, or a value outside the control's range (1 to 50 here, 0
            ' to 300 for the filters), throws, and the Catch sets LoadFlag to 2.
            cmbAudioVolume.SelectedIndex = gParallelSettings.AudioVolumeSwitch
            numRotaryEncoder.Value = gParallelSettings.RotalyEncoder
            cmbLockSetting.SelectedIndex = gParallelSettings.LockSetting
            cmbSwitchingMode.SelectedIndex = gParallelSettings.SwitchingMode
            cmbChannelToggle.SelectedIndex = gParallelSettings.ChannelToggle

            NumSwitchFilter.Value = gParallelSettings.SwitchFilter
            NumRotaryEncoderFilter.Value = gParallelSettings.RotaryEncoderFilter
            LoadFlag = 2

        Catch ex As Exception
            Console.Write("frmTallySettings_Load Error=" & ex.Message())
            LoadFlag = 2
        End Try
    End Sub

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Close is ignored until Load has ended, whether it filled all the controls or failed.
        If LoadFlag <> 2 Then Exit Sub
        Close()
    End Sub

    Private Sub cmbAudioVolume_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAudioVolume.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The item's position is sent, not its text: picking the third item sends "@SPV,2".
        rMsg = mSendMessage("@SPV," & cmbAudioVolume.SelectedIndex, True, 3, True)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub numRotaryEncoder_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRotaryEncoder.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The Decimal value is appended in text form, so a value of 12 sends "@SPP,12".
        rMsg = mSendMessage("@SPP," & numRotaryEncoder.Value, True, 3, True)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub cmbLockSetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLockSetting.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = mSendMessage("@SPL," & cmbLockSetting.SelectedIndex, True, 3, True)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub cmbSwitchingMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSwitchingMode.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = mSendMessage("@SPN," & cmbSwitchingMode.SelectedIndex, True, 3, True)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub cmbChannelToggle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChannelToggle.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = mSendMessage("@SPT," & cmbChannelToggle.SelectedIndex, True, 3, True)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub NumChatteringFilter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumSwitchFilter.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Both filters are resent together from the controls' current values. With the switch
        ' filter at 20 and the encoder filter at 150, either handler sends "@SFP,20,150".
        rMsg = mSendMessage("@SFP," & NumSwitchFilter.Value & "," & NumRotaryEncoderFilter.Value, True, 3, False)
        If rMsg = "" Then

        End If
    End Sub

    Private Sub NumRotaryEncoderFilter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumRotaryEncoderFilter.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        rMsg = mSendMessage("@SFP," & NumSwitchFilter.Value & "," & NumRotaryEncoderFilter.Value, True, 3, False)
        If rMsg = "" Then

        End If
    End Sub

End Class
End Namespace
