' Copies stored per-output settings from the shared Output array into the output-setting controls
' of frmVideoOutput, choosing a layout by stMachineType. LoadOutputSetting is the entry point: it
' loads frame lock for IXMETOR_804FD, sets which equalizer and HDBaseT long-reach controls are
' visible, dispatches to LoadOutputSetting54FD, LoadOutputSetting700 or
' LoadOutputSettingInIXMETOR6203, and attaches the long-reach change handlers last. Loading reads
' Output, stOutputMax, stIXMETOR804FDOpt and gGIVFlag and writes only to controls. SOTSend sends a
' resolution for one output channel and then reapplies position and mask through OASSend. The two
' cmbResolution1 handlers stop arrow keys and the mouse wheel from changing that combo box while
' LoadFlag is noEvent.
Imports TordaFen.Module1
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

#Region "Output Setting"

    ''' <summary>
    ''' Load the output settings to the display screen
    ''' </summary>
    Private Sub LoadOutputSetting54FD()
        ' Output(0) fills the controls ending in 1 with no stOutputMax check, and outputs 2 to 4
        ' follow only when stOutputMax reaches their number. Each stored field is used directly as
        ' a SelectedIndex, so it must be a valid index into its combo box's items. An out-of-range
        ' value throws, and LoadOutputSetting swallows the exception, which leaves this and every
        ' later control unloaded and skips the handler setup there.
        cmbEqualizer1.SelectedIndex = Output(0).Equalizer
        cmbOutputMode1.SelectedIndex = Output(0).OutputMode
        cmbSyncOutput1.SelectedIndex = Output(0).SyncOutput
        cmbVideoOutput1.SelectedIndex = Output(0).VideoOutput
        cmbVideoSwitching1.SelectedIndex = Output(0).VideoSwitching
        ' Only output 1 sets its switching speed through mSetValue. Outputs 2 to 4 assign Value
        ' directly, and only when gGIVFlag is set.
        mSetValue(numSwitchingSpeed1, Output(0).SwitchingSpeed)
        ' Color.FromArgb with three arguments builds an opaque color and throws if any component
        ' is outside 0 to 255. That ends the load the same way a bad index does.
        picWipColor1.BackColor = Color.FromArgb(Output(0).WipeColor.Red, Output(0).WipeColor.Green, Output(0).WipeColor.Blue)
        cmbHDCPOutputMode1.SelectedIndex = Output(0).HDCPOutputMode
        ' HDCPRetryCount picks one of three option buttons: -1 selects optRetryAlways1, 0 selects
        ' optRetryNone1, and any other value selects optRetryCount1. Only that last case enables
        ' the count box for editing. Every output below repeats the same mapping.
        Select Case Output(0).HDCPRetryCount
            Case -1
                optRetryAlways1.Checked = True
                numHDCPRetryCount1.Enabled = False
            Case 0
                optRetryNone1.Checked = True
                numHDCPRetryCount1.Enabled = False
            Case Else
                optRetryCount1.Checked = True
                numHDCPRetryCount1.Enabled = True
                ' Only positive counts are copied into the box. A value such as -2 falls into Case
                ' Else, selects the count option and enables the box, but leaves whatever value
                ' the box already held.
                If Output(0).HDCPRetryCount > 0 Then
                    numHDCPRetryCount1.Value = Output(0).HDCPRetryCount
                End If
        End Select
        cmbDeepColorOutput1.SelectedIndex = Output(0).DeepColorOutput
        cmbCECConnect1.SelectedIndex = Output(0).CECConnect
        ' The connector selector is shown only on machine type 10 with a non-zero stIXMETOR804FDOpt.
        ' Otherwise it is hidden and its stored value is not loaded.
        If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
            lblOutputConnector1.Visible = True
            cmbOutputConnector1.Visible = True
            ' The index is assigned only when the selector is shown, so a hidden connector combo
            ' box keeps its previous selection.
            cmbOutputConnector1.SelectedIndex = Output(0).OutputConnector
        Else
            lblOutputConnector1.Visible = False
            cmbOutputConnector1.Visible = False
        End If

        ' Output(1) maps to the controls ending in 2. stOutputMax is compared with the one-based
        ' output number, so a value of 1 loads only the first block and a value of 3 loads the
        ' blocks for outputs 1 to 3.
        If stOutputMax >= 2 Then
            cmbEqualizer2.SelectedIndex = Output(1).Equalizer
            cmbOutputMode2.SelectedIndex = Output(1).OutputMode
            cmbSyncOutput2.SelectedIndex = Output(1).SyncOutput
            cmbVideoOutput2.SelectedIndex = Output(1).VideoOutput
            cmbVideoSwitching2.SelectedIndex = Output(1).VideoSwitching
            ' When gGIVFlag is False the switching speed box keeps its existing value. Assigning a
            ' Value outside the box's Minimum and Maximum would throw.
            If gGIVFlag Then numSwitchingSpeed2.Value = Output(1).SwitchingSpeed
            picWipColor2.BackColor = Color.FromArgb(Output(1).WipeColor.Red, Output(1).WipeColor.Green, Output(1).WipeColor.Blue)
            cmbHDCPOutputMode2.SelectedIndex = Output(1).HDCPOutputMode
            Select Case Output(1).HDCPRetryCount
                Case -1
                    optRetryAlways2.Checked = True
                    numHDCPRetryCount2.Enabled = False
                Case 0
                    optRetryNone2.Checked = True
                    numHDCPRetryCount2.Enabled = False
                Case Else
                    optRetryCount2.Checked = True
                    numHDCPRetryCount2.Enabled = True
                    If Output(1).HDCPRetryCount > 0 Then
                        numHDCPRetryCount2.Value = Output(1).HDCPRetryCount
                    End If
            End Select
            cmbDeepColorOutput2.SelectedIndex = Output(1).DeepColorOutput
            cmbCECConnect2.SelectedIndex = Output(1).CECConnect
            ' The connector test matches the one for output 1, so the selectors for outputs 1 to 4
            ' are shown or hidden together.
            If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                lblOutputConnector2.Visible = True
                cmbOutputConnector2.Visible = True
                cmbOutputConnector2.SelectedIndex = Output(1).OutputConnector
            Else
                lblOutputConnector2.Visible = False
                cmbOutputConnector2.Visible = False
            End If
        End If

        ' Output(2) fills the controls ending in 3 under the same rules as output 2.
        If stOutputMax >= 3 Then
            cmbEqualizer3.SelectedIndex = Output(2).Equalizer
            cmbOutputMode3.SelectedIndex = Output(2).OutputMode
            cmbSyncOutput3.SelectedIndex = Output(2).SyncOutput
            cmbVideoOutput3.SelectedIndex = Output(2).VideoOutput
            cmbVideoSwitching3.SelectedIndex = Output(2).VideoSwitching
            If gGIVFlag Then numSwitchingSpeed3.Value = Output(2).SwitchingSpeed
            picWipColor3.BackColor = Color.FromArgb(Output(2).WipeColor.Red, Output(2).WipeColor.Green, Output(2).WipeColor.Blue)
            cmbHDCPOutputMode3.SelectedIndex = Output(2).HDCPOutputMode
            Select Case Output(2).HDCPRetryCount
                Case -1
                    optRetryAlways3.Checked = True
                    numHDCPRetryCount3.Enabled = False
                Case 0
                    optRetryNone3.Checked = True
                    numHDCPRetryCount3.Enabled = False
                Case Else
                    optRetryCount3.Checked = True
                    numHDCPRetryCount3.Enabled = True
                    If Output(2).HDCPRetryCount > 0 Then
                        numHDCPRetryCount3.Value = Output(2).HDCPRetryCount
                    End If
            End Select
            cmbDeepColorOutput3.SelectedIndex = Output(2).DeepColorOutput
            cmbCECConnect3.SelectedIndex = Output(2).CECConnect
            If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                lblOutputConnector3.Visible = True
                cmbOutputConnector3.Visible = True
                cmbOutputConnector3.SelectedIndex = Output(2).OutputConnector
            Else
                lblOutputConnector3.Visible = False
                cmbOutputConnector3.Visible = False
            End If
        End If

        ' Output(3) fills the controls ending in 4. No block here goes past an stOutputMax of 4,
        ' because outputs 5 to 8 depend on stIXMETOR804FDOpt instead.
        If stOutputMax >= 4 Then
            cmbEqualizer4.SelectedIndex = Output(3).Equalizer
            cmbOutputMode4.SelectedIndex = Output(3).OutputMode
            cmbSyncOutput4.SelectedIndex = Output(3).SyncOutput
            cmbVideoOutput4.SelectedIndex = Output(3).VideoOutput
            cmbVideoSwitching4.SelectedIndex = Output(3).VideoSwitching
            If gGIVFlag Then numSwitchingSpeed4.Value = Output(3).SwitchingSpeed
            picWipColor4.BackColor = Color.FromArgb(Output(3).WipeColor.Red, Output(3).WipeColor.Green, Output(3).WipeColor.Blue)
            cmbHDCPOutputMode4.SelectedIndex = Output(3).HDCPOutputMode
            Select Case Output(3).HDCPRetryCount
                Case -1
                    optRetryAlways4.Checked = True
                    numHDCPRetryCount4.Enabled = False
                Case 0
                    optRetryNone4.Checked = True
                    numHDCPRetryCount4.Enabled = False
                Case Else
                    optRetryCount4.Checked = True
                    numHDCPRetryCount4.Enabled = True
                    If Output(3).HDCPRetryCount > 0 Then
                        numHDCPRetryCount4.Value = Output(3).HDCPRetryCount
                    End If
            End Select
            cmbDeepColorOutput4.SelectedIndex = Output(3).DeepColorOutput
            cmbCECConnect4.SelectedIndex = Output(3).CECConnect
            If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                lblOutputConnector4.Visible = True
                cmbOutputConnector4.Visible = True
                cmbOutputConnector4.SelectedIndex = Output(3).OutputConnector
            Else
                lblOutputConnector4.Visible = False
                cmbOutputConnector4.Visible = False
            End If

        End If

        ' The extra outputs exist only on IXMETOR_804FD and do not depend on stOutputMax. Their
        ' controls have no equalizer, sync, video output, switching or wipe color. Only output
        ' mode, HDCP mode and retry, deep color, CEC and connector are loaded.
        Select Case stMachineType
            Case IXMETOR_804FD
                ' stIXMETOR804FDOpt of 2 or 3 adds outputs 5 and 6. A value of 4 or more also adds
                ' outputs 7 and 8.
                If stIXMETOR804FDOpt >= 2 Then
                    ' Output(4) and Output(5) go to the controls ending in 5 and 6.
                    cmbOutputMode5.SelectedIndex = Output(4).OutputMode
                    cmbHDCPOutputMode5.SelectedIndex = Output(4).HDCPOutputMode
                    Select Case Output(4).HDCPRetryCount
                        Case -1
                            optRetryAlways5.Checked = True
                            numHDCPRetryCount5.Enabled = False
                        Case 0
                            optRetryNone5.Checked = True
                            numHDCPRetryCount5.Enabled = False
                        Case Else
                            optRetryCount5.Checked = True
                            numHDCPRetryCount5.Enabled = True
                            If Output(4).HDCPRetryCount > 0 Then
                                numHDCPRetryCount5.Value = Output(4).HDCPRetryCount
                            End If
                    End Select
                    cmbDeepColorOutput5.SelectedIndex = Output(4).DeepColorOutput
                    cmbCECConnect5.SelectedIndex = Output(4).CECConnect
                    ' Inside this branch the machine type is IXMETOR_804FD and the option is at
                    ' least 2, so the condition holds and the connector controls are shown and
                    ' loaded.
                    If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                        lblOutputConnector5.Visible = True
                        cmbOutputConnector5.Visible = True
                        cmbOutputConnector5.SelectedIndex = Output(4).OutputConnector
                    Else
                        lblOutputConnector5.Visible = False
                        cmbOutputConnector5.Visible = False
                    End If
                    cmbOutputMode6.SelectedIndex = Output(5).OutputMode
                    cmbHDCPOutputMode6.SelectedIndex = Output(5).HDCPOutputMode
                    Select Case Output(5).HDCPRetryCount
                        Case -1
                            optRetryAlways6.Checked = True
                            numHDCPRetryCount6.Enabled = False
                        Case 0
                            optRetryNone6.Checked = True
                            numHDCPRetryCount6.Enabled = False
                        Case Else
                            optRetryCount6.Checked = True
                            numHDCPRetryCount6.Enabled = True
                            If Output(5).HDCPRetryCount > 0 Then
                                numHDCPRetryCount6.Value = Output(5).HDCPRetryCount
                            End If
                    End Select
                    cmbDeepColorOutput6.SelectedIndex = Output(5).DeepColorOutput
                    cmbCECConnect6.SelectedIndex = Output(5).CECConnect
                    If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                        lblOutputConnector6.Visible = True
                        cmbOutputConnector6.Visible = True
                        cmbOutputConnector6.SelectedIndex = Output(5).OutputConnector
                    Else
                        lblOutputConnector5.Visible = False
                        cmbOutputConnector5.Visible = False
                    End If
                End If
                ' This test is independent of the one above. For stIXMETOR804FDOpt = 4, both
                ' blocks run and outputs 5 to 8 are loaded, with Output(6) and Output(7) going to
                ' the controls ending in 7 and 8. For 3, only outputs 5 and 6 are loaded, and for
                ' 1 neither block runs.
                If stIXMETOR804FDOpt >= 4 Then
                    cmbOutputMode7.SelectedIndex = Output(6).OutputMode
                    cmbHDCPOutputMode7.SelectedIndex = Output(6).HDCPOutputMode
                    Select Case Output(6).HDCPRetryCount
                        Case -1
                            optRetryAlways7.Checked = True
                            numHDCPRetryCount7.Enabled = False
                        Case 0
                            optRetryNone7.Checked = True
                            numHDCPRetryCount7.Enabled = False
                        Case Else
                            optRetryCount7.Checked = True
                            numHDCPRetryCount7.Enabled = True
                            If Output(6).HDCPRetryCount > 0 Then
                                numHDCPRetryCount7.Value = Output(6).HDCPRetryCount
                            End If
                    End Select
                    cmbDeepColorOutput7.SelectedIndex = Output(6).DeepColorOutput
                    cmbCECConnect7.SelectedIndex = Output(6).CECConnect
                    If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                        lblOutputConnector7.Visible = True
                        cmbOutputConnector7.Visible = True
                        cmbOutputConnector7.SelectedIndex = Output(6).OutputConnector
                    Else
                        lblOutputConnector7.Visible = False
                        cmbOutputConnector7.Visible = False
                    End If
                    cmbOutputMode8.SelectedIndex = Output(7).OutputMode
                    cmbHDCPOutputMode8.SelectedIndex = Output(7).HDCPOutputMode
                    Select Case Output(7).HDCPRetryCount
                        Case -1
                            optRetryAlways8.Checked = True
                            numHDCPRetryCount8.Enabled = False
                        Case 0
                            optRetryNone8.Checked = True
                            numHDCPRetryCount8.Enabled = False
                        Case Else
                            optRetryCount8.Checked = True
                            numHDCPRetryCount8.Enabled = True
                            If Output(7).HDCPRetryCount > 0 Then
                                numHDCPRetryCount8.Value = Output(7).HDCPRetryCount
                            End If
                    End Select
                    cmbDeepColorOutput8.SelectedIndex = Output(7).DeepColorOutput
                    cmbCECConnect8.SelectedIndex = Output(7).CECConnect
                    If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt <> 0 Then
                        lblOutputConnector8.Visible = True
                        cmbOutputConnector8.Visible = True
                        cmbOutputConnector8.SelectedIndex = Output(7).OutputConnector
                    Else
                        lblOutputConnector8.Visible = False
                        cmbOutputConnector8.Visible = False
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Load the output settings to the display screen
    ''' </summary>
    Private Sub LoadOutputSetting700()

        ' For the four UHD types, the HDCP output mode and output mode combo boxes are initialized
        ' before any stored index is assigned to them. Other machine types on this layout use
        ' those combo boxes as they are.
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                InitHDCPOutputModeComboBoxesInIXMETOR801UHD()
                InitOutputModeComboBoxesInIXMETOR801UHD()
        End Select

        ' This layout pairs outputs as A and B. Output(0) fills the 1A controls and Output(1) the
        ' 1B controls, and Output(2) and Output(3) later fill 2A and 2B. Only A controls carry
        ' equalizer, sync, video output, switching speed and wipe color. B controls carry only
        ' output mode, HDCP, deep color, CEC and connector.
        cmbEqualizer1A.SelectedIndex = Output(0).Equalizer
        cmbOutputMode1A.SelectedIndex = Output(0).OutputMode
        cmbSyncOutput1A.SelectedIndex = Output(0).SyncOutput
        cmbVideoOutput1A.SelectedIndex = Output(0).VideoOutput
        cmbVideoSwitching1A.SelectedIndex = Output(0).VideoSwitching
        mSetValue(numSwitchingSpeed1A, Output(0).SwitchingSpeed)
        picWipColor1A.BackColor = Color.FromArgb(Output(0).WipeColor.Red, Output(0).WipeColor.Green, Output(0).WipeColor.Blue)
        cmbHDCPOutputMode1A.SelectedIndex = Output(0).HDCPOutputMode
        ' This uses the same retry mapping as the 54FD layout: -1 selects always, 0 selects none,
        ' and anything else selects the count option, with the count copied only when positive.
        Select Case Output(0).HDCPRetryCount
            Case -1
                optRetryAlways1A.Checked = True
                numHDCPRetryCount1A.Enabled = False
            Case 0
                optRetryNone1A.Checked = True
                numHDCPRetryCount1A.Enabled = False
            Case Else
                optRetryCount1A.Checked = True
                numHDCPRetryCount1A.Enabled = True
                If Output(0).HDCPRetryCount > 0 Then
                    numHDCPRetryCount1A.Value = Output(0).HDCPRetryCount
                End If
        End Select
        cmbDeepColorOutput1A.SelectedIndex = Output(0).DeepColorOutput
        cmbCECConnect1A.SelectedIndex = Output(0).CECConnect
        ' Unlike LoadOutputSetting54FD, this layout shows and loads the connector selector for
        ' every loaded output, with no machine-type or option test.
        lblOutputConnector1A.Visible = True
        cmbOutputConnector1A.Visible = True
        cmbOutputConnector1A.SelectedIndex = Output(0).OutputConnector
        cmbOutputMode1B.SelectedIndex = Output(1).OutputMode
        cmbHDCPOutputMode1B.SelectedIndex = Output(1).HDCPOutputMode
        Select Case Output(1).HDCPRetryCount
            Case -1
                optRetryAlways1B.Checked = True
                numHDCPRetryCount1B.Enabled = False
            Case 0
                optRetryNone1B.Checked = True
                numHDCPRetryCount1B.Enabled = False
            Case Else
                optRetryCount1B.Checked = True
                numHDCPRetryCount1B.Enabled = True
                If Output(1).HDCPRetryCount > 0 Then
                    numHDCPRetryCount1B.Value = Output(1).HDCPRetryCount
                End If
        End Select
        cmbDeepColorOutput1B.SelectedIndex = Output(1).DeepColorOutput
        cmbCECConnect1B.SelectedIndex = Output(1).CECConnect
        lblOutputConnector1B.Visible = True
        cmbOutputConnector1B.Visible = True
        cmbOutputConnector1B.SelectedIndex = Output(1).OutputConnector
        ' The 1B long-reach mode is loaded for all four UHD types. This matches
        ' ChangeVisibleToOutputSettingControls, which shows that combo box for exactly these
        ' types. The stored field name is used as it is spelled in Output.
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                cmbHDBaseTLongReachMode1B.SelectedIndex = Output(1).HDBaseTOutputLongRearchMode
        End Select

        ' Here an stOutputMax of 2 or more loads a second pair, Output(2) and Output(3), so
        ' outputs are read two at a time. With stOutputMax = 1 only indexes 0 and 1 are read.
        If stOutputMax >= 2 Then
            cmbEqualizer2A.SelectedIndex = Output(2).Equalizer
            cmbOutputMode2A.SelectedIndex = Output(2).OutputMode
            cmbSyncOutput2A.SelectedIndex = Output(2).SyncOutput
            cmbVideoOutput2A.SelectedIndex = Output(2).VideoOutput
            cmbVideoSwitching2A.SelectedIndex = Output(2).VideoSwitching
            mSetValue(numSwitchingSpeed2A, Output(2).SwitchingSpeed)
            picWipColor2A.BackColor = Color.FromArgb(Output(2).WipeColor.Red, Output(2).WipeColor.Green, Output(2).WipeColor.Blue)
            cmbHDCPOutputMode2A.SelectedIndex = Output(2).HDCPOutputMode
            Select Case Output(2).HDCPRetryCount
                Case -1
                    optRetryAlways2A.Checked = True
                    numHDCPRetryCount2A.Enabled = False
                Case 0
                    optRetryNone2A.Checked = True
                    numHDCPRetryCount2A.Enabled = False
                Case Else
                    optRetryCount2A.Checked = True
                    numHDCPRetryCount2A.Enabled = True
                    If Output(2).HDCPRetryCount > 0 Then
                        numHDCPRetryCount2A.Value = Output(2).HDCPRetryCount
                    End If
            End Select
            cmbDeepColorOutput2A.SelectedIndex = Output(2).DeepColorOutput
            cmbCECConnect2A.SelectedIndex = Output(2).CECConnect
            lblOutputConnector2A.Visible = True
            cmbOutputConnector2A.Visible = True
            cmbOutputConnector2A.SelectedIndex = Output(2).OutputConnector
            cmbOutputMode2B.SelectedIndex = Output(3).OutputMode
            cmbHDCPOutputMode2B.SelectedIndex = Output(3).HDCPOutputMode
            Select Case Output(3).HDCPRetryCount
                Case -1
                    optRetryAlways2B.Checked = True
                    numHDCPRetryCount2B.Enabled = False
                Case 0
                    optRetryNone2B.Checked = True
                    numHDCPRetryCount2B.Enabled = False
                Case Else
                    optRetryCount2B.Checked = True
                    numHDCPRetryCount2B.Enabled = True
                    If Output(3).HDCPRetryCount > 0 Then
                        numHDCPRetryCount2B.Value = Output(3).HDCPRetryCount
                    End If
            End Select
            cmbDeepColorOutput2B.SelectedIndex = Output(3).DeepColorOutput
            cmbCECConnect2B.SelectedIndex = Output(3).CECConnect
            lblOutputConnector2B.Visible = True
            cmbOutputConnector2B.Visible = True
            cmbOutputConnector2B.SelectedIndex = Output(3).OutputConnector
            ' The 2B long-reach mode is loaded only for IXMETOR_702UHD and IXMETOR_802UHD, the two
            ' types for which ChangeVisibleToOutputSettingControls shows it. For 701UHD and 801UHD
            ' that combo box stays hidden and keeps its previous selection.
            Select Case stMachineType
                Case IXMETOR_702UHD, IXMETOR_802UHD
                    cmbHDBaseTLongReachMode2B.SelectedIndex = Output(3).HDBaseTOutputLongRearchMode
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Load the output settings to the display screen
    ''' </summary>
    Private Sub LoadOutputSetting()
        ' Any exception from the loaders is caught and dropped. A failure part-way leaves the
        ' controls partly loaded and skips AddEventHandlerToOutputSettingControls.
        Try
            ' Frame lock is a single setting kept in Output(0), and it is read only on
            ' IXMETOR_804FD.
            If stMachineType = IXMETOR_804FD Then
                cmbFrameLock.SelectedIndex = Output(0).FrameLock
            End If

            ' Visibility is set first and depends only on the machine type, not on any stored
            ' value.
            ChangeVisibleToOutputSettingControls()

            ' Each listed machine type maps to one layout loader. A type not listed loads no
            ' output values, although visibility and handler setup still run.
            Select Case stMachineType
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD
                    LoadOutputSetting54FD()
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    LoadOutputSetting700()
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    LoadOutputSettingInIXMETOR6203()
            End Select

            ' Handlers are attached only after all SelectedIndex values are written, so loading
            ' the long-reach combo boxes does not call ComboBoxHDBaseTLomgReachMode_Changed.
            AddEventHandlerToOutputSettingControls()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Insert in case it needs to be changed depending on the type of machine
    ''' </summary>
    Private Sub ChangeVisibleToOutputSettingControls()
        Try
            ' Only the four UHD types change the equalizer controls, hiding them on both the
            ' numbered and the A layouts. No branch sets them visible again, so other types keep
            ' whatever visibility they already have.
            Select Case stMachineType
                Case IXMETOR_701UHD, IXMETOR_801UHD
                    lblEqualizer1.Visible = False
                    lblEqualizer2.Visible = False
                    lblEqualizer3.Visible = False
                    lblEqualizer4.Visible = False
                    cmbEqualizer1.Visible = False
                    cmbEqualizer2.Visible = False
                    cmbEqualizer3.Visible = False
                    cmbEqualizer4.Visible = False

                    lblEqualizer1A.Visible = False
                    lblEqualizer2A.Visible = False
                    cmbEqualizer1A.Visible = False
                    cmbEqualizer2A.Visible = False

                    ' 701UHD and 801UHD show the long-reach selector for 1B only, and
                    ' LoadOutputSetting700 loads no 2B value for either of them.
                    lblHDBaseTLongReachMode1B.Visible = True
                    lblHDBaseTLongReachMode2B.Visible = False
                    cmbHDBaseTLongReachMode1B.Visible = True
                    cmbHDBaseTLongReachMode2B.Visible = False

                Case IXMETOR_702UHD, IXMETOR_802UHD
                    lblEqualizer1.Visible = False
                    lblEqualizer2.Visible = False
                    lblEqualizer3.Visible = False
                    lblEqualizer4.Visible = False
                    cmbEqualizer1.Visible = False
                    cmbEqualizer2.Visible = False
                    cmbEqualizer3.Visible = False
                    cmbEqualizer4.Visible = False

                    lblEqualizer1A.Visible = False
                    lblEqualizer2A.Visible = False
                    cmbEqualizer1A.Visible = False
                    cmbEqualizer2A.Visible = False

                    lblHDBaseTLongReachMode1B.Visible = True
                    lblHDBaseTLongReachMode2B.Visible = True
                    cmbHDBaseTLongReachMode1B.Visible = True
                    cmbHDBaseTLongReachMode2B.Visible = True

                ' All other machine types hide both long-reach selectors and leave the equalizer
                ' controls as they are.
                Case Else
                    lblHDBaseTLongReachMode1B.Visible = False
                    lblHDBaseTLongReachMode2B.Visible = False
                    cmbHDBaseTLongReachMode1B.Visible = False
                    cmbHDBaseTLongReachMode2B.Visible = False

            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Add added in IXMETOR801UHD, etc.
    ''' </summary>
    Private Sub AddEventHandlerToOutputSettingControls()
        Try
            ' Handlers are attached only for the UHD types, the same set for which
            ' LoadOutputSetting700 loads a long-reach value. For 701UHD and 801UHD the 2B handler
            ' is attached even though that combo box is hidden.
            Select Case stMachineType
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    ' Each lambda passes a fixed channel number, 1 for 1B and 2 for 2B, so one
                    ' change method serves both combo boxes. AddHandler appends, so every call of
                    ' this method adds another handler to each box.
                    AddHandler cmbHDBaseTLongReachMode1B.SelectedIndexChanged,
                                Sub(sender As Object, e As EventArgs)
                                    ComboBoxHDBaseTLomgReachMode_Changed(1, sender, e)
                                End Sub
                    AddHandler cmbHDBaseTLongReachMode2B.SelectedIndexChanged,
                                Sub(sender As Object, e As EventArgs)
                                    ComboBoxHDBaseTLomgReachMode_Changed(2, sender, e)
                                End Sub
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Transfer the output settings of the projector(SOT)
    ''' </summary>
    Public Function SOTSend(pOutCh As Integer, pCmbResolution As ComboBox, plblResolution As Label,
                          pPosH As NumericUpDown, pPosV As NumericUpDown, pSizeH As NumericUpDown, pSizeV As NumericUpDown,
                          pMaskTop As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskbottom As NumericUpDown) As String
        ' The function returns the reply to @GTD when both exchanges produce a non-empty reply,
        ' and an empty string otherwise. The OASSend result goes only into rMsg. rMsg is assigned
        ' without a local declaration, so its value is shared with other members.
        SOTSend = ""

        ' The command is @SOT, the output channel, and the wResolution entry chosen by the combo
        ' box's SelectedIndex. For channel 2 and index 3, it is "@SOT,2," followed by
        ' wResolution(3). An empty reply ends the function with no further commands.
        rMsg = mSendMessage("@SOT," & pOutCh & "," & wResolution(pCmbResolution.SelectedIndex), True, 3, True, True)
        If rMsg <> "" Then

            ' @GTD is sent only after @SOT got a reply. Its reply becomes the result, and a
            ' non-empty reply is needed before the combo box is refreshed and the position is
            ' reapplied.
            rMsg = mSendMessage("@GTD", True, 5, False, True)
            If rMsg <> "" Then
                SOTSend = rMsg
                ' The combo box and label are refreshed for the same channel before OASSend
                ' reapplies position, size and mask.
                SetcmbResolution(pOutCh, pCmbResolution, plblResolution, True)
                'Applied channel position function
                rMsg = OASSend(pOutCh, pPosH, pPosV, pSizeH, pSizeV, pMaskTop, pMaskLeft, pMaskRight, pMaskbottom, False)

            End If
        End If
    End Function

    ''' <summary>
    ''' Handles the cmbResolution1.KeyDown event to handling arrow key pressed.
    ''' </summary>
    ''' <param name="sender">The source event.</param>
    ''' <param name="e">A KeyEventArgs that contains the event data.</param>
    Private Sub cmbResolution1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbResolution1.KeyDown
        Try
            ' Arrow keys are suppressed only while LoadFlag equals noEvent. For any other LoadFlag
            ' value the method returns first, and the combo box handles the key normally.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' Marking Up, Down, Left and Right as handled keeps the keyboard from stepping through
            ' the resolution list. All other keys pass through unchanged.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
               (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles the cmbResolution1.MouseWheel event to handling mouse wheel.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmbResolution1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbResolution1.MouseWheel
        Try
            ' This follows the same LoadFlag rule as the KeyDown handler: the wheel is blocked
            ' only while LoadFlag equals noEvent.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

            ' WinForms passes a HandledMouseEventArgs for wheel messages, and setting Handled
            ' stops the wheel from changing the selection. If the cast fails, the exception is
            ' caught and the wheel acts normally.
            DirectCast(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
End Namespace
