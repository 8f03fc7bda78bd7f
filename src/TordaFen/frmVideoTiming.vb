' Shows and edits the input timing of one video input channel, gTiming_InputChannelNo, by
' exchanging text commands with the device through mSendMessage. On load, GetCommandMe queries the
' current values. The form then decides, from machine type and channel, whether the analog-only
' controls are usable (stHDMIMode), and SetValueMe fills the controls from gVideoInput. After
' that, each NumericUpDown or ComboBox change sends its own set command at once. LoadFlag gates
' these handlers so that values written by code are not sent back to the device. The two
' automatic-adjust buttons send one command and, when the reply echoes it, re-query and refill the
' controls the same way Load does.
Namespace TordaFen
Public Class frmVideoTiming
    ''' <summary>
    ''' Last set command and its reply, used by the numHTotal handler and stored by the other change
    ''' handlers. SendMe, GetCommandMe, numVStart_ValueChanged and numVWide_ValueChanged declare
    ''' locals of the same names instead.
    ''' </summary>
    Dim rMsg As String, wMsg As String
    ''' <summary>
    ''' Handler gate with three values: 0 while Load or a button refresh writes the controls, 1
    ''' while a user change is being sent, 2 when idle. ValueChanged and SelectedIndexChanged
    ''' handlers act only at 2. Validating cancels at 1. Enter and MouseWheel handlers behave
    ''' normally only at 2.
    ''' </summary>
    Dim LoadFlag As Integer
    Dim stHDMIMode As Boolean
    ''' <summary>
    ''' Value a control had when it got focus, shared by numHTotal, numVStart and numVWide. Their
    ''' ValueChanged handlers restore it when the device does not echo the command and update it
    ''' when it does. It is a Single, so it is converted back to Decimal when assigned to Value.
    ''' </summary>
    Dim previousValue As Single

    ''' <summary>
    ''' Makes Enter without Ctrl or Alt move focus like Tab. Shift+Enter moves backward, because
    ''' ProcessTabKey receives forward = not Shift. When a Button is active the key gets the base
    ''' handling unchanged, so Enter still presses it. An exception is swallowed and the function
    ''' returns its initial Nothing, which is False, so the key then counts as not processed.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ProcessDialogKey = Nothing
        Dim currentControl As Control = Me.ActiveControl
        Try
            If currentControl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", currentControl.Name)  'mod
                ' Compares the exact type, so a control derived from Button is not matched here.
                If currentControl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")  'mod
            End If

            '通常通りの処理
            If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso _
                ((keyData And (Keys.Control Or Keys.Alt)) = Keys.None) Then
                ProcessTabKey(((keyData And Keys.Shift) <> Keys.Shift))
                Return True
            End If
            ' 既定の動作
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As System.Exception
        End Try
    End Function

    ''' <summary>
    ''' Pushes every control value to the device in one pass, in the fixed order HTotal, HStart,
    ''' HWide, VStart, VWide, then start mode, known-signal mode and track. Returns True only if
    ''' every command sent got a non-empty reply. The first empty reply stops the sequence and
    ''' leaves the later settings unsent. In HDMI mode the first command and the last three are
    ''' skipped.
    ''' </summary>
    Private Function SendMe() As Boolean
        SendMe = False
        Dim rMsg As String
        If stHDMIMode = True Then
        Else
            rMsg = mSendMessage("@SHT," & gTiming_InputChannelNo & "," & numHTotal.Value, True, 3, False, True)
            If rMsg = "" Then Exit Function
        End If

        rMsg = mSendMessage("@SHS," & gTiming_InputChannelNo & "," & numHStart.Value, True, 3, False, True)
        If rMsg = "" Then Exit Function

        rMsg = mSendMessage("@SHD," & gTiming_InputChannelNo & "," & numHWide.Value, True, 3, False, True)
        If rMsg = "" Then Exit Function

        rMsg = mSendMessage("@SVS," & gTiming_InputChannelNo & "," & numVStart.Value, True, 3, False, True)
        If rMsg = "" Then Exit Function

        rMsg = mSendMessage("@SVD," & gTiming_InputChannelNo & "," & numVWide.Value, True, 3, False, True)
        If rMsg = "" Then Exit Function

        If stHDMIMode = True Then
        Else
            rMsg = mSendMessage("@SIS," & gTiming_InputChannelNo & "," & cmbStart.SelectedIndex, True, 3, False, True)
            If rMsg = "" Then Exit Function

            ' @SSM carries only the selected index, with no channel number, unlike every other
            ' command here.
            rMsg = mSendMessage("@SSM," & cmbKnown.SelectedIndex, True, 3, False, True)
            If rMsg = "" Then Exit Function

            rMsg = mSendMessage("@STK," & gTiming_InputChannelNo & "," & numTrack.Value, True, 3, False, True)
            If rMsg = "" Then Exit Function
        End If

        SendMe = True
        Exit Function


    End Function

    ''' <summary>
    ''' Asks the device for the channel's timing with a chain of query commands, stopping at the
    ''' first empty reply, so a failure early in the chain leaves every later value unqueried.
    ''' Callers follow it with SetValueMe or SetValueMe2, which read gVideoInput.
    ''' </summary>
    Private Sub GetCommandMe()

        '@GINコマンドがあればMSD-U4KモデルなのでHDMI系以外は非表示
        'IXMETOR-SSシリーズはHDMIはないが、41~44CHが合うコマンドを採用した経緯があるので流用
        Select Case stMachineType
            ' For these four machine types, @GIN must answer before anything else is queried.
            Case eSeries.IXMETOR801UHD, eSeries.IXMETOR301UHD, eSeries.IXMETOR501SS, eSeries.IXMETOR701SS   '2022/09/06
                '@GINコマンドがあれば
                If mSendMessage("@GIN", True, 3, True, True) = "" Then Exit Sub
        End Select

        ' Machines for which IsIXMETOR_SSeries returns True also send @GIN first and stop if it
        ' gets no reply.
        If IsIXMETOR_SSeries() = True Then
            If mSendMessage("@GIN", True, 3, True, True) = "" Then Exit Sub
        End If

        '@GIFコマンドでHD-SDIかを判定する
        'HD-SDI以外ならはHDMI系なので上へ続く
        '@GIN,x,y　Hは4K,LはHDMI
        Select Case stMachineType
            ' Only these four types send @GIF, and an empty reply ends the chain.
            Case eSeries.IXMETOR801UHD, eSeries.IXMETOR301UHD, eSeries.IXMETOR501SS, eSeries.IXMETOR701SS
                If mSendMessage("@GIF", True, 3, True, True) = "" Then Exit Sub
        End Select

        Dim rMsg As String
        '@8X8マシンは44CH以外の場合HDMIなのでキャプチャは非表示
        rMsg = mSendMessage("@GHT", True, 3, True, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GHS", True, 3, True, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GHD", True, 3, True, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GVS", True, 3, True, True)
        If rMsg = "" Then Exit Sub
        rMsg = mSendMessage("@GVD", True, 3, True, True)
        If rMsg = "" Then Exit Sub

        ' In HDMI mode the three analog queries below are skipped. When called from Load this runs
        ' before Load sets stHDMIMode, so at that point it still holds its earlier value, False by
        ' default.
        If stHDMIMode = True Then Exit Sub


        rMsg = mSendMessage("@GIS", True, 3, True, True)
        If rMsg = "" Then Exit Sub

        rMsg = mSendMessage("@GSM", True, 3, True, True)
        If rMsg = "" Then Exit Sub

        rMsg = mSendMessage("@GTK", True, 3, True, True)
        If rMsg = "" Then Exit Sub


    End Sub
    ''' <summary>
    ''' Refreshes start mode, known-signal mode and track from gVideoInput. The channel number is
    ''' 1-based, so channel 3 reads VideoInput(2). Load does the same three steps inline. Callers
    ''' set LoadFlag to 0 first, so the resulting SelectedIndexChanged and ValueChanged events send
    ''' nothing.
    ''' </summary>
    Private Sub SetValueMe2()
        cmbStart.SelectedIndex = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).AutoStart
        cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc
        mSetValue(numTrack, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).Trak)


    End Sub

    ''' <summary>
    ''' Fills the five geometry controls from gVideoInput for the current channel. Machine types
    ''' outside the first Case always use mSetValue and leave the controls' Enabled state as it is.
    ''' </summary>
    Private Sub SetValueMe()

        ' IXMETOR301UHD, IXMETOR501SS, IXMETOR701SS and IXMETOR801UHD go through SetValueMeInIXMETOR801UHDSeries,
        ' which locks the controls for 4K signals.
        Select Case stMachineType
            Case eSeries.IXMETOR301UHD, eSeries.IXMETOR501SS, eSeries.IXMETOR701SS, eSeries.IXMETOR801UHD  '2023/04/13

                SetValueMeInIXMETOR801UHDSeries()

            Case Else

                mSetValue(numHTotal, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HTotal)

                mSetValue(numHStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart)

                mSetValue(numHWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HDisplay)

                mSetValue(numVStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart)

                mSetValue(numVWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VDisplay)

        End Select


    End Sub

    ''' <summary>
    ''' Resets LoadFlag to 0 so nothing written during setup reaches the device. It then queries the
    ''' device, decides stHDMIMode per machine type and channel, and fills the controls. Only after
    ''' that does LoadFlag become 2 and let user edits through. An exception ends setup silently
    ''' with LoadFlag still 0, which keeps every change handler inert.
    ''' </summary>
    Private Sub frmVideoTiming_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadFlag = 0

            Me.Text = My.Resources.STR_INPUT_TIMMING & "(" & My.Resources.STR_IN & gTiming_InputChannelNo & ")"


            Call GetCommandMe()
            ' Each branch sets numHTotal, grpAnalog and stHDMIMode together: enabled with False
            ' for an analog input, disabled with True otherwise. Types not listed keep the
            ' designer's Enabled state, and stHDMIMode keeps its prior value.
            Select Case stMachineType
                Case eSeries.IXMETOR200
                    numHTotal.Enabled = False
                    grpAnalog.Enabled = False
                    stHDMIMode = True

                ' For this family, channels 6 to 9 are analog. For example, channel 7 enables the
                ' analog controls and channel 3 does not.
                Case eSeries.IXMETOR441, eSeries.IXMETOR442, eSeries.IXMETOR441IP, eSeries.IXMETOR442IP, eSeries.IXMETOR441IPA, eSeries.IXMETOR442IPA
                    Select Case gTiming_InputChannelNo
                        Case 6 To 9
                            numHTotal.Enabled = True
                            grpAnalog.Enabled = True
                            stHDMIMode = False
                        Case Else
                            numHTotal.Enabled = False
                            grpAnalog.Enabled = False
                            stHDMIMode = True
                    End Select

                Case eSeries.IXMETOR431, eSeries.IXMETOR432   '2021/10/29
                    Select Case gTiming_InputChannelNo
                        Case 4 To 5
                            numHTotal.Enabled = True
                            grpAnalog.Enabled = True
                            stHDMIMode = False
                        Case Else
                            numHTotal.Enabled = False
                            grpAnalog.Enabled = False
                            stHDMIMode = True
                    End Select

                ' Channel 5 follows its Digital flag at VideoInput(4), since the index is channel
                ' minus one. A flag of 1 means HDMI mode and any other value means analog.
                ' Channels 6 and 7 are always analog.
                Case eSeries.IXMETOR881S, eSeries.IXMETOR882S   '2021/11/20
                    Select Case gTiming_InputChannelNo
                        Case 5     'SDI
                            If gVideoInput.VideoInput(4).Digital = 1 Then
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                            Else
                                numHTotal.Enabled = True
                                grpAnalog.Enabled = True
                                stHDMIMode = False
                            End If

                        Case 6, 7
                            numHTotal.Enabled = True
                            grpAnalog.Enabled = True
                            stHDMIMode = False


                        Case Else
                            numHTotal.Enabled = False
                            grpAnalog.Enabled = False
                            stHDMIMode = True
                    End Select

                ' Channels 6 and 7 follow their Digital flags at VideoInput(5) and VideoInput(6);
                ' every other channel is HDMI mode.
                Case eSeries.IXMETOR501UHD, eSeries.IXMETOR301UHD, eSeries.IXMETOR501SS, eSeries.IXMETOR701SS, eSeries.IXMETOR801UHD  '2022/09/06
                    Select Case gTiming_InputChannelNo

                        Case 6
                            If gVideoInput.VideoInput(5).Digital = 1 Then
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                            Else
                                numHTotal.Enabled = True
                                grpAnalog.Enabled = True
                                stHDMIMode = False
                            End If

                        Case 7
                            If gVideoInput.VideoInput(6).Digital = 1 Then
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                            Else
                                numHTotal.Enabled = True
                                grpAnalog.Enabled = True
                                stHDMIMode = False
                            End If

                        Case Else
                            numHTotal.Enabled = False
                            grpAnalog.Enabled = False
                            stHDMIMode = True
                    End Select

                ' Same pattern with channels 7 and 8, read from VideoInput(6) and VideoInput(7).
                Case eSeries.IXMETOR421K, eSeries.IXMETOR281K, eSeries.IXMETOR422K, eSeries.IXMETOR282K
                    Select Case gTiming_InputChannelNo

                        Case 7
                            If gVideoInput.VideoInput(6).Digital = 1 Then
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                            Else
                                numHTotal.Enabled = True
                                grpAnalog.Enabled = True
                                stHDMIMode = False
                            End If


                        Case 8
                            If gVideoInput.VideoInput(7).Digital = 1 Then
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                            Else
                                numHTotal.Enabled = True
                                grpAnalog.Enabled = True
                                stHDMIMode = False
                            End If


                        Case Else
                            numHTotal.Enabled = False
                            grpAnalog.Enabled = False
                            stHDMIMode = True
                    End Select
            End Select

            ' Runs after the switch, so when IsIXMETOR_SSeries returns True its result replaces
            ' whatever the switch set. With stOutputMax below 7, only channel 5 can be analog;
            ' otherwise channels 6 and 7 can. Example: stOutputMax 8, channel 6 and
            ' VideoInput(5).Digital = 0 give analog mode.
            If IsIXMETOR_SSeries() = True Then

                Select Case stOutputMax
                    Case Is < 7
                        Select Case gTiming_InputChannelNo
                            Case 5
                                If gVideoInput.VideoInput(4).Digital = 1 Then
                                    numHTotal.Enabled = False
                                    grpAnalog.Enabled = False
                                    stHDMIMode = True
                                Else
                                    numHTotal.Enabled = True
                                    grpAnalog.Enabled = True
                                    stHDMIMode = False
                                End If
                            Case Else
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                        End Select
                    Case Else
                        Select Case gTiming_InputChannelNo

                            Case 6
                                If gVideoInput.VideoInput(5).Digital = 1 Then
                                    numHTotal.Enabled = False
                                    grpAnalog.Enabled = False
                                    stHDMIMode = True
                                Else
                                    numHTotal.Enabled = True
                                    grpAnalog.Enabled = True
                                    stHDMIMode = False
                                End If

                            Case 7
                                If gVideoInput.VideoInput(6).Digital = 1 Then
                                    numHTotal.Enabled = False
                                    grpAnalog.Enabled = False
                                    stHDMIMode = True
                                Else
                                    numHTotal.Enabled = True
                                    grpAnalog.Enabled = True
                                    stHDMIMode = False
                                End If


                            Case Else
                                numHTotal.Enabled = False
                                grpAnalog.Enabled = False
                                stHDMIMode = True
                        End Select
                End Select


            End If

            ' The controls are filled while LoadFlag is still 0, so their change events send
            ' nothing.
            Call SetValueMe()


            cmbStart.SelectedIndex = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).AutoStart
            cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc

            mSetValue(numTrack, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).Trak)

            ' Index 0 of cmbKeisoku is what btnAspect_Click sends as -1.
            cmbKeisoku.SelectedIndex = 0

            ' From here on, user edits are sent to the device.
            LoadFlag = 2


        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub btnExc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExc.Click
        Try

            ' Refused while gTimeOutFlag is set, before anything is sent.
            If gTimeOutFlag = True Then  '2021/11/10
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If


            ' Refresh paints the label before the synchronous mSendMessage call keeps the UI
            ' thread busy.
            lblInfo.Visible = True
            Me.Refresh()

            Dim sCommand As String
            Dim sSendData As String = "@AIS," & gTiming_InputChannelNo
            sCommand = mSendMessage(sSendData, True, 15, False, True)

            lblInfo.Visible = False

            Application.DoEvents()

            ' Success is tested by substring containment: for channel 4 the reply must contain
            ' "@AIS,4". InStr returns a position, and any non-zero position counts as True.
            If InStr(sCommand, sSendData) Then
                Call GetCommandMe()

                ' LoadFlag 0 keeps the refilled controls from sending their new values back. It
                ' returns to 2 only after the message box is closed.
                LoadFlag = 0
                Call SetValueMe()
                Call SetValueMe2()
                'OK
                MsgBox(My.Resources.STR080, MsgBoxStyle.Information)
                LoadFlag = 2
                Exit Sub
            End If


            ' Only this error code gets its own message; every other failure reaches the
            ' status-label fallback below.
            If InStr(sCommand, "@ERR,3") Then
                'NG
                MsgBox(My.Resources.STR193, MsgBoxStyle.Critical)

                Call frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
                Exit Sub
            End If

            '接続されていない
            Dim sMsg As String = frmMainPanel.ToolStripStatusLabel1.Text
            ' Len of a non-empty string is non-zero, so it counts as True.
            If Len(sMsg) Then
                MsgBox(sMsg, MsgBoxStyle.Critical)
            End If

        Catch ex As System.Exception
            Console.WriteLine("btnExc_Click Error !!! = " & ex.Message)  'add 2021/04/07
        End Try

    End Sub

    Private Sub btnAspect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAspect.Click
        Try

            If gTimeOutFlag = True Then  '2021/11/10
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If


            lblInfo.Visible = True
            Me.Refresh()

            Dim sCommand As String
            Dim sSendData As String = "@AIT," & gTiming_InputChannelNo & "," & cmbKeisoku.SelectedIndex - 1
            sCommand = mSendMessage(sSendData, True, 15, False, True)

            lblInfo.Visible = False

            If InStr(sCommand, sSendData) Then
                'OK
                MsgBox(My.Resources.STR080, MsgBoxStyle.Information)
                Call GetCommandMe()

                LoadFlag = 0
                Call SetValueMe()
                Call SetValueMe2()
                LoadFlag = 2
                Exit Sub
            End If


            If InStr(sCommand, "@ERR,3") Then
                'ERROR
                MsgBox(My.Resources.STR193, MsgBoxStyle.Critical)
                Call frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
                Exit Sub
            End If

            '接続されていない
            Dim sMsg As String = frmMainPanel.ToolStripStatusLabel1.Text
            If Len(sMsg) Then
                MsgBox(sMsg, MsgBoxStyle.Critical)
            End If

        Catch ex As System.Exception
            Console.WriteLine("btnAspect_Click Error !!! = " & ex.Message)  'add 2021/04/07
        End Try

    End Sub

    Private Sub numHTotal_Enter(sender As Object, e As EventArgs) Handles numHTotal.Enter
        ' Selects the text only at LoadFlag 2, not while controls are being filled or a command is
        ' running.
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        ' Relies on the edit box being the second child of the NumericUpDown. Selecting its text
        ' lets a typed value replace the old one.
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()
    End Sub


    ''' <summary>
    ''' Not gated by LoadFlag, so the value is recorded even while the form is still loading.
    ''' </summary>
    Private Sub numHTotal_GotFocus(sender As Object, e As EventArgs) Handles numHTotal.GotFocus   '　2024/07/02
        ' 入力する前のコントロールの値を保持
        previousValue = numHTotal.Value
    End Sub

    Private Sub numHTotal_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numHTotal.LostFocus
        Call mNumericUpDownLostFocus(numHTotal)
    End Sub

    ''' <summary>
    ''' Wheel scrolling is swallowed until LoadFlag is 2. At 2 the wheel changes the value, and
    ''' ValueChanged sends it. The TypeOf test avoids a cast failure on plain MouseEventArgs.
    ''' </summary>
    Private Sub numHTotal_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numHTotal.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling at 1 keeps focus on the control while its set command is still running.
    ''' </summary>
    Private Sub numHTotal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numHTotal.Validating
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub numHTotal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHTotal.ValueChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1
            wMsg = "@SHT," & gTiming_InputChannelNo & "," & numHTotal.Value
            rMsg = mSendMessage(wMsg, True, 3, False, True)
            If InStr(rMsg, wMsg) = 0 Then
                ' Rollback to the focus-time value. The resulting ValueChanged sees LoadFlag 1 and
                ' returns at once, so nothing is sent for it.
                numHTotal.Value = previousValue
            Else
                ' An accepted value becomes the new rollback point, so a later rejected edit
                ' returns here rather than to the value at focus time.
                previousValue = numHTotal.Value
            End If
            LoadFlag = 2


        Catch ex As System.Exception
            Console.WriteLine("numHTotal_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try

    End Sub

    ''' <summary>
    ''' Limits the horizontal start so that start plus width fits in the total, with a fixed minimum
    ''' of 64. For example, HTotal 2200 and HWide 1920 give a maximum start of 280.
    ''' </summary>
    Private Sub SetValueStartH()
        numHStart.Maximum = numHTotal.Value - numHWide.Value
        numHStart.Minimum = 64
    End Sub
    Private Sub numHStart_Enter(sender As Object, e As EventArgs) Handles numHStart.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()

    End Sub

    ''' <summary>
    ''' The range is recomputed each time the control gains focus, so it follows the latest HTotal
    ''' and HWide.
    ''' </summary>
    Private Sub numHStart_GotFocus(sender As Object, e As EventArgs) Handles numHStart.GotFocus
        If LoadFlag <> 2 Then Exit Sub
        Call SetValueStartH()

    End Sub

    Private Sub numHStart_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numHStart.LostFocus
        Call mNumericUpDownLostFocus(numHStart)
    End Sub

    Private Sub numHStart_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numHStart.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numHStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numHStart.Validating
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub numHStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHStart.ValueChanged

        Try
            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1
            rMsg = mSendMessage("@SHS," & gTiming_InputChannelNo & "," & numHStart.Value, True, 3, False, True)
            LoadFlag = 2
        Catch ex As System.Exception
            Console.WriteLine("numHStart_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try

    End Sub
    ''' <summary>
    ''' Lets the width grow up to HTotal minus 64, for example 2200 - 64 = 2136, leaving room for
    ''' the minimum start of 64 used by SetValueStartH.
    ''' </summary>
    Private Sub SetValueWideH()
        numHWide.Maximum = numHTotal.Value - 64
        numHStart.Minimum = 64
    End Sub

    Private Sub numHWide_Enter(sender As Object, e As EventArgs) Handles numHWide.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()

    End Sub

    ''' <summary>
    ''' Recomputed on every focus, so the bound follows the current HTotal.
    ''' </summary>
    Private Sub numHWide_GotFocus(sender As Object, e As EventArgs) Handles numHWide.GotFocus
        If LoadFlag <> 2 Then Exit Sub
        Call SetValueWideH()

    End Sub

    Private Sub numHWide_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numHWide.LostFocus
        Call mNumericUpDownLostFocus(numHWide)

    End Sub

    Private Sub numHWide_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numHWide.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numHWide_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numHWide.Validating
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub numHWide_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHWide.ValueChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1
            rMsg = mSendMessage("@SHD," & gTiming_InputChannelNo & "," & numHWide.Value, True, 3, False, True)
            LoadFlag = 2

        Catch ex As System.Exception
            Console.WriteLine("numHWide_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try


    End Sub

    Private Sub numVStart_Enter(sender As Object, e As EventArgs) Handles numVStart.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()

    End Sub

    Private Sub numVStart_GotFocus(sender As Object, e As EventArgs) Handles numVStart.GotFocus
        ' 入力する前のコントロールの値を保持
        previousValue = numVStart.Value
    End Sub

    Private Sub numVStart_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numVStart.LostFocus
        Call mNumericUpDownLostFocus(numVStart)
    End Sub

    Private Sub numVStart_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numVStart.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numVStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numVStart.Validating
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub numVStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numVStart.ValueChanged

        Try
            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1
            Dim wMsg As String = "@SVS," & gTiming_InputChannelNo & "," & numVStart.Value
            If InStr(mSendMessage(wMsg, True, 3, False, True), wMsg) = 0 Then
                numVStart.Value = previousValue
            Else
                previousValue = numVStart.Value
            End If
            LoadFlag = 2


        Catch ex As System.Exception
            Console.WriteLine("numVStart_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try
    End Sub

    Private Sub numVWide_Enter(sender As Object, e As EventArgs) Handles numVWide.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()

    End Sub


    Private Sub numVWide_GotFocus(sender As Object, e As EventArgs) Handles numVWide.GotFocus
        ' 入力する前のコントロールの値を保持
        previousValue = numVWide.Value

    End Sub


    Private Sub numVWide_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numVWide.LostFocus
        Call mNumericUpDownLostFocus(numVWide)

    End Sub

    Private Sub numVWide_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numVWide.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numVWide_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numVWide.Validating
        If LoadFlag = 1 Then e.Cancel = True
    End Sub

    Private Sub numVWide_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numVWide.ValueChanged

        Try
            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1

            numVWide.Enabled = False    '2021/10/08

            Dim wMsg As String = "@SVD," & gTiming_InputChannelNo & "," & numVWide.Value
            If InStr(mSendMessage(wMsg, True, 3, False, True), wMsg) = 0 Then
                numVWide.Value = previousValue
            Else
                previousValue = numVWide.Value
            End If

            ' On an empty reply, LoadFlag and Enabled are restored before leaving, so the form is
            ' not left locked, and numVStart keeps its value.
            If mSendMessage("@GVS", True, 3, True, True) = "" Then
                '2021/10/08
                LoadFlag = 2
                numVWide.Enabled = True
                Exit Sub
            End If

            ' Written while LoadFlag is still 1, so numVStart_ValueChanged ignores it.
            mSetValue(numVStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart)

            LoadFlag = 2    '2021/10/08
            numVWide.Enabled = True    '2021/10/08
            ' Disabling the control lets focus move away, so focus is put back here. The renewed
            ' GotFocus then resets previousValue to the value now shown.
            numVWide.Focus()

        Catch ex As System.Exception
            Console.WriteLine("numVWide_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try

    End Sub

    ''' <summary>
    ''' Arrow keys are marked handled only once LoadFlag is 2; before that they pass through
    ''' unchanged.
    ''' </summary>
    Private Sub cmbStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStart.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            'カーソルキーの時に抜ける
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every wheel event is marked handled regardless of LoadFlag, so the wheel is not used to
    ''' change the selection. A cast failure is caught silently.
    ''' </summary>
    Private Sub cmbStart_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbStart.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As System.Exception

        End Try

    End Sub

    Private Sub cmbStart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStart.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            rMsg = mSendMessage("@SIS," & gTiming_InputChannelNo & "," & cmbStart.SelectedIndex, True, 3, False, True)
            If rMsg = "" Then Exit Sub

        Catch ex As System.Exception
            Console.WriteLine("cmbStart_SelectedIndexChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try
    End Sub

    Private Sub cmbKnown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbKnown.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            'カーソルキーの時に抜ける
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub cmbKnown_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKnown.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As System.Exception
            Console.WriteLine("cmbKnown_MouseWheel Error !!! = " & ex.Message)  'add 2021/04/07

        End Try
    End Sub

    Private Sub cmbKnown_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKnown.SelectedIndexChanged
        Try

            If LoadFlag <> 2 Then Exit Sub
            rMsg = mSendMessage("@SSM," & cmbKnown.SelectedIndex, True, 3, False, True)
            If rMsg = "" Then Exit Sub

        Catch ex As System.Exception
            Console.WriteLine("cmbKnown_SelectedIndexChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try
    End Sub

    Private Sub numTrack_Enter(sender As Object, e As EventArgs) Handles numTrack.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim ctr As Control = CType(sender, Control)
        Dim tb As TextBox = ctr.Controls(1)
        tb.SelectAll()

    End Sub


    Private Sub numTrack_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles numTrack.LostFocus
        Call mNumericUpDownLostFocus(numTrack)
    End Sub

    Private Sub numTrack_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numTrack.MouseWheel
        If LoadFlag <> 2 AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numTrack_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numTrack.Validating
        If LoadFlag = 1 Then e.Cancel = True

    End Sub

    Private Sub numTrack_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTrack.ValueChanged
        Try

            If LoadFlag <> 2 Then Exit Sub
            LoadFlag = 1

            rMsg = mSendMessage("@STK," & gTiming_InputChannelNo & "," & numTrack.Value, True, 3, False, True)
            LoadFlag = 2

        Catch ex As System.Exception
            Console.WriteLine("numTrack_ValueChanged Error !!! = " & ex.Message)  'add 2021/04/07
            'コマンド制定中の場合
        End Try

    End Sub

    ''' <summary>
    ''' Only sets gTiming_SetFlag and closes, because each setting was already sent when its control
    ''' changed.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            gTiming_SetFlag = True
            Me.Close()

        Catch ex As System.Exception
            Console.WriteLine("OK_Button_Click Error !!! = " & ex.Message)  'add 2021/04/07
        End Try
    End Sub

    Private Sub cmbKeisoku_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbKeisoku.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            'カーソルキーの時に抜ける
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub cmbKeisoku_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbKeisoku.MouseWheel
        Try

            CType(e, HandledMouseEventArgs).Handled = True

        Catch ex As Exception
            Console.WriteLine("cmbKeisoku_MouseWheel Error !!! = " & ex.Message)  'add 2021/04/07

        End Try


    End Sub

    Private Sub cmbKeisoku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKeisoku.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' When Is4KSignals returns 1 for the channel index (channel minus one), values go through
    ''' mSetValueEx and all five geometry controls are disabled. Otherwise mSetValue fills them and
    ''' Enabled is left as it is.
    ''' </summary>
    Private Sub SetValueMeInIXMETOR801UHDSeries()
        If Is4KSignals(gTiming_InputChannelNo - 1) = 1 Then   '2024/07/03

            mSetValueEx(numHTotal, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HTotal)

            mSetValueEx(numHStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart)

            mSetValueEx(numHWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HDisplay)

            mSetValueEx(numVStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart)

            mSetValueEx(numVWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VDisplay)

            numHTotal.Enabled = False
            numHStart.Enabled = False
            numHWide.Enabled = False
            numVStart.Enabled = False
            numVWide.Enabled = False
        Else
            mSetValue(numHTotal, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HTotal)

            mSetValue(numHStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart)

            mSetValue(numHWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HDisplay)

            mSetValue(numVStart, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart)

            mSetValue(numVWide, gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VDisplay)

        End If


    End Sub

End Class
End Namespace
