' Shows and edits the timing of one video output channel: resolution, monitor aspect, position,
' size, masking, background colour and test pattern. Assigning Channel sets Index and
' OrdinaryNumber. ReLoad then detaches the change handlers, fills every control from the shared
' Output array, applies the per-model enable rules and reattaches the handlers. Each user edit
' becomes one text command through mSendMessage, often followed by query commands and a reload of
' dependent controls. Those reloads also run with the handlers detached, so they send nothing
' back. The resolution list and the wResolution array are built together and must stay in step,
' because the selected list position is translated through that array into the device's resolution
' code.
Namespace TordaFen
''' <summary>
''' Implements IFromChannel, so the host assigns a Channel. Every command this panel sends carries
''' OrdinaryNumber as its channel field, while display values are read from Output(Index).
''' </summary>
Public Class PanelOutputTiming
    Implements IFromChannel
    ''' <summary>
    ''' Backing store for Channel. It is read only through the Channel property.
    ''' </summary>
    Private Property _Channel As Channel
    ''' <summary>
    ''' Setting Channel always runs Initialize. Even re-assigning the same channel therefore
    ''' re-reads every control from Output and resets the enable states.
    ''' </summary>
    Public Property Channel As Channel Implements IFromChannel.Channel
        Set(value As Channel)
            Me._Channel = value
            Me.Initialize()
        End Set
        Get
            Return Me._Channel
        End Get
    End Property
    ''' <summary>
    ''' Position of this channel in Output, read as Output(Index) by SetControl, the enable checks
    ''' and the range helpers. Board lookups use Index \ 4, so four outputs share one board entry.
    ''' It starts at 0 to pair with the default OrdinaryNumber of 1.
    ''' </summary>
    Private Property Index As Integer = 0
    ''' <summary>
    ''' Channel number placed in every command string. The Load helpers subtract one from it to
    ''' index Output, and the mode rules expect values from 1 to 8.
    ''' </summary>
    Private Property OrdinaryNumber As Integer = 1
    Private stAspactString(29) As String
    ''' <summary>
    ''' Maps each resolution list position to the device's resolution code. LoadcmbResolution
    ''' rewrites the leading entries each time it rebuilds the list, and SOTSend and
    ''' GetResolutionCmbIndex read it. Entries past the current list length keep whatever they last
    ''' held, 0 at first.
    ''' </summary>
    Private wResolution(63) As Integer
    ''' <summary>
    ''' Raised after a resolution change has been sent and both the output and input states have
    ''' been re-queried, so listeners can refresh their own views.
    ''' </summary>
    Public Event RefreshResolutionEvent()

    ''' <summary>
    ''' At construction Channel is still Nothing. Initialize therefore keeps Index 0 and
    ''' OrdinaryNumber 1 and loads the controls for that first output until a Channel is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Initialize()
    End Sub
    ''' <summary>
    ''' 各コントロールに値を表示する
    ''' </summary>
    ''' <remarks>
    ''' 呼出時、対象のコントロールの初期化を行う。
    ''' </remarks>
    Public Overridable Sub ReLoad()
        ' Handlers come off first because SetControl assigns SelectedIndex and Value on the same
        ' controls. With them attached, each assignment would send a command back to the device.
        ' They go back on only after the enable rules have run.
        Me.RemoveEventHandler()
        SetControl()
        ' Runs after SetControl. For the 6203 to 6208 models, the mode rules can therefore
        ' override the Enabled value that SetControl derived from the board state.
        ChangeEnableControls()
        Me.SetEventHandler()
    End Sub

    Protected Sub Initialize()
        Try
            ' Index and OrdinaryNumber change only when the new channel's Number differs from the
            ' current OrdinaryNumber. A channel numbered 1 therefore keeps the initial Index of 0
            ' without AccessIndexValue being read.
            If Not (Me.Channel Is Nothing) Then
                If OrdinaryNumber <> Me.Channel.Number Then
                    Index = Me.Channel.AccessIndexValue
                    OrdinaryNumber = Me.Channel.Number
                End If
            End If
            For Each C In Me.GetInnerControllAll()
                If TypeOf C Is ComboBox Then
                    C.DisableMouseWheel()
                End If
            Next
            ' ReLoad runs even when Channel is Nothing, using whatever Index and OrdinaryNumber
            ' already hold.
            ReLoad()
        Catch ex As Exception
            ' A failure anywhere in this path is shown to the user as a message box instead of
            ' propagating to the code that set Channel.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' 各コントロールに値を表示する
    ''' </summary>
    ''' <remarks>
    ''' 呼出時、対象のコントロールの初期化を行う。
    ''' </remarks>
    Protected Overridable Sub SetControl()
        Try
            ' Board visibility is decided first. On the EX32 an analog or unreported board hides
            ' the panel, but the remaining values are still loaded.
            SetBoardMode()
            ' The list and wResolution must be rebuilt before the lookup below, which searches
            ' wResolution for the stored code. Example on the 6203 to 6208 models: a stored
            ' Resolution of 3 is found at position 1, so the second list entry is selected.
            LoadcmbResolution(cmbResolution)
            cmbResolution.SelectedIndex = GetResolutionCmbIndex(Output(Me.Index).Resolution)
            'cmbResolution, lblResolution1のセットを行う。
            ' The label is set from this channel's selection, so it follows the list.
            SetcmbResolution(OrdinaryNumber, cmbResolution, lblResolution1, True)
            ' MonitorAspect is used directly as a list position, so the cmbAspect item order must
            ' match the device's aspect codes. SUMSend relies on the same order when it sends a
            ' change.
            cmbAspect.SelectedIndex = Output(Me.Index).MonitorAspect

            ' mSetValueEx writes each stored value into its spin box while the handlers are
            ' detached, so none of these writes triggers a send.
            mSetValueEx(NumPosH, Output(Me.Index).PosH)
            mSetValueEx(NumPosV, Output(Me.Index).PosV)
            mSetValueEx(NumSizeH, Output(Me.Index).SizeH)
            mSetValueEx(NumSizeV, Output(Me.Index).SizeV)
            mSetValueEx(NumMaskTop, Output(Me.Index).MaskTop)
            mSetValueEx(NumMaskLeft, Output(Me.Index).MaskLeft)
            mSetValueEx(NumMaskRight, Output(Me.Index).MaskRight)
            mSetValueEx(NumMaskBottom, Output(Me.Index).MaskBottom)
            ' The colour is rebuilt from its separate red, green and blue parts. SetBackColor
            ' later sends the same three parts back in that order.
            picBackColor1.BackColor = Color.FromArgb(Output(Me.Index).BackColor.Red, Output(Me.Index).BackColor.Green, Output(Me.Index).BackColor.Blue)
            ' The stored test pattern code doubles as the list position, and STPSend sends the
            ' position back as the code.
            cmbTestPattern.SelectedIndex = Output(Me.Index).TestPattern
            ' Four outputs share one board entry, so Index 5 reads OutWearing(1). A negative board
            ' status disables the whole panel.
            If gStatus.OutWearing(Me.Index \ 4) < 0 Then
                Me.Enabled = False
            Else
                Me.Enabled = True
            End If

            Exit Sub
        Catch ex As Exception
            Console.Write(" frmVideoOutput LoadMe Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the 6203, 6204, 6206 and 6208 models have mode-dependent rules. For every other model,
    ''' the Enabled and Visible states set earlier stay as they are.
    ''' </summary>
    Private Sub ChangeEnableControls()

        'コントロールの有効無効
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Me.ChangeEnableControlsInIXMETOR6208Series()
        End Select
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208Series()
        ' ModeSelect values other than 0, 1 and 2 leave every control state unchanged.
        Select Case gVideoFunction.ModeSelect
            Case 0
                Me.ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
            Case 1
                Me.ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
            Case 2
                Me.ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        End Select

    End Sub

    ''' <summary>
    ''' Mode 0 enables the panel and every group. This undoes any restriction left from an earlier
    ''' mode or from the board check in SetControl.
    ''' </summary>
    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
        Me.Enabled = True
        cmbResolution.Enabled = True
        cmbAspect.Enabled = True
        grpColorSetting.Enabled = True

        GroupBox38.Enabled = True

        grpTestParttern.Enabled = True
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
        ' In mode 1 only channels 1 and 5 may change resolution. Every channel keeps aspect,
        ' colour and the GroupBox38 group but loses the test pattern group. Channel numbers
        ' outside 1 to 8 leave the states unchanged.
        Select Case OrdinaryNumber
            Case 1, 5
                cmbResolution.Enabled = True
                cmbAspect.Enabled = True
                grpColorSetting.Enabled = True

                GroupBox38.Enabled = True

                grpTestParttern.Enabled = False
            Case 2, 3, 4, 6, 7, 8
                cmbResolution.Enabled = False
                cmbAspect.Enabled = True
                grpColorSetting.Enabled = True

                GroupBox38.Enabled = True

                grpTestParttern.Enabled = False
        End Select
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        ' Mode 2 enables the panel for odd channels and disables it for even ones. Channels 1 and
        ' 2, for example, show as one enabled and one disabled panel. No individual group is
        ' touched here.
        Select Case OrdinaryNumber
            Case 1, 3, 5, 7
                Me.Enabled = True
            Case 2, 4, 6, 8
                Me.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Applies only to the EX32. Other models keep the panel visible and leave grpTestParttern as
    ''' designed.
    ''' </summary>
    Private Sub SetBoardMode()
        If stMachineType <> IXMETOR_EX32 Then
            Exit Sub
        End If
        Select Case gStatus.OutWearing(Me.Index \ 4)
            ' A digital board shows the panel and the test pattern group. An analog board hides
            ' both, and any other status hides the panel.
            Case OutputBoard.Degital
                grpTestParttern.Visible = True
                Me.Visible = True
            Case OutputBoard.Analog
                grpTestParttern.Visible = False
                Me.Visible = False
            Case Else
                Me.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' AddHandler adds a new subscription on each call, so every SetEventHandler here follows a
    ''' RemoveEventHandler; that pairing keeps each handler attached at most once. The GotFocus
    ''' handlers recompute a spin box's allowed range just before the user edits it.
    ''' </summary>
    Protected Overridable Sub SetEventHandler()
        AddHandler cmbResolution.SelectedIndexChanged, AddressOf cmbResolution_SelectedIndexChanged
        AddHandler btnBackColor.Click, AddressOf btnBackColor_Click
        AddHandler cmbAspect.SelectedIndexChanged, AddressOf cmbMonitorAspect_SelectedIndexChanged
        AddHandler NumPosH.ValueChanged, AddressOf NumPosH_ValueChanged
        AddHandler NumPosV.ValueChanged, AddressOf NumPosV_ValueChanged
        AddHandler NumSizeH.ValueChanged, AddressOf NumSizeH_ValueChanged
        AddHandler NumSizeV.ValueChanged, AddressOf NumSizeV_ValueChanged
        AddHandler NumMaskLeft.ValueChanged, AddressOf NumMaskLeft_ValueChanged
        AddHandler NumMaskTop.ValueChanged, AddressOf NumMaskTop_ValueChanged
        AddHandler NumMaskRight.ValueChanged, AddressOf NumMaskRight_ValueChanged
        AddHandler NumMaskBottom.ValueChanged, AddressOf NumMaskBottom_ValueChanged
        AddHandler btnAuto.Click, AddressOf btnAuto_Click
        AddHandler cmbTestPattern.SelectedIndexChanged, AddressOf cmbTestPattern_SelectedIndexChanged
        AddHandler NumPosH.GotFocus, AddressOf Me.SetValueOutputPosH
        AddHandler NumPosV.GotFocus, AddressOf Me.SetValueOutputPosV
        AddHandler NumSizeH.GotFocus, AddressOf Me.SetValueOutputSizeH
        AddHandler NumSizeV.GotFocus, AddressOf Me.SetValueOutputSizeV
        AddHandler NumPosV.GotFocus, AddressOf Me.SetValueOutputMaskLeft
        AddHandler NumMaskLeft.GotFocus, AddressOf Me.SetValueOutputMaskLeft
        AddHandler NumMaskTop.GotFocus, AddressOf Me.SetValueOutputMaskTop
        AddHandler NumMaskRight.GotFocus, AddressOf Me.SetValueOutputMaskRight
        AddHandler NumMaskBottom.GotFocus, AddressOf Me.SetValueOutputMaskBottom
    End Sub
    ''' <summary>
    ''' RemoveHandler for a handler that is not attached does nothing. Calling this before the first
    ''' SetEventHandler, as the constructor path does, therefore raises no error.
    ''' </summary>
    Protected Overridable Sub RemoveEventHandler()
        RemoveHandler cmbResolution.SelectedIndexChanged, AddressOf cmbResolution_SelectedIndexChanged
        RemoveHandler btnBackColor.Click, AddressOf btnBackColor_Click
        RemoveHandler cmbAspect.SelectedIndexChanged, AddressOf cmbMonitorAspect_SelectedIndexChanged
        RemoveHandler NumPosH.ValueChanged, AddressOf NumPosH_ValueChanged
        RemoveHandler NumPosV.ValueChanged, AddressOf NumPosV_ValueChanged
        RemoveHandler NumSizeH.ValueChanged, AddressOf NumSizeH_ValueChanged
        RemoveHandler NumSizeV.ValueChanged, AddressOf NumSizeV_ValueChanged
        RemoveHandler NumMaskLeft.ValueChanged, AddressOf NumMaskLeft_ValueChanged
        RemoveHandler NumMaskTop.ValueChanged, AddressOf NumMaskTop_ValueChanged
        RemoveHandler NumMaskRight.ValueChanged, AddressOf NumMaskRight_ValueChanged
        RemoveHandler NumMaskRight.ValueChanged, AddressOf NumMaskRight_ValueChanged
        RemoveHandler NumMaskBottom.ValueChanged, AddressOf NumMaskBottom_ValueChanged
        RemoveHandler btnAuto.Click, AddressOf btnAuto_Click
        RemoveHandler cmbTestPattern.SelectedIndexChanged, AddressOf cmbTestPattern_SelectedIndexChanged
        RemoveHandler NumPosH.GotFocus, AddressOf Me.SetValueOutputPosH
        RemoveHandler NumPosV.GotFocus, AddressOf Me.SetValueOutputPosV
        RemoveHandler NumSizeH.GotFocus, AddressOf Me.SetValueOutputSizeH
        RemoveHandler NumSizeV.GotFocus, AddressOf Me.SetValueOutputSizeV
        RemoveHandler NumPosV.GotFocus, AddressOf Me.SetValueOutputMaskLeft
        RemoveHandler NumMaskLeft.GotFocus, AddressOf Me.SetValueOutputMaskLeft
        RemoveHandler NumMaskTop.GotFocus, AddressOf Me.SetValueOutputMaskTop
        RemoveHandler NumMaskRight.GotFocus, AddressOf Me.SetValueOutputMaskRight
        RemoveHandler NumMaskBottom.GotFocus, AddressOf Me.SetValueOutputMaskBottom
    End Sub
    Private Sub cmbResolution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The combo stays disabled for the whole command and query sequence, so no second
        ' selection can start while it runs.
        cmbResolution.Enabled = False

        ' SOTSend sends the code mapped from the selected position, fetches @GTD and refreshes the
        ' resolution label.
        SOTSend(OrdinaryNumber, cmbResolution, lblResolution1, NumPosH, NumPosV, NumSizeH, NumSizeV, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom)
        ' A resolution change affects position, size and masking on the device side. These are
        ' re-queried for all outputs before this panel's spin boxes are reloaded from Output.
        GetAllSizingStatus()
        Me.LoadSizingControl(OrdinaryNumber, NumPosH, NumPosV, NumSizeH, NumSizeV, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom)
        'パワー接続HDMI入力の追加 add Start 2012.12.19
        '入力の情報を更新
        GetInputSizingStatus()

        'パワー接続HDMI入力の追加 add End
        RaiseEvent RefreshResolutionEvent()
        ' Re-enabled only after the input refresh and the event, so listeners run while the combo
        ' is still locked.
        cmbResolution.Enabled = True
    End Sub
    Private Sub GetAllSizingStatus()
        Select Case stMachineType
            ' The EX32 queries only outputs on digital boards. Every other model queries each
            ' output from 1 to stOutputMax.
            Case IXMETOR_EX32
                Me.GetAllSizingStatusInMSDEX32()
            Case Else
                Me.GetAllSizingStatusInIXMETOR62Series()
        End Select
    End Sub
    Private Sub GetAllSizingStatusInIXMETOR62Series()
        For iCnt As Integer = 0 To stOutputMax - 1
            Me.GetSizingStatus(iCnt + 1, False)
        Next
    End Sub
    Private Sub GetAllSizingStatusInMSDEX32()
        For iCnt As Integer = 0 To stOutputMax - 1
            ' iCnt \ 4 picks the board: outputs 1 to 4 (iCnt 0 to 3) read OutWearing(0), and
            ' output 5 reads OutWearing(1).
            If gStatus.OutWearing(iCnt \ 4) = OutputBoard.Degital Then
                Me.GetSizingStatus(iCnt + 1, False)
            End If
        Next
    End Sub
    Private Sub GetSizingStatus(pOutCh As Integer, pExecFlag As Boolean)
        If pExecFlag Then
            If InStr(OASSend(pOutCh, pExecFlag), "@OAS") Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
        End If
        GOPSend(pOutCh)
        GOSSend(pOutCh)
        GOMSend(pOutCh)
    End Sub
    ''' <summary>
    ''' Reloads position, size and masking for channel pOutCh from Output(pOutCh - 1). Each helper
    ''' detaches and reattaches the handlers, so these writes send no commands. The position helper
    ''' sets only the position boxes; LoadOutputSize sets the size boxes.
    ''' </summary>
    Private Sub LoadSizingControl(pOutCh As Integer, pPosH As NumericUpDown, pPosV As NumericUpDown, pSizeH As NumericUpDown, pSizeV As NumericUpDown, pMaskTop As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskBottom As NumericUpDown)
        LoadOutputPosition(pOutCh, pPosH, pPosV, pSizeH, pSizeV)
        LoadOutputSize(pOutCh, pSizeH, pSizeV)
        LoadOutputMasking(pOutCh, pMaskTop, pMaskLeft, pMaskRight, pMaskBottom, True)
    End Sub
    Private Sub btnBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The button stays disabled while the colour dialog is open and the command is sent.
        btnBackColor.Enabled = False
        SetBackColor(OrdinaryNumber, picBackColor1)
        btnBackColor.Enabled = True
        Exit Sub
    End Sub

    Private Sub cmbMonitorAspect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disabled during the send so the aspect cannot change again before the reply returns.
        cmbAspect.Enabled = False
        SUMSend(OrdinaryNumber, cmbAspect)
        cmbAspect.Enabled = True
    End Sub

    Private Sub NumPosH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The box is disabled during the send and re-enabled in Finally, even if a send
            ' throws. The closing Focus call raises GotFocus, which recomputes this box's range
            ' from the updated neighbouring values.
            NumPosH.Enabled = False
            ' The value is clamped to Maximum before sending. Both position values go out together
            ' because the position command takes the horizontal and vertical pair.
            If NumPosH.Value > NumPosH.Maximum Then
                NumPosH.Value = NumPosH.Maximum
            End If
            SOPSend(OrdinaryNumber, NumPosH, NumPosV)
        Finally
            NumPosH.Enabled = True
            NumPosH.Focus()
        End Try
    End Sub

    Private Sub NumPosV_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumPosV.Enabled = False
            ' The vertical value is stored before sending. A later reload from Output then shows
            ' it even if the send reports an error.
            Output(Me.Index).PosV = NumPosV.Value
            SOPSend(OrdinaryNumber, NumPosH, NumPosV)
        Finally
            NumPosV.Enabled = True
            NumPosV.Focus()
        End Try
    End Sub

    Private Sub NumSizeH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumSizeH.Enabled = False

            ' The width is stored before sending, and the width and height pair go out together in
            ' one size command.
            Output(Me.Index).SizeH = NumSizeH.Value
            SOSSend(OrdinaryNumber, NumSizeH, NumSizeV)
        Finally
            NumSizeH.Enabled = True
            NumSizeH.Focus()
        End Try
    End Sub

    Private Sub NumSizeV_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumSizeV.Enabled = False

            ' The height is stored before sending, and as with the width, both size values are
            ' sent as a pair.
            Output(Me.Index).SizeV = NumSizeV.Value
            SOSSend(OrdinaryNumber, NumSizeH, NumSizeV)
        Finally
            NumSizeV.Enabled = True
            NumSizeV.Focus()
        End Try
    End Sub

    Private Sub NumMaskLeft_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumMaskLeft.Enabled = False
            ' A change to any one mask edge resends all four edges, because the masking command
            ' carries all of them in one message.
            SOMSend(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, NumPosH, NumPosV, NumSizeH, NumSizeV)
        Finally
            NumMaskLeft.Enabled = True
            NumMaskLeft.Focus()
        End Try
    End Sub

    Private Sub NumMaskTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumMaskTop.Enabled = False
            SOMSend(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, NumPosH, NumPosV, NumSizeH, NumSizeV)
        Finally
            NumMaskTop.Enabled = True
            NumMaskTop.Focus()
        End Try
    End Sub

    Private Sub NumMaskRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumMaskRight.Enabled = False
            SOMSend(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, NumPosH, NumPosV, NumSizeH, NumSizeV)
        Finally
            NumMaskRight.Enabled = True
            NumMaskRight.Focus()
        End Try
    End Sub

    Private Sub NumMaskBottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            NumMaskBottom.Enabled = False
            SOMSend(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, NumPosH, NumPosV, NumSizeH, NumSizeV)
        Finally
            NumMaskBottom.Enabled = True
            NumMaskBottom.Focus()
        End Try
    End Sub
    Private Sub btnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While gTimeOutFlag is set, the automatic adjustment is refused with the STR003 message
        ' and nothing is sent.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Only an OK answer continues; Cancel leaves the settings untouched.
        If MsgBox(My.Resources.STR041, (MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Try
            btnAuto.Enabled = False
            ' A pExecFlag of True makes GetSizingStatus run the automatic adjustment before
            ' querying position, size and masking. The controls are then reloaded so they show the
            ' adjusted values.
            GetSizingStatus(OrdinaryNumber, True)
            Me.LoadSizingControl(OrdinaryNumber, NumPosH, NumPosV, NumSizeH, NumSizeV, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom)
        Finally
            btnAuto.Enabled = True
        End Try
    End Sub
    Private Sub cmbTestPattern_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Locked during the send so a second pattern change cannot overlap the first.
        cmbTestPattern.Enabled = False
        STPSend(OrdinaryNumber, cmbTestPattern)
        cmbTestPattern.Enabled = True
    End Sub
    'cmbResolutionのコントロール + lblResolution1のアスペクト、比の表示
    Private Sub SetcmbResolution(pOutCh As Integer, ByRef pCombox As System.Windows.Forms.ComboBox, _
                             ByVal pLabel As System.Windows.Forms.Label, ByVal pInitFlag As Boolean)
        Try

            Dim msg As String
            Dim aAspectString As String

            ' The @GTD refresh is skipped whenever pInitFlag is True, and every caller in this
            ' class passes True. The label is therefore set from the current Output state without
            ' a device round trip. When the refresh does run, an empty reply leaves the label as
            ' it was.
            If (pInitFlag = False And gGIVFlag = True) Then ' 初期化時は常に実行
                msg = mSendMessage("@GTD", True, 5, False, True)
                If msg = "" Then Exit Sub
            End If

            Select Case stMachineType
                Case IXMETOR_804FD
                    ' On type 10, the second entry counts as automatic only when stIXMETOR804FDOpt is
                    ' nonzero. This matches LoadcmbResolution, which adds that entry only then.
                    If pCombox.SelectedIndex = 0 Or (pCombox.SelectedIndex = 1 And stIXMETOR804FDOpt <> 0) Then
                        'オートリゾル(入力解像度を表示)
                        aAspectString = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                        pLabel.Text = "*" & aAspectString
                    Else
                        pLabel.Text = ""
                    End If

                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    ' On the 702, 701, 502 and 501 the first two list entries are both automatic,
                    ' so either one shows the input's aspect string.
                    If pCombox.SelectedIndex = 0 Or pCombox.SelectedIndex = 1 Then
                        'オートリゾル(入力解像度を表示)
                        aAspectString = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                        pLabel.Text = "*" & aAspectString
                    Else
                        pLabel.Text = ""
                    End If
                Case Else
                    ' Only the first entry is automatic here. On the 5402SL, output 2 keeps a
                    ' blank label even then.
                    If pCombox.SelectedIndex = 0 Then
                        If stMachineType = IXMETOR_5402SL And pOutCh = 2 Then
                            pLabel.Text = ""
                        Else
                            'オートリゾル(入力解像度を表示)
                            aAspectString = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                            pLabel.Text = "*" & aAspectString
                        End If
                    Else
                        pLabel.Text = ""
                    End If
            End Select

        Catch ex As Exception
            ' Exceptions, such as an out-of-range ResolutionStatus, are only logged to the
            ' console, and the label keeps its previous text.
            Console.Write("SetcmbResolution Error= " + ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Enables pCmbobox for pValue 1 to 6, 16 and 17, and disables it for any other value,
    ''' including 0 and negatives.
    ''' </summary>
    Private Sub SetScroll(ByVal pValue As Integer, ByVal pCmbobox As ComboBox)
        Select Case pValue
            Case 1 To 6, 16, 17
                pCmbobox.Enabled = True
            Case Else
                pCmbobox.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the list for the current model and, position by position, the matching resolution
    ''' codes in wResolution. The same string resource can carry different codes per model family:
    ''' STR127 is code 4 for the 804FD family but 3 for the 6203 to 6208 models and the default
    ''' branch. The result also depends on stIXMETOR804FDOpt and gVideoFunction.ModeSelect, so the
    ''' list must be rebuilt when either changes.
    ''' </summary>
    Private Sub LoadcmbResolution(pCmb As ComboBox)
        Dim iCnt As Integer = 0
        With pCmb
            ' Clearing drops the current selection. In this class the method is called only from
            ' SetControl, which runs while the change handlers are detached.
            .Items.Clear()
            Select Case stMachineType
                Case IXMETOR_804FD, IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    .Items.Add(My.Resources.STR123) : wResolution(iCnt) = 0 : iCnt += 1

                    ' Without the 804FD option the second automatic entry is left out but the
                    ' codes stay the same. Every later entry shifts up one position: STR125 sits
                    ' at position 1 with code 2 instead of at position 2.
                    If stMachineType = IXMETOR_804FD Then
                        If stIXMETOR804FDOpt <> 0 Then
                            .Items.Add(My.Resources.STR124) : wResolution(iCnt) = 1 : iCnt += 1
                        End If

                    Else
                        .Items.Add(My.Resources.STR124) : wResolution(iCnt) = 1 : iCnt += 1
                    End If
                    .Items.Add(My.Resources.STR125) : wResolution(iCnt) = 2 : iCnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(iCnt) = 3 : iCnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(iCnt) = 4 : iCnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(iCnt) = 5 : iCnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(iCnt) = 6 : iCnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(iCnt) = 7 : iCnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(iCnt) = 8 : iCnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(iCnt) = 9 : iCnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(iCnt) = 10 : iCnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(iCnt) = 11 : iCnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(iCnt) = 12 : iCnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(iCnt) = 13 : iCnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(iCnt) = 14 : iCnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(iCnt) = 15 : iCnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(iCnt) = 16 : iCnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(iCnt) = 17 : iCnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(iCnt) = 18 : iCnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(iCnt) = 19 : iCnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(iCnt) = 20 : iCnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(iCnt) = 21 : iCnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(iCnt) = 22 : iCnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(iCnt) = 23 : iCnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(iCnt) = 24 : iCnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(iCnt) = 25 : iCnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(iCnt) = 26 : iCnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(iCnt) = 27 : iCnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(iCnt) = 28 : iCnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(iCnt) = 29 : iCnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(iCnt) = 30 : iCnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(iCnt) = 31 : iCnt += 1
                ' The UHD family inserts codes 19 and 20 for the two 2560-wide modes, which pushes
                ' STR142 onward to codes 21 to 33. The 4K modes use codes 40 to 49, so 34 to 39
                ' are not offered, and the list holds 44 entries in all.
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    .Items.Add(My.Resources.STR123) : wResolution(iCnt) = 0 : iCnt += 1
                    .Items.Add(My.Resources.STR124) : wResolution(iCnt) = 1 : iCnt += 1
                    .Items.Add(My.Resources.STR125) : wResolution(iCnt) = 2 : iCnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(iCnt) = 3 : iCnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(iCnt) = 4 : iCnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(iCnt) = 5 : iCnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(iCnt) = 6 : iCnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(iCnt) = 7 : iCnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(iCnt) = 8 : iCnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(iCnt) = 9 : iCnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(iCnt) = 10 : iCnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(iCnt) = 11 : iCnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(iCnt) = 12 : iCnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(iCnt) = 13 : iCnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(iCnt) = 14 : iCnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(iCnt) = 15 : iCnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(iCnt) = 16 : iCnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(iCnt) = 17 : iCnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(iCnt) = 18 : iCnt += 1
                    .Items.Add(My.Resources.STR_2560x1440_60) : wResolution(iCnt) = 19
                    iCnt += 1
                    .Items.Add(My.Resources.STR_2560x1600_60) : wResolution(iCnt) = 20
                    iCnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(iCnt) = 21 : iCnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(iCnt) = 22 : iCnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(iCnt) = 23 : iCnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(iCnt) = 24 : iCnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(iCnt) = 25 : iCnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(iCnt) = 26 : iCnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(iCnt) = 27 : iCnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(iCnt) = 28 : iCnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(iCnt) = 29 : iCnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(iCnt) = 30 : iCnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(iCnt) = 31 : iCnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(iCnt) = 32 : iCnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(iCnt) = 33 : iCnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_24) : wResolution(iCnt) = 40
                    iCnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_25) : wResolution(iCnt) = 41
                    iCnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_30) : wResolution(iCnt) = 42
                    iCnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_50) : wResolution(iCnt) = 43
                    iCnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_60) : wResolution(iCnt) = 44
                    iCnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_24) : wResolution(iCnt) = 45
                    iCnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_25) : wResolution(iCnt) = 46
                    iCnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_30) : wResolution(iCnt) = 47
                    iCnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_50) : wResolution(iCnt) = 48
                    iCnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_60) : wResolution(iCnt) = 49
                    iCnt += 1
                ' There is no second automatic entry, and codes 1, 2 and 18 to 23 are not offered.
                ' List positions and codes diverge early: position 1 holds code 3, and position 16
                ' holds code 24.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    .Items.Add(My.Resources.STR_INPUT_TYPE_AUTO) : wResolution(iCnt) = 0
                    iCnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(iCnt) = 3 : iCnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(iCnt) = 4 : iCnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(iCnt) = 5 : iCnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(iCnt) = 6 : iCnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(iCnt) = 7 : iCnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(iCnt) = 8 : iCnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(iCnt) = 9 : iCnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(iCnt) = 10 : iCnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(iCnt) = 11 : iCnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(iCnt) = 12 : iCnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(iCnt) = 13 : iCnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(iCnt) = 14 : iCnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(iCnt) = 15 : iCnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(iCnt) = 16 : iCnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(iCnt) = 17 : iCnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(iCnt) = 24 : iCnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(iCnt) = 25 : iCnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(iCnt) = 26 : iCnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(iCnt) = 27 : iCnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(iCnt) = 28 : iCnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(iCnt) = 29 : iCnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(iCnt) = 30 : iCnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(iCnt) = 31 : iCnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(iCnt) = 32 : iCnt += 1
                    ' The five 4K entries, codes 41, 42, 45, 46 and 47, are listed only in mode 2.
                    If (gVideoFunction.ModeSelect = 2) Then
                        ' 4Kレゾリューション追加
                        .Items.Add(My.Resources.STR_3840x2160_25) : wResolution(iCnt) = 41
                        iCnt += 1
                        .Items.Add(My.Resources.STR_3840x2160_30) : wResolution(iCnt) = 42
                        iCnt += 1
                        .Items.Add(My.Resources.STR_4096x2160_24) : wResolution(iCnt) = 45
                        iCnt += 1
                        .Items.Add(My.Resources.STR_4096x2160_25) : wResolution(iCnt) = 46
                        iCnt += 1
                        .Items.Add(My.Resources.STR_4096x2160_30) : wResolution(iCnt) = 47
                        iCnt += 1
                    End If
                ' Here position and code coincide, from 0 to 30, and STR122 rather than STR123 is
                ' the first entry.
                Case Else
                    .Items.Add(My.Resources.STR122) : wResolution(iCnt) = 0 : iCnt += 1
                    .Items.Add(My.Resources.STR125) : wResolution(iCnt) = 1 : iCnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(iCnt) = 2 : iCnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(iCnt) = 3 : iCnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(iCnt) = 4 : iCnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(iCnt) = 5 : iCnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(iCnt) = 6 : iCnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(iCnt) = 7 : iCnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(iCnt) = 8 : iCnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(iCnt) = 9 : iCnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(iCnt) = 10 : iCnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(iCnt) = 11 : iCnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(iCnt) = 12 : iCnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(iCnt) = 13 : iCnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(iCnt) = 14 : iCnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(iCnt) = 15 : iCnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(iCnt) = 16 : iCnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(iCnt) = 17 : iCnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(iCnt) = 18 : iCnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(iCnt) = 19 : iCnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(iCnt) = 20 : iCnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(iCnt) = 21 : iCnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(iCnt) = 22 : iCnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(iCnt) = 23 : iCnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(iCnt) = 24 : iCnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(iCnt) = 25 : iCnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(iCnt) = 26 : iCnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(iCnt) = 27 : iCnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(iCnt) = 28 : iCnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(iCnt) = 29 : iCnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(iCnt) = 30 : iCnt += 1
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Writes the four mask boxes from Output(pOutCh - 1) with the handlers detached. A reload
    ''' triggered from inside a send therefore does not loop back into another send. The handlers
    ''' are reattached on exit, whatever their state on entry.
    ''' </summary>
    Private Sub LoadOutputMasking(pOutCh As Integer, pMaskTop As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskBottom As NumericUpDown, pSetValue As Boolean)
        RemoveEventHandler()
        mSetValueEx(pMaskLeft, Output(pOutCh - 1).MaskLeft)
        mSetValueEx(pMaskRight, Output(pOutCh - 1).MaskRight)
        mSetValueEx(pMaskTop, Output(pOutCh - 1).MaskTop)
        mSetValueEx(pMaskBottom, Output(pOutCh - 1).MaskBottom)
        SetEventHandler()

    End Sub
    ''' <summary>
    ''' Writes only the two position boxes, with the same detach and reattach cycle as the other
    ''' output Load helpers.
    ''' </summary>
    Private Sub LoadOutputPosition(pOutCh As Integer, pPosH As NumericUpDown, pPosV As NumericUpDown, pSizeH As NumericUpDown, pSizeV As NumericUpDown)

        RemoveEventHandler()
        mSetValueEx(pPosH, Output(pOutCh - 1).PosH)
        mSetValueEx(pPosV, Output(pOutCh - 1).PosV)

        SetEventHandler()
    End Sub

    ''' <summary>
    ''' Writes the size boxes from Output(pOutCh - 1) without firing the size handlers.
    ''' </summary>
    Private Sub LoadOutputSize(pOutCh As Integer, pSizeH As NumericUpDown, pSizeV As NumericUpDown)
        RemoveEventHandler()
        mSetValueEx(pSizeH, Output(pOutCh - 1).SizeH)
        mSetValueEx(pSizeV, Output(pOutCh - 1).SizeV)
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' Loads an input channel's aspect and aspect recovery from gVideoInput using the 1-based pCh,
    ''' plus its overscan when gGIVFlag is set. Both stored values are used directly as list
    ''' positions.
    ''' </summary>
    Private Sub LoadcmbInputAspect(ByVal pCh As Integer, _
                                   ByVal pcmbInputAspect As System.Windows.Forms.ComboBox, _
                                   ByVal pcmbAspectProcess As System.Windows.Forms.ComboBox, _
                                   ByVal pnumOverScan As System.Windows.Forms.NumericUpDown)
        RemoveEventHandler()
        pcmbInputAspect.SelectedIndex = gVideoInput.VideoInput(pCh - 1).Aspect
        pcmbAspectProcess.SelectedIndex = gVideoInput.VideoInput(pCh - 1).AspectRecover

        If gGIVFlag = True Then
            pnumOverScan.Value = gVideoInput.VideoInput(pCh - 1).OverScan
        End If
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' Loads an input's position into the given boxes from the 1-based pInCh. Any exception is
    ''' swallowed without a message.
    ''' </summary>
    Private Sub LoadInputPosition(pInCh As Integer, pPosH As NumericUpDown, pPosV As NumericUpDown)
        Try
            RemoveEventHandler()
            mSetValueEx(pPosH, gVideoInput.VideoInput(pInCh - 1).PosH)
            mSetValueEx(pPosV, gVideoInput.VideoInput(pInCh - 1).PosV)
            SetEventHandler()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads an input's size the same way as LoadInputPosition, also swallowing any exception.
    ''' </summary>
    Private Sub LoadInputSize(pInCh As Integer, pSizeH As NumericUpDown, pSizeV As NumericUpDown)
        Try
            RemoveEventHandler()
            mSetValueEx(pSizeH, gVideoInput.VideoInput(pInCh - 1).SizeH)
            mSetValueEx(pSizeV, gVideoInput.VideoInput(pInCh - 1).SizeV)
            SetEventHandler()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other Load helpers, this one does not detach the handlers. A caller must detach
    ''' them if these writes should not fire ValueChanged.
    ''' </summary>
    Private Sub LoadInputMasking(pInCh As Integer, pMaskTop As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskBottom As NumericUpDown)
        mSetValueEx(pMaskLeft, gVideoInput.VideoInput(pInCh - 1).MaskLeft)
        mSetValueEx(pMaskRight, gVideoInput.VideoInput(pInCh - 1).MaskRight)
        mSetValueEx(pMaskTop, gVideoInput.VideoInput(pInCh - 1).MaskTop)
        mSetValueEx(pMaskBottom, gVideoInput.VideoInput(pInCh - 1).MaskBottom)
    End Sub

    ''' <summary>
    ''' Scans all 64 entries of wResolution and returns the first position holding pNo, or 0 when
    ''' none does. Code 0 resolves to position 0 because every list built by LoadcmbResolution puts
    ''' code 0 there.
    ''' </summary>
    Private Function GetResolutionCmbIndex(pNo As Integer) As Integer
        Dim ret As Integer = 0
        For iCnt As Integer = 0 To UBound(wResolution)
            If wResolution(iCnt) = pNo Then
                ret = iCnt
                Exit For
            End If
        Next
        Return ret
    End Function
    Public Function SOTSend(ByVal pOutCh As Integer, ByVal pCmbResolution As System.Windows.Forms.ComboBox, ByVal plblResolution As System.Windows.Forms.Label, ByVal pPosH As System.Windows.Forms.NumericUpDown, ByVal pPosV As System.Windows.Forms.NumericUpDown, ByVal pSizeH As System.Windows.Forms.NumericUpDown, ByVal pSizeV As System.Windows.Forms.NumericUpDown, ByVal pMaskTop As System.Windows.Forms.NumericUpDown, ByVal pMaskLeft As System.Windows.Forms.NumericUpDown, ByVal pMaskRight As System.Windows.Forms.NumericUpDown, ByVal pMaskbottom As System.Windows.Forms.NumericUpDown) As String

        Dim MSG As String

        SOTSend = ""

        '解像度を設定
        MSG = mSendMessage("@SOT," + pOutCh.ToString + "," + wResolution(pCmbResolution.SelectedIndex).ToString, True, 6, True, True)
        If MSG = "" Then Exit Function

        MSG = mSendMessage("@GTD", True, 5, False, True)
        If MSG = "" Then Exit Function
        SOTSend = MSG

        'cmbResolutionのコントロール + lblResolution1のアスペクト、比の表示
        Call SetcmbResolution(pOutCh, pCmbResolution, plblResolution, True)

    End Function
    Private Function OASSend(pOutCh As Integer, pExecFlag As Boolean) As String
        OASSend = ""
        If pExecFlag = True Then
            Dim MSG As String = mSendMessage("@OAS," + pOutCh.ToString, True, 3, True, True)
            If InStr(MSG, "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            If Not MSG = "" Then
                OASSend = MSG
            End If
        End If

    End Function
    Private Function GOPSend(pOutCh As Integer) As String
        GOPSend = ""
        If InStr(mSendMessage("@GOP", True, 3, True, True), "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
    End Function

    Private Function GOSSend(pOutCh As Integer)
        '@GOS
        GOSSend = ""
        Dim MSG As String = mSendMessage("@GOS", True, 3, True, True)
        If InStr(MSG, "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
        GOSSend = MSG
    End Function

    Private Function GOMSend(pOutCh As Integer)
        '@GOM,oe
        GOMSend = ""
        Dim MSG As String = mSendMessage("@GOM," + pOutCh.ToString, True, 3, True, True)
        If InStr(MSG, "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
        GOMSend = MSG
    End Function
    Private Sub SetBackColor(ByVal pCh As Integer, ByVal pPicturebox As System.Windows.Forms.PictureBox)
        Dim strAns As String

        ColorDialog1.Color = pPicturebox.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            pPicturebox.BackColor = ColorDialog1.Color

            strAns = mSendMessage("@SBC," + pCh.ToString + "," + _
                                             pPicturebox.BackColor.R.ToString + "," + _
                                             pPicturebox.BackColor.G.ToString + "," + _
                                             pPicturebox.BackColor.B.ToString, True, 3, True, True)
            If strAns <> "" Then
            End If
        End If

    End Sub

    Private Function SUMSend(ByVal pCh As Integer, ByVal pMonitorAspect As System.Windows.Forms.ComboBox) As String
        Dim strAns As String

        strAns = mSendMessage("@SUM," + pCh.ToString + "," + _
                                         pMonitorAspect.SelectedIndex.ToString, True, 3, True, True)
        Return strAns
    End Function

    Private Function SOPSend(ByVal pOutCh As Integer, ByVal pH As System.Windows.Forms.NumericUpDown, ByVal pV As System.Windows.Forms.NumericUpDown) As String

        Dim msg As String

        SOPSend = ""
        msg = mSendMessage("@SOP," + pOutCh.ToString + "," + pH.Value.ToString + "," + pV.Value.ToString, True, 3, False, True)

        If InStr(msg, "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If

        If msg <> "" Then
            SOPSend = msg

            msg = mSendMessage("@GOM," + pOutCh.ToString, True, 3, True, True)
            If InStr(msg, "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            ' Reloads from Output(OrdinaryNumber - 1) rather than from pOutCh; the two agree for
            ' every call in this class.
            LoadOutputMasking(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, True)
        End If

    End Function

    Private Function SOSSend(ByVal pOutCh As Integer, ByVal pH As System.Windows.Forms.NumericUpDown, ByVal pV As System.Windows.Forms.NumericUpDown) As String
        Dim msg As String

        SOSSend = ""
        msg = mSendMessage("@SOS," + pOutCh.ToString + "," + pH.Value.ToString + "," + pV.Value.ToString, True, 3, False, True)
        If InStr(msg, "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
        If msg <> "" Then
            SOSSend = msg
            msg = mSendMessage("@GOM," + pOutCh.ToString, True, 3, True, True)
            If InStr(msg, "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            LoadOutputMasking(OrdinaryNumber, NumMaskTop, NumMaskLeft, NumMaskRight, NumMaskBottom, True)
        End If

    End Function

    Private Function SOMSend(ByVal pOutCh As Integer, ByVal pMaskTop As System.Windows.Forms.NumericUpDown, ByVal pMaskLeft As System.Windows.Forms.NumericUpDown, ByVal pMaskRight As System.Windows.Forms.NumericUpDown, ByVal pMaskBottom As System.Windows.Forms.NumericUpDown, ByVal pPosH As System.Windows.Forms.NumericUpDown, ByVal pPosV As System.Windows.Forms.NumericUpDown, ByVal pSizeH As System.Windows.Forms.NumericUpDown, ByVal pSizeV As System.Windows.Forms.NumericUpDown) As String
        Dim MSG As String

        SOMSend = ""
        MSG = mSendMessage("@SOM," + pOutCh.ToString + "," + _
                        pMaskLeft.Value.ToString + "," + _
                        pMaskRight.Value.ToString + "," + _
                        pMaskTop.Value.ToString + "," + _
                        pMaskBottom.Value.ToString, True, 3, False, True)
        If InStr(MSG, "@ERR,1") Then
            My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If

    End Function

    Private Function STPSend(ByVal pOutCh As Integer, ByVal pTestPattern As System.Windows.Forms.ComboBox) As String
        Dim msg As String

        STPSend = ""
        msg = mSendMessage("@STP," + pOutCh.ToString + "," + pTestPattern.SelectedIndex.ToString, True, 3, True, True)
        STPSend = msg
    End Function

    Private Function GetInputSizingStatus() As Boolean
        GetInputSizingStatus = False
        Try
            'パワー接続HDMI入力の追加 add Start 2012.11.29
            '全チャンネル、更新
            mSendMessage("@GAP", True, 3, False, True)
            mSendMessage("@GAR", True, 3, False, True)

            mSendMessage("@GOV", True, 3, False, True)
            If InStr(mSendMessage("@GNP", True, 3, False, True), "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            If InStr(mSendMessage("@GNS", True, 3, False, True), "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            'パワー接続HDMI入力の追加 add End
            GetAllInputSizingStatus()

            GetInputSizingStatus = True
        Catch ex As Exception
            System.Console.WriteLine("IASSend Error !!! = " + ex.Message)
        End Try
    End Function
    Private Sub GetAllInputSizingStatus()
        Select Case stMachineType
            Case IXMETOR_EX32
                GetAllInputSizingStatusInMSDEX32()
            Case Else
                GetAllInputSizingStatusInIXMETOR62Series()
        End Select
    End Sub
    Private Sub GetAllInputSizingStatusInIXMETOR62Series()
        For iCnt As Integer = 0 To stInputMax - 1
            If InStr(mSendMessage("@GNM," + (iCnt + 1).ToString, True, 3, False, True), "@ERR,1") Then
                My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Sub
            End If
        Next
    End Sub
    Private Sub GetAllInputSizingStatusInMSDEX32()
        For iCnt As Integer = 0 To stInputMax - 1
            ' Only inputs whose board, iCnt \ 4, reports digital or analog are queried, so input 6
            ' reads InWearing(1).
            Select Case gStatus.InWearing(iCnt \ 4)
                Case INPUT_DIGITAL, INPUT_ANALOG
                    If InStr(mSendMessage("@GNM," + (iCnt + 1).ToString, True, 3, False, True), "@ERR,1") Then
                        My.Forms.frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                        Exit Sub
                    End If
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Runs on GotFocus. If the new range excludes the current value, NumericUpDown moves the value
    ''' into range. That raises ValueChanged and sends the adjusted value to the device.
    ''' </summary>
    Private Sub SetValueOutputPosH(ByVal sender As Object, ByVal e As System.EventArgs)
        NumPosH.Minimum = GetHPositionMinimum()
        NumPosH.Maximum = GetHPositionMaximum()
    End Sub
    ''' <summary>
    ''' Vertical counterpart of SetValueOutputPosH, with the range taken from the height and the
    ''' vertical stAspect value.
    ''' </summary>
    Private Sub SetValueOutputPosV(ByVal sender As Object, ByVal e As System.EventArgs)
        NumPosV.Minimum = GetVPositionMinimum()
        NumPosV.Maximum = GetVPositionMaximum()
    End Sub
    ''' <summary>
    ''' Sets the width range on focus, with the same clamping effect as the position handlers.
    ''' </summary>
    Private Sub SetValueOutputSizeH(ByVal sender As Object, ByVal e As System.EventArgs)
        NumSizeH.Minimum = GetHSizeMinimum()
        NumSizeH.Maximum = GetHSizeMaximum()
    End Sub
    Private Sub SetValueOutputSizeV(ByVal sender As Object, ByVal e As System.EventArgs)
        NumSizeV.Minimum = GetVSizeMinimum()
        NumSizeV.Maximum = GetVSizeMaximum()
    End Sub
    ''' <summary>
    ''' Sets the left mask range from the current position and right mask, so it follows the latest
    ''' edits to those boxes.
    ''' </summary>
    Private Sub SetValueOutputMaskLeft(ByVal sender As Object, ByVal e As System.EventArgs)
        NumMaskLeft.Minimum = GetMaskingLeftMinimum()
        NumMaskLeft.Maximum = GetMaskingLeftMaximum()
    End Sub
    Private Sub SetValueOutputMaskTop(ByVal sender As Object, ByVal e As System.EventArgs)
        NumMaskTop.Minimum = GetMaskingTopMinimum()
        NumMaskTop.Maximum = GetMaskingTopMaximum()
    End Sub
    Private Sub SetValueOutputMaskRight(ByVal sender As Object, ByVal e As System.EventArgs)
        NumMaskRight.Minimum = GetMaskingRightMinimum()
        NumMaskRight.Maximum = GetMaskingRightMaximum()
    End Sub
    Private Sub SetValueOutputMaskBottom(ByVal sender As Object, ByVal e As System.EventArgs)
        NumMaskBottom.Minimum = GetMaskingBottomMinimum()
        NumMaskBottom.Maximum = GetMaskingBottomMaximum()
    End Sub
    ''' <summary>
    ''' Returns Object. It keeps position plus size at 0 or more on the 6203 to 6208 models and at
    ''' 32 or more elsewhere, so with SizeH 1920 the minimum is -1920 or -1888.
    ''' </summary>
    Private Function GetHPositionMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return (NumSizeH.Value * -1)
            Case Else
                Return NumSizeH.Value * -1 + 32
        End Select
    End Function
    ''' <summary>
    ''' The upper bound is the H value of the stAspect entry for the output's 1-based
    ''' ResolutionStatus, less 32 on other models. ResolutionStatus 1 with a stAspect(0).H of 1920
    ''' gives 1920 or 1888.
    ''' </summary>
    Private Function GetHPositionMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H - 32
        End Select
    End Function
    ''' <summary>
    ''' Vertical form of GetHPositionMinimum: minus the height, plus 32 outside the 6203 to 6208
    ''' models.
    ''' </summary>
    Private Function GetVPositionMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return (NumSizeV.Value * -1)
            Case Else
                Return NumSizeV.Value * -1 + 32
        End Select
    End Function
    ''' <summary>
    ''' Vertical form of GetHPositionMaximum, using the V value of the same stAspect entry.
    ''' </summary>
    Private Function GetVPositionMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V - 32
        End Select
    End Function
    ''' <summary>
    ''' Width may range from a quarter to four times stAspect H on every model. The / operator is
    ''' floating-point division, so an H of 1366 gives a minimum of 341.5, and an H of 1920 gives a
    ''' range of 480 to 7680.
    ''' </summary>
    Private Function GetHSizeMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H / 4
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H / 4
        End Select
    End Function
    Private Function GetHSizeMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H * 4
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).H * 4
        End Select
    End Function
    ''' <summary>
    ''' Height minimum is a quarter of stAspect V, so 1080 gives 270.
    ''' </summary>
    Private Function GetVSizeMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V / 4
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V / 4
        End Select
    End Function
    ''' <summary>
    ''' Height maximum is four times stAspect V, so 1080 gives 4320.
    ''' </summary>
    Private Function GetVSizeMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V * 4
            Case Else
                Return stAspect(Output(Me.Index).ResolutionStatus - 1).V * 4
        End Select
    End Function
    ''' <summary>
    ''' The left mask starts at the horizontal position, clamped to 0, so PosH -100 gives 0 and PosH
    ''' 50 gives 50. IIf evaluates both branches before choosing one.
    ''' </summary>
    Private Function GetMaskingLeftMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return IIf(NumPosH.Value <= 0, 0, NumPosH.Value)
            Case Else
                Return IIf(NumPosH.Value <= 0, 0, NumPosH.Value)
        End Select
    End Function
    ''' <summary>
    ''' The left edge may reach the right mask value on the 6203 to 6208 models but must stay 32
    ''' below it elsewhere.
    ''' </summary>
    Private Function GetMaskingLeftMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return NumMaskRight.Value
            Case Else
                Return NumMaskRight.Value - 32
        End Select

    End Function
    ''' <summary>
    ''' The top mask starts at the vertical position, clamped to 0 in the same way as the left edge.
    ''' </summary>
    Private Function GetMaskingTopMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return IIf(NumPosV.Value <= 0, 0, NumPosV.Value)
            Case Else
                Return IIf(NumPosV.Value <= 0, 0, NumPosV.Value)
        End Select
    End Function
    ''' <summary>
    ''' The top edge may reach the bottom mask on the 6203 to 6208 models but must stay 32 below it
    ''' elsewhere.
    ''' </summary>
    Private Function GetMaskingTopMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return NumMaskBottom.Value
            Case Else
                Return NumMaskBottom.Value - 32
        End Select

    End Function
    ''' <summary>
    ''' The right mask may not go below the left mask, so the two horizontal edges cannot cross.
    ''' </summary>
    Private Function GetMaskingRightMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return NumMaskLeft.Value
            Case Else
                Return NumMaskLeft.Value
        End Select
    End Function
    ''' <summary>
    ''' The right mask is capped at the smaller of stAspect H and PosH + SizeH. With H 1920, PosH
    ''' 100 and SizeH 1920, the sum is 2020, so the cap is 1920.
    ''' </summary>
    Private Function GetMaskingRightMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return IIf(stAspect(Output(Me.Index).ResolutionStatus - 1).H < NumPosH.Value + NumSizeH.Value, stAspect(Output(Me.Index).ResolutionStatus - 1).H, NumPosH.Value + NumSizeH.Value)
            Case Else
                Return IIf(stAspect(Output(Me.Index).ResolutionStatus - 1).H < NumPosH.Value + NumSizeH.Value, stAspect(Output(Me.Index).ResolutionStatus - 1).H, NumPosH.Value + NumSizeH.Value)
        End Select

    End Function
    ''' <summary>
    ''' The bottom mask may not go below the top mask, so the vertical edges cannot cross.
    ''' </summary>
    Private Function GetMaskingBottomMinimum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return NumMaskTop.Value
            Case Else
                Return NumMaskTop.Value
        End Select
    End Function
    ''' <summary>
    ''' The bottom mask is capped at the smaller of stAspect V and PosV + SizeV. With V 1080, PosV 0
    ''' and SizeV 1000, the cap is 1000.
    ''' </summary>
    Private Function GetMaskingBottomMaximum()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return IIf(stAspect(Output(Me.Index).ResolutionStatus - 1).V < NumPosV.Value + NumSizeV.Value, stAspect(Output(Me.Index).ResolutionStatus - 1).V, NumPosV.Value + NumSizeV.Value)
            Case Else
                Return IIf(stAspect(Output(Me.Index).ResolutionStatus - 1).V < NumPosV.Value + NumSizeV.Value, stAspect(Output(Me.Index).ResolutionStatus - 1).V, NumPosV.Value + NumSizeV.Value)
        End Select
    End Function
    Private Sub PanelOutputTiming_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
