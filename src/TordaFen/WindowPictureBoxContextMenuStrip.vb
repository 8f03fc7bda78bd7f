' Builds the right-click menu for a video window picture and turns each choice into a command for
' the window currently selected in the attached WindowPictureBoxGroup. Every menu click goes
' through the ItemsClicked event into ClickedContextMenu, which dispatches on the menu type.
' Channel and output choices are read back from whichever dropdown item carries the Indeterminate
' check state, then sent through the WindowSettingClient and stored in the shared stVideoCh and
' stAudioCh arrays. Each time the menu opens, those arrays and Output are read to re-mark the
' current choices. Subscribe must be called before the menu is shown, because nearly every path
' dereferences the window group.
Imports System.DateTime
Imports System.ComponentModel
Imports System.Drawing

Namespace TordaFen
Partial Public Class WindowPictureBoxContextMenuStrip
    Inherits ContextMenuStrip

    ''' <summary>
    ''' Parent item that holds the three channel submenus. Each submenu lists OFF at position 0
    ''' followed by inputs 1 to stInputMax, so an item's position equals the channel number that is
    ''' sent.
    ''' </summary>
    Private Property InputChannelToolStripMenu As ToolStripMenuItem
    Private Property InputVideoAndAudioChannelToolStripMenu As ToolStripMenuItem
    Private Property InputVideoChannelToolStripMenu As ToolStripMenuItem
    Private Property InputAudioChannelToolStripMenu As ToolStripMenuItem
    Private Property SizeToolStripMenu As ToolStripMenuItem
    Private Property QuaterSizeToolStripMenu As ToolStripMenuItem
    Private Property FullSizeToolStripMenu As ToolStripMenuItem
    Private Property AttachBorderSizeToolStripMenu As ToolStripMenuItem
    ''' <summary>
    ''' Its dropdown order of Black, Blue and background color defines the output index 0, 1 or 2
    ''' that is sent to the unit and later compared with Output(...).VideoOutput.
    ''' </summary>
    Private Property VideoOutputToolStripMenu As ToolStripMenuItem
    Private Property WindowBackgroundColorToolStripMenu As ToolStripMenuItem
    Private Property VideoTimingToolStripMenu As ToolStripMenuItem
    Private Property BringToFrontToolStripMenu As ToolStripMenuItem
    Private Property SendToBackToolStripMenu As ToolStripMenuItem
    Private Property IsAttachBorderPositionToolStripMenu As ToolStripMenuItem

    ''' <summary>
    ''' Sends channel and output selections for the window identified by WindowNumber, and asks the
    ''' unit to report its outputs back.
    ''' </summary>
    Private Property Client As WindowSettingClient '遠隔用クライアント

    ''' <summary>
    ''' Set only by Subscribe and Nothing until then. Most members dereference it, so the menu must
    ''' not open or raise clicks before Subscribe runs.
    ''' </summary>
    Private Property WindowPictureBoxes As WindowPictureBoxGroup
    Private Property WindowPriorityUpdater As WindowPriorityUpdater
    ''' <summary>
    ''' Single path for every menu click. The constructor wires ClickedContextMenu as its only
    ''' handler, which reads just the Type of the event args and works out any index itself.
    ''' </summary>
    Event ItemsClicked(sedner As Object, e As EventArgs)

    ''' <summary>
    ''' Initialize must run before SetEventHandler, because the handlers attach to the menu items
    ''' that Initialize creates.
    ''' </summary>
    Public Sub New()
        Client = New WindowSettingClient
        Initialize()
        Call SetEventHandler()
    End Sub

    Public Sub Subscribe(initParent As WindowPictureBoxGroup, initUpdater As WindowPriorityUpdater)
        WindowPictureBoxes = initParent
        Me.WindowPriorityUpdater = initUpdater
    End Sub

    ''' <summary>
    ''' Creates every menu item and nests them. The order of the Add calls fixes both the visual
    ''' order and the positions that the GetIndex functions return. The "-" entries become
    ''' separators.
    ''' </summary>
    Private Sub Initialize()
        ColorDialog1 = New System.Windows.Forms.ColorDialog
        InputChannelToolStripMenu = New ToolStripMenuItem
        InputChannelToolStripMenu.Text = My.Resources.ChannelSelect

        InputVideoAndAudioChannelToolStripMenu = New ToolStripMenuItem

        InputVideoAndAudioChannelToolStripMenu.Text = My.Resources.VideoAndAudio
        InputVideoAndAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        ' Example: with stInputMax = 4 the dropdown holds OFF, IN1, IN2, IN3 and IN4 at positions
        ' 0 to 4, matching channel numbers 0 to 4.
        For n As Integer = 1 To stInputMax
            InputVideoAndAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_IN & n)
        Next
        InputVideoChannelToolStripMenu = New ToolStripMenuItem
        InputVideoChannelToolStripMenu.Text = My.Resources.STR_VIDEO
        InputVideoChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        For n As Integer = 1 To stInputMax
            InputVideoChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_IN & n)
        Next


        InputAudioChannelToolStripMenu = New ToolStripMenuItem
        InputAudioChannelToolStripMenu.Text = My.Resources.STR_AUDIO
        InputAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        For n As Integer = 1 To stInputMax
            InputAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_IN & n)
        Next

        InputChannelToolStripMenu.DropDownItems.Add(InputVideoAndAudioChannelToolStripMenu)
        InputChannelToolStripMenu.DropDownItems.Add(InputVideoChannelToolStripMenu)
        InputChannelToolStripMenu.DropDownItems.Add(InputAudioChannelToolStripMenu)

        SizeToolStripMenu = New ToolStripMenuItem
        SizeToolStripMenu.Text = My.Resources.Size

        QuaterSizeToolStripMenu = New ToolStripMenuItem
        QuaterSizeToolStripMenu.Text = My.Resources.QuaterSize
        FullSizeToolStripMenu = New ToolStripMenuItem
        FullSizeToolStripMenu.Text = My.Resources.FullSize
        AttachBorderSizeToolStripMenu = New ToolStripMenuItem
        AttachBorderSizeToolStripMenu.Text = My.Resources.FitWindowBorder

        SizeToolStripMenu.DropDownItems.Add(QuaterSizeToolStripMenu)
        SizeToolStripMenu.DropDownItems.Add(FullSizeToolStripMenu)
        SizeToolStripMenu.DropDownItems.Add(AttachBorderSizeToolStripMenu)

        VideoOutputToolStripMenu = New ToolStripMenuItem
        VideoOutputToolStripMenu.Text = My.Resources.VideoOutput
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.Black)
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.Blue)
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.BackgroundColor)


        WindowBackgroundColorToolStripMenu = New ToolStripMenuItem
        WindowBackgroundColorToolStripMenu.Text = My.Resources.BackgroundColor

        VideoTimingToolStripMenu = New ToolStripMenuItem
        VideoTimingToolStripMenu.Text = My.Resources.STR_OUTPUT_TIMMING


        BringToFrontToolStripMenu = New ToolStripMenuItem
        BringToFrontToolStripMenu.Text = My.Resources.BringToFront
        SendToBackToolStripMenu = New ToolStripMenuItem
        SendToBackToolStripMenu.Text = My.Resources.SendToBack
        IsAttachBorderPositionToolStripMenu = New ToolStripMenuItem
        IsAttachBorderPositionToolStripMenu.Text = My.Resources.SetPositionOnBorder

        Me.Items.Add(InputChannelToolStripMenu)
        Me.Items.Add(SizeToolStripMenu)
        Me.Items.Add("-")
        Me.Items.Add(VideoOutputToolStripMenu)
        Me.Items.Add(WindowBackgroundColorToolStripMenu)
        Me.Items.Add("-")
        Me.Items.Add(VideoTimingToolStripMenu)
        Me.Items.Add("-")
        Me.Items.Add(BringToFrontToolStripMenu)
        Me.Items.Add(SendToBackToolStripMenu)
        Me.Items.Add("-")
        Me.Items.Add(IsAttachBorderPositionToolStripMenu)

    End Sub

    ''' <summary>
    ''' 1-based number of the selected window, falling back to 1 when none is selected. Callers
    ''' subtract 1 from it to index stVideoCh, stAudioCh and Output.
    ''' </summary>
    Public ReadOnly Property WindowNumber As Integer
        Get
            If WindowPictureBoxes.SelectedWindow Is Nothing Then
                Return 1
            Else
                Return WindowPictureBoxes.SelectedWindow.WindowNumber
            End If
        End Get
    End Property

    Private Sub SetEventHandler()
        AddHandler Me.ItemsClicked, AddressOf Me.ClickedContextMenu
        ' Clicking a submenu parent raises an event with no index. ClickedContextMenu then sends
        ' whatever item is currently marked in that submenu.
        AddHandler InputVideoChannelToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                             RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideo, Nothing))
                                                         End Sub
        AddHandler InputAudioChannelToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                             RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputAudio, Nothing))
                                                         End Sub
        ' The size, output, color, timing, layer and border items each raise ItemsClicked with
        ' their own Type, and ClickedContextMenu maps each Type to one action.
        AddHandler QuaterSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                      RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetQuaterSize, Nothing))
                                                  End Sub
        AddHandler FullSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                    RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetFullSize, Nothing))
                                                End Sub
        AddHandler AttachBorderSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetBorderSize, Nothing))
                                                        End Sub

        AddHandler VideoOutputToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                       RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoOutput, Nothing))
                                                   End Sub
        AddHandler WindowBackgroundColorToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                                 RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.BackgroundColor, Nothing))
                                                             End Sub
        AddHandler VideoTimingToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                       RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoTiming, Nothing))
                                                   End Sub
        AddHandler BringToFrontToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                        RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.BringToFront, Nothing))
                                                    End Sub
        AddHandler SendToBackToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                      RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SendToBack, Nothing))
                                                  End Sub
        AddHandler IsAttachBorderPositionToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                                  RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetBorderPosition, Nothing))
                                                              End Sub
        ' Each channel item gets two handlers in this order: the first moves the Indeterminate
        ' mark to the clicked item, and the second raises ItemsClicked. Handlers run in the order
        ' they were added, so the new selection is already marked when ClickedContextMenu reads
        ' the check states. Reversing the order would send the previous choice.
        For Each ToolStrip As ToolStripMenuItem In Me.InputVideoAndAudioChannelToolStripMenu.DropDownItems
            AddHandler ToolStrip.Click, AddressOf InputVideoVideoAndAudioClick
            AddHandler ToolStrip.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideoAndAudio, Me.GetIndexInputVideo))
                                        End Sub
        Next
        For Each ToolStrip As ToolStripMenuItem In Me.InputVideoChannelToolStripMenu.DropDownItems
            AddHandler ToolStrip.Click, AddressOf InputVideoClick
            AddHandler ToolStrip.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideo, Me.GetIndexInputVideo))
                                        End Sub
        Next

        For Each ToolStrip As ToolStripMenuItem In Me.InputAudioChannelToolStripMenu.DropDownItems
            AddHandler ToolStrip.Click, AddressOf InputAudioClick
            AddHandler ToolStrip.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputAudio, Me.GetIndexInputAudio))
                                        End Sub
        Next
        ' Output items follow the same two-step pattern, so GetIndexVideoOutput sees the clicked
        ' item as marked.
        For Each ToolStrip As ToolStripMenuItem In Me.VideoOutputToolStripMenu.DropDownItems
            AddHandler ToolStrip.Click, AddressOf VideoOutputClick
            AddHandler ToolStrip.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoOutput, Me.GetIndexVideoOutput))
                                        End Sub
        Next
        ' Opening re-syncs the marks from stored state each time, so marks left by clicks for
        ' another window do not carry over.
        AddHandler MyBase.Opening, AddressOf WindowPictureBoxContextMenuStrip_Opening
    End Sub

    ''' <summary>
    ''' Dispatches on e.Type alone. Channel and output indices come from the current marks, not from
    ''' the index carried in the event args.
    ''' </summary>
    Private Sub ClickedContextMenu(sender As Object, e As WindowPictureBoxContextMenuEventArgs)
        Select Case e.Type
            Case WindowPictureBoxContextMenu.InputVideoAndAudio
                ' Reads the same marked index twice, so video and audio get the same channel. For
                ' example, clicking IN2 sends video channel 2 and audio channel 2 for the window
                ' and stores 2 in both arrays. OFF gives 0, and no mark gives -1.
                Dim index As Integer = GetIndexInputVideoAndAudio()
                Client.SendVideoChannelSelect(WindowNumber, index)
                stVideoCh(WindowNumber - 1) = index
                index = GetIndexInputVideoAndAudio()
                Client.SendAudioChannelSelect(WindowNumber, index)
                stAudioCh(WindowNumber - 1) = index
                ' Redraws only the selected window, so its picture shows the new channel
                ' assignment.
                If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
                    WindowPictureBoxes.SelectedWindow.UpdateDisplay()
                End If

            Case WindowPictureBoxContextMenu.InputVideo
                Dim index As Integer = GetIndexInputVideo()
                Client.SendVideoChannelSelect(WindowNumber, index)
                stVideoCh(WindowNumber - 1) = index
                If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
                    WindowPictureBoxes.SelectedWindow.UpdateDisplay()
                End If
            Case WindowPictureBoxContextMenu.InputAudio
                Dim index As Integer = GetIndexInputAudio()
                Client.SendAudioChannelSelect(WindowNumber, index)
                stAudioCh(WindowNumber - 1) = index
                If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
                    WindowPictureBoxes.SelectedWindow.UpdateDisplay()
                End If
            Case WindowPictureBoxContextMenu.SetFullSize
                Call SetFullSizeToWindow()
            Case WindowPictureBoxContextMenu.SetQuaterSize
                Call SetQuarterSizeToWindow()
            Case WindowPictureBoxContextMenu.SetBorderSize
                Call SetBorderSizeToWindow()
            Case WindowPictureBoxContextMenu.VideoOutput
                ' Sends the new output index, then asks the unit to report its outputs back before
                ' the window is redrawn.
                Client.SendVideoOutput(WindowNumber, GetIndexVideoOutput)
                Client.RequestVideoOutputToUnit()
                If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
                    WindowPictureBoxes.SelectedWindow.UpdateDisplay()
                End If
            Case WindowPictureBoxContextMenu.BackgroundColor
                Call SetBackgroundColorToWindow()
            Case WindowPictureBoxContextMenu.VideoTiming
                Call OpenVideoTimingForm()
            Case WindowPictureBoxContextMenu.BringToFront
                Call BringToFrontWindow()
            Case WindowPictureBoxContextMenu.SendToBack
                Call SendToBackWindow()
            Case WindowPictureBoxContextMenu.SetBorderPosition
                Call SetBorderPositionWindow()
        End Select
    End Sub
    ''' <summary>
    ''' Radio-style marking: the clicked item becomes Indeterminate and every sibling becomes
    ''' Unchecked, so at most one item in the dropdown carries the mark.
    ''' </summary>
    Private Sub InputVideoVideoAndAudioClick(sender As Object, e As EventArgs)
        For Each ClickedChild As ToolStripMenuItem In Me.InputVideoAndAudioChannelToolStripMenu.DropDownItems
            If ReferenceEquals(sender, ClickedChild) Then
                ClickedChild.CheckState = CheckState.Indeterminate
            Else
                ClickedChild.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Private Sub InputVideoClick(sender As Object, e As EventArgs)
        For Each ClickedChild As ToolStripMenuItem In Me.InputVideoChannelToolStripMenu.DropDownItems
            If ReferenceEquals(sender, ClickedChild) Then
                ClickedChild.CheckState = CheckState.Indeterminate
            Else
                ClickedChild.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the position of the first Indeterminate item within its own dropdown, which equals
    ''' the channel number (0 for OFF). Returns -1 when no item is marked.
    ''' </summary>
    Private Function GetIndexInputVideoAndAudio() As Integer
        For Each ClickedChild As ToolStripMenuItem In Me.InputVideoAndAudioChannelToolStripMenu.DropDownItems
            If ClickedChild.CheckState = CheckState.Indeterminate Then
                Return CType(ClickedChild.Owner, ToolStripDropDownMenu).Items.IndexOf(ClickedChild)
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same search over the video-only dropdown. Positions line up with the video-and-audio list
    ''' because both were filled with identical items.
    ''' </summary>
    Private Function GetIndexInputVideo() As Integer
        For Each ClickedChild As ToolStripMenuItem In Me.InputVideoChannelToolStripMenu.DropDownItems
            If ClickedChild.CheckState = CheckState.Indeterminate Then
                Return CType(ClickedChild.Owner, ToolStripDropDownMenu).Items.IndexOf(ClickedChild)
            End If
        Next
        Return -1
    End Function

    Private Sub InputAudioClick(sender As Object, e As EventArgs)
        For Each ClickedChild As ToolStripMenuItem In Me.InputAudioChannelToolStripMenu.DropDownItems
            If ReferenceEquals(sender, ClickedChild) Then
                ClickedChild.CheckState = CheckState.Indeterminate
            Else
                ClickedChild.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Used for both the audio-only click and the parent-item click. Without any mark it yields -1,
    ''' which is then sent and stored.
    ''' </summary>
    Private Function GetIndexInputAudio() As Integer
        For Each ClickedChild As ToolStripMenuItem In Me.InputAudioChannelToolStripMenu.DropDownItems
            If ClickedChild.CheckState = CheckState.Indeterminate Then
                Return CType(ClickedChild.Owner, ToolStripDropDownMenu).Items.IndexOf(ClickedChild)
            End If
        Next
        Return -1
    End Function

    Private Sub VideoOutputClick(sender As Object, e As EventArgs)
        For Each ClickedChild As ToolStripMenuItem In Me.VideoOutputToolStripMenu.DropDownItems
            If ReferenceEquals(sender, ClickedChild) Then
                ClickedChild.CheckState = CheckState.Indeterminate
            Else
                ClickedChild.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns 0, 1 or 2 following the Black, Blue, background color order, or -1 when nothing is
    ''' marked.
    ''' </summary>
    Private Function GetIndexVideoOutput() As Integer
        For Each ClickedChild As ToolStripMenuItem In Me.VideoOutputToolStripMenu.DropDownItems
            If ClickedChild.CheckState = CheckState.Indeterminate Then
                Return CType(ClickedChild.Owner, ToolStripDropDownMenu).Items.IndexOf(ClickedChild)
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Mirrors stVideoCh, not stAudioCh, onto the combined submenu. An item is marked only when its
    ''' position equals the stored channel, so a stored -1 leaves every item unchecked.
    ''' </summary>
    Private Sub UpdateInputVideoAndAudio()
        For n As Integer = 0 To InputVideoAndAudioChannelToolStripMenu.DropDownItems.Count - 1
            Dim child As ToolStripMenuItem = InputVideoAndAudioChannelToolStripMenu.DropDownItems(n)
            If n = stVideoCh(WindowNumber - 1) Then
                child.CheckState = CheckState.Indeterminate
            Else
                child.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Private Sub UpdateInputVideo()
        For n As Integer = 0 To InputVideoChannelToolStripMenu.DropDownItems.Count - 1
            Dim child As ToolStripMenuItem = InputVideoChannelToolStripMenu.DropDownItems(n)
            If n = stVideoCh(WindowNumber - 1) Then
                child.CheckState = CheckState.Indeterminate
            Else
                child.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks the audio item whose position matches the window's stored audio channel.
    ''' </summary>
    Private Sub UpdateInputAudio()
        For n As Integer = 0 To InputAudioChannelToolStripMenu.DropDownItems.Count - 1
            Dim child As ToolStripMenuItem = InputAudioChannelToolStripMenu.DropDownItems(n)
            If n = stAudioCh(WindowNumber - 1) Then
                child.CheckState = CheckState.Indeterminate
            Else
                child.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks the output item whose position equals the window's stored VideoOutput value.
    ''' </summary>
    Private Sub UpdateVideoOutput()
        For n As Integer = 0 To VideoOutputToolStripMenu.DropDownItems.Count - 1
            Dim child As ToolStripMenuItem = VideoOutputToolStripMenu.DropDownItems(n)
            If n = Output(WindowNumber - 1).VideoOutput Then
                child.CheckState = CheckState.Indeterminate
            Else
                child.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the selected window's border-attach flag as a normal check mark, unlike the
    ''' Indeterminate marks used for channel and output choices.
    ''' </summary>
    Private Sub UpdateIsAttachToBorder()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            IsAttachBorderPositionToolStripMenu.Checked = WindowPictureBoxes.SelectedWindow.IsAttachToBorder
        End If
    End Sub
    ''' <summary>
    ''' Refreshes marks and visibility only when a window is selected. Otherwise the menu keeps
    ''' whatever state the previous opening left.
    ''' </summary>
    Private Sub WindowPictureBoxContextMenuStrip_Opening(sender As Object, e As EventArgs)
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            Call UpdateInputVideoAndAudio()
            Call UpdateInputVideo()
            Call UpdateInputAudio()
            Call UpdateVideoOutput()
            Call UpdateIsAttachToBorder()
            Call ChangeVisibleItem()
        End If

    End Sub

    ''' <summary>
    ''' Opens the output timing dialog only when stDemoFlag or gGIVFlag is True and gTimeOutFlag is
    ''' False. For IXMETOR_EX32 a dialog is shown modally and disposed afterward. Other machine
    ''' types get a dialog bound to the selected window's WindowIndex, so nothing opens without a
    ''' selection.
    ''' </summary>
    Private Sub OpenVideoTimingForm()

        If Not (stDemoFlag = False And gGIVFlag = False) Then
            If gTimeOutFlag = False Then
                If stMachineType = IXMETOR_EX32 Then
                    With frmVideoOutputEX32
                        .ShowDialog()
                        .Dispose()
                    End With
                Else
                    If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
                        frmVideoOutput.ShowDialog(WindowPictureBoxes.SelectedWindow.WindowIndex)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three size actions delegate to the selected window and do nothing when no window is
    ''' selected.
    ''' </summary>
    Private Sub SetFullSizeToWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            WindowPictureBoxes.SelectedWindow.SetFullSizeToWindow()
        End If
    End Sub

    Private Sub SetQuarterSizeToWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            WindowPictureBoxes.SelectedWindow.SetQuarterSizeToWindow()
        End If
    End Sub

    Private Sub SetBorderSizeToWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            WindowPictureBoxes.SelectedWindow.AdjustSizeByBorder()
        End If
    End Sub
    Private Sub SetBackgroundColorToWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            Dim red As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Red
            Dim g As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Green
            Dim b As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Blue
            ColorDialog1.Color = Color.FromArgb(red, g, b)
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If mSendMessage("@SBC," & WindowPictureBoxes.SelectedWindow.WindowNumber & "," & ColorDialog1.Color.R & "," & ColorDialog1.Color.G & "," & ColorDialog1.Color.B, True, 3, True, True) <> "" Then
                    WindowPictureBoxes.UpdateDisplayWindowALL()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Layer order changes go through WindowPriorityUpdater, keyed by window number rather than by
    ''' the picture box.
    ''' </summary>
    Private Sub BringToFrontWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            Me.WindowPriorityUpdater.BringToFrontWindow(WindowPictureBoxes.SelectedWindow.WindowNumber)
        End If
    End Sub

    Private Sub SendToBackWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            Me.WindowPriorityUpdater.SendToBackWindow(WindowPictureBoxes.SelectedWindow.WindowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the flag. The next opening shows the new value through UpdateIsAttachToBorder.
    ''' </summary>
    Private Sub SetBorderPositionWindow()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            WindowPictureBoxes.SelectedWindow.IsAttachToBorder = Not WindowPictureBoxes.SelectedWindow.IsAttachToBorder
        End If
    End Sub

    ''' <summary>
    ''' The audio-related submenus are shown only for windows 1 and 5 and hidden for every other
    ''' window. The video-only submenu stays visible for all windows.
    ''' </summary>
    Private Sub ChangeVisibleItem()
        If Not WindowPictureBoxes.SelectedWindow Is Nothing Then
            If WindowPictureBoxes.SelectedWindow.WindowNumber = 1 Or WindowPictureBoxes.SelectedWindow.WindowNumber = 5 Then
                InputVideoAndAudioChannelToolStripMenu.Visible = True
                InputAudioChannelToolStripMenu.Visible = True
            Else
                InputVideoAndAudioChannelToolStripMenu.Visible = False
                InputAudioChannelToolStripMenu.Visible = False
            End If
        End If

    End Sub
End Class

End Namespace
