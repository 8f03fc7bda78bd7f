Namespace TordaFen
''' <summary>
''' Per-input audio dialog for up to nine inputs. Each operator change is sent to the device as soon
''' as it is made, with no separate apply step.
''' </summary>
Public Class frmAudioInput
    ''' <summary>
    ''' Gate for all event handlers: 0 while Load fills the controls, 2 once the form is ready for
    ''' operator input, 1 while code writes values or the form is closing. Handlers send commands
    ''' only when it is 2, so values set by code never reach the device.
    ''' </summary>
    Dim LoadFlag As Integer

    ''' <summary>
    ''' Enter moves focus to the next control and Shift+Enter to the previous one, unless a Button
    ''' is active or Ctrl or Alt is held. A Button gets default handling, so Enter still clicks OK.
    ''' Any exception is swallowed and False is returned.
    ''' </summary>
    <System.Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' aRtn starts as False and is only set by a base call, so any exception caught below makes
        ' the method return False.
        Dim aRtn As Boolean
        ' ActiveControl is the focused control of this form, or Nothing when no control is active;
        ' the Button test below needs it.
        Dim aControl As Control = Me.ActiveControl
        Try
            If Not aControl Is Nothing Then
                ' Writes the active control's name to the console every time a dialog key arrives,
                ' before any other handling.
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", aControl.Name)
                ' Exact type match: a class derived from Button does not take this path.
                If aControl.GetType Is GetType(Button) Then
                    ' For a Button the base processing decides what the key does, and Exit Try
                    ' jumps past the Enter handling to the final Return.
                    aRtn = MyBase.ProcessDialogKey(keyData)
                    Exit Try
                End If
            Else
                ' Even with no active control, the Enter test below still runs.
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Masking with Keys.KeyCode strips the modifier bits, so Enter and Shift+Enter both
            ' match, and any Control or Alt bit fails the second test. For example, Shift+Enter
            ' has KeyCode Enter and no Control or Alt, so focus moves back one control in tab
            ' order, while Ctrl+Enter goes to base processing.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                ' The argument is True for forward, so Shift reverses the direction.
                Me.ProcessTabKey(Not (keyData And Keys.Shift) = Keys.Shift)
                ' Returning True marks the key as handled, so base dialog-key processing never
                ' sees this Enter.
                Return True
            End If

            ' Every other key, and Enter with Control or Alt, gets the default dialog handling and
            ' its result.
            aRtn = MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception

        End Try

        ' Reached after a Button key, after base processing of a non-Enter key, or after a caught
        ' exception.
        Return aRtn
    End Function

    Private Sub frmAudioInput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the flag that Load sets as its last step, so gTaskFlag(TASK_AUDIO_INPUT) is True
        ' only between the end of Load and disposal.
        gTaskFlag(TASK_AUDIO_INPUT) = False
    End Sub

    Private Sub frmAudioInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Zero keeps every gated handler silent while the queries run and the assignments below
        ' raise ValueChanged and SelectedIndexChanged.
        LoadFlag = 0

        ' Only when gGIVFlag is True are the device queries sent and the controls filled.
        ' Otherwise every group is disabled and keeps its designer defaults. Either way LoadFlag
        ' ends at 2. The queries run before any control is filled from gAudioInput, stName and
        ' stCheck, and that order must be kept.
        If gGIVFlag = True Then
            ' Enabling the groups does not decide whether they are shown; each group's Visible is
            ' set further down from stCheck and stInputMax.
            grpInput1.Enabled = True
            grpInput2.Enabled = True
            grpInput3.Enabled = True
            grpInput4.Enabled = True
            grpInput5.Enabled = True
            grpInput6.Enabled = True
            grpInput7.Enabled = True
            grpInput8.Enabled = True
            grpInput9.Enabled = True

            '---< 上位アプリへ問い合わせ >-------------
            '---< Get Status Of Output >-------------
            mSendMessage("@GSO", True, 3, True, True)

            '---< Get Audio Input >-------------------
            mSendMessage("@GAS", True, 3, True, True)

            ' @GSD is skipped for types 17 to 24 and for the S series. These are the same cases in
            ' which GetAudioSourceStatus returns at once without using it.
            If Not (stMachineType >= IXMETOR_701UHD And stMachineType <= IXMETOR_6208) AndAlso IsIXMETOR_SSeries() = False Then
                '---< Get Audio Input Digital>--------------
                mSendMessage("@GSD", True, 3, True, True)
            End If

            '---< Get Lip Sync >----------------------
            mSendMessage("@GLY", True, 3, True, True)

            ' @GIN is only requested for types 12, 13 and 17 to 24.
            If (stMachineType >= IXMETOR_702 And stMachineType <= IXMETOR_701) OrElse (stMachineType >= IXMETOR_701UHD And stMachineType <= IXMETOR_6208) Then
                ' Like the other queries above, its reply is not read here; Load itself reads only
                ' gAudioInput, gVideoInput, stName, stCheck and the machine type.
                mSendMessage("@GIN", True, 3, True, True)
            End If

            ' The combo items must be replaced before SelectedIndex is set below. Types 17 to 20
            ' get four entries and 21 to 24 get three, and the designer list has three. An
            ' InputSource past the last entry makes SelectedIndex throw, and Load does not catch
            ' it; for example index 3 throws on a type 21 to 24 unit.
            InitAudioInputSelectComboBoxes()
            ' Runs after the combo lists have been replaced and before any channel is filled, with
            ' LoadFlag still 0, so events it raises on the form send nothing.
            IXMETOR_SSeriesAudioInputFormLoader.Load(Me) '新規UI項目(IXMETOR-Series)

            '---< CH1 >-----------------------------
            lblCH1.Text = My.Resources.STR_IN & 1 & " " & stName(1) & stName(2)
            ' Channel n reads gAudioInput(n - 1), the names stName(2n - 1) and stName(2n), and
            ' visibility from stCheck(n - 1). Channel 1 uses index 0 and names 1 and 2.
            cmbSource1.SelectedIndex = gAudioInput(0).InputSource
            ' For IXMETOR_701UHD to IXMETOR_6208 the call is skipped here. An S series unit still
            ' makes the call, which returns False at once and leaves lblAudioSelect1 unchanged.
            ' pMode False means no new @GSD is sent, so the label is built from the status held in
            ' gAudioInput.
            If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                GetAudioSourceStatus(1, cmbSource1, lblAudioSelect1, False)
            End If
            ' NumericUpDown.Value throws if LipSync is outside 0 to 8, the designer range of
            ' numLip. trkAudioLevel likewise throws for a Level outside -60 to 0.
            numLip1.Value = gAudioInput(0).LipSync
            ' The level is shown as a whole number with a dB suffix; for example -20 gives
            ' "-20dB".
            lblAudioLevel1.Text = Format(gAudioInput(0).Level, "0") & "dB"
            ' Because LoadFlag is 0, the ValueChanged raised here does not send @SSO back to the
            ' unit.
            trkAudioLevel1.Value = gAudioInput(0).Level

            ' When stCheck(0) is False, group 1 is hidden even though it is enabled and filled.
            grpInput1.Visible = stCheck(0)

            '---< CH2 >-----------------------------
            lblCH2.Text = My.Resources.STR_IN & 2 & " " & stName(3) & stName(4)
            ' Same steps as channel 1, using index 1 and names 3 and 4.
            cmbSource2.SelectedIndex = gAudioInput(1).InputSource
            If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                GetAudioSourceStatus(2, cmbSource2, lblAudioSelect2, False)
            End If
            numLip2.Value = gAudioInput(1).LipSync
            lblAudioLevel2.Text = Format(gAudioInput(1).Level, "0") & "dB"
            trkAudioLevel2.Value = gAudioInput(1).Level

            grpInput2.Visible = stCheck(1)

            '---< CH3 >-----------------------------
            lblCH3.Text = My.Resources.STR_IN & 3 & " " & stName(5) & stName(6)
            cmbSource3.SelectedIndex = gAudioInput(2).InputSource
            If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                GetAudioSourceStatus(3, cmbSource3, lblAudioSelect3, False)
            End If
            numLip3.Value = gAudioInput(2).LipSync
            lblAudioLevel3.Text = Format(gAudioInput(2).Level, "0") & "dB"
            trkAudioLevel3.Value = gAudioInput(2).Level

            grpInput3.Visible = stCheck(2)

            '---< CH4 >-----------------------------
            If stInputMax >= 4 Then
                ' Channels 1 to 3 are always filled. Channels 4 to 9 are filled only when
                ' stInputMax reaches their number, and otherwise the Else hides the whole group.
                ' For example, stInputMax 6 fills inputs 4, 5 and 6 and hides 7, 8 and 9.
                lblCH4.Text = My.Resources.STR_IN & 4 & " " & stName(7) & stName(8)
                cmbSource4.SelectedIndex = gAudioInput(3).InputSource
                If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                    GetAudioSourceStatus(4, cmbSource4, lblAudioSelect4, False)
                End If
                numLip4.Value = gAudioInput(3).LipSync
                lblAudioLevel4.Text = Format(gAudioInput(3).Level, "0") & "dB"
                trkAudioLevel4.Value = gAudioInput(3).Level

                ' Group visibility comes from stCheck(3), while the lines below decide only the
                ' three source controls inside the group.
                grpInput4.Visible = stCheck(3)

                ' Types 14 and 15 hide the source selection for input 4.
                If stMachineType >= IXMETOR_502 And stMachineType <= IXMETOR_501 Then
                    ' Only the selector, its caption and the status label are hidden; level and
                    ' lip sync stay usable for input 4.
                    lblInputSelect4.Visible = False
                    cmbSource4.Visible = False
                    lblAudioSelect4.Visible = False
                Else
                    lblInputSelect4.Visible = True
                    cmbSource4.Visible = True
                    lblAudioSelect4.Visible = True
                End If
            Else
                ' Hidden whatever stCheck(3) holds, and its controls keep their designer values.
                grpInput4.Visible = False
            End If
            '---< CH5 >-----------------------------
            If stInputMax >= 5 Then
                lblCH5.Text = My.Resources.STR_IN & 5 & " " & stName(9) & stName(10)
                cmbSource5.SelectedIndex = gAudioInput(4).InputSource
                If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                    GetAudioSourceStatus(5, cmbSource5, lblAudioSelect5, False)
                End If
                numLip5.Value = gAudioInput(4).LipSync
                lblAudioLevel5.Text = Format(gAudioInput(4).Level, "0") & "dB"
                trkAudioLevel5.Value = gAudioInput(4).Level

                grpInput5.Visible = stCheck(4)

                ' Types not listed here keep the designer visibility of input 5's source controls.
                ' For 12 and 13, the selector shows only when video input 5 (index 4) is digital.
                Select Case stMachineType
                    ' IXMETOR_502 and IXMETOR_501 hide input 5's selector, in the same way as
                    ' input 4.
                    Case IXMETOR_502, IXMETOR_501
                        lblInputSelect5.Visible = False
                        cmbSource5.Visible = False
                        lblAudioSelect5.Visible = False
                    Case IXMETOR_702, IXMETOR_701
                        ' VideoInput(4) is the fifth video input. Only a Digital value of exactly
                        ' 1 shows the selector, and any other value hides it.
                        If gVideoInput.VideoInput(4).Digital = 1 Then
                            lblInputSelect5.Visible = True
                            cmbSource5.Visible = True
                            lblAudioSelect5.Visible = True
                        Else
                            lblInputSelect5.Visible = False
                            cmbSource5.Visible = False
                            lblAudioSelect5.Visible = False
                        End If
                    ' This range covers every type from IXMETOR_701UHD to IXMETOR_6208, so both
                    ' UHD and 6203-family units show input 5's selector.
                    Case IXMETOR_701UHD To IXMETOR_6208
                        lblInputSelect5.Visible = True
                        cmbSource5.Visible = True
                        lblAudioSelect5.Visible = True
                End Select
            Else
                ' Hidden because the unit has fewer than five inputs, even if stCheck(4) is True.
                grpInput5.Visible = False
            End If

            '---< CH6 >-----------------------------
            If stInputMax >= 6 Then
                lblCH6.Text = My.Resources.STR_IN & 6 & " " & stName(11) & stName(12)
                cmbSource6.SelectedIndex = gAudioInput(5).InputSource
                If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_6208 < stMachineType) Then
                    GetAudioSourceStatus(6, cmbSource6, lblAudioSelect6, False)
                End If
                lblAudioLevel6.Text = Format(gAudioInput(5).Level, "0") & "dB"
                ' The label is written before the lip sync here, unlike inputs 1 to 5; the order
                ' has no effect because LoadFlag is still 0.
                numLip6.Value = gAudioInput(5).LipSync
                trkAudioLevel6.Value = gAudioInput(5).Level

                ' Input 6 shows its source selector only for types 10 and 17 to 24.
                Select Case stMachineType
                    ' IXMETOR_804FD shows the selector for input 6 even though it is outside the
                    ' 17 to 24 range.
                    Case IXMETOR_804FD
                        lblInputSelect6.Visible = True
                        cmbSource6.Visible = True
                        lblAudioSelect6.Visible = True
                    Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                        lblInputSelect6.Visible = True
                        cmbSource6.Visible = True
                        lblAudioSelect6.Visible = True
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        lblInputSelect6.Visible = True
                        cmbSource6.Visible = True
                        lblAudioSelect6.Visible = True
                    ' Every other machine type keeps input 6's level and lip sync but hides its
                    ' source controls.
                    Case Else
                        lblInputSelect6.Visible = False
                        cmbSource6.Visible = False
                        lblAudioSelect6.Visible = False
                End Select

                ' stCheck(5) decides the group as a whole; a hidden group also hides the selector
                ' shown by the Select above.
                grpInput6.Visible = stCheck(5)
            Else
                ' Hidden because stInputMax is below 6.
                grpInput6.Visible = False
            End If

            '---< CH7 >-----------------------------
            If stInputMax >= 7 Then
                lblCH7.Text = My.Resources.STR_IN & 7 & " " & stName(13) & stName(14)
                cmbSource7.SelectedIndex = gAudioInput(6).InputSource
                ' Inputs 7 and 8 skip the call only for types 17 to 20. For 21 to 24 the call is
                ' made, but GetAudioSourceStatus returns False at once, so the label keeps its
                ' text.
                If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_802UHD < stMachineType) Then
                    GetAudioSourceStatus(7, cmbSource7, lblAudioSelect7, False)
                End If
                lblAudioLevel7.Text = Format(gAudioInput(6).Level, "0") & "dB"
                numLip7.Value = gAudioInput(6).LipSync
                trkAudioLevel7.Value = gAudioInput(6).Level

                ' Same three-way choice as input 6: IXMETOR_804FD, the four UHD types and the four
                ' 6203-family types show the selector, and all others hide it.
                Select Case stMachineType
                    Case IXMETOR_804FD
                        lblInputSelect7.Visible = True
                        cmbSource7.Visible = True
                        lblAudioSelect7.Visible = True
                    Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                        lblInputSelect7.Visible = True
                        cmbSource7.Visible = True
                        lblAudioSelect7.Visible = True
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        lblInputSelect7.Visible = True
                        cmbSource7.Visible = True
                        lblAudioSelect7.Visible = True
                    ' A hidden selector still holds the SelectedIndex written above.
                    Case Else
                        lblInputSelect7.Visible = False
                        cmbSource7.Visible = False
                        lblAudioSelect7.Visible = False
                End Select

                ' stCheck(6) hides the group even when its selector was just made visible.
                grpInput7.Visible = stCheck(6)
            Else
                grpInput7.Visible = False
            End If

            '---< CH8 >-----------------------------
            If stInputMax >= 8 Then
                lblCH8.Text = My.Resources.STR_IN & 8 & " " & stName(15) & stName(16)
                cmbSource8.SelectedIndex = gAudioInput(7).InputSource
                ' Same bounds as input 7, so types 21 to 24 call GetAudioSourceStatus and get
                ' False back at once.
                If (stMachineType < IXMETOR_701UHD OrElse IXMETOR_802UHD < stMachineType) Then
                    GetAudioSourceStatus(8, cmbSource8, lblAudioSelect8, False)
                End If
                lblAudioLevel8.Text = Format(gAudioInput(7).Level, "0") & "dB"
                numLip8.Value = gAudioInput(7).LipSync
                trkAudioLevel8.Value = gAudioInput(7).Level

                Select Case stMachineType
                    Case IXMETOR_804FD
                        lblInputSelect8.Visible = True
                        cmbSource8.Visible = True
                        lblAudioSelect8.Visible = True
                    Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                        lblInputSelect8.Visible = True
                        cmbSource8.Visible = True
                        lblAudioSelect8.Visible = True
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        lblInputSelect8.Visible = True
                        cmbSource8.Visible = True
                        lblAudioSelect8.Visible = True
                    Case Else
                        lblInputSelect8.Visible = False
                        cmbSource8.Visible = False
                        lblAudioSelect8.Visible = False
                End Select

                ' stCheck(7) decides whether input 8 is shown.
                grpInput8.Visible = stCheck(7)
            Else
                grpInput8.Visible = False
            End If

            '---< CH9 >-----------------------------
            If stInputMax >= 9 Then
                ' Input 9 has no source selector, so only its name, level and lip sync are filled.
                lblCH9.Text = My.Resources.STR_IN & 9 & " " & stName(17) & stName(18)
                ' Input 9 sets no SelectedIndex, so InputSource in gAudioInput(8) is not read.
                lblAudioLevel9.Text = Format(gAudioInput(8).Level, "0") & "dB"
                numLip9.Value = gAudioInput(8).LipSync
                trkAudioLevel9.Value = gAudioInput(8).Level

                grpInput9.Visible = stCheck(8)
            Else
                ' Hidden because stInputMax is below 9.
                grpInput9.Visible = False
            End If
        Else
            ' In this branch no query is sent and no value is written. Disabling the nine groups
            ' stops operator input, so the handlers cannot be triggered by the operator even after
            ' LoadFlag becomes 2.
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

        ' Set only after every control has been filled, so the ValueChanged and
        ' SelectedIndexChanged events raised above send nothing. gTaskFlag(TASK_AUDIO_INPUT) is set here and
        ' cleared again in the Disposed handler.
        LoadFlag = 2
        ' Set in both branches, so the flag is True even when gGIVFlag was False and nothing was
        ' queried.
        gTaskFlag(TASK_AUDIO_INPUT) = True
    End Sub

    Public Function SetAudioLevelMessage(pChannel As Integer, pTrackBar As TrackBar, pLable As Label) As Boolean

        ' While gSendFlag is True, nothing is sent and neither label nor trackbar is touched, so
        ' the slider keeps the operator's position without it reaching the unit.
        If gSendFlag = True Then
            Return False
        End If

        ' TrackBar.Value is an Integer, so the command carries a whole number such as -20 with no
        ' decimal part.
        mSendMessage("@SSO," & pChannel & "," & pTrackBar.Value, True, 3, False, True)

        ' The label shows the requested level at once, before the read-back below can replace it.
        pLable.Text = Format(pTrackBar.Value, "0") & "dB"

        ' The level is queried right after it is set, so the next step shows the level held in
        ' gAudioInput after this query rather than the requested one.
        mSendMessage("@GSO", True, 3, False, True)
        ' pChannel is one-based and gAudioInput is zero-based.
        ApplyNowUnitAudioLevelToTrackBarAndLabel(pTrackBar, pLable, gAudioInput(pChannel - 1).Level)

        ' Callers ignore this result; a False from gSendFlag is not reported to the operator.
        Return True
    End Function

    Public Function SetAudioSourceMessage(pChannel As Integer, pComboBox As ComboBox) As Boolean
        Dim aRtn As Boolean = False
        Dim aMsgBack As String

        '---< 機器に送信 >---------------
        aMsgBack = mSendMessage("@SAS," & pChannel & "," & pComboBox.SelectedIndex, True, 3, True, True)
        ' An empty reply gives False, but the combo keeps the new selection either way.
        If aMsgBack <> "" Then
            aRtn = True
        End If

        ' Every caller shown ignores this value.
        Return aRtn
    End Function

    Public Function SetAudioRipMessage(pChannel As Integer, pNumeric As NumericUpDown) As Boolean
        Dim aRtn As Boolean = False
        Dim aMsgBack As String

        '---< 機器に送信 >---------------
        aMsgBack = mSendMessage("@SLY," & pChannel & "," & pNumeric.Value, True, 3, True, True)
        ' An empty reply gives False while the control keeps the operator's value.
        If aMsgBack <> "" Then
            aRtn = True
        End If

        Return aRtn
    End Function

    Public Function GetAudioSourceStatus(pChannel As Integer, pCombobox As ComboBox, pLabel As Label, pMode As Boolean) As Boolean
        Dim aRtn As Boolean = False

        ' The type range is tested before anything else, so those units never send @GSD from here
        ' even when pMode is True.
        If (IXMETOR_701UHD <= stMachineType) AndAlso (stMachineType <= IXMETOR_6208) Then
            Return False
        End If

        If IsIXMETOR_SSeries() = True Then
            Return False
        End If

        If pMode = True Then
            ' An empty reply leaves the label as it was; Exit Function returns the function's
            ' default value, False.
            If mSendMessage("@GSD", True, 3, True, True) = "" Then
                Exit Function
            End If
        End If

        ' Only entry 0 of the list gives a status marker, and any other selection clears the
        ' label. For example, index 0 with InputSourceStatus 2 shows "*" followed by STR_DIGITAL.
        If pCombobox.SelectedIndex = 0 Then
            ' pChannel is one-based, so channel 1 reads gAudioInput(0).
            Select Case gAudioInput(pChannel - 1).InputSourceStatus
                Case 1
                    pLabel.Text = "*" & My.Resources.STR_ANALOG
                Case 2
                    pLabel.Text = "*" & My.Resources.STR_DIGITAL
                ' Any status other than 1 or 2, including 0, clears the label.
                Case Else
                    pLabel.Text = ""
            End Select
        Else
            ' A non-zero selection clears the label without reading InputSourceStatus.
            pLabel.Text = ""
        End If

        ' True once the label has been written, whether with a marker or empty.
        Return True
    End Function

    ''' <summary>
    ''' Up and Down are swallowed, so only the other keys and the mouse move the slider. Each step
    ''' still sends a command through ValueChanged.
    ''' </summary>
    Private Sub trkAudioLevel1_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel1.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 also sends on MouseUp, after ValueChanged has already sent for each step of the
    ''' drag.
    ''' </summary>
    Private Sub trkAudioLevel1_MouseUp(sender As Object, e As MouseEventArgs) Handles trkAudioLevel1.MouseUp
        ' While LoadFlag is not 2, a mouse release sends nothing.
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' Sends the trackbar's current value again when the mouse is released, even though
        ' ValueChanged has already sent it; gSendFlag can still block this call.
        SetAudioLevelMessage(1, trkAudioLevel1, lblAudioLevel1)
    End Sub

    Private Sub trkAudioLevel1_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel1.Scroll
    End Sub

    ''' <summary>
    ''' Channels 2 to 9 repeat channel 1's Up and Down blocking. Only channel 1 also has a MouseUp
    ''' handler, so the other trackbars send only through ValueChanged.
    ''' </summary>
    Private Sub trkAudioLevel2_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel2.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel2_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel2.Scroll
    End Sub

    Private Sub trkAudioLevel3_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel3.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel3_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel3.Scroll
    End Sub

    Private Sub trkAudioLevel4_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel4.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel4_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel4.Scroll
    End Sub

    Private Sub trkAudioLevel5_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel5.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel5_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel5.Scroll
    End Sub

    Private Sub trkAudioLevel6_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel6.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel6_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel6.Scroll
    End Sub

    Private Sub trkAudioLevel7_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel7.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel7_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel7.Scroll
    End Sub

    Private Sub trkAudioLevel8_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel8.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel8_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel8.Scroll
    End Sub

    Private Sub trkAudioLevel9_KeyDown(sender As Object, e As KeyEventArgs) Handles trkAudioLevel9.KeyDown
        '---< 上下キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

    Private Sub trkAudioLevel9_Scroll(sender As Object, e As EventArgs) Handles trkAudioLevel9.Scroll
    End Sub

    ''' <summary>
    ''' Selects the whole edit text on entry so a typed value replaces it. It assumes the
    ''' child at index 1 of the NumericUpDown that raised Enter is a TextBox.
    ''' </summary>
    Private Sub numLip1_Enter(sender As Object, e As EventArgs) Handles numLip1.Enter
        ' The Enter handlers are gated too, so focus landing on a lip sync box during Load or
        ' closing does not select its text.
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip1_LostFocus(sender As Object, e As EventArgs) Handles numLip1.LostFocus
        ' LostFocus is not gated by LoadFlag, so mNumericUpDownLostFocus also runs while Load is
        ' filling the form or the form is closing.
        mNumericUpDownLostFocus(numLip1)
    End Sub

    Private Sub numCH1Degital_ValueChanged(sender As Object, e As EventArgs) Handles numLip1.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' The channel number must match the control; passing numLip1 with channel 1 sends to input
        ' 1. The result is ignored, so a failed send leaves the new value displayed.
        SetAudioRipMessage(1, numLip1)
    End Sub

    Private Sub numLip2_Enter(sender As Object, e As EventArgs) Handles numLip2.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip2_LostFocus(sender As Object, e As EventArgs) Handles numLip2.LostFocus
        mNumericUpDownLostFocus(numLip2)
    End Sub

    ''' <summary>
    ''' The handler name does not decide what it serves; the Handles clause ties it to numLip2.
    ''' </summary>
    Private Sub numCH2Degital_ValueChanged_1(sender As Object, e As EventArgs) Handles numLip2.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        SetAudioRipMessage(2, numLip2)
    End Sub

    Private Sub numLip3_Enter(sender As Object, e As EventArgs) Handles numLip3.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip3_LostFocus(sender As Object, e As EventArgs) Handles numLip3.LostFocus
        mNumericUpDownLostFocus(numLip3)
    End Sub

    Private Sub numCH3Degital_ValueChanged(sender As Object, e As EventArgs) Handles numLip3.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(3, numLip3)
    End Sub

    Private Sub numLip4_Enter(sender As Object, e As EventArgs) Handles numLip4.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip4_LostFocus(sender As Object, e As EventArgs) Handles numLip4.LostFocus
        mNumericUpDownLostFocus(numLip4)
    End Sub

    Private Sub numCH4Degital_ValueChanged(sender As Object, e As EventArgs) Handles numLip4.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(4, numLip4)
    End Sub

    Private Sub numLip5_Enter(sender As Object, e As EventArgs) Handles numLip5.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip5_LostFocus(sender As Object, e As EventArgs) Handles numLip5.LostFocus
        mNumericUpDownLostFocus(numLip5)
    End Sub

    Private Sub numCH5Degital_ValueChanged(sender As Object, e As EventArgs) Handles numLip5.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        SetAudioRipMessage(5, numLip5)
    End Sub

    Private Sub numLip6_Enter(sender As Object, e As EventArgs) Handles numLip6.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip6_LostFocus(sender As Object, e As EventArgs) Handles numLip6.LostFocus
        mNumericUpDownLostFocus(numLip6)
    End Sub

    ''' <summary>
    ''' Handles numLip6 despite the numCH6 name, and sends for channel 6.
    ''' </summary>
    Private Sub numCH6_ValueChanged(sender As Object, e As EventArgs) Handles numLip6.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(6, numLip6)
    End Sub

    Private Sub numLip7_Enter(sender As Object, e As EventArgs) Handles numLip7.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip7_LostFocus(sender As Object, e As EventArgs) Handles numLip7.LostFocus
        mNumericUpDownLostFocus(numLip7)
    End Sub

    Private Sub numCH7_ValueChanged(sender As Object, e As EventArgs) Handles numLip7.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(7, numLip7)
    End Sub

    Private Sub numLip8_Enter(sender As Object, e As EventArgs) Handles numLip8.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    Private Sub numLip8_LostFocus(sender As Object, e As EventArgs) Handles numLip8.LostFocus
        mNumericUpDownLostFocus(numLip8)
    End Sub

    Private Sub numCH8_ValueChanged(sender As Object, e As EventArgs) Handles numLip8.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(8, numLip8)
    End Sub

    Private Sub numLip9_Enter(sender As Object, e As EventArgs) Handles numLip9.Enter
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        CType(CType(sender, Control).Controls.Item(1), TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Handles numLip9 despite the numCH9 name; like the others, it is not gated by LoadFlag.
    ''' </summary>
    Private Sub numCH9_LostFocus(sender As Object, e As EventArgs) Handles numLip9.LostFocus
        mNumericUpDownLostFocus(numLip9)
    End Sub

    Private Sub numCH9_ValueChanged(sender As Object, e As EventArgs) Handles numLip9.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioRipMessage(9, numLip9)
    End Sub

    ''' <summary>
    ''' A click before Load has finished, or a second click during closing, does nothing.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' LoadFlag drops to 1 before Close so no handler sends while the form closes.
        LoadFlag = 1
        ' While the form closes, handlers see LoadFlag 1 and send nothing for the focus and value
        ' events raised during closing.
        Me.Close()
    End Sub

    Private Sub cmbSource6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource6.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        '---< 上下左右キーを無効に >---------------
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The wheel is blocked for the same reason as the arrow keys. If the event args are not
    ''' HandledMouseEventArgs, the cast fails, the exception is swallowed and the wheel stays
    ''' active.
    ''' </summary>
    Private Sub cmbSource6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource6.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            '---< MouseWheelを無効化 >---------------
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource6.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(6, cmbSource6)
            ' For types 17 to 24 and the S series this returns at once, with no @GSD sent and the
            ' label unchanged.
            GetAudioSourceStatus(6, cmbSource6, lblAudioSelect6, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Input 7 uses the same arrow-key block as input 6.
    ''' </summary>
    Private Sub cmbSource7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource7.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub


    Private Sub cmbSource7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource7.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send-then-refresh order as input 6, for channel 7 and lblAudioSelect7.
    ''' </summary>
    Private Sub cmbSource7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource7.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(7, cmbSource7)
            GetAudioSourceStatus(7, cmbSource7, lblAudioSelect7, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource8.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource8.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send-then-refresh order for channel 8 and lblAudioSelect8.
    ''' </summary>
    Private Sub cmbSource8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource8.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(8, cmbSource8)
            GetAudioSourceStatus(8, cmbSource8, lblAudioSelect8, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inputs 1 to 5 use the same three handlers as inputs 6 to 8: arrow-key block, wheel block and
    ''' send on selection change.
    ''' </summary>
    Private Sub cmbSource1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource1.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource1.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Try also covers the LoadFlag test; any exception from the send or the label update is
    ''' caught, and the selection stays as the operator left it.
    ''' </summary>
    Private Sub cmbSource1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource1.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(1, cmbSource1)
            GetAudioSourceStatus(1, cmbSource1, lblAudioSelect1, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource2.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource2.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource2.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(2, cmbSource2)
            GetAudioSourceStatus(2, cmbSource2, lblAudioSelect2, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource3.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource3.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource3.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(3, cmbSource3)
            GetAudioSourceStatus(3, cmbSource3, lblAudioSelect3, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource4.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource4.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs even on IXMETOR_502 and IXMETOR_501, where Load hides cmbSource4, if its selection
    ''' changes while LoadFlag is 2.
    ''' </summary>
    Private Sub cmbSource4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource4.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(4, cmbSource4)
            GetAudioSourceStatus(4, cmbSource4, lblAudioSelect4, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSource5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSource5.KeyDown
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbSource5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSource5.MouseWheel
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' For IXMETOR_702 and IXMETOR_701, cmbSource5 is shown only when video input 5 was digital at
    ''' load, but this handler does not check that.
    ''' </summary>
    Private Sub cmbSource5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSource5.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then
                Exit Sub
            End If

            SetAudioSourceMessage(5, cmbSource5)
            GetAudioSourceStatus(5, cmbSource5, lblAudioSelect5, True)
        Catch ex As Exception

        End Try
    End Sub

#Region "###----< チェック >------------------------------"
    Private Sub trkAudioLevel1_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel1.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' The channel number, trackbar and label must belong to the same input; passing 1 with
        ' trkAudioLevel1 and lblAudioLevel1 reads the read-back from gAudioInput(0).
        SetAudioLevelMessage(1, trkAudioLevel1, lblAudioLevel1)
    End Sub

    Private Sub trkAudioLevel2_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel2.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' Channel 2 reads its read-back from gAudioInput(1).
        SetAudioLevelMessage(2, trkAudioLevel2, lblAudioLevel2)
    End Sub

    Private Sub trkAudioLevel3_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel3.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(3, trkAudioLevel3, lblAudioLevel3)
    End Sub

    Private Sub trkAudioLevel4_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel4.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(4, trkAudioLevel4, lblAudioLevel4)
    End Sub

    Private Sub trkAudioLevel5_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel5.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(5, trkAudioLevel5, lblAudioLevel5)
    End Sub

    Private Sub trkAudioLevel6_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel6.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(6, trkAudioLevel6, lblAudioLevel6)
    End Sub

    Private Sub trkAudioLevel7_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel7.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(7, trkAudioLevel7, lblAudioLevel7)
    End Sub

    Private Sub trkAudioLevel8_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel8.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(8, trkAudioLevel8, lblAudioLevel8)
    End Sub

    ''' <summary>
    ''' Channel 9 has level and lip sync handlers but no source handlers.
    ''' </summary>
    Private Sub trkAudioLevel9_ValueChanged(sender As Object, e As EventArgs) Handles trkAudioLevel9.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        SetAudioLevelMessage(9, trkAudioLevel9, lblAudioLevel9)
    End Sub

    ''' <summary>
    ''' Types outside 17 to 24 keep the three designer entries.
    ''' </summary>
    Private Sub InitAudioInputSelectComboBoxes()
        ' Chooses the list contents by machine type before Load writes any SelectedIndex.
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                ' All four UHD types get the four-entry list.
                InitAudioInputSelectComboBoxesInIXMETOR801UHDSeries()
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ' All four 6203-family types get the three-entry list.
                InitAudioInputSelectComboBoxesInIXMETOR6203Series()
            Case Else
                ' Other types keep the designer items, and Load then sets SelectedIndex against
                ' that list.
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Covers combos 1 to 8, since input 9 has no source selector.
    ''' </summary>
    Private Sub InitAudioInputSelectComboBoxesInIXMETOR801UHDSeries()
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource1)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource2)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource3)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource4)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource5)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource6)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource7)
        InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(cmbSource8)
    End Sub

    Private Sub InitAudioInputSelectComboBoxesInIXMETOR6203Series()
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource1)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource2)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource3)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource4)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource5)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource6)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource7)
        InitAudioInputSelectComboBoxInIXMETOR6203Series(cmbSource8)
    End Sub

    ''' <summary>
    ''' Builds four entries: index 0 is STR_DIGITAL and indexes 1 to 3 are STR_ANALOG followed by 1,
    ''' 2 and 3. Index n above 0 is therefore analog n. Index 0 is the only entry for which
    ''' GetAudioSourceStatus would show a marker, although that method returns at once for these
    ''' types.
    ''' </summary>
    Private Sub InitAudioInputSelectComboBoxInIXMETOR801UHDSeries(audioInputSelectComboBox As ComboBox)
        ' Clearing first means a second call replaces the list instead of appending four more
        ' entries.
        audioInputSelectComboBox.Items.Clear()
        audioInputSelectComboBox.Items.Add(My.Resources.STR_DIGITAL)
        audioInputSelectComboBox.Items.Add(My.Resources.STR_ANALOG + "1")
        audioInputSelectComboBox.Items.Add(My.Resources.STR_ANALOG + "2")
        audioInputSelectComboBox.Items.Add(My.Resources.STR_ANALOG + "3")
    End Sub

    ''' <summary>
    ''' Builds three entries: index 0 is STR_DIGITAL and indexes 1 and 2 are analog 1 and 2. Index 3
    ''' does not exist for these types.
    ''' </summary>
    Private Sub InitAudioInputSelectComboBoxInIXMETOR6203Series(audioInputSelectComboBox As ComboBox)
        audioInputSelectComboBox.Items.Clear()
        audioInputSelectComboBox.Items.Add(My.Resources.STR_DIGITAL)
        audioInputSelectComboBox.Items.Add(My.Resources.STR_ANALOG + "1")
        audioInputSelectComboBox.Items.Add(My.Resources.STR_ANALOG + "2")
    End Sub

    ''' <summary>
    ''' Writes a level read back from the device into the trackbar and its label without sending it
    ''' again. LoadFlag is held at 1 so the ValueChanged raised by the assignment is ignored, then
    ''' set back to 2. The value must lie in the trackbar's -60 to 0 range; if the assignment
    ''' throws, LoadFlag stays at 1 and every handler on the form stays muted.
    ''' </summary>
    Private Sub ApplyNowUnitAudioLevelToTrackBarAndLabel(trackbar As TrackBar, label As Label, value As Integer)
        ' Any value other than 2 mutes the gated handlers; 1 marks that code is writing values, as
        ' opposed to 0 during Load.
        LoadFlag = 1


        ' If the read-back equals the current Value, no ValueChanged is raised. If it differs, the
        ' handler sees LoadFlag 1 and skips, so the read-back cannot trigger another @SSO and
        ' loop.
        trackbar.Value = value
        ' The text is built from trackbar.Value after the assignment, so label and slider always
        ' match; for example, a read-back of -12 shows "-12dB".
        label.Text = Format(trackbar.Value, "0") & "dB"

        ' Restored to 2 unconditionally, whatever LoadFlag held when the method was entered.
        LoadFlag = 2
    End Sub

    Private Sub trkAudioLevel2_MouseDown(sender As Object, e As MouseEventArgs) Handles trkAudioLevel2.MouseDown

    End Sub
#End Region

End Class
End Namespace
