' Builds the 32-channel video input screen from settings read back from the device. On load, a
' fixed series of query commands goes out first. Then two tab pages are built, each holding one
' settings panel, along with a data grid that shares the channel list's place on the form.
' Changing the selected channel reloads both panels and their availability labels. One button
' switches between the tab editor and the grid, and another steps the grid through three display
' modes. gTaskFlag(TASK_VIDEO_INPUT) is set on load and cleared on dispose.
Namespace TordaFen
Public Class frmVideoInputEX32
    ''' <summary>
    ''' True while the grid view is showing and False while the tab editor is showing. It starts
    ''' False, but the single ChangeMode call in SetControl flips it, so the form opens in grid
    ''' view.
    ''' </summary>
    Private ModeInputData As Boolean = False

    Const DATA_LIST_MODE = 0
    Const DATA_EDIT_MODE = 1
    ''' <summary>
    ''' Created in SetDataGridInput. ChangeMode and ChangeDisplay both use it, so it must exist
    ''' before they run.
    ''' </summary>
    Private DataGridInput As PanelDataGridInput

    ''' <summary>
    ''' Holds the display mode last pushed to the grid. ChangeDisplay cycles it 1, 2, 0, and its
    ''' first call at load moves it from 0 to 1.
    ''' </summary>
    Private _DisplayMode As Integer = 0

#Region "Form Event"
    ''' <summary>
    ''' The device queries run before any control is built and outside SetControl's Try, so an
    ''' exception from them is not shown by that MsgBox.
    ''' </summary>
    Private Sub frmVideoInputEX32_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' 입력단 설정 기능 상태를 전달한다.
        Call GetVideoInputCommand()

        Call SetControl()

        ' Set only after setup; the Disposed handler clears it.
        gTaskFlag(TASK_VIDEO_INPUT) = True

    End Sub

    Private Sub SetControl()
        Try
            ' The grid is created before ChangeMode and ChangeDisplay because both touch it.
            ' ChannelChanged is called directly because the linked handler fires only on later
            ' selection changes.
            Call SetListBoxChannel()
            Call SetTabInput()
            Call LinkControl()
            Call SetDataGridInput()

            Call ChangeMode()
            Call ChannelChanged()
            Call ChangeDisplay()

            '----------------------------------------------------------------------
            Call NumericUpDown_MouseWheelCancel()
            ' Both wheel hooks run after the panels and grid are added to the form. Controls added
            ' after this point get no hook.
            Call ComboBox_MouseWheelCancel()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetListBoxChannel()
        '입력 채널을 설정한다.
        ListChannel.TotalChannel = 32
    End Sub

    Private Sub SetTabInput()
        Call SetPageInputSetting()
        Call SetPageInputTiming()
    End Sub

    Private Sub LoadTabInput()
        Call LoadPanelInputSetting()
        Call LoadPanelInputTiming()
    End Sub

    Private Sub SetPageInputSetting()
        Call InitializePanelInputSetting()
        Call LoadPanelInputSetting()
    End Sub

    ''' <summary>
    ''' Adds exactly one panel to the page. LoadPanelInputSetting updates every PanelInputSetting
    ''' already on the page, so channel changes reuse this panel instead of adding more.
    ''' </summary>
    Private Sub InitializePanelInputSetting()
        Dim inputsetting = New PanelInputSetting
        inputsetting.Channel = New Channel(ListChannel.SelectedChannel)
        PageInputSetting.Controls.Add(inputsetting)
    End Sub

    Private Sub LoadPanelInputSetting()
        For Each panel In PageInputSetting.Controls
            If TypeOf (panel) Is PanelInputSetting Then
                DirectCast(panel, PanelInputSetting).Channel = New Channel(ListChannel.SelectedChannel)
            End If
        Next

        LabelInputSetting.Text = GetInputLabelText(ListChannel.SelectedChannel)

        ' Four channels share one slot of gStatus.InWearing: channels 1–4 map to 0, channel 5 maps
        ' to (5-1)\4 = 1, and channel 32 maps to 7.
        Dim index = (ListChannel.SelectedChannel - 1) \ 4
        ' The panel is still loaded. Only the label is turned red and marked unavailable, when the
        ' slot's board value orders below InputBoard.Degital.
        If gStatus.InWearing(index) < InputBoard.Degital Then
            LabelInputSetting.ForeColor = Color.Red
            LabelInputSetting.Text += vbCrLf + My.Resources.STR_NOT_AVAILABLE_NOW
        Else
            LabelInputSetting.ForeColor = SystemColors.ControlText
        End If
    End Sub

    Private Sub SetPageInputTiming()
        Call InitializePanelInputTiming()
        Call LoadPanelInputTiming()
    End Sub

    Private Sub InitializePanelInputTiming()
        Dim inputtiming = New PanelInputTiming
        inputtiming.Channel = New Channel(ListChannel.SelectedChannel)
        PageInputTiming.Controls.Add(inputtiming)
    End Sub

    Private Sub LoadPanelInputTiming()
        For Each panel In PageInputTiming.Controls
            If TypeOf (panel) Is PanelInputTiming Then
                DirectCast(panel, PanelInputTiming).Channel = New Channel(ListChannel.SelectedChannel)
            End If
        Next

        LabelInputTiming.Text = GetInputLabelText(ListChannel.SelectedChannel)

        Dim index = (ListChannel.SelectedChannel - 1) \ 4
        ' Unlike the setting page, timing is available only when the slot holds exactly
        ' InputBoard.Analog.
        If gStatus.InWearing(index) <> InputBoard.Analog Then
            LabelInputTiming.ForeColor = Color.Red
            LabelInputTiming.Text += vbCrLf + My.Resources.STR_NOT_AVAILABLE_NOW
        Else
            LabelInputTiming.ForeColor = SystemColors.ControlText
        End If
    End Sub

    Private Sub LinkControl()
        ' The parameterless ChannelChanged is accepted as an EventHandler, so each notification
        ' reloads both tabs for the newly selected channel.
        AddHandler ListChannel.NotificationEvent, New EventHandler(AddressOf ChannelChanged)
    End Sub

    Private Sub SetDataGridInput()
        DataGridInput = New PanelDataGridInput()

        ' The grid takes the channel list's position, and ChangeMode keeps only one of the two
        ' visible at a time.
        DataGridInput.Location = ListChannel.Location
        DataGridInput.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

        ' The width limit runs from the grid's left edge to the mode button's right edge.
        DataGridInput.MaxWidth = Me.btnChangeMode.Right - DataGridInput.Left
        Me.Controls.Add(DataGridInput)
    End Sub

    Private Sub NumericUpDown_MouseWheelCancel()
        Dim innercontrols = Me.GetInnerControllAll()
        For Each Ctrl In innercontrols
            If TypeOf Ctrl Is NumericUpDown Then
                AddHandler DirectCast(Ctrl, NumericUpDown).MouseWheel, AddressOf Mouse_Cancel
            End If
        Next
    End Sub

    Private Sub ComboBox_MouseWheelCancel()
        Dim innercontrols = Me.GetInnerControllAll()
        For Each Ctrl In innercontrols
            If TypeOf Ctrl Is ComboBox Then
                AddHandler DirectCast(Ctrl, ComboBox).MouseWheel, AddressOf Mouse_Cancel
            End If
        Next
    End Sub

    Private Sub Mouse_Cancel(sender As Object, e As EventArgs)
        ' Marking the wheel event handled stops the NumericUpDown or ComboBox from changing its
        ' value on scroll. Other event argument types are left alone.
        If TypeOf e Is HandledMouseEventArgs Then DirectCast(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Queries go out in a fixed order with identical send arguments, and replies are tested only
    ''' for being empty. The first empty reply abandons the rest of the sequence.
    ''' </summary>
    Private Sub GetVideoInputCommand()
        Dim Buffer As String
        Dim tCmd = ""
        Dim index As Integer

        If ExistOutputBoard(OutputBoard.Degital) Then
            Buffer = mSendMessage("@GTD", True, 3, True, True)
            If Buffer = "" Then
                Exit Sub
            End If
        End If

        Buffer = mSendMessage("@GBR", True, 3, True, True)
        If Buffer = "" Then
            Exit Sub
        End If

        ' Per-channel queries go only to channels whose slot holds a digital or analog board,
        ' numbered from 1. For example, i = 5 reads slot 5\4 = 1 and sends "@GCO,6".
        For i As Integer = 0 To stInputMax - 1
            index = i \ 4
            Select Case gStatus.InWearing(index)
                Case InputBoard.Degital, InputBoard.Analog
                    If mSendMessage("@GCO," & CStr(i + 1), True, 3, True, True) = "" Then
                        Exit Sub
                    End If
            End Select
        Next i

        '//INPUT HTPG is equal to the input joint,it does not need to take it out separately
        Buffer = mSendMessage("@GHU", True, 3, True, True)
        If Buffer = "" Then
            Exit Sub
        End If

        Buffer = mSendMessage("@GST", True, 3, True, True)
        If Buffer = "" Then
            Exit Sub
        End If

        Buffer = mSendMessage("@GSU", True, 3, True, True)
        If Buffer = "" Then
            Exit Sub
        End If

        If ExistInputBoard(InputBoard.Degital) Then
            Buffer = mSendMessage("@GDT", True, 3, True, True)
            If Buffer = "" Then
                Exit Sub
            End If

            Buffer = mSendMessage("@GHE", True, 3, True, True)
            If Buffer = "" Then
                Exit Sub
            End If

            Buffer = mSendMessage("@GIQ", True, 3, True, True)
            If Buffer = "" Then
                Exit Sub
            End If
        End If

        If ExistInputBoard(InputBoard.Analog) Then
            If stMachineType <> IXMETOR_804FD Then
                Buffer = mSendMessage("@GAI", True, 3, True, True)
                If Buffer = "" Then
                    Exit Sub
                End If
            End If
        End If

        Buffer = mSendMessage("@GID", True, 3, True, True)
        If Buffer = "" Then
            Exit Sub
        End If

        For i As Integer = 0 To stInputMax - 1
            index = i \ 4
            Select Case gStatus.InWearing(index)
                Case InputBoard.Degital, InputBoard.Analog
                    If mSendMessage("@GFX," & CStr(i + 1), True, 3, True, True) = "" Then
                        Exit Sub
                    End If
            End Select
        Next i

        If mSendMessage("@GHT", True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GHS", True, 3, True, True) = "" Then Exit Sub

        If mSendMessage("@GHD", True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GVS", True, 3, True, True) = "" Then Exit Sub
        If mSendMessage("@GVD", True, 3, True, True) = "" Then Exit Sub

        If ExistInputBoard(InputBoard.Analog) Then

            If mSendMessage("@GIS", True, 3, True, True) = "" Then Exit Sub
            If mSendMessage("@GSM", True, 3, True, True) = "" Then Exit Sub
        End If

        '//To get the set pulse value(HSST_SC)
        If ExistSignalType() Then
            ' Sent only when ExistSignalType finds "R" or "Y" in gGSS.
            tCmd = mSendMessage("@GTK", True, 3, True, True)
            If tCmd = "" Then Exit Sub
        End If

        Exit Sub
    End Sub

    Private Sub ChannelChanged()
        Try
            Call LoadTabInput()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region

#Region "Change Mode And Display"
    Private Sub btnChangeMode_Click(sender As Object, e As EventArgs) Handles btnChangeMode.Click
        Call ChangeMode()
    End Sub

    ''' <summary>
    ''' Leaving the editor hides the tabs and channel list, shows the grid and display controls, and
    ''' sets the height to 718. Going back reverses this and sets the height to 527; the width stays
    ''' 985 in both.
    ''' </summary>
    Private Sub ChangeMode()
        Try
            Select Case ModeInputData
                Case False ' Data List Mode
                    ModeInputData = True

                    btnChangeMode.Text = My.Resources.STR_MODE_DATA_LIST

                    TabInput.Visible = False
                    DataGridInput.Visible = True

                    btnChangeDisplay.Visible = True
                    LabelDisplay.Visible = True

                    ListChannel.Visible = False

                    Call Resize_DataListMode()

                Case True ' Data Edit Mode
                    ModeInputData = False

                    btnChangeMode.Text = My.Resources.STR_MODE_DATA_EDIT

                    TabInput.Visible = True
                    DataGridInput.Visible = False

                    btnChangeDisplay.Visible = False
                    LabelDisplay.Visible = False

                    ListChannel.Visible = True

                    Call Resize_DataEditMode()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Resize_DataListMode()
        Me.Size = New Point(985, 718)
    End Sub

    Private Sub Resize_DataEditMode()
        Me.Size = New Point(985, 527)

    End Sub

    Private Sub btnChangeDisplay_Click(sender As Object, e As EventArgs) Handles btnChangeDisplay.Click
        Call ChangeDisplay()
    End Sub

    ''' <summary>
    ''' The caption comes from the value before the step, and the grid receives the value after it.
    ''' From 0 the caption becomes STR_INPUT_SETTING and the grid gets 1; from 2 the caption becomes
    ''' STR_IMAGE_EFFECT_IN and the grid gets 0.
    ''' </summary>
    Private Sub ChangeDisplay()
        Select Case _DisplayMode
            Case 0
                btnChangeDisplay.Text = My.Resources.STR_INPUT_SETTING
                _DisplayMode += 1
            Case 1
                btnChangeDisplay.Text = My.Resources.STR_INPUT_TIMMING
                _DisplayMode += 1
            Case 2
                btnChangeDisplay.Text = My.Resources.STR_IMAGE_EFFECT_IN
                _DisplayMode = 0
        End Select

        DataGridInput.DisplayMode = CType(_DisplayMode, DisplayModeInput)

    End Sub

#End Region


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Closing ends ShowDialog; the menu then disposes the form, which clears gTaskFlag(TASK_VIDEO_INPUT).
        Call Me.Close()

    End Sub

#Region "기타 용"

    Private Sub frmVideoInputEX32_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_VIDEO_INPUT) = False
    End Sub

    ''' <summary>
    ''' Scans rows 0 through 31 of gGSS column 0 and returns True at the first "R" or "Y", or False
    ''' when none match.
    ''' </summary>
    Private Function ExistSignalType()
        ExistSignalType = False
        For cnt = 0 To 31
            Select Case gGSS(cnt, 0)
                Case "R", "Y"
                    ExistSignalType = True
                    Exit For
            End Select
        Next cnt
    End Function


#End Region


End Class
End Namespace
