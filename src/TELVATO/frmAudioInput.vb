' Lets the user view and adjust up to nine audio inputs on a connected device: the level, the
' lip-sync delay and, for some inputs, the source. On load it sends four get commands through
' mSendMessage. It then fills each input group from the shared gAudioInput array, taking captions
' from stName and visibility from stCheck. After loading, each control change is sent at once as a
' set command, so there is no apply step and OK only closes the form. LoadFlag keeps the change
' handlers idle until loading ends, and gTaskFlag(30) stays True from the end of load until the
' form is disposed.
Namespace TELVATO
Public Class frmAudioInput


    ''' <summary>
    ''' Clears the shared flag that load sets at its end, so code that reads gTaskFlag(30) sees this
    ''' form as gone once it is disposed.
    ''' </summary>
    Private Sub frmAudioInput_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        gTaskFlag(30) = False

    End Sub

    Private Sub frmAudioInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim RetStr As String
        Dim ret As Boolean

        ' Setting SelectedIndex and Value below raises SelectedIndexChanged and ValueChanged. With
        ' LoadFlag at 0, every handler returns early, so loading does not send each stored setting
        ' back to the device.
        LoadFlag = 0

        ' When gGIVFlag is False, all nine groups are disabled and nothing is sent or filled in,
        ' so the controls keep their designer defaults.
        If gGIVFlag = True Then
            grpInput1.Enabled = True
            grpInput2.Enabled = True
            grpInput3.Enabled = True
            grpInput4.Enabled = True
            grpInput5.Enabled = True
            grpInput6.Enabled = True
            grpInput7.Enabled = True
            grpInput8.Enabled = True
            grpInput9.Enabled = True

            ' The replies to these four get commands are discarded. The assignments below read
            ' gAudioInput, stName, stCheck and stMachineType instead.
            RetStr = mSendMessage("@GSO", True, 3, True)  'No Check
            RetStr = mSendMessage("@GAS", True, 3, True)  'No Check
            RetStr = mSendMessage("@GSD", True, 3, True)  'No Check
            RetStr = mSendMessage("@GLY", True, 3, True)  'No Check

            '*****************
            ' IN1  CONTROL
            '*****************
            lblCH1.Text = My.Resources.STR_IN & 1 & " " & stName(1) & stName(2)
            ' Input n reads gAudioInput(n-1), builds its caption from stName(2n-1) and stName(2n),
            ' and takes its visibility from stCheck(n-1). For example, input 3 uses
            ' gAudioInput(2), stName(5) & stName(6) and stCheck(2).
            cmbSource1.SelectedIndex = gAudioInput(0).InputSource
            ' pMode is False because @GSD was already sent above, so the status label is built
            ' from the stored InputSourceStatus without another round trip.
            ret = GetAudioSourceStatus(1, cmbSource1, lblAudioSelect1, False)

            ' NumericUpDown.Value throws ArgumentOutOfRangeException when the stored lip-sync
            ' value lies outside the control's Minimum..Maximum.
            Me.numLip1.Value = CDec(gAudioInput(0).LipSync)
            ' The label shows one decimal place; a level of -6 gives "-6.0dB". The TrackBar
            ' assignment on the next line throws if the level lies outside the bar's range.
            lblAudioLevel1.Text = Format(gAudioInput(0).Level, "0.0") & "dB"
            trkAudioLevel1.Value = gAudioInput(0).Level

            ' Visibility is set separately from Enabled, so a hidden group still has all its
            ' values loaded.
            grpInput1.Visible = stCheck(0)

            '*****************
            ' IN2  CONTROL
            '*****************
            lblCH2.Text = My.Resources.STR_IN & 2 & " " & stName(3) & stName(4)
            cmbSource2.SelectedIndex = gAudioInput(1).InputSource
            ret = GetAudioSourceStatus(2, cmbSource2, lblAudioSelect2, False)

            Me.numLip2.Value = CDec(gAudioInput(1).LipSync)
            lblAudioLevel2.Text = Format(gAudioInput(1).Level, "0.0") & "dB"
            trkAudioLevel2.Value = gAudioInput(1).Level

            grpInput2.Visible = stCheck(1)

            '*****************
            ' IN3  CONTROL
            '*****************
            lblCH3.Text = My.Resources.STR_IN & 3 & " " & stName(5) & stName(6)
            cmbSource3.SelectedIndex = gAudioInput(2).InputSource
            ret = GetAudioSourceStatus(3, cmbSource3, lblAudioSelect3, False)

            Me.numLip3.Value = CDec(gAudioInput(2).LipSync)
            lblAudioLevel3.Text = Format(gAudioInput(2).Level, "0.0") & "dB"
            trkAudioLevel3.Value = gAudioInput(2).Level

            grpInput3.Visible = stCheck(2)

            '*****************
            ' IN4  CONTROL
            '*****************
            lblCH4.Text = My.Resources.STR_IN & 4 & " " & stName(7) & stName(8)
            cmbSource4.SelectedIndex = gAudioInput(3).InputSource
            ret = GetAudioSourceStatus(4, cmbSource4, lblAudioSelect4, False)

            Me.numLip4.Value = CDec(gAudioInput(3).LipSync)
            lblAudioLevel4.Text = Format(gAudioInput(3).Level, "0.0") & "dB"
            trkAudioLevel4.Value = gAudioInput(3).Level

            grpInput4.Visible = stCheck(3)

            '*****************
            ' IN5  CONTROL
            '*****************
            lblCH5.Text = My.Resources.STR_IN & 5 & " " & stName(9) & stName(10)
            cmbSource5.SelectedIndex = gAudioInput(4).InputSource
            ret = GetAudioSourceStatus(5, cmbSource5, lblAudioSelect5, False)

            Me.numLip5.Value = CDec(gAudioInput(4).LipSync)
            lblAudioLevel5.Text = Format(gAudioInput(4).Level, "0.0") & "dB"
            trkAudioLevel5.Value = gAudioInput(4).Level

            grpInput5.Visible = stCheck(4)

            '*****************
            ' IN6  CONTROL
            '*****************
            lblCH6.Text = My.Resources.STR_IN & 6 & " " & stName(11) & stName(12)
            cmbSource6.SelectedIndex = gAudioInput(5).InputSource
            ret = GetAudioSourceStatus(6, cmbSource6, lblAudioSelect6, False)

            lblAudioLevel6.Text = Format(gAudioInput(5).Level, "0.0") & "dB"
            Me.numLip6.Value = CDec(gAudioInput(5).LipSync)
            trkAudioLevel6.Value = gAudioInput(5).Level
            ' Only machine type 10 shows the source selector for inputs 6 to 8. On other types the
            ' selector and its label are hidden, but SelectedIndex was still assigned above, so
            ' InputSource must still be a valid index for the list.
            If (stMachineType = 10) Then
                lblInputSelect6.Visible = True
                cmbSource6.Visible = True
            Else
                lblInputSelect6.Visible = False
                cmbSource6.Visible = False
            End If

            grpInput6.Visible = stCheck(5)

            '*****************
            ' IN7  CONTROL
            '*****************
            lblCH7.Text = My.Resources.STR_IN & 7 & " " & stName(13) & stName(14)
            cmbSource7.SelectedIndex = gAudioInput(6).InputSource
            ret = GetAudioSourceStatus(7, cmbSource7, lblAudioSelect7, False)

            lblAudioLevel7.Text = Format(gAudioInput(6).Level, "0.0") & "dB"
            Me.numLip7.Value = CDec(gAudioInput(6).LipSync)
            trkAudioLevel7.Value = gAudioInput(6).Level
            If (stMachineType = 10) Then
                lblInputSelect7.Visible = True
                cmbSource7.Visible = True
            Else
                lblInputSelect7.Visible = False
                cmbSource7.Visible = False
            End If

            grpInput7.Visible = stCheck(6)

            '*****************
            ' IN8  CONTROL
            '*****************
            lblCH8.Text = My.Resources.STR_IN & 8 & " " & stName(15) & stName(16)
            cmbSource8.SelectedIndex = gAudioInput(7).InputSource
            ret = GetAudioSourceStatus(8, cmbSource8, lblAudioSelect8, False)

            lblAudioLevel8.Text = Format(gAudioInput(7).Level, "0.0") & "dB"
            Me.numLip8.Value = CDec(gAudioInput(7).LipSync)
            trkAudioLevel8.Value = gAudioInput(7).Level
            If (stMachineType = 10) Then
                lblInputSelect8.Visible = True
                cmbSource8.Visible = True
            Else
                lblInputSelect8.Visible = False
                cmbSource8.Visible = False
            End If

            grpInput8.Visible = stCheck(7)

            '*****************
            ' IN9  CONTROL
            '*****************
            If (stMachineType = 10) Then
                grpInput9.Visible = False
            Else
                lblCH9.Text = My.Resources.STR_IN & 9 & " " & stName(17) & stName(18)
                lblAudioLevel9.Text = Format(gAudioInput(8).Level, "0.0") & "dB"
                Me.numCH9.Value = CDec(gAudioInput(8).LipSync)
                trkAudioLevel9.Value = gAudioInput(8).Level

                grpInput9.Visible = stCheck(8)
            End If
        Else
            grpInput1.Enabled = False
            grpInput2.Enabled = False
            grpInput3.Enabled = False
            grpInput4.Enabled = False
            grpInput5.Enabled = False
            grpInput6.Enabled = False
            grpInput7.Enabled = False
            grpInput8.Enabled = False
            grpInput9.Enabled = False
        End If

        ' From this point the handlers act on user changes; 2 is the only LoadFlag value that lets
        ' them send commands.
        LoadFlag = 2
        ' Stays True until the Disposed handler clears it.
        gTaskFlag(30) = True
    End Sub

    Public Function SetAudioLevelMessage(ByVal pChannel As Integer, ByVal pTrackBar As TrackBar, ByVal pLable As Label) As Boolean

        Dim RetStr As String
        Dim ret As Boolean

        ret = False

        RetStr = mSendMessage("@SSO," & pChannel & "," & pTrackBar.Value, True, 3, True)  'No Check
        pLable.Text = Format(pTrackBar.Value, "0.0") & "dB"
        ret = True

        Return ret
    End Function
    Public Function SetAudioSourceMessage(ByVal pChannel As Integer, ByVal pComboBox As ComboBox) As Boolean

        Dim RetStr As String
        Dim ret As Boolean

        ret = False

        RetStr = mSendMessage("@SAS," & pChannel & "," & pComboBox.SelectedIndex, True, 3, True)  'No Check
        If (RetStr = "") Then
        Else
            ret = True
        End If

        Return ret
    End Function

    Public Function SetAudioRipMessage(ByVal pChannel As Integer, ByVal pNumeric As NumericUpDown) As Boolean

        Dim RetStr As String
        Dim ret As Boolean
        ret = False

        RetStr = mSendMessage("@SLY," & pChannel & "," & pNumeric.Value, True, 3, True)  'No Check
        If (RetStr = "") Then
        Else
            ret = True
        End If

        Return ret
    End Function

    Public Function GetAudioSourceStatus(ByVal pChannel As Integer, ByVal pCombobox As ComboBox, ByVal pLabel As Label, ByVal pMode As Boolean) As Boolean
        Dim RetStr As String
        Dim nIndex As Integer

        GetAudioSourceStatus = False

        If pMode = True Then
            RetStr = mSendMessage("@GSD", True, 3, True)  'No Check
            If (RetStr = "") Then
                Exit Function
            End If
        End If

        ' The detected type is shown only while list index 0 is selected; any other selection
        ' blanks the label. For example, index 0 with InputSourceStatus 2 shows "*" plus
        ' STR_DIGITAL, while a status of 0 or 3 shows nothing.
        If (pCombobox.SelectedIndex = 0) Then
            ' pChannel is 1-based, so channel 1 reads gAudioInput(0).
            nIndex = gAudioInput(pChannel - 1).InputSourceStatus
            Select Case (nIndex)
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
        GetAudioSourceStatus = True
    End Function


    ''' <summary>
    ''' Scroll fires on user movement of the bar, not on the Value assigned during load. The guard
    ''' still blocks it before load finishes and after OK. Each bar handler passes its own channel
    ''' number, 1 to 9.
    ''' </summary>
    Private Sub trkAudioLevel1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel1.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ' The level is sent on each scroll step, so dragging the bar sends one command per
        ' position it passes.
        ret = SetAudioLevelMessage(1, trkAudioLevel1, lblAudioLevel1)

    End Sub

    Private Sub trkAudioLevel2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel2.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(2, trkAudioLevel2, lblAudioLevel2)
    End Sub

    Private Sub trkAudioLevel3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel3.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(3, trkAudioLevel3, lblAudioLevel3)
    End Sub

    Private Sub trkAudioLevel4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel4.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(4, trkAudioLevel4, lblAudioLevel4)
    End Sub

    Private Sub trkAudioLevel5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel5.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(5, trkAudioLevel5, lblAudioLevel5)
    End Sub

    Private Sub trkAudioLevel6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel6.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(6, trkAudioLevel6, lblAudioLevel6)
    End Sub

    Private Sub trkAudioLevel7_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel7.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(7, trkAudioLevel7, lblAudioLevel7)
    End Sub

    Private Sub trkAudioLevel8_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel8.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(8, trkAudioLevel8, lblAudioLevel8)
    End Sub

    Private Sub trkAudioLevel9_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkAudioLevel9.Scroll
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioLevelMessage(9, trkAudioLevel9, lblAudioLevel9)
    End Sub

    Private Sub numCH1Degital_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip1.ValueChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(1, numLip1)
    End Sub

    Private Sub numCH2Degital_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip2.ValueChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(2, numLip2)
    End Sub

    Private Sub numCH3Degital_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip3.ValueChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(3, numLip3)
    End Sub

    Private Sub numCH4Degital_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip4.ValueChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(4, numLip4)
    End Sub

    Private Sub numCH5Degital_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip5.ValueChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(5, numLip5)
    End Sub

    Private Sub numCH6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip6.ValueChanged
        Dim ret As Boolean
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(6, numLip6)
    End Sub

    Private Sub numCH7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip7.ValueChanged
        Dim ret As Boolean
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(7, numLip7)
    End Sub

    Private Sub numCH8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numLip8.ValueChanged
        Dim ret As Boolean
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(8, numLip8)
    End Sub

    ''' <summary>
    ''' Input 9's lip-sync control is numCH9, which load assigns only when stMachineType is not 10.
    ''' </summary>
    Private Sub numCH9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCH9.ValueChanged
        Dim ret As Boolean
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioRipMessage(9, numCH9)
    End Sub


    ''' <summary>
    ''' Settings have already been sent as each control changed, so OK only closes the form. The
    ''' guard ignores a click during load. Setting LoadFlag to 1 before Close keeps any handler
    ''' raised during closing from sending.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        LoadFlag = 1
        Me.Close()
    End Sub


    ''' <summary>
    ''' The source is set first and then the status is queried with pMode True. This order lets the
    ''' label reflect the device's state after the new selection.
    ''' </summary>
    Private Sub cmbSource6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource6.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(6, cmbSource6)
        ' Because pMode is True, this sends @GSD again before rebuilding the label from
        ' gAudioInput(5).
        ret = GetAudioSourceStatus(6, cmbSource6, lblAudioSelect6, True)

    End Sub

    Private Sub cmbSource7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource7.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(7, cmbSource7)
        ret = GetAudioSourceStatus(7, cmbSource7, lblAudioSelect7, True)
    End Sub

    Private Sub cmbSource8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource8.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(8, cmbSource8)
        ret = GetAudioSourceStatus(8, cmbSource8, lblAudioSelect8, True)
    End Sub

    ''' <summary>
    ''' Inputs 1 to 5 always have visible selectors, so these handlers can run on every machine
    ''' type. Inputs 6 to 8 respond only where their selectors are shown.
    ''' </summary>
    Private Sub cmbSource1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource1.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(1, cmbSource1)
        ret = GetAudioSourceStatus(1, cmbSource1, lblAudioSelect1, True)
    End Sub

    Private Sub cmbSource2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource2.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(2, cmbSource2)
        ret = GetAudioSourceStatus(2, cmbSource2, lblAudioSelect2, True)
    End Sub

    Private Sub cmbSource3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource3.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(3, cmbSource3)
        ret = GetAudioSourceStatus(3, cmbSource3, lblAudioSelect3, True)
    End Sub

    Private Sub cmbSource4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource4.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(4, cmbSource4)
        ret = GetAudioSourceStatus(4, cmbSource4, lblAudioSelect4, True)
    End Sub

    Private Sub cmbSource5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource5.SelectedIndexChanged
        Dim ret As Boolean

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        ret = SetAudioSourceMessage(5, cmbSource5)
        ret = GetAudioSourceStatus(5, cmbSource5, lblAudioSelect5, True)
    End Sub

    ''' <summary>
    ''' LoadFlag is 0 while loading, 2 once the form is ready, and 1 after OK. Only 2 lets the
    ''' handlers send commands.
    ''' </summary>
    Private LoadFlag As Integer
End Class
End Namespace
