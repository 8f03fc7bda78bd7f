' Shows and edits the video-function settings of a connected unit: a mode selector, window
' priorities in two groups of four, and eight per-window panels. On load it labels the priority
' groups, sends the unit a priority query, refreshes every panel from shared globals
' (gVideoFunction.ModeSelect, stWindowMax, stOutputMax, stMachineType), and only then subscribes
' to mode changes. Mode 1 bases the layout on the window count, and any other mode bases it on the
' output count. Button1 checks the priorities for duplicates and sends them as one comma-joined
' command, accepting the reply only if it echoes that command.
Namespace TordaFen
Public Class frmVideoFunction
    Private LoadWindowInvisibleAndFlipHEvent As EventHandler = AddressOf initWindowInvisibleAndFlipH

#Region "Initialization"
    ''' <summary>
    ''' The order matters: the groups get their labels and ranges before LoadDisplayData refreshes
    ''' them, and the handlers are added last, so no ModeSelectChanged raised during the first
    ''' refresh reaches them. The reply to the priority query is discarded here.
    ''' </summary>
    Private Sub frmVideoFunction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Initialize()
        RequestWindowPriorityToUnit()
        LoadDisplayData()
        AddHandlerControls()
        ' The flag stays True for as long as this form instance exists and is reset to False in
        ' frmVideoFunction_Disposed.
        gTaskFlag(TASK_VIDEO_FUNCTION) = True
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub Initialize()
        PanelWindowPriorityGroup1.Text = My.Resources.STR_WINDOW & "1-4"
        ' The arguments match the label: group 1 starts at window 1 and holds four windows, and
        ' group 2 starts at window 5.
        PanelWindowPriorityGroup1.Initalize(1, 4)
        PanelWindowPriorityGroup2.Text = My.Resources.STR_WINDOW & "5-8"
        PanelWindowPriorityGroup2.Initalize(5, 4)
    End Sub

    Private Sub LoadDisplayData()
        LoadModeSelect()
        LoadWindowPrioritys()
        ChangeEnableWindowPrioritysControl()
        initWindowInvisibleAndFlipH()
    End Sub

    Private Sub ChangeEnableWindowPrioritysControl()
        ' Priorities can only be edited in mode 1, and every other mode value disables the whole
        ' group.
        If gVideoFunction.ModeSelect = 1 Then
            grpWindowPriority.Enabled = True
        Else
            grpWindowPriority.Enabled = False
        End If
    End Sub

    Private Sub ChangeEnableWindowInvisibleControl()
        ' Runs on every mode change and refreshes the window panels and their visibility for the
        ' new mode, but does not repeat the titles or the full channel numbering from
        ' initWindowInvisibleAndFlipH.
        LoadWindowInvisibleAndFlipH()
    End Sub

    Private Sub LoadModeSelect()
        PanelModeSelect1.UpdateDisplay()
    End Sub

    Private Sub LoadWindowPrioritys()
        PanelWindowPriorityGroup1.UpdateDisplay()
        PanelWindowPriorityGroup2.UpdateDisplay()
        ChangeVisibleWindowPrioritysControls()
    End Sub

    Private Sub ChangeVisibleWindowPrioritysControls()
        ' A window count other than 4 or 8 leaves both groups as they already are.
        Select Case stWindowMax
            Case 4
                PanelWindowPriorityGroup1.Visible = True
                PanelWindowPriorityGroup2.Visible = False
            Case 8
                PanelWindowPriorityGroup1.Visible = True
                PanelWindowPriorityGroup2.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets up the first layout: panel titles first, then channel numbers, and the unused panels
    ''' are hidden. For example, in a mode other than 1 with stOutputMax = 6, panels 1-6 get
    ''' channels 1-6 and panels 7 and 8 are hidden. Panels that should show are never set Visible
    ''' here, so they keep their designer state.
    ''' </summary>
    Private Sub initWindowInvisibleAndFlipH()
        ' Change Window name
        PanelWindowInVideoFunction1.GroupText = My.Resources.STR_WND & "1"
        PanelWindowInVideoFunction2.GroupText = My.Resources.STR_WND & "2"
        PanelWindowInVideoFunction3.GroupText = My.Resources.STR_WND & "3"
        PanelWindowInVideoFunction4.GroupText = My.Resources.STR_WND & "4"
        PanelWindowInVideoFunction5.GroupText = My.Resources.STR_WND & "5"
        PanelWindowInVideoFunction6.GroupText = My.Resources.STR_WND & "6"
        PanelWindowInVideoFunction7.GroupText = My.Resources.STR_WND & "7"
        PanelWindowInVideoFunction8.GroupText = My.Resources.STR_WND & "8"

        ' In mode 1 with eight windows nothing is hidden. A window count that is not listed skips
        ' the whole block.
        If gVideoFunction.ModeSelect = 1 Then
            Select Case stWindowMax
                Case 4
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)
                    PanelWindowInVideoFunction4.ChangeChannelNumber(4)

                    PanelWindowInVideoFunction5.Visible = False
                    PanelWindowInVideoFunction6.Visible = False
                    PanelWindowInVideoFunction7.Visible = False
                    PanelWindowInVideoFunction8.Visible = False
                Case 8
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)
                    PanelWindowInVideoFunction4.ChangeChannelNumber(4)
                    PanelWindowInVideoFunction5.ChangeChannelNumber(5)
                    PanelWindowInVideoFunction6.ChangeChannelNumber(6)
                    PanelWindowInVideoFunction7.ChangeChannelNumber(7)
                    PanelWindowInVideoFunction8.ChangeChannelNumber(8)
            End Select
        Else
            Select Case stOutputMax
                Case 3
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)

                    PanelWindowInVideoFunction4.Visible = False
                    PanelWindowInVideoFunction5.Visible = False
                    PanelWindowInVideoFunction6.Visible = False
                    PanelWindowInVideoFunction7.Visible = False
                    PanelWindowInVideoFunction8.Visible = False
                Case 4
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)
                    PanelWindowInVideoFunction4.ChangeChannelNumber(4)

                    PanelWindowInVideoFunction5.Visible = False
                    PanelWindowInVideoFunction6.Visible = False
                    PanelWindowInVideoFunction7.Visible = False
                    PanelWindowInVideoFunction8.Visible = False
                Case 6
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)
                    PanelWindowInVideoFunction4.ChangeChannelNumber(4)
                    PanelWindowInVideoFunction5.ChangeChannelNumber(5)
                    PanelWindowInVideoFunction6.ChangeChannelNumber(6)

                    PanelWindowInVideoFunction7.Visible = False
                    PanelWindowInVideoFunction8.Visible = False
                ' Output counts of 5 and 7 are handled like 8: all eight panels are numbered, and
                ' none are hidden.
                Case 8, 5, 7
                    PanelWindowInVideoFunction1.ChangeChannelNumber(1)
                    PanelWindowInVideoFunction2.ChangeChannelNumber(2)
                    PanelWindowInVideoFunction3.ChangeChannelNumber(3)
                    PanelWindowInVideoFunction4.ChangeChannelNumber(4)
                    PanelWindowInVideoFunction5.ChangeChannelNumber(5)
                    PanelWindowInVideoFunction6.ChangeChannelNumber(6)
                    PanelWindowInVideoFunction7.ChangeChannelNumber(7)
                    PanelWindowInVideoFunction8.ChangeChannelNumber(8)
            End Select
        End If
    End Sub
#End Region

#Region "LoadWindowInvisibleAndFlipH"
    ''' <summary>
    ''' Refreshes panel contents before changing visibility, so a panel that becomes visible already
    ''' shows current data.
    ''' </summary>
    Private Sub LoadWindowInvisibleAndFlipH()
        UpdateDisplayPanelWindowInVideoFunctions()
        ChangeVisiblePanelWindowInVideoFunctionsInModeSelect()
    End Sub

    Private Sub ChangeVisiblePanelWindowInVideoFunctionsInModeSelect()
        If gVideoFunction.ModeSelect = 1 Then
            ChangeVisiblePanelWindowInVideoFunctionsByWindow()
        Else
            ChangeVisiblePanelWindowInVideoFunctionsByOutput()
        End If
    End Sub

    Private Sub UpdateDisplayPanelWindowInVideoFunctions()
        PanelWindowInVideoFunction1.UpdateDisplay()
        PanelWindowInVideoFunction2.UpdateDisplay()
        PanelWindowInVideoFunction3.UpdateDisplay()
        PanelWindowInVideoFunction4.UpdateDisplay()
        PanelWindowInVideoFunction5.UpdateDisplay()
        PanelWindowInVideoFunction6.UpdateDisplay()
        PanelWindowInVideoFunction7.UpdateDisplay()
        PanelWindowInVideoFunction8.UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Unlike the setup routine, this sets Visible = True for every panel that should show, so
    ''' switching back to mode 1 restores panels that an output-based layout had hidden.
    ''' </summary>
    Private Sub ChangeVisiblePanelWindowInVideoFunctionsByWindow()
        Select Case stWindowMax
            Case 4
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = True
                PanelWindowInVideoFunction5.Visible = False
                PanelWindowInVideoFunction6.Visible = False
                PanelWindowInVideoFunction7.Visible = False
                PanelWindowInVideoFunction8.Visible = False
                ' Only one machine type renumbers a panel here: with four windows, IXMETOR_6203
                ' renumbers panel 4.
                Select Case stMachineType
                    Case IXMETOR_6203
                        PanelWindowInVideoFunction4.ChangeChannelNumber(4)
                End Select
            Case 8
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = True
                PanelWindowInVideoFunction5.Visible = True
                PanelWindowInVideoFunction6.Visible = True
                PanelWindowInVideoFunction7.Visible = True
                PanelWindowInVideoFunction8.Visible = True
                ' With eight windows, only IXMETOR_6206 renumbers panels 7 and 8 again.
                Select Case stMachineType
                    Case IXMETOR_6206
                        PanelWindowInVideoFunction7.ChangeChannelNumber(7)
                        PanelWindowInVideoFunction8.ChangeChannelNumber(8)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Shows the first N panels for an output count N of 3, 4 or 6, and all eight for 5, 7 or 8.
    ''' Any other value leaves visibility unchanged.
    ''' </summary>
    Private Sub ChangeVisiblePanelWindowInVideoFunctionsByOutput()
        Select Case stOutputMax
            Case 3
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = False
                PanelWindowInVideoFunction5.Visible = False
                PanelWindowInVideoFunction6.Visible = False
                PanelWindowInVideoFunction7.Visible = False
                PanelWindowInVideoFunction8.Visible = False
            Case 4
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = True
                PanelWindowInVideoFunction5.Visible = False
                PanelWindowInVideoFunction6.Visible = False
                PanelWindowInVideoFunction7.Visible = False
                PanelWindowInVideoFunction8.Visible = False
            Case 6
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = True
                PanelWindowInVideoFunction5.Visible = True
                PanelWindowInVideoFunction6.Visible = True
                PanelWindowInVideoFunction7.Visible = False
                PanelWindowInVideoFunction8.Visible = False
            Case 8, 5, 7
                PanelWindowInVideoFunction1.Visible = True
                PanelWindowInVideoFunction2.Visible = True
                PanelWindowInVideoFunction3.Visible = True
                PanelWindowInVideoFunction4.Visible = True
                PanelWindowInVideoFunction5.Visible = True
                PanelWindowInVideoFunction6.Visible = True
                PanelWindowInVideoFunction7.Visible = True
                PanelWindowInVideoFunction8.Visible = True
        End Select
    End Sub
#End Region

#Region "AddHandlerControls"
    ''' <summary>
    ''' Both handlers are attached to the same event and run in the order they were added: the
    ''' priority group is enabled or disabled first, then the window panels are reloaded. This runs
    ''' once per load, so each handler is attached once.
    ''' </summary>
    Private Sub AddHandlerControls()
        AddHandler PanelModeSelect1.ModeSelectChanged, AddressOf ChangeEnableWindowPrioritysControl
        AddHandler PanelModeSelect1.ModeSelectChanged, AddressOf ChangeEnableWindowInvisibleControl
    End Sub
