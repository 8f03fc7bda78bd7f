' Edits the video output settings of a 32-channel device, either one channel at a time through a
' channel list and tab pages or across all channels in a data grid. On load it may first query the
' device with a chain of commands, then SetControl builds and wires the controls in a fixed order
' and shows the starting mode and grid view. A channel change pushes a fresh Channel into the
' panel on each tab page and relabels the pages. A grid notification reloads those panels.
' gTaskFlag(TASK_VIDEO_OUTPUT) is set on load and cleared on dispose.
Imports TordaFen.DisplayMode
Imports TordaFen.Module1
Imports TordaFen.ModuleName

Namespace TordaFen
Public Class frmVideoOutputEX32
    ''' <summary>
    ''' ModeOutputData takes one of these two values, and ChangeMode toggles between them.
    ''' </summary>
    Private Const DATA_LIST_MODE As Integer = 0
    Private Const DATA_EDIT_MODE As Integer = 1
    ''' <summary>
    ''' Starts at DATA_LIST_MODE, but SetControl calls ChangeMode once, so the form opens with
    ''' DATA_EDIT_MODE stored and the data grid shown.
    ''' </summary>
    Private ModeOutputData As Integer = DATA_LIST_MODE
    '
    Private DataGridOutput As PanelDataGridOutput
    ''' <summary>
    ''' Holds 0, 1 or 2 and is cycled by ChangeDisplay. It is cast to DisplayModeOutput for the
    ''' grid.
    ''' </summary>
    Private _DisplayMode As Integer = 0

    Private Sub frmVideoOutputEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The device query runs before SetControl, so the panels read their channel data only
        ' after the query chain has finished or stopped.
        If (gGIVFlag = True) Then
            GetOutputCommand()
        End If
        ' The steps in SetControl depend on order. SetDataGridOutput must run before LinkControl
        ' and ChangeMode, because both use DataGridOutput and it is Nothing until then.
        SetControl()
        gTaskFlag(TASK_VIDEO_OUTPUT) = True
    End Sub

    '画面設定関連---------------------------------------------------------------
    Private Sub SetControl()
        SetListBoxChannel()
        SetDataGridOutput()
        LinkControl()
        ChangeMode()
        ' Called directly once, because the channel list's event only covers later selection
        ' changes.
        ChannelChanged()
        ' The first call moves _DisplayMode from 0 to 1 and sets the grid to that view.
        ChangeDisplay()
        ' The wheel blockers go on last, so they see controls added earlier, including the grid
        ' panel.
        NumericUpDown_MouseWheelCancel()
        ComboBox_MouseWheelCancel()
    End Sub

    Private Sub SetListBoxChannel()
        ListChannel.TotalChannel = 32
    End Sub

    Private Sub LinkControl()
        ' The lambdas discard the event arguments. The handlers are added once, and calling
        ' LinkControl again would make each event fire its handler twice.
        AddHandler ListChannel.NotificationEvent, Sub(a0, a1) ChannelChanged()
        AddHandler DataGridOutput.NotificationEvent, Sub(a0, a1) ReLoad()
        ' Forwards the output timing panel's resolution refresh to the input timing panel, so the
        ' two stay in step.
        AddHandler PanelOutputTiming1.RefreshResolutionEvent, AddressOf PanelOutputTimingInput.RefreshedOutput
    End Sub

    Private Sub btnChangeMode_Click(sender As Object, e As EventArgs) Handles btnChangeMode.Click
        ChangeMode()
    End Sub


    Private Sub SetDataGridOutput()
        DataGridOutput = New PanelDataGridOutput()
        ' The grid sits at the channel list's position and ChangeMode shows only one of the two at
        ' a time, so they share that space.
        DataGridOutput.Location = ListChannel.Location
        Controls.Add(DataGridOutput)
    End Sub

    Private Sub NumericUpDown_MouseWheelCancel()
        ' The same full control walk is done twice, once for NumericUpDown and once for ComboBox,
        ' with the same handler attached to each.
        Dim controllAllList As List(Of System.Windows.Forms.Control) = Me.GetInnerControllAll()
        For Each control As System.Windows.Forms.Control In controllAllList
            If (TypeOf (control) Is NumericUpDown) Then
                Dim c1 = DirectCast(control, NumericUpDown)
                AddHandler c1.MouseWheel, AddressOf Mouse_Cancel
            End If
        Next
    End Sub

    Private Sub ComboBox_MouseWheelCancel()
        Dim controllAllList As List(Of System.Windows.Forms.Control) = Me.GetInnerControllAll()
        For Each control As System.Windows.Forms.Control In controllAllList
            If (TypeOf (control) Is ComboBox) Then
                Dim c1 = DirectCast(control, ComboBox)
                AddHandler c1.MouseWheel, AddressOf Mouse_Cancel
            End If
        Next
    End Sub
    Private Sub Mouse_Cancel(sender As Object, e As EventArgs)
        ' Marking the wheel event handled stops a scroll over the form from changing a value. A
        ' plain MouseEventArgs, as Mono hands it, is left alone.
        If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
    End Sub
    Private Sub ChannelChanged()
        LoadTabOutput()
    End Sub
    Private Sub ReLoad()
        ' Only controls of the panel type on each page are reloaded, and any other controls on the
        ' page are skipped. The channel stays as it is, unlike LoadTabOutput, which assigns a new
        ' Channel.
        For Each ctrl In PageOutputTiming.Controls
            If (TypeOf (ctrl) Is PanelOutputTiming) Then
                CType(ctrl, PanelOutputTiming).ReLoad()
            End If
        Next
        For Each ctrl In PageOutputImageEffect.Controls
            If (TypeOf (ctrl) Is PanelOutputImageEffect) Then
                CType(ctrl, PanelOutputImageEffect).Reload()
            End If
        Next
        For Each ctrl In PageOutputSetting.Controls
            If (TypeOf (ctrl) Is PanelOutputSetting) Then
                CType(ctrl, PanelOutputSetting).ReLoad()
            End If
        Next
    End Sub
    Private Sub LoadTabOutput()
        ' All three pages are refreshed on every channel change, whichever tab is visible.
        LoadPageOutputTiming()
        LoadPageOutputImageEffect()
        LoadPageOutputSetting()
    End Sub
    Private Sub LoadPageOutputTiming()
        For Each ctrl In PageOutputTiming.Controls
            If (TypeOf (ctrl) Is PanelOutputTiming) Then
                ' Each panel gets its own new Channel built from the selected channel number.
                CType(ctrl, PanelOutputTiming).Channel = New Channel(ListChannel.SelectedChannel)
            End If
        Next
        ' The label joins the upper and lower name parts with no separator.
        LabelOutputTiming.Text = VideoOutputTable.GetNameUp(ListChannel.SelectedChannel) & VideoOutputTable.GetNameDown(ListChannel.SelectedChannel)
        ' Each board slot serves four channels because SelectedChannel is 1-based. For example,
        ' channel 5 gives (5-1)\4 = 1, the second slot, and channels 1 to 4 give slot 0. If that
        ' slot is not the digital board, a notice is appended and the label turns red.
        If gStatus.OutWearing((ListChannel.SelectedChannel - 1) \ 4) <> OutputBoard.Degital Then
            LabelOutputTiming.Text += vbCrLf & My.Resources.STR_NOT_AVAILABLE_NOW
            LabelOutputTiming.ForeColor = Color.Red
        Else
            LabelOutputTiming.ForeColor = Color.Black
        End If

    End Sub
    Private Sub LoadPageOutputImageEffect()
        For Each ctrl In PageOutputImageEffect.Controls
            If (TypeOf (ctrl) Is PanelOutputImageEffect) Then
                CType(ctrl, PanelOutputImageEffect).Channel = New Channel(ListChannel.SelectedChannel)

            End If
        Next
        LabelOutputImageEffect.Text = VideoOutputTable.GetNameUp(ListChannel.SelectedChannel) & VideoOutputTable.GetNameDown(ListChannel.SelectedChannel)

        ' Applies the same slot check as the timing page. Channel 32 maps to slot 7.
        If gStatus.OutWearing((ListChannel.SelectedChannel - 1) \ 4) <> OutputBoard.Degital Then
            LabelOutputImageEffect.Text += vbCrLf & My.Resources.STR_NOT_AVAILABLE_NOW
            LabelOutputImageEffect.ForeColor = Color.Red
        Else
            LabelOutputImageEffect.ForeColor = Color.Black
        End If

    End Sub
    Private Sub LoadPageOutputSetting()
        For Each ctrl In PageOutputSetting.Controls
            If (TypeOf (ctrl) Is PanelOutputSetting) Then
                CType(ctrl, PanelOutputSetting).Channel = New Channel(ListChannel.SelectedChannel)
            End If
        Next
        LabelOutputSetting.Text = VideoOutputTable.GetNameUp(ListChannel.SelectedChannel) & VideoOutputTable.GetNameDown(ListChannel.SelectedChannel)
        If gStatus.OutWearing((ListChannel.SelectedChannel - 1) \ 4) <> OutputBoard.Degital Then
            LabelOutputSetting.Text += vbCrLf & My.Resources.STR_NOT_AVAILABLE_NOW
            LabelOutputSetting.ForeColor = Color.Red
        Else
            LabelOutputSetting.ForeColor = Color.Black
        End If

    End Sub
    ''' <summary>
    ''' 起動時のコマンド取得制御
    ''' </summary>
    Private Sub GetOutputCommand()
        'デジタルボードがあった場合、デジタルボード専用コマンドを取得しなければな
        Dim i As Integer

        ' Only runs when a digital output board exists. Each query must return a non-empty reply
        ' before the next one is sent, so the first empty reply stops the whole chain and leaves
        ' every later query unsent.
        If (ExistOutputBoard(OutputBoard.Degital)) Then
            If mSendMessage("@GOT", True, 3, True, True) <> "" Then
                If mSendMessage("@GTD", True, 3, True, True) <> "" Then
                    If mSendMessage("@GUM", True, 3, True, True) <> "" Then
                        If mSendMessage("@GOP", True, 3, True, True) <> "" Then
                            If mSendMessage("@GOS", True, 3, True, True) <> "" Then
                                ' Per-channel queries go only to channels on digital slots and
                                ' send the 1-based number i+1. For example, i = 4 sends channel 5
                                ' and checks slot 1. An empty reply exits at once, skipping the
                                ' rest of the chain.
                                For i = 0 To stOutputMax - 1
                                    If gStatus.OutWearing(i \ 4) = OutputBoard.Degital Then
                                        If mSendMessage("@GOM," & (i + 1), True, 3, True, True) = "" Then Exit Sub
                                        If mSendMessage("@GBC," & (i + 1), True, 3, True, True) = "" Then Exit Sub
                                    End If
                                Next i

                                If mSendMessage("@GTP", True, 3, True, True) <> "" Then
                                    If mSendMessage("@GBR", True, 3, True, True) <> "" Then
                                        If mSendMessage("@GOB", True, 3, True, True) <> "" Then
                                            ' This second per-channel pass sends one query per
                                            ' digital channel, with the same exit on an empty
                                            ' reply.
                                            For i = 0 To stOutputMax - 1
                                                If gStatus.OutWearing(i \ 4) = OutputBoard.Degital Then
                                                    If mSendMessage("@GOC," & (i + 1), True, 3, True, True) = "" Then Exit Sub
                                                End If
                                            Next i
                                            If mSendMessage("@GEQ", True, 3, True, True) <> "" Then
                                                If mSendMessage("@GDM", True, 3, True, True) <> "" Then
                                                    If mSendMessage("@GUY", True, 3, True, True) <> "" Then
                                                        If mSendMessage("@GFF", True, 3, True, True) <> "" Then
                                                            If mSendMessage("@GBO", True, 3, True, True) <> "" Then
                                                                If mSendMessage("@GFT", True, 3, True, True) <> "" Then
                                                                    If mSendMessage("@GEN", True, 3, True, True) <> "" Then
                                                                        If mSendMessage("@GHR", True, 3, True, True) <> "" Then
                                                                            If mSendMessage("@GFF", True, 3, True, True) <> "" Then
                                                                                Exit Sub
                                                                            End If 'End If GFF
                                                                        End If 'End If GHR
                                                                    End If 'End If GEN
                                                                End If 'End If GFT
                                                            End If 'End If GBO
                                                        End If 'End If GFF
                                                    End If 'End If GUY
                                                End If 'End If GDM
                                            End If 'End If GEQ
                                        End If 'End If GOB
                                    End If 'End If GBR
                                End If 'End If GTP
                            End If 'End If GOS
                        End If 'End If GOP
                    End If 'End If GUM
                End If 'End If GTD
            End If 'End If GOT
        End If 'End If ExistOutputBoard

    End Sub

    '表示関連---------------------------------------------------------------
    Private Sub ChangeMode()
        ' Each call flips the mode. In DATA_EDIT_MODE the grid and display button are visible,
        ' while in DATA_LIST_MODE the channel list, tabs and input timing group are visible.
        Select Case ModeOutputData
            Case DATA_LIST_MODE
                ModeOutputData = DATA_EDIT_MODE
                btnChangeMode.Text = My.Resources.STR_MODE_DATA_LIST
                ListChannel.Visible = False
                TabOutput.Visible = False
                grpOutputTimingInput.Visible = False
                DataGridOutput.Visible = True
                btnChangeDisplay.Visible = True
                LabelDisplay.Visible = True
                Resize_DataListMode()

            Case DATA_EDIT_MODE
                ModeOutputData = DATA_LIST_MODE
                btnChangeMode.Text = My.Resources.STR_MODE_DATA_EDIT
                ListChannel.Visible = True
                TabOutput.Visible = True
                grpOutputTimingInput.Visible = True
                DataGridOutput.Visible = False
                btnChangeDisplay.Visible = False
                LabelDisplay.Visible = False
                Resize_DataEditMode()

        End Select
    End Sub
    Private Sub Resize_DataListMode()
        ' Both mode resizes set the same 1024 x 725 size, so switching modes never changes the
        ' window size.
        Me.Size = New Point(1024, 725)
    End Sub
    Private Sub Resize_DataEditMode()
        Me.Size = New Point(1024, 725)
    End Sub
    Private Sub btnChangeDisplay_Click(sender As Object, e As EventArgs) Handles btnChangeDisplay.Click
        ChangeDisplay()
    End Sub
    Private Sub ChangeDisplay()

        ' Cycles 0→1→2→0. The button text is chosen from the value before the step. For example,
        ' from 2 the text becomes STR_OUTPUT_TIMMING and the grid gets view 0.
        Select Case _DisplayMode
            Case 0
                btnChangeDisplay.Text = My.Resources.STR_IMAGE_EFFECT_IN
                _DisplayMode += 1
            Case 1
                btnChangeDisplay.Text = My.Resources.STR_OUTPUT_SETTING
                _DisplayMode += 1
            Case 2
                btnChangeDisplay.Text = My.Resources.STR_OUTPUT_TIMMING
                _DisplayMode = 0
        End Select

        ' The view takes effect only through this cast, so the enum values of DisplayModeOutput
        ' must match 0, 1 and 2.
        DataGridOutput.DisplayMode = CType(_DisplayMode, DisplayModeOutput)
    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Closing ends ShowDialog; the menu then disposes the form, which clears gTaskFlag(TASK_VIDEO_OUTPUT).
        Me.Close()
    End Sub

    Private Sub numIN_ValueChanged(sender As Object, e As EventArgs) Handles numIN.ValueChanged
        ' The label is updated before the input timing panel gets its new Channel.
        SetLabelIn(Convert.ToInt32(Me.numIN.Value))
        PanelOutputTimingInput.Channel = New Channel(Convert.ToInt32(Me.numIN.Value))
    End Sub
    'インチャンネルラベルセット
    Private Sub SetLabelIn(pValue As Integer)
        Dim strInpLabel As String = ""

        ' The colour check reads numIN.Value rather than pValue. These match when the method is
        ' called from numIN_ValueChanged.
        If mChkInCh(Convert.ToInt32(numIN.Value)) = False Then
            lblIN.ForeColor = Color.Red
        Else
            lblIN.ForeColor = Color.Black
        End If

        Try
            ' A value of 0 shows the off text, and a negative value leaves lblIN.Text unchanged.
            If pValue > 0 Then

                strInpLabel = GetInputLabelText(pValue)

                ' Len is used as a condition, so any non-zero length counts as true and an empty
                ' label falls back to the input prefix plus the number, such as "IN3".
                If Len(strInpLabel) Then
                    'インチャンネルラベルOK
                    lblIN.Text = strInpLabel
                Else
                    lblIN.Text = My.Resources.STR_IN & CStr(pValue)
                End If

            ElseIf pValue = 0 Then
                lblIN.Text = My.Resources.STR_OFF_LM
            End If

        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
            Exit Sub
        End Try

    End Sub

    Private Sub frmVideoOutputEX32_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Clearing the flag on Disposed rather than on closing keeps it set for the form's whole
        ' lifetime, including the time between close and dispose.
        gTaskFlag(TASK_VIDEO_OUTPUT) = False
    End Sub
End Class
End Namespace
