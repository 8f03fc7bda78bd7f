' A user control that shows and edits the timing settings of one video input channel: aspect,
' aspect recovery, overscan, position, size and masking. Constructing the control or assigning
' Channel runs ReLoad, which caches the channel's index and number and then fills the controls
' from gVideoInput with event handlers detached. Once handlers are attached again, each user edit
' sends a set command through mSendMessage using the cached number. Position and size edits then
' re-query masking and reload the mask boxes. GotFocus handlers narrow the allowed ranges of the
' numeric boxes from the output resolution and from sibling values, while mSetValueEx widens them
' again before any programmatic load.
Namespace TordaFen
Public Class PanelOutputTimingInput
    Implements IFromChannel

    ''' <summary>
    ''' Setting the channel always triggers ReLoad, so assigning the same Channel again still
    ''' detaches, reloads and reattaches every handler.
    ''' </summary>
    Public Property Channel As Channel Implements IFromChannel.Channel
        Set(value As Channel)
            Me._Channel = value
            ReLoad()
        End Set
        Get
            Return Me._Channel
        End Get
    End Property
    Private _Channel As Channel

    ''' <summary>
    ''' Zero-based slot of the channel, used directly to index gVideoInput.VideoInput and, divided
    ''' by 4, to pick the input board status in gStatus.InWearing.
    ''' </summary>
    Private Index As Integer = 0
    ''' <summary>
    ''' Channel number sent in every command; it starts at 1 to pair with Index 0, and ReLoad
    ''' compares against it to decide whether the cached pair must be replaced.
    ''' </summary>
    Private OrdinaryNumber As Integer = 1
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub
    ''' <summary>
    ''' The read commands run before the first ReLoad; at this point Channel is still Nothing, so
    ''' that ReLoad uses the default Index 0 and number 1.
    ''' </summary>
    Private Sub Initialize()
        ' 制御コマンド取得
        GetCommand()

        ' 表示内容更新
        ReLoad()
    End Sub

    Private Sub ReLoad()
        Try
            ' Index and OrdinaryNumber are refreshed together, and only when the channel number
            ' differs from the cached one; a Nothing channel keeps the previous pair.
            If Me.Channel IsNot Nothing Then
                If Not OrdinaryNumber = Me.Channel.Number Then
                    Index = Me.Channel.AccessIndexValue
                    OrdinaryNumber = Me.Channel.Number
                End If
            End If

            ' Detaching first makes the later SetEventHandler leave exactly one subscription per
            ' event, since removing an unsubscribed delegate does nothing; it also keeps the
            ' programmatic loads in SetControl from firing set commands back to the device.
            RemoveEventHandler()

            SetControl()

            SetEventHandler()

        Catch ex As Exception
            ' Any failure during reload is shown in a message box rather than passed to whoever
            ' assigned Channel.
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Public entry for outside callers to pull current gVideoInput values into the boxes; unlike
    ''' SetBoardMode it never changes Visible, and it addresses the channel by number, each Load
    ''' method subtracting 1.
    ''' </summary>
    Public Sub RefreshedOutput()
        ' Integer division maps four channels to one board entry, e.g. Index 5 gives board 1 and
        ' Index 3 gives board 0.
        Dim rVal As Integer = gStatus.InWearing(Index \ 4)
        If rVal = INPUT_DIGITAL OrElse rVal = INPUT_ANALOG Then
            LoadcmbInputAspect(OrdinaryNumber, cmbInputAspect, cmbAspectProcess, numOverScan)
            LoadInputPosition(OrdinaryNumber, numInPosH, numInPosV)
            LoadInputSize(OrdinaryNumber, numInSizeH, numInSizeV)
            LoadInputMasking(OrdinaryNumber, numInMaskTop, numInMaskLeft, numInMaskRight, numInMaskBottom)
        End If
    End Sub

    ''' <summary>
    ''' Paired line for line with RemoveEventHandler; any handler added here must also be removed
    ''' there, or reloads will stack duplicate subscriptions and send each edit more than once.
    ''' </summary>
    Private Sub SetEventHandler()
        ' --- Input Timing ---
        ' Aspect
        AddHandler cmbInputAspect.SelectedIndexChanged, AddressOf cmbInputAspect_SelectedIndexChanged
        ' Aspect Recover
        AddHandler cmbAspectProcess.SelectedIndexChanged, AddressOf cmbAspectProcess_SelectedIndexChanged
        ' Over Scan
        AddHandler numOverScan.ValueChanged, AddressOf numOverScan_ValueChanged
        ' Input Position
        AddHandler numInPosH.ValueChanged, AddressOf InputPosition_Changed
        AddHandler numInPosV.ValueChanged, AddressOf InputPosition_Changed
        AddHandler btnInAuto.Click, AddressOf btnInAuto_Click
        ' Input Size
        AddHandler numInSizeH.ValueChanged, AddressOf InputSize_Changed
        AddHandler numInSizeV.ValueChanged, AddressOf InputSize_Changed
        ' Input Masking
        AddHandler numInMaskLeft.ValueChanged, AddressOf InputMasking_Changed
        AddHandler numInMaskTop.ValueChanged, AddressOf InputMasking_Changed
        AddHandler numInMaskRight.ValueChanged, AddressOf InputMasking_Changed
        AddHandler numInMaskBottom.ValueChanged, AddressOf InputMasking_Changed

        ' Focus handlers recompute Minimum and Maximum just before the user edits, using the
        ' output resolution and the other boxes' current values.
        AddHandler numInPosH.GotFocus, AddressOf SetValueInputPosH
        AddHandler numInPosV.GotFocus, AddressOf SetValueInputPosV
        AddHandler numInSizeH.GotFocus, AddressOf SetValueInputSizeH
        AddHandler numInSizeV.GotFocus, AddressOf SetValueInputSizeV
        AddHandler numInPosV.GotFocus, AddressOf SetValueInputMaskLeft
        AddHandler numInMaskLeft.GotFocus, AddressOf SetValueInputMaskLeft
        AddHandler numInMaskTop.GotFocus, AddressOf SetValueInputMaskTop
        AddHandler numInMaskRight.GotFocus, AddressOf SetValueInputMaskRight
        AddHandler numInMaskBottom.GotFocus, AddressOf SetValueInputMaskBottom
    End Sub
    ''' <summary>
    ''' Called before every programmatic value change so ValueChanged and SelectedIndexChanged do
    ''' not echo loaded values back to the device as set commands.
    ''' </summary>
    Private Sub RemoveEventHandler()

        ' --- Input Timing ---
        ' Aspect
        RemoveHandler cmbInputAspect.SelectedIndexChanged, AddressOf cmbInputAspect_SelectedIndexChanged
        ' Aspect Recover
        RemoveHandler cmbAspectProcess.SelectedIndexChanged, AddressOf cmbAspectProcess_SelectedIndexChanged
        ' Over Scan
        RemoveHandler numOverScan.ValueChanged, AddressOf numOverScan_ValueChanged
        ' Input Position
        RemoveHandler numInPosH.ValueChanged, AddressOf InputPosition_Changed
        RemoveHandler numInPosV.ValueChanged, AddressOf InputPosition_Changed
        RemoveHandler btnInAuto.Click, AddressOf btnInAuto_Click
        ' Input Size
        RemoveHandler numInSizeH.ValueChanged, AddressOf InputSize_Changed
        RemoveHandler numInSizeV.ValueChanged, AddressOf InputSize_Changed
        ' Input Masking
        RemoveHandler numInMaskLeft.ValueChanged, AddressOf InputMasking_Changed
        RemoveHandler numInMaskTop.ValueChanged, AddressOf InputMasking_Changed
        RemoveHandler numInMaskRight.ValueChanged, AddressOf InputMasking_Changed
        RemoveHandler numInMaskBottom.ValueChanged, AddressOf InputMasking_Changed

        RemoveHandler numInPosH.GotFocus, AddressOf SetValueInputPosH
        RemoveHandler numInPosV.GotFocus, AddressOf SetValueInputPosV
        RemoveHandler numInSizeH.GotFocus, AddressOf SetValueInputSizeH
        RemoveHandler numInSizeV.GotFocus, AddressOf SetValueInputSizeV
        RemoveHandler numInPosV.GotFocus, AddressOf SetValueInputMaskLeft
        RemoveHandler numInMaskLeft.GotFocus, AddressOf SetValueInputMaskLeft
        RemoveHandler numInMaskTop.GotFocus, AddressOf SetValueInputMaskTop
        RemoveHandler numInMaskRight.GotFocus, AddressOf SetValueInputMaskRight
        RemoveHandler numInMaskBottom.GotFocus, AddressOf SetValueInputMaskBottom
    End Sub

    Private Sub SetControl()
        Try
            ' Set Control
            SetBoardMode()

        Catch ex As Exception
            ' Errors from loading the board mode are only written to the console, so ReLoad's
            ' message box is not reached for them.
            Console.Write(" frmVideoOutput LoadMe Error = " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' The panel is visible only when the board holding this input reports a digital or analog
    ''' input; otherwise it is hidden and no values are loaded.
    ''' </summary>
    Private Sub SetBoardMode()

        Dim rVal As Integer = gStatus.InWearing(Index \ 4)
        If rVal = INPUT_DIGITAL OrElse rVal = INPUT_ANALOG Then

            Me.Visible = True

            'input timing
            cmbInputAspect.SelectedIndex = gVideoInput.VideoInput(Index).Aspect
            cmbAspectProcess.SelectedIndex = gVideoInput.VideoInput(Index).AspectRecover
            ' Overscan is loaded only while gGIVFlag is set; otherwise numOverScan keeps its
            ' previous value.
            If gGIVFlag = True Then
                ' Assigned directly rather than through mSetValueEx, so the value must already lie
                ' within numOverScan's range or the assignment throws into SetControl's handler.
                numOverScan.Value = gVideoInput.VideoInput(Index).OverScan
            End If

            ' These boxes go through mSetValueEx because focus handlers may have narrowed their
            ' ranges; widening first lets any stored value load.
            mSetValueEx(numInPosH, gVideoInput.VideoInput(Index).PosH)
            mSetValueEx(numInPosV, gVideoInput.VideoInput(Index).PosV)
            mSetValueEx(numInSizeH, gVideoInput.VideoInput(Index).SizeH)
            mSetValueEx(numInSizeV, gVideoInput.VideoInput(Index).SizeV)
            mSetValueEx(numInMaskTop, gVideoInput.VideoInput(Index).MaskTop)
            mSetValueEx(numInMaskLeft, gVideoInput.VideoInput(Index).MaskLeft)
            mSetValueEx(numInMaskRight, gVideoInput.VideoInput(Index).MaskRight)
            mSetValueEx(numInMaskBottom, gVideoInput.VideoInput(Index).MaskBottom)
        Else
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the read commands in a fixed order and stops at the first empty reply, so a silent
    ''' device skips every later query.
    ''' </summary>
    Private Sub GetCommand()

        Dim resp As String = ""

        ' Get Command
        resp = mSendMessage("@GAP", True, 3) 'F+++

        If resp = "" Then Exit Sub

        resp = mSendMessage("@GAR", True, 3) 'F+++
        If resp = "" Then Exit Sub

        resp = mSendMessage("@GOV", True, 3) 'F+++
        If resp = "" Then Exit Sub

        resp = mSendMessage("@GNP", True, 3) 'F+++
        If resp = "" Then Exit Sub

        resp = mSendMessage("@GNS", True, 3) 'F+++

        If resp = "" Then Exit Sub

        ' resp keeps the previous reply when mChkInCh is false, so a skipped channel never ends
        ' the loop; only an empty reply from an actual masking query does. Example: with channel 1
        ' skipped, resp still holds the @GNS reply and channel 2 is queried.
        For i As Integer = 0 To stInputMax - 1

            If mChkInCh(i + 1) Then resp = mSendMessage("@GNM," & (i + 1), True, 3) 'F+++

            If resp = "" Then Exit For
        Next i
    End Sub

    ''' <summary>
    ''' Setting NumericUpDown.Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so
    ''' the bounds are widened first; a value of 2000 sent to a box that a focus handler narrowed to
    ''' 1888 then loads instead of failing. The bounds stay wide until the next GotFocus narrows
    ''' them again.
    ''' </summary>
    Public Sub mSetValueEx(ByRef pNum As NumericUpDown, ByVal pValue As Integer)
        Try
            pNum.Minimum = CDec(-9999999999)
            pNum.Maximum = CDec(9999999999)
            pNum.Value = pValue
        Catch ex As Exception
            ' A failed assignment is only logged, and the box keeps its old value.
            Console.WriteLine("mSetValue Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The combo is disabled during the synchronous send, and the new selected index goes out as
    ''' the aspect recovery value for the cached channel number.
    ''' </summary>
    Private Sub cmbAspectProcess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cmbAspectProcess.Enabled = False
        SARSend(OrdinaryNumber, cmbAspectProcess.SelectedIndex)
        cmbAspectProcess.Enabled = True
    End Sub

    ''' <summary>
    ''' Same disable, send, enable pattern; Focus is called afterward because disabling the box can
    ''' move focus away from it.
    ''' </summary>
    Private Sub numOverScan_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        numOverScan.Enabled = False
        SOVSend(OrdinaryNumber, numOverScan)
        numOverScan.Enabled = True
        numOverScan.Focus()
    End Sub

    ''' <summary>
    ''' Returns the raw reply, which the handler here ignores.
    ''' </summary>
    Private Function SARSend(ByVal pCh As Integer, ByVal pAspectRecover As Integer) As String
        'pCh : 1 - xx

        SARSend = mSendMessage("@SAR," & pCh & "," & pAspectRecover, True, 3)

    End Function
    ''' <summary>
    ''' Sends the channel and the box's Decimal value in one comma-separated command; the reply is
    ''' returned but not used by the caller.
    ''' </summary>
    Private Function SOVSend(ByVal pCh As Integer, ByVal pOverScan As NumericUpDown) As String
        'pCh : 1 - xx
        'pOVerScan : 1.0 - 1.15

        SOVSend = mSendMessage("@SOV," & pCh & "," & pOverScan.Value, True, 3)

    End Function

    ''' <summary>
    ''' Both position boxes share this handler, and both values are sent together, so editing either
    ''' one resends the full H,V pair.
    ''' </summary>
    Private Sub InputPosition_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only NumericUpDown senders get through; anything else returns without sending.
        If TypeOf sender Is NumericUpDown Then

            CType(sender, NumericUpDown).Enabled = False

            SNPSend(OrdinaryNumber, numInPosH, numInPosV)

            CType(sender, NumericUpDown).Enabled = True
            CType(sender, NumericUpDown).Focus()
            Exit Sub
        End If

    End Sub

    Private Function SNPSend(ByVal pInCh As Integer, ByVal pH As NumericUpDown, ByVal pV As NumericUpDown) As String
        'pCh : 1 - xx

        SNPSend = ""
        Dim tresp As String = ""

        tresp = mSendMessage("@SNP," & pInCh & "," & pH.Value & "," & pV.Value, True, 3, False)
        ' InStr returns the 1-based match position, which converts to True when nonzero; a reply
        ' of "@ERR,1" gives 1, and any reply without it gives 0.
        If InStr(tresp, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
        ' After a successful position set, the channel's masking is queried and the mask boxes
        ' reloaded, so every position change is followed by a masking refresh.
        If tresp <> "" Then
            SNPSend = tresp
            tresp = mSendMessage("@GNM," & pInCh, True, 3)
            If InStr(tresp, "@ERR,1") Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            ' LoadInputMasking detaches every handler before setting the mask boxes, which is why
            ' these updates do not trigger SNMSend.
            LoadInputMasking(pInCh, numInMaskTop, numInMaskLeft, numInMaskRight, numInMaskBottom)
        End If

    End Function

    ''' <summary>
    ''' All four mask boxes share this handler, and all four values are sent on any single edit.
    ''' </summary>
    Private Sub InputMasking_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If TypeOf sender Is NumericUpDown Then
                CType(sender, NumericUpDown).Enabled = False
                SNMSend(OrdinaryNumber, numInMaskTop, numInMaskLeft, numInMaskRight, numInMaskBottom)
                CType(sender, NumericUpDown).Enabled = True
                CType(sender, NumericUpDown).Focus()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Function SNMSend(ByVal pInCh As Integer, ByVal pMaskTop As NumericUpDown, ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown) As String
        'pCh:1-XX
        'pMaskTop, pMaskDown : -2048 - 2048
        'pMaskLeft, pMaskRight : -2048 - 2048

        SNMSend = ""
        Dim tresp As String = ""

        tresp = mSendMessage("@SNM," & (pInCh) & "," & _
                              pMaskLeft.Value & "," & _
                              pMaskRight.Value & "," & _
                              pMaskTop.Value & "," & _
                              pMaskBottom.Value, True, 3, False)

        ' Unlike position and size, a masking set is not followed by a re-query or reload.
        If InStr(tresp, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        ElseIf tresp <> "" Then
            SNMSend = tresp
        End If


    End Function

    ''' <summary>
    ''' Both size boxes share this handler, and the full H,V pair is sent on any edit.
    ''' </summary>
    Private Sub InputSize_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            If TypeOf sender Is NumericUpDown Then
                CType(sender, NumericUpDown).Enabled = False
                SNSSend(OrdinaryNumber, numInSizeH, numInSizeV)
                CType(sender, NumericUpDown).Enabled = True
                CType(sender, NumericUpDown).Focus()
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors SNPSend: an error or empty reply returns empty; otherwise masking is re-queried and
    ''' reloaded after the size change.
    ''' </summary>
    Private Function SNSSend(ByVal pInCh As Integer, ByVal pH As NumericUpDown, ByVal pV As NumericUpDown) As String
        'pCh : 1 - xx

        SNSSend = ""
        Dim tresp As String = ""

        tresp = mSendMessage("@SNS," & pInCh & "," & pH.Value & "," & pV.Value, True, 3, False)
        If InStr(tresp, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Exit Function
        End If
        If tresp <> "" Then
            SNSSend = tresp
            tresp = mSendMessage("@GNM," & pInCh, True, 3)
            If InStr(tresp, "@ERR,1") Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            LoadInputMasking(pInCh, numInMaskTop, numInMaskLeft, numInMaskRight, numInMaskBottom)
        End If

    End Function

    ''' <summary>
    ''' gTimeOutFlag blocks the automatic adjustment with a critical message before the user is even
    ''' asked to confirm.
    ''' </summary>
    Private Sub btnInAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Cancelling the confirmation leaves the device and the controls unchanged.
            If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub

            btnInAuto.Enabled = False
            ' Success is judged only by the reply to the trigger command containing "@IAS"; the
            ' reloads inside IASSend do not affect the message.
            If InStr(Me.IASSend(OrdinaryNumber, _
                           numInPosH, _
                           numInPosV, _
                           numInSizeH, _
                           numInSizeV, _
                           numInMaskTop, _
                           numInMaskLeft, _
                           numInMaskRight, _
                           numInMaskBottom, _
                           cmbInputAspect, _
                           cmbAspectProcess, _
                           numOverScan, _
                           True), "@IAS") Then 'F+++
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
            btnInAuto.Enabled = True
        Catch ex As Exception
            Console.WriteLine("btnInAuto1 Error !!! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With pExecFlag True, triggers the automatic adjustment and then re-reads aspect, position,
    ''' size and masking into the given controls; with False it only re-reads and returns an empty
    ''' string.
    ''' </summary>
    Private Function IASSend(ByVal pCh As Integer, _
                             ByVal pPosH As NumericUpDown, _
                             ByVal pPosV As NumericUpDown, _
                             ByVal pSizeH As NumericUpDown, _
                             ByVal pSizeV As NumericUpDown, _
                             ByVal pMaskTop As NumericUpDown, _
                             ByVal pMaskLeft As NumericUpDown, _
                             ByVal pMaskRight As NumericUpDown, _
                             ByVal pMaskBottom As NumericUpDown, _
                             ByVal pcmbInputAspect As ComboBox, _
                             ByVal pcmbAspectProcess As ComboBox, _
                             ByVal pnumOverScan As NumericUpDown, _
                             ByVal pExecFlag As Boolean) As String

        IASSend = ""
        Try

            Dim tresp As String = ""

            If pExecFlag = True Then
                tresp = mSendMessage("@IAS," & pCh, True, 3, False)
                ' An error or empty reply to the trigger stops before any reload, so the controls
                ' keep their old values.
                If InStr(tresp, "@ERR,1") Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                    Exit Function
                End If
                If tresp <> "" Then
                    IASSend = tresp

                Else
                    Exit Function
                End If
            End If

            ' These three replies are not checked; the aspect controls are loaded regardless.
            tresp = mSendMessage("@GAP", True, 3, False)
            tresp = mSendMessage("@GAR", True, 3, False)

            tresp = mSendMessage("@GOV", True, 3, False)


            Me.LoadcmbInputAspect(pCh, pcmbInputAspect, pcmbAspectProcess, pnumOverScan)

            tresp = mSendMessage("@GNP", True, 3, False)
            ' Each later query can stop the sequence on "@ERR,1", leaving the remaining groups
            ' unrefreshed while earlier ones are already updated.
            If InStr(tresp, "@ERR,1") Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            LoadInputPosition(pCh, pPosH, pPosV)

            tresp = mSendMessage("@GNS", True, 3, False)
            If InStr(tresp, "@ERR,1") Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            LoadInputSize(pCh, pSizeH, pSizeV)

            tresp = mSendMessage("@GNM," & pCh, True, 3, False)
            If InStr(tresp, "@ERR,1") Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            End If
            LoadInputMasking(pCh, pMaskTop, pMaskLeft, pMaskRight, pMaskBottom)

        Catch ex As Exception
            Console.WriteLine("IASSend Error !!! = " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Every Load method brackets its assignments with RemoveEventHandler and SetEventHandler so
    ''' loaded values are not sent back to the device; pCh is the 1-based channel number, hence the
    ''' subtraction.
    ''' </summary>
    Private Sub LoadcmbInputAspect(ByVal pCh As Integer, ByVal pcmbInputAspect As ComboBox, ByVal pcmbAspectProcess As ComboBox, ByVal pnumOverScan As NumericUpDown)

        Me.RemoveEventHandler()
        pcmbInputAspect.SelectedIndex = gVideoInput.VideoInput(pCh - 1).Aspect
        pcmbAspectProcess.SelectedIndex = gVideoInput.VideoInput(pCh - 1).AspectRecover
        If gGIVFlag = True Then
            pnumOverScan.Value = gVideoInput.VideoInput(pCh - 1).OverScan
        End If

        SetEventHandler()
    End Sub
    ''' <summary>
    ''' Failures here are swallowed without logging.
    ''' </summary>
    Private Sub LoadInputPosition(ByVal pInCh As Integer, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown)
        Try

            RemoveEventHandler()

            mSetValueEx(pPosH, gVideoInput.VideoInput(pInCh - 1).PosH)
            mSetValueEx(pPosV, gVideoInput.VideoInput(pInCh - 1).PosV)

            SetEventHandler()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadInputSize(ByVal pInCh As Integer, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown)
        Try
            RemoveEventHandler()

            mSetValueEx(pSizeH, gVideoInput.VideoInput(pInCh - 1).SizeH)
            mSetValueEx(pSizeV, gVideoInput.VideoInput(pInCh - 1).SizeV)

            SetEventHandler()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LoadInputMasking(ByVal pInCh As Integer, ByVal pMaskTop As NumericUpDown, ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown)
        Me.RemoveEventHandler()

        mSetValueEx(pMaskLeft, gVideoInput.VideoInput(pInCh - 1).MaskLeft)
        mSetValueEx(pMaskRight, gVideoInput.VideoInput(pInCh - 1).MaskRight)
        mSetValueEx(pMaskTop, gVideoInput.VideoInput(pInCh - 1).MaskTop)
        mSetValueEx(pMaskBottom, gVideoInput.VideoInput(pInCh - 1).MaskBottom)

        SetEventHandler()
    End Sub


    '****************************************************
    '*  INPUT TIMING
    '****************************************************
    Private Sub cmbInputAspect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handlers are detached for the duration of the send, so nothing changed while it runs
        ' fires further commands, and they are reattached afterward.
        RemoveEventHandler()

        cmbInputAspect.Enabled = False
        SAPSend(OrdinaryNumber, cmbInputAspect.SelectedIndex)
        cmbInputAspect.Enabled = True

        SetEventHandler()
    End Sub

    Private Function SAPSend(ByVal pCh As Integer, ByVal pAspect As Integer) As String
        'pCh : 1 - xx

        SAPSend = mSendMessage("@SAP," & (pCh) & "," & (pAspect), True, 3)

    End Function
    ''' <summary>
    ''' Horizontal position ranges from 32 units short of the input width negated to 32 short of the
    ''' output width taken from stAspect; e.g. with output H 1920 and input size 1920, the range
    ''' becomes -1888 to 1888.
    ''' </summary>
    Private Sub SetValueInputPosH(ByVal sender As Object, e As EventArgs)
        If 0 < Me.GetLowestAvailableChannel Then
            ' GetLowestAvailableChannel is 1-based, so 1 is subtracted to index Output;
            ' ResolutionStatus is likewise treated as 1-based into stAspect.
            Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
            Me.numInPosH.Minimum = (Me.numInSizeH.Value * -1) + 32
            Me.numInPosH.Maximum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).H - 32
        End If
    End Sub
    ''' <summary>
    ''' Vertical counterpart of the horizontal rule, using the size V box and the output's V value.
    ''' </summary>
    Private Sub SetValueInputPosV(ByVal sender As Object, e As EventArgs)
        If 0 < Me.GetLowestAvailableChannel Then
            Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
            Me.numInPosV.Minimum = (Me.numInSizeV.Value * -1) + 32
            Me.numInPosV.Maximum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).V - 32
        End If
    End Sub
    ''' <summary>
    ''' Size is limited to a quarter up to four times the output width; with H 1920 that is 480 to
    ''' 7680.
    ''' </summary>
    Private Sub SetValueInputSizeH(ByVal sender As Object, e As EventArgs)
        If 0 < Me.GetLowestAvailableChannel Then
            Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
            Me.numInSizeH.Minimum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).H / 4
            Me.numInSizeH.Maximum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).H * 4
        End If
    End Sub
    Private Sub SetValueInputSizeV(ByVal sender As Object, e As EventArgs)
        If 0 < Me.GetLowestAvailableChannel Then
            Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
            Me.numInSizeV.Minimum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).V / 4
            Me.numInSizeV.Maximum = stAspect(Output(LowestAvailableChannel).ResolutionStatus - 1).V * 4
        End If
    End Sub
    ''' <summary>
    ''' Left mask runs from the horizontal position to 32 below the right mask, keeping at least 32
    ''' between the two edges; e.g. position 0 and right 1920 give 0 to 1888.
    ''' </summary>
    Private Sub SetValueInputMaskLeft(ByVal sender As Object, e As EventArgs)
        Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
        Me.numInMaskLeft.Minimum = Me.numInPosH.Value
        Me.numInMaskLeft.Maximum = Me.numInMaskRight.Value - 32
    End Sub
    ''' <summary>
    ''' Top mask mirrors left: from the vertical position to 32 below the bottom mask.
    ''' </summary>
    Private Sub SetValueInputMaskTop(ByVal sender As Object, e As EventArgs)
        Me.numInMaskTop.Minimum = Me.numInPosV.Value
        Me.numInMaskTop.Maximum = Me.numInMaskBottom.Value - 32
    End Sub
    ''' <summary>
    ''' Right mask runs from the left mask to the right edge of the input area, position plus size;
    ''' position 0 and size 1920 give an upper limit of 1920.
    ''' </summary>
    Private Sub SetValueInputMaskRight(ByVal sender As Object, e As EventArgs)
        Me.numInMaskRight.Minimum = Me.numInMaskLeft.Value
        Me.numInMaskRight.Maximum = Me.numInPosH.Value + Me.numInSizeH.Value
    End Sub
    ''' <summary>
    ''' Bottom mirrors right, ending at vertical position plus vertical size.
    ''' </summary>
    Private Sub SetValueInputMaskBottom(ByVal sender As Object, e As EventArgs)
        Dim LowestAvailableChannel As Integer = Me.GetLowestAvailableChannel - 1
        Me.numInMaskBottom.Minimum = Me.numInMaskTop.Value
        Me.numInMaskBottom.Maximum = Me.numInPosV.Value + Me.numInSizeV.Value
    End Sub
    ''' <summary>
    ''' Scans 32 channels, four per output board via ChIndex \ 4, and returns the 1-based number of
    ''' the first channel on a board reporting OutputBoard.Degital; e.g. if only board 2 qualifies,
    ''' ChIndex 8 matches and 9 is returned. If no board qualifies, the loop finishes with 32, which
    ''' is returned.
    ''' </summary>
    Private Function GetLowestAvailableChannel() As Integer
        Dim SequenceNumber As Integer = 0
        For ChIndex As Integer = 0 To 31
            SequenceNumber = ChIndex + 1
            If gStatus.OutWearing(ChIndex \ 4) = OutputBoard.Degital Then
                Return SequenceNumber
            End If
        Next
        Return SequenceNumber
    End Function
End Class
End Namespace