#End Region


    Private Sub frmVideoFunction_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Marks the video-function task as no longer open once the form is released.
        gTaskFlag(TASK_VIDEO_FUNCTION) = False
    End Sub

    Private Function SendIDKCommandSetWindowPriorityToUnit() As String
        Dim Response As String = ""
        Dim Cmd As String = "@SPR"
        ' Validation runs before any values are gathered, so a duplicate priority stops the send
        ' and only shows a message box.
        If IsCanApply() = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Return ""
        End If
        ' GetWindowPrioritys has no declared return type and returns Object, so it is cast back to
        ' the list here.
        Dim ListWindowPrioritys As List(Of Integer) = CType(GetWindowPrioritys(), List(Of Integer))
        Dim strWindowPriory As String = String.Join(",",
            ListWindowPrioritys.Select(Function(priority As Integer)
                                           Return priority.ToString
                                       End Function).ToArray)
        Cmd = Cmd & "," + strWindowPriory
        Response = mSendMessage(Cmd, True, 3, False, True)
        ' InStr returns 0 when the reply does not contain the sent command text. That is treated
        ' as failure, and a red status message is shown for 3000 ms.
        If InStr(Response, Cmd) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return ""
        End If
        Return Response
    End Function

    Private Function RequestWindowPriorityToUnit() As String
        Dim Response As String = ""
        ' The reply text is returned as received, and nothing here parses it.
        Response = mSendMessage("@GPR", True, 3, False, True)
        Return Response
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SendIDKCommandSetWindowPriorityToUnit()
    End Sub

    ''' <summary>
    ''' Each group is checked on its own, so the same value may appear once in group 1 and again in
    ''' group 2. Group 2 is checked even when it is hidden.
    ''' </summary>
    Private Function IsCanApply() As Boolean
        If IsCanWindowPrioritysApply(PanelWindowPriorityGroup1.GetWindowPrioritys()) = False Then
            Return False
        ElseIf IsCanWindowPrioritysApply(PanelWindowPriorityGroup2.GetWindowPrioritys()) = False Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' A list is valid when removing duplicates does not shrink it. For example, [1,2,2,4] gives a
    ''' count of 4 and a distinct count of 3, so it fails. An empty list gives 0 = 0 and passes.
    ''' </summary>
    Private Function IsCanWindowPrioritysApply(ByVal windowPrioritys As List(Of Integer)) As Boolean
        Dim originLength As Integer = windowPrioritys.Count
        Dim distinctLength As Integer = windowPrioritys.Distinct.Count
        Return originLength = distinctLength
    End Function

    Private Function GetWindowPrioritys()
        Dim windowPrioritys As New List(Of Integer)

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                windowPrioritys = CType(GetWindowPrioritysInIXMETOR6208Series(), List(Of Integer))

        End Select

        Return windowPrioritys
    End Function

    ''' <summary>
    ''' Group 2 is included only when stOutputMax is 6 or more, based on the output count rather
    ''' than the window count. With 3 or 4 outputs, only the four values from group 1 are sent.
    ''' </summary>
    Private Function GetWindowPrioritysInIXMETOR6208Series()
        Dim windowPrioritys As New List(Of Integer)
        windowPrioritys.AddRange(PanelWindowPriorityGroup1.GetWindowPrioritys)
        If stOutputMax >= 6 Then
            windowPrioritys.AddRange(PanelWindowPriorityGroup2.GetWindowPrioritys)
        End If
        Return windowPrioritys
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub
End Class
End Namespace
