' Drives a 32-channel input/output routing front panel: it builds the audio-output, cross-point
' and preset child controls and ten command keys, sends routing commands through mSendMessage, and
' shows the current routing in a grid. The constructor runs Initiarize, which calls LoadCommand to
' query the device while Timer1 is paused and then builds every dynamic control through
' SetControl. The routing maps (stVideoCh, stAudioCh), the switching mode and the key toggle
' arrays (gToggle, gToggleStatus) are module-level state shared with the rest of the program.
' ReLoad repeats the query, child reload and grid rebuild in that order.
Imports System.ComponentModel
Namespace TordaFen
Public Class PanelIXMETOR_EX32
    ''' <summary>
    ''' Field initializers run in declaration order, so this holds 32 by the time the three arrays
    ''' below are sized 0 to 31, giving 32 slots each.
    ''' </summary>
    Private OPTION_NUMBER_EX32 As Integer = 32

    ''' <summary>
    ''' The slots stay Nothing: the Set* loops only use the arrays to count 32 passes, and the
    ''' controls they create are reached through the layout panels' Controls collections.
    ''' </summary>
    Private AudioOutputPanel(OPTION_NUMBER_EX32 - 1) As PanelAudioOutput
    Private CrossPointButton(OPTION_NUMBER_EX32 - 1) As CrossPoint
    Private PresetMemoryButton(OPTION_NUMBER_EX32 - 1) As PresetMemory

    ''' <summary>
    ''' Both images are Nothing until the Load handler copies them from picCmd1 and picCmd2;
    ''' DisplayCommandStatusEX32 shows stImageB for status 1 and stImageA otherwise.
    ''' </summary>
    Private stImageA As Image ' ON Image
    Private stImageB As Image ' OFF Image

    Sub New()
        MyBase.New()

        ' Control InitiaLize in Designer.
        InitializeComponent()
        ' Must follow InitializeComponent because it touches designer controls such as
        ' TabFrontPanel and the layout panels.
        Initiarize()

    End Sub
    ''' <summary>
    ''' Also wired to every PresetMemory click. The device is queried first so that each audio panel
    ''' and the grid rebuild from fresh state.
    ''' </summary>
    Public Sub ReLoad()
        LoadCommand()
        For Each ctrl As PanelAudioOutput In LayoutPanelAudioOutput.Controls
            ctrl.ReLoad()
        Next
        LoadChannel()
    End Sub

    Private Sub Initiarize()

        ' Runs before the controls are built so the shared state they read has already been
        ' requested from the device.
        LoadCommand()
        AddHandler TabFrontPanel.DrawItem, AddressOf TabControl_DrawItem
        FormExtension.RunActionInInvaliding(Me, AddressOf SetControl)

    End Sub

    ''' <summary>
    ''' Creates the dynamic children, fills the grid, sets the mode label, and then applies tab and
    ''' group visibility from stCheck entries.
    ''' </summary>
    Private Sub SetControl()

        SetpnlAudio()

        SetTabFrontPanel()

        LoadChannel() 'Load Cross point TAB.

        DisplaySwitchingMode() 'Switching TAB.

        TabFrontPanel.TabPages(0).Visible = stCheck(45) ' Tab0:Front I/O Panel
        TabFrontPanel.TabPages(1).Visible = stCheck(47) ' Tab1:Cross Point & Name
        TabFrontPanel.TabPages(2).Visible = stCheck(48) ' Tab2:Audio
        grpOutputAudio.Visible = stCheck(50) ' Audio Output Block
        grpSwitchingMode.Visible = stCheck(82) ' Out Signal

    End Sub

    ''' <summary>
    ''' Creates 32 audio-output panels numbered 1 to 32. Channels share an OutWearing entry in
    ''' groups of four: channel 6 gives (6-1)\4 = 1, so channels 5 to 8 all read entry 1, and a
    ''' negative entry disables the whole group.
    ''' </summary>
    Private Sub SetpnlAudio()
        Dim i As Integer = 1

        ' Assigning to the loop variable does not store into the array; the loop only supplies 32
        ' passes.
        For Each ctrl As PanelAudioOutput In AudioOutputPanel
            ctrl = New PanelAudioOutput

            ctrl.Channel = i
            If gStatus.OutWearing((i - 1) \ 4) < 0 Then
                ctrl.Enabled = False
            End If
            LayoutPanelAudioOutput.Controls.Add(ctrl)
            i = i + 1
        Next

    End Sub

    Private Sub SetTabFrontPanel()
        SetTenKey()
        SetCrossPoint()
        SetPresetMemory()

    End Sub

    ''' <summary>
    ''' Labels the ten keys with the shared ten-key text plus the digit, then fills the button
    ''' captions.
    ''' </summary>
    Private Sub SetTenKey()

        lblCmd0.Text = My.Resources.STR_TEN_KEY & " 0 "
        lblCmd1.Text = My.Resources.STR_TEN_KEY & " 1 "
        lblCmd2.Text = My.Resources.STR_TEN_KEY & " 2 "
        lblCmd3.Text = My.Resources.STR_TEN_KEY & " 3 "
        lblCmd4.Text = My.Resources.STR_TEN_KEY & " 4 "
        lblCmd5.Text = My.Resources.STR_TEN_KEY & " 5 "
        lblCmd6.Text = My.Resources.STR_TEN_KEY & " 6 "
        lblCmd7.Text = My.Resources.STR_TEN_KEY & " 7 "
        lblCmd8.Text = My.Resources.STR_TEN_KEY & " 8 "
        lblCmd9.Text = My.Resources.STR_TEN_KEY & " 9 "


        LoadNameCommand()

    End Sub
    ''' <summary>
    ''' Each caption is an upper and a lower name on two lines. Plane B names are used only when the
    ''' key is a toggle key (gToggle = 1) and its toggle status is nonzero; every other case shows
    ''' plane A. It also runs after every icon change in DisplayCommandStatusEX32.
    ''' </summary>
    Public Sub LoadNameCommand()
        Dim buttons As New List(Of Button)

        buttons.Add(btnCmd0)
        buttons.Add(btnCmd1)
        buttons.Add(btnCmd2)
        buttons.Add(btnCmd3)
        buttons.Add(btnCmd4)
        buttons.Add(btnCmd5)
        buttons.Add(btnCmd6)
        buttons.Add(btnCmd7)
        buttons.Add(btnCmd8)
        buttons.Add(btnCmd9)

        ' Reads gToggle and gToggleStatus at indices 0 to 9, so both arrays need at least ten
        ' entries.
        For count As Integer = 0 To buttons.Count - 1
            If gToggle(count) <> 1 Then
                buttons(count).Text = CommandTable.GetNameUpPlaneA(count) & vbCrLf &
                                  CommandTable.GetNameDownPlaneA(count)
            Else
                If gToggleStatus(count) = 0 Then
                    buttons(count).Text = CommandTable.GetNameUpPlaneA(count) & vbCrLf &
                                      CommandTable.GetNameDownPlaneA(count)
                Else
                    buttons(count).Text = CommandTable.GetNameUpPlaneB(count) & vbCrLf &
                                      CommandTable.GetNameDownPlaneB(count)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Creates 32 cross-point buttons numbered 1 to 32; each click only rebuilds the routing grid.
    ''' </summary>
    Private Sub SetCrossPoint()

        Dim i As Integer = 1

        For Each ctrl As CrossPoint In CrossPointButton
            ctrl = New CrossPoint

            ctrl.Channel = i
            AddHandler ctrl.Click_Event, AddressOf LoadChannel
            LayoutPanelCrossPoint.Controls.Add(ctrl)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Creates 32 preset buttons numbered 1 to 32; a click runs the full ReLoad because a preset
    ''' can change all routing.
    ''' </summary>
    Private Sub SetPresetMemory()

        Dim i As Integer = 1

        For Each ctrl As PresetMemory In PresetMemoryButton
            ctrl = New PresetMemory

            ctrl.Channel = i
            AddHandler ctrl.Click_Event, AddressOf ReLoad
            LayoutPanelPreset.Controls.Add(ctrl)
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Timer1 is stopped while the three queries run and is turned back on only when every reply
    ''' contains its own command text. AndAlso stops at the first failed reply, so later queries are
    ''' not sent and the timer stays off.
    ''' </summary>
    Private Sub LoadCommand()

        frmMainPanel.Timer1.Enabled = False

        If InStr(mSendMessage("@GSW", True, 10, False, False), "@GSW") <> 0 AndAlso
           InStr(mSendMessage("@GAM", True, 10, False, False), "@GAM") <> 0 AndAlso
           InStr(mSendMessage("@GSL", True, 10, False, False), "@GSL") <> 0 Then
            frmMainPanel.Timer1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Builds one routing command from the IN/OUT numbers and the current switching mode, sends it,
    ''' and rebuilds the grid when the reply matches. Every Exit Sub inside the Try still passes
    ''' through Finally, so the button is re-enabled on every path.
    ''' </summary>
    Private Sub btnSend1_Click(sender As Object, e As EventArgs) Handles btnSend1.Click
        Try
            Dim stResult As String
            Dim stReceive As String
            Dim iBusyCount As Integer
            Dim i As Integer
            btnSend1.Enabled = False

            If stDemoFlag = True Then Exit Sub

            If (gTimeOutFlag = True) Then
                Exit Sub
            End If

            ' Spins at most 32766 times waiting for gSendFlag to clear. It does not yield, and
            ' after the last pass execution continues whether or not the flag cleared.
            For iBusyCount = 0 To 32765

                If gSendFlag = False Then
                    Exit For
                End If

            Next iBusyCount

            ' Same bounded spin, ending early once gBusyFlag is set; the send goes ahead either
            ' way.
            For iBusyCount = 0 To 32765

                If gBusyFlag = True Then
                    Exit For
                End If

            Next iBusyCount

            ' Zero means no input on the IN side and all outputs on the OUT side (see SetLabelIn
            ' and SetLabelOut), so only nonzero values are checked.
            If Me.numIN1.Value > 0 Then
                If mChkInCh(Me.numIN1.Value) = False Then
                    Exit Sub
                End If
            End If

            If Me.numOUT1.Value > 0 Then
                If mChkOutCh(Me.numOUT1.Value) = False Then
                    Exit Sub
                End If
            End If

            ' The mode picks the prefix (@SSW, @SSV, @SSA, or @IOS for any other mode), and the
            ' body is a list of ",input,output" pairs.
            Select Case stSwitchingMode
                Case SWITCHING_MODE_VA
                    stResult = "@SSW"
                    ' With both values at 0 the body is just ",0,0", and Exit Select skips the
                    ' pair loop. With OUT 0 and IN n, every output is set to n. Otherwise only the
                    ' chosen output changes.
                    If numOUT1.Value = 0 Then
                        If numIN1.Value = 0 Then
                            stResult = stResult & "," & 0 & "," & 0
                            Exit Select
                        Else
                            For i = 0 To stOutputMax - 1
                                stVideoCh(i) = Me.numIN1.Value
                                stAudioCh(i) = Me.numIN1.Value
                            Next
                        End If
                    Else
                        stVideoCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                        stAudioCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                    End If

                    ' The command carries the whole stored map, not only the change. For example,
                    ' with IN 5 and OUT 3 and only output 3 valid, stVideoCh(2) becomes 5 and the
                    ' string is "@SSW,5,3". Negative entries and pairs rejected by mChkInOutCh are
                    ' left out.
                    For i = 0 To stOutputMax - 1
                        If stVideoCh(i) >= 0 Then
                            If mChkInOutCh(stVideoCh(i), i + 1) = True Then
                                stResult = stResult & "," & stVideoCh(i) & "," & i + 1
                            End If
                        End If
                    Next

                Case SWITCHING_MODE_V
                    stResult = "@SSV"
                    If numOUT1.Value = 0 Then
                        If numIN1.Value = 0 Then
                            stResult = stResult & "," & 0 & "," & 0
                            Exit Select
                        Else
                            For i = 0 To stOutputMax - 1
                                stVideoCh(i) = Me.numIN1.Value
                            Next
                        End If
                    Else
                        stVideoCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                    End If

                    For i = 0 To stOutputMax - 1
                        If stVideoCh(i) >= 0 Then
                            If mChkInOutCh(stVideoCh(i), i + 1) = True Then
                                stResult = stResult & "," & stVideoCh(i) & "," & i + 1
                            End If
                        End If
                    Next

                ' Updates only the audio map, so stVideoCh keeps its previous routes in this mode.
                Case SWITCHING_MODE_A
                    stResult = "@SSA"
                    If numOUT1.Value = 0 Then
                        If numIN1.Value = 0 Then
                            stResult = stResult & "," & 0 & "," & 0
                            Exit Select
                        Else
                            For i = 0 To stOutputMax - 1
                                stAudioCh(i) = Me.numIN1.Value
                            Next
                        End If
                    Else
                        stAudioCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                    End If

                    For i = 0 To stOutputMax - 1
                        If stAudioCh(i) >= 0 Then
                            If mChkInOutCh(stAudioCh(i), i + 1) = True Then
                                stResult = stResult & "," & stAudioCh(i) & "," & i + 1
                            End If
                        End If
                    Next

                ' Has no 0/0 shortcut: OUT 0 with IN 0 sets every output to 0 and then lists
                ' ",0,i" for each output that passes the check. Only the video map is listed, even
                ' though both maps are updated.
                Case Else
                    If numOUT1.Value = 0 Then
                        For i = 0 To stOutputMax - 1
                            stVideoCh(i) = Me.numIN1.Value
                            stAudioCh(i) = Me.numIN1.Value
                        Next
                    Else
                        stVideoCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                        stAudioCh(Me.numOUT1.Value - 1) = Me.numIN1.Value
                    End If

                    stResult = "@IOS"
                    For i = 0 To stOutputMax - 1
                        If stVideoCh(i) >= 0 Then
                            If mChkInOutCh(stVideoCh(i), i + 1) = True Then
                                stResult = stResult & "," & stVideoCh(i) & "," & i + 1
                            End If
                        End If
                    Next
            End Select
            stReceive = mSendMessage(stResult, True, 10, True, True)

            ' The send counts as failed when the reply is empty or its text is not found inside
            ' the command string. On failure the status bar turns red and the connection is closed
            ' and reopened. On success the routing grid is rebuilt.
            If Len(stReceive) = 0 OrElse InStr(stResult, stReceive) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
                mClose()
                mOpen()
            Else
                LoadChannel()
            End If

        Catch ex As Exception
            ' Errors are only written to the console; the user sees no message.
            Console.WriteLine("btnSend1_Click Error = " & ex.Message)
        Finally
            btnSend1.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Shows the input's stored name (upper and lower parts joined), falls back to the input text
    ''' plus the number when both are empty, and shows the off text for 0. Red means mChkInCh
    ''' rejected the current IN value.
    ''' </summary>
    Private Sub SetLabelIn(ByVal pValue As Integer)
        Dim channelName As String = ""

        Try

            If Not mChkInCh(Me.numIN1.Value) Then
                lblIN.ForeColor = Color.Red
            Else
                lblIN.ForeColor = Color.Black
            End If

            If pValue <> 0 Then
                channelName = InputTable.GetNameUp(pValue) & InputTable.GetNameDown(pValue)
                If Len(channelName) <> 0 Then
                    lblIN.Text = channelName
                Else
                    lblIN.Text = My.Resources.STR_IN & pValue
                End If
            Else
                lblIN.Text = My.Resources.STR_OFF_LM
            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try

    End Sub

    Private Sub numIN1_ValueChanged(sender As Object, e As EventArgs) Handles numIN1.ValueChanged
        Try
            SetLabelIn(Me.numIN1.Value)
        Catch ex As Exception
            Console.WriteLine("numIN1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for outputs, using the video output names. Value 0 shows the all-outputs text,
    ''' matching the all-outputs branch of btnSend1_Click.
    ''' </summary>
    Private Sub SetLabelOut(ByVal pValue As Integer)
        Try
            Dim channelName As String = ""

            If Not mChkOutCh(pValue) Then
                lblOUT.ForeColor = Color.Red
            Else
                lblOUT.ForeColor = Color.Black
            End If

            If pValue <> 0 Then
                channelName = VideoOutputTable.GetNameUp(pValue) & VideoOutputTable.GetNameDown(pValue)
                If Len(channelName) <> 0 Then
                    lblOUT.Text = channelName
                Else
                    lblOUT.Text = My.Resources.STR_OUT & pValue
                End If
            Else
                lblOUT.Text = My.Resources.STR_ALLOUT
            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelOut Error = " & ex.Message & " pValue=" & pValue)
        End Try

    End Sub

    Private Sub numOUT1_ValueChanged(sender As Object, e As EventArgs) Handles numOUT1.ValueChanged
        Try
            SetLabelOut(Me.numOUT1.Value)
        Catch ex As Exception
            Console.WriteLine("numOUT1_ValueChanged Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The mode set here is read by the next btnSend1 click. DisplaySwitchingMode may overwrite it
    ''' for single-signal models.
    ''' </summary>
    Private Sub btnVA_Click(sender As Object, e As EventArgs) Handles btnVA.Click
        Try
            stSwitchingMode = SWITCHING_MODE_VA
            DisplaySwitchingMode()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click

        Try
            stSwitchingMode = SWITCHING_MODE_V
            DisplaySwitchingMode()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub btnAudio_Click(sender As Object, e As EventArgs) Handles btnAudio.Click

        Try
            stSwitchingMode = SWITCHING_MODE_A
            DisplaySwitchingMode()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Only a video-and-audio model shows the mode label. Video-only and audio-only models force
    ''' the mode to V or A and hide the label, so pressing btnVA on a video-only model ends in mode
    ''' V. Any other model type leaves the mode untouched.
    ''' </summary>
    Public Sub DisplaySwitchingMode()

        Select Case gModelType
            Case MODEL_VIDEO_AUDIO
                lblSwitchingMode.Visible = True
                Select Case stSwitchingMode
                    Case SWITCHING_MODE_VA
                        lblSwitchingMode.BackColor = Color.Orange
                        lblSwitchingMode.Text = "V&A"

                    Case SWITCHING_MODE_V
                        lblSwitchingMode.BackColor = Color.LightGreen
                        lblSwitchingMode.Text = "Video"

                    Case SWITCHING_MODE_A
                        ' Alpha 100 makes this a half-transparent red, unlike the two opaque
                        ' colors above.
                        lblSwitchingMode.BackColor = Color.FromArgb(100, 255, 0, 0)
                        lblSwitchingMode.Text = "Audio"

                End Select
            Case MODEL_VIDEO
                stSwitchingMode = SWITCHING_MODE_V
                lblSwitchingMode.Visible = False
            Case MODEL_AUDIO
                stSwitchingMode = SWITCHING_MODE_A
                lblSwitchingMode.Visible = False
        End Select


    End Sub


    Private Sub grdChannel_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdChannel.CellContentClick

    End Sub
    ''' <summary>
    ''' Rebuilds the routing grid. Each row holds blocks of three columns (output label, input name,
    ''' output name). iDetail is the number of blocks per row and is fixed at 1 here.
    ''' </summary>
    Private Sub LoadChannel()

        Dim iCount As Integer
        Dim iRoop As Integer

        ' These arrays hold indices 0 to 31, so stOutputMax must not exceed 32.
        Dim stInName(0 To 31) As String
        Dim stOutName(0 To 31) As String
        Dim iOutCh(0 To 31) As Integer
        Dim iCh(,) As Integer
        Dim iLine As Integer
        Dim iDetail As Integer = 1
        Dim iNo As Integer
        Dim iSpace As Integer

        Try

            grdChannel.AutoSize = False
            grdChannel.ScrollBars = ScrollBars.Vertical
            iSpace = SystemInformation.VerticalScrollBarWidth

            ' Integer division drops any remainder. For example, 32 outputs with iDetail 2 gives
            ' 16 rows, and iCh(r,0) = r while iCh(r,1) = 16 + r, because numbering fills the first
            ' block column by column before the next. With iDetail 1, row r simply shows output r
            ' + 1.
            iLine = stOutputMax \ iDetail
            ReDim iCh(0 To iLine - 1, 0 To iDetail - 1)

            iNo = 0
            For iRoop = 0 To iDetail - 1
                For iCount = 0 To iLine - 1
                    iCh(iCount, iRoop) = iNo
                    iNo = iNo + 1
                Next
            Next

            For iCount = 0 To stOutputMax - 1
                iOutCh(iCount) = iCount + 1
                ' The first argument selects which of the two name columns the text is for;
                ' outputs are numbered from 1 here.
                stInName(iCount) = mDisplayOutput(0, iOutCh(iCount), 0, False)
                stOutName(iCount) = mDisplayOutput(1, iOutCh(iCount), 0, False)
            Next

            With grdChannel
                .Rows.Clear()

                For iCount = 0 To iLine - 1

                    ' Case Else reads four blocks and so needs iDetail of at least 4 and a grid
                    ' with 12 columns.
                    Select Case iDetail
                        Case 1
                            .Rows.Add(mDisplayOutputLabel(iCh(iCount, 0) + 1),
                                       stInName(iCh(iCount, 0)),
                                       stOutName(iCh(iCount, 0)))

                        Case 2
                            .Rows.Add(mDisplayOutputLabel(iCh(iCount, 0) + 1),
                                       stInName(iCh(iCount, 0)),
                                       stOutName(iCh(iCount, 0)),
                                       mDisplayOutputLabel(iCh(iCount, 1) + 1),
                                       stInName(iCh(iCount, 1)),
                                       stOutName(iCh(iCount, 1)))

                        Case Else
                            .Rows.Add(mDisplayOutputLabel(iCh(iCount, 0) + 1),
                                       stInName(iCh(iCount, 0)),
                                       stOutName(iCh(iCount, 0)),
                                       mDisplayOutputLabel(iCh(iCount, 1) + 1),
                                       stInName(iCh(iCount, 1)),
                                       stOutName(iCh(iCount, 1)),
                                       mDisplayOutputLabel(iCh(iCount, 2) + 1),
                                       stInName(iCh(iCount, 2)),
                                       stOutName(iCh(iCount, 2)),
                                       mDisplayOutputLabel(iCh(iCount, 3) + 1),
                                       stInName(iCh(iCount, 3)),
                                       stOutName(iCh(iCount, 3)))

                    End Select


                Next

                .Columns(0).Width = lblIN.Width
                .Columns(1).Width = lblIN.Width
                .Columns(2).Width = lblIN.Width


                ' The height fits half the outputs (16 rows for 32), and the vertical scrollbar
                ' reaches the rest; iSpace adds room for that bar. With no rows, Rows(0) throws,
                ' and the Catch below only logs it.
                .Height = (.ColumnHeadersHeight + (.Rows(0).Height * (stOutputMax / 2)))
                .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width + iSpace

                lblCrossPointEx.Left = .Left

                ' All 12 designer columns are shown first, then the blocks beyond iDetail are
                ' hidden, so the grid must define at least 12 columns.
                .Columns(0).Visible = True
                .Columns(1).Visible = True
                .Columns(2).Visible = True
                .Columns(3).Visible = True
                .Columns(4).Visible = True
                .Columns(5).Visible = True
                .Columns(6).Visible = True
                .Columns(7).Visible = True
                .Columns(8).Visible = True
                .Columns(9).Visible = True
                .Columns(10).Visible = True
                .Columns(11).Visible = True

                Select Case iDetail
                    Case 1
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                        .Columns(5).Visible = False
                        .Columns(6).Visible = False
                        .Columns(7).Visible = False
                        .Columns(8).Visible = False
                        .Columns(9).Visible = False
                        .Columns(10).Visible = False
                        .Columns(11).Visible = False
                    Case 2
                        .Columns(6).Visible = False
                        .Columns(7).Visible = False
                        .Columns(8).Visible = False
                        .Columns(9).Visible = False
                        .Columns(10).Visible = False
                        .Columns(11).Visible = False
                End Select

                .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Refresh()
            End With

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each btnCmdN click passes its digit N straight to CommandExecution.
    ''' </summary>
    Private Sub btnCmd0_Click(sender As Object, e As EventArgs) Handles btnCmd0.Click

        CommandExecution(0)

    End Sub
    ''' <summary>
    ''' Draws each tab's caption in black, centered in the tab's bounds; the background is not
    ''' painted here.
    ''' </summary>
    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim tabPage As String = CType(sender, TabControl).TabPages(e.Index).Text
        Dim textBrush As Brush = Brushes.Black
        ' Using disposes the StringFormat; Brushes.Black is a shared system brush and is not
        ' disposed.
        Using stringFormat = New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        Dim tabTextArea As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        e.Graphics.DrawString(tabPage, e.Font, textBrush, tabTextArea, stringFormat)
        End Using
    End Sub

    ''' <summary>
    ''' Captures the designer images of the first two icons as the two status images for
    ''' DisplayCommandStatusEX32.
    ''' </summary>
    Private Sub PanelIXMETOR_EX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        stImageA = picCmd1.Image
        stImageB = picCmd2.Image
    End Sub
    Private Sub btnCmd8_Click(sender As Object, e As EventArgs) Handles btnCmd8.Click
        CommandExecution(8)
    End Sub

    Private Sub btnCmd1_Click(sender As Object, e As EventArgs) Handles btnCmd1.Click
        CommandExecution(1)
    End Sub
    ''' <summary>
    ''' Runs ten-key command index (0 to 9). Nothing is sent in demo mode, after a timeout, or while
    ''' frmMainPanel.ChkExc is set.
    ''' </summary>
    Private Sub CommandExecution(index As Integer)

        If (stDemoFlag = True) Then Exit Sub

        If (gTimeOutFlag = True) Then
            Exit Sub
        End If

        If frmMainPanel.ChkExc = True Then Exit Sub

        Dim stPlane As String
        Dim iCommandShift As Integer = 33

        ' The plane suffix appears only for toggle keys, for example "(" plus the plane A text ")"
        ' when the toggle status is 0.
        If gToggle(index) <> 1 Then
            stPlane = ""
        Else
            If gToggleStatus(index) = 0 Then
                stPlane = My.Resources.STR_PLANE_A
            Else
                stPlane = My.Resources.STR_PLANE_B
            End If
        End If

        If Len(stPlane) <> 0 Then
            stPlane = "(" & stPlane & ")"
        End If

        ' The "+" turns the string "33" into a number and adds it to index, so key 0 sends
        ' "@EXC,33" and key 9 sends "@EXC,42".
        mSendMessage("@EXC," & (index + iCommandShift.ToString), False, 3, False, True)

        frmMainPanel.ToolStripStatusMsg(Color.Blue, My.Resources.STR_TEN_KEY & index & stPlane & " " & My.Resources.STR186, 3000)

        ' Starts tmExec before reading the reply with mRecvMessage.
        frmMainPanel.tmExec.Enabled = True
        mRecvMessage()


    End Sub

    Private Sub btnCmd2_Click(sender As Object, e As EventArgs) Handles btnCmd2.Click
        CommandExecution(2)
    End Sub

    Private Sub btnCmd3_Click(sender As Object, e As EventArgs) Handles btnCmd3.Click
        CommandExecution(3)
    End Sub

    Private Sub btnCmd4_Click(sender As Object, e As EventArgs) Handles btnCmd4.Click
        CommandExecution(4)
    End Sub

    Private Sub btnCmd5_Click(sender As Object, e As EventArgs) Handles btnCmd5.Click
        CommandExecution(5)
    End Sub

    Private Sub btnCmd6_Click(sender As Object, e As EventArgs) Handles btnCmd6.Click
        CommandExecution(6)
    End Sub

    Private Sub btnCmd7_Click(sender As Object, e As EventArgs) Handles btnCmd7.Click
        CommandExecution(7)
    End Sub

    Private Sub btnCmd9_Click(sender As Object, e As EventArgs) Handles btnCmd9.Click
        CommandExecution(9)
    End Sub

    ''' <summary>
    ''' Refreshes one key: visibility from its toggle flag first, then the icon from its toggle
    ''' status.
    ''' </summary>
    Public Sub LoadCommandEX32(pCommandNo As Integer)
        ' Dispblay Command Icon EX32
        DisplayCommandEX32(pCommandNo, gToggle(pCommandNo))
        DisplayCommandStatusEX32(pCommandNo, gToggleStatus(pCommandNo))
    End Sub

    ''' <summary>
    ''' Maps a key number 0 to 9 to its icon, label and button. The icon is visible only for a
    ''' toggle key (gToggle = 1) whose name display flag is set, and the label and button follow the
    ''' display flag alone. The display flag is read before the key number is checked.
    ''' </summary>
    Public Sub DisplayCommandEX32(pCommandNo As Integer, pStatus As Integer)
        ' Display Command Icon EX32
        ' Plan B status on/off
        ' Plan A status on/off
        Dim picContloll As PictureBox = Nothing
        Dim iPlan As Integer
        Dim bDisplayFlag As Boolean
        Dim lblControl As Label = Nothing
        Dim btnControll As Button = Nothing
        picContloll = Nothing
        Try

            bDisplayFlag = CommandTable.GetNameDisplayFlag(pCommandNo)

            Select Case pCommandNo
                Case 0
                    picContloll = PicCmd0
                    lblControl = lblCmd0
                    btnControll = btnCmd0
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 1
                    picContloll = picCmd1
                    lblControl = lblCmd1
                    btnControll = btnCmd1
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 2
                    picContloll = picCmd2
                    lblControl = lblCmd2
                    btnControll = btnCmd2
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 3
                    picContloll = picCmd3
                    lblControl = lblCmd3
                    btnControll = btnCmd3
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 4
                    picContloll = picCmd4
                    lblControl = lblCmd4
                    btnControll = btnCmd4
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 5
                    picContloll = picCmd5
                    lblControl = lblCmd5
                    btnControll = btnCmd5
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 6
                    picContloll = picCmd6
                    lblControl = lblCmd6
                    btnControll = btnCmd6
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 7
                    picContloll = picCmd7
                    lblControl = lblCmd7
                    btnControll = btnCmd7
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 8
                    picContloll = picCmd8
                    lblControl = lblCmd8
                    btnControll = btnCmd8
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag
                Case 9
                    picContloll = picCmd9
                    lblControl = lblCmd9
                    btnControll = btnCmd9
                    iPlan = gToggle(pCommandNo)
                    bDisplayFlag = bDisplayFlag

            End Select
            ' Any number outside 0 to 9 matches no case and leaves without changing any control.
            If picContloll Is Nothing Then Exit Sub

            If iPlan = 1 And bDisplayFlag = True Then
                picContloll.Visible = True
            Else
                picContloll.Visible = False
            End If

            ' Display Commnad Name
            If bDisplayFlag = True And lblControl IsNot Nothing And btnControll IsNot Nothing Then
                lblControl.Visible = True
                btnControll.Visible = True
            Else
                lblControl.Visible = False
                btnControll.Visible = False
            End If

            picContloll.Refresh()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Status 1 shows stImageB and any other value shows stImageA. The follow-up LoadNameCommand
    ''' rewrites all ten captions so the plane names match the new status.
    ''' </summary>
    Public Sub DisplayCommandStatusEX32(pCommandNo As Integer, pStatus As Integer)
        ' Display Command Icon EX32
        ' Plan A status on/off
        Dim picContloll As PictureBox = Nothing
        Dim iPlan As Integer

        Select Case pCommandNo
            Case 0
                picContloll = PicCmd0
            Case 1
                picContloll = picCmd1
            Case 2
                picContloll = picCmd2
            Case 3
                picContloll = picCmd3
            Case 4
                picContloll = picCmd4
            Case 5
                picContloll = picCmd5
            Case 6
                picContloll = picCmd6
            Case 7
                picContloll = picCmd7
            Case 8
                picContloll = picCmd8
            Case 9
                picContloll = picCmd9

        End Select

        ' Reads gToggle before the Nothing check, so pCommandNo must be a valid index into that
        ' array even when it names no key.
        iPlan = gToggle(pCommandNo)

        If picContloll IsNot Nothing Then
            If pStatus = 1 Then
                picContloll.Image = CType(Nothing, Image)
                picContloll.Image = stImageB
            Else
                picContloll.Image = CType(Nothing, Image)
                picContloll.Image = stImageA
            End If
            picContloll.Refresh()
            LoadNameCommand()
        End If

    End Sub


End Class
End Namespace
