' Builds the right-click menu for the picture-in-picture windows and turns each menu choice into
' an action on the selected window. The constructor creates every menu item and then wires each
' item's Click to raise ItemsClicked with a WindowPictureBoxContextMenuEventArgs. The class
' handles that event itself in ClickedContextMenu, which dispatches on the event type to the
' channel, size, output, color, timing and border actions. Channel and output choices are tracked
' by marking one submenu item Indeterminate: the GetIndex functions read that mark back as a
' drop-down position, and the Update methods set it from the shared stVideoCh, stAudioCh and
' Output arrays each time the menu opens. Subscribe must be called before the menu is opened or
' clicked, because almost every path goes through WindowPictureBoxes.
Option Strict Off
Option Explicit On

Namespace TordaFen
Public Class PinPContextMenuStrip

#Region "Declarations"
    ''' <summary>
    ''' Top-level submenu that holds the combined, video-only and audio-only channel submenus.
    ''' </summary>
    Private Property InputChannelToolStripMenu As ToolStripMenuItem

    '********************************************
    Private Property InputVideoAndAudioChannelToolStripMenu As ToolStripMenuItem
    Private Property InputVideoChannelToolStripMenu As ToolStripMenuItem
    Private Property InputAudioChannelToolStripMenu As ToolStripMenuItem
    '********************************************

    Private Property SizeToolStripMenu As ToolStripMenuItem
    Private Property QuaterSizeToolStripMenu As ToolStripMenuItem
    Private Property FullSizeToolStripMenu As ToolStripMenuItem

    ''' <summary>
    ''' Third Size entry; it resizes the selected window through AdjustSizeByBorder rather than to a
    ''' fixed size.
    ''' </summary>
    Private Property AttachBorderSizeToolStripMenu As ToolStripMenuItem
    ''' <summary>
    ''' The position of an item in this submenu is the output value sent to the unit and compared
    ''' with Output(...).VideoOutput.
    ''' </summary>
    Private Property VideoOutputToolStripMenu As ToolStripMenuItem
    ''' <summary>
    ''' Top-level item that opens the color dialog; it is separate from the background-color choice
    ''' inside the video output submenu.
    ''' </summary>
    Private Property WindowBackgroundColorToolStripMenu As ToolStripMenuItem
    Private Property VideoTimingToolStripMenu As ToolStripMenuItem
    ''' <summary>
    ''' On/off toggle that mirrors the selected window's IsAttachToBorder and is refreshed each time
    ''' the menu opens.
    ''' </summary>
    Private Property IsAttachBorderPositionToolStripMenu As ToolStripMenuItem
#End Region

#Region "Variables"
    ''' <summary>
    ''' Created along with the menu; every channel and output command goes through this instance.
    ''' </summary>
    Private Property Client As New WindowSettingClient
    ''' <summary>
    ''' Stays Nothing until Subscribe is called, and WindowNumber and every action dereference it,
    ''' so opening or clicking the menu before that throws a NullReferenceException.
    ''' </summary>
    Private Property WindowPictureBoxes As WindowPictureBoxGroup
    Private Property IXMETOR701AMPPinPForm As IXMETOR701AMPPinPForm

#End Region



#Region "Window Picture Boxes Context Menu Strip Event"

    ''' <summary>
    ''' Raised by the item click handlers and consumed by this class's own ClickedContextMenu; each
    ''' raise here passes a WindowPictureBoxContextMenuEventArgs, even though the signature declares
    ''' EventArgs.
    ''' </summary>
    Public Event ItemsClicked(ByVal sedner As Object, ByVal e As EventArgs)


    ''' <summary>
    ''' One-based number of the selected window, falling back to 1 when nothing is selected; in that
    ''' case channel and output commands target window 1 and update slot 0 of the shared arrays.
    ''' </summary>
    Public ReadOnly Property WindowNumber As Integer
        Get
            If WindowPictureBoxes.SelectedWindow Is Nothing Then Return 1
            Return WindowPictureBoxes.SelectedWindow.WindowNumber
        End Get
    End Property

#End Region


    Public Sub New()

        ' The items must exist before SetEventHandler attaches handlers to them, otherwise
        ' AddHandler would dereference Nothing, so the order of these two calls is fixed.
        Initialize()
        SetEventHandler()

    End Sub

    ''' <summary>
    ''' Supplies the window group whose SelectedWindow every action targets, and the form that is
    ''' refreshed after the output image dialog closes.
    ''' </summary>
    Public Sub Subscribe(ByVal initParent As WindowPictureBoxGroup, ByVal form As IXMETOR701AMPPinPForm)
        WindowPictureBoxes = initParent
        IXMETOR701AMPPinPForm = form
    End Sub


    Private Sub Initialize()

        ' One dialog instance is kept for the life of the menu and is seeded with the window's
        ' current color each time SetBackgroundColorToWindow shows it.
        ColorDialog1 = New ColorDialog()

        '-----------------------------------------------------------------
        ' Input Channel
        '-----------------------------------------------------------------
        ' Tool Strip Menu Items
        InputChannelToolStripMenu = New ToolStripMenuItem()
        InputChannelToolStripMenu.Text = My.Resources.ChannelSelect

        '********************************************
        InputVideoAndAudioChannelToolStripMenu = New ToolStripMenuItem
        InputVideoAndAudioChannelToolStripMenu.Text = My.Resources.VideoAndAudio

        ' Off Item
        InputVideoAndAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        ' Video input Channel items
        With InputVideoAndAudioChannelToolStripMenu
            ' The inputs follow Off; with stInputMax = 4 the submenu holds Off plus four input
            ' items at indices 0 to 4, and picking the third input yields index 3.
            For i As Integer = 1 To stInputMax
                .DropDownItems.Add(My.Resources.STR_IN & i)
            Next
        End With

        ' Video Channel groups
        InputVideoChannelToolStripMenu = New ToolStripMenuItem
        InputVideoChannelToolStripMenu.Text = My.Resources.STR_VIDEO

        ' Off Item
        InputVideoChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        ' Video input Channel items
        With InputVideoChannelToolStripMenu
            ' Same layout as the combined submenu, so the mapping from index to input is identical
            ' across all three channel submenus.
            For i As Integer = 1 To stInputMax
                .DropDownItems.Add(My.Resources.STR_IN & i)
            Next
        End With


        ' Audio Channel groups
        InputAudioChannelToolStripMenu = New ToolStripMenuItem
        InputAudioChannelToolStripMenu.Text = My.Resources.STR_AUDIO

        ' Off Item
        InputAudioChannelToolStripMenu.DropDownItems.Add(My.Resources.STR_OFF)
        ' Audio input Channel items
        With InputAudioChannelToolStripMenu
            For i As Integer = 1 To stInputMax
                .DropDownItems.Add(My.Resources.STR_IN & i)
            Next
        End With

        ' The order of these three submenus is only visual, because every lookup goes through the
        ' field references rather than through positions.
        InputChannelToolStripMenu.DropDownItems.Add(InputVideoAndAudioChannelToolStripMenu)
        InputChannelToolStripMenu.DropDownItems.Add(InputVideoChannelToolStripMenu)
        InputChannelToolStripMenu.DropDownItems.Add(InputAudioChannelToolStripMenu)
        '********************************************

        '-----------------------------------------------------------------
        ' Size
        '-----------------------------------------------------------------
        ' Tool Strip Menu Items
        SizeToolStripMenu = New ToolStripMenuItem()
        SizeToolStripMenu.Text = My.Resources.Size

        ' Check Size Items
        QuaterSizeToolStripMenu = New ToolStripMenuItem()
        QuaterSizeToolStripMenu.Text = My.Resources.QuaterSize

        FullSizeToolStripMenu = New ToolStripMenuItem()
        FullSizeToolStripMenu.Text = My.Resources.FullSize

        '-----------------------------------------------------------------
        AttachBorderSizeToolStripMenu = New ToolStripMenuItem()
        AttachBorderSizeToolStripMenu.Text = My.Resources.FitWindowBorder
        ' Size choices carry no check marks; each click acts immediately on the selected window.
        SizeToolStripMenu.DropDownItems.Add(QuaterSizeToolStripMenu)
        SizeToolStripMenu.DropDownItems.Add(FullSizeToolStripMenu)
        SizeToolStripMenu.DropDownItems.Add(AttachBorderSizeToolStripMenu)
        '-----------------------------------------------------------------

        '-----------------------------------------------------------------
        ' Add video output to context menu
        VideoOutputToolStripMenu = New ToolStripMenuItem
        VideoOutputToolStripMenu.Text = My.Resources.VideoOutput
        ' The order of these additions fixes the output values: Black is 0, Blue is 1 and
        ' BackgroundColor is 2. ChangeVisibleItem hides index 2 by position, so inserting an item
        ' here shifts both the values and the hidden item.
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.Black)
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.Blue)
        VideoOutputToolStripMenu.DropDownItems.Add(My.Resources.BackgroundColor)
        WindowBackgroundColorToolStripMenu = New ToolStripMenuItem()
        WindowBackgroundColorToolStripMenu.Text = My.Resources.BackgroundColor


        '-----------------------------------------------------------------
        VideoTimingToolStripMenu = New ToolStripMenuItem()
        VideoTimingToolStripMenu.Text = My.Resources.OutputImage
        '-------------------------------------------------------------------------
        '-----------------------------------------------------------------
        IsAttachBorderPositionToolStripMenu = New ToolStripMenuItem()
        IsAttachBorderPositionToolStripMenu.Text = My.Resources.SetPositionOnBorder
        '-------------------------------------------------------------------------
        Me.Items.Add(InputChannelToolStripMenu)
        Me.Items.Add(SizeToolStripMenu)
        Me.Items.Add("-")
        Me.Items.Add(VideoOutputToolStripMenu)
        Me.Items.Add(WindowBackgroundColorToolStripMenu)

        Me.Items.Add("-")
        Me.Items.Add(VideoTimingToolStripMenu)

        Me.Items.Add("-")
        Me.Items.Add(IsAttachBorderPositionToolStripMenu)
    End Sub

    Private Sub SetEventHandler()

        ' The class listens to its own event; ClickedContextMenu takes the narrower
        ' WindowPictureBoxContextMenuEventArgs, which Option Strict Off accepts as a relaxed
        ' delegate.
        AddHandler ItemsClicked, AddressOf ClickedContextMenu

        ' Clicking a submenu header also raises the event. ClickedContextMenu ignores the Nothing
        ' index and re-reads the marked item, so the currently marked channel is sent again.
        AddHandler InputVideoChannelToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                             RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideo, Nothing))
                                                         End Sub

        AddHandler InputAudioChannelToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                             RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputAudio, Nothing))
                                                         End Sub

        ' Size actions carry no index, because the handler needs only the type.
        AddHandler QuaterSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                      RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetQuaterSize, Nothing))
                                                  End Sub

        AddHandler FullSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                    RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetFullSize, Nothing))
                                                End Sub

        '-----------------------------------------------------------------
        AddHandler AttachBorderSizeToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetBorderSize, Nothing))
                                                        End Sub

        '-----------------------------------------------------------------
        ' Video output item
        AddHandler VideoOutputToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                       ' As with the channel headers, clicking this header
                                                       ' re-sends whichever output item is currently
                                                       ' marked.
                                                       RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoOutput, Nothing))
                                                   End Sub

        AddHandler WindowBackgroundColorToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                                 RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.BackgroundColor, Nothing))
                                                             End Sub


        '-----------------------------------------------------------------
        AddHandler VideoTimingToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                       RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoTiming, Nothing))
                                                   End Sub

        '-----------------------------------------------------------------
        AddHandler IsAttachBorderPositionToolStripMenu.Click, Sub(sender As Object, e As EventArgs)
                                                                  RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.SetBorderPosition, Nothing))
                                                              End Sub


        '******************************************** 
        For Each item As ToolStripMenuItem In InputVideoAndAudioChannelToolStripMenu.DropDownItems
            ' Handlers run in the order they were added, so the mark moves to the clicked item
            ' before the second handler raises the event and ClickedContextMenu reads the mark
            ' back.
            AddHandler item.Click, AddressOf InputVideoVideoAndAudioClick
            AddHandler item.Click, Sub(sender As Object, e As EventArgs)
                                       RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideoAndAudio, GetIndexInputVideo))
                                   End Sub
        Next

        For Each itemVideo As ToolStripMenuItem In InputVideoChannelToolStripMenu.DropDownItems
            ' The same two-step pattern applies here: mark the clicked item first, then raise the
            ' event so the freshly marked index is read.
            AddHandler itemVideo.Click, AddressOf InputVideoClick
            AddHandler itemVideo.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputVideo, GetIndexInputVideo))
                                        End Sub
        Next

        For Each itemAudio As ToolStripMenuItem In InputAudioChannelToolStripMenu.DropDownItems
            AddHandler itemAudio.Click, AddressOf InputAudioClick
            AddHandler itemAudio.Click, Sub(sender As Object, e As EventArgs)
                                            RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.InputAudio, GetIndexInputAudio))
                                        End Sub
        Next

        For Each itemOutput As ToolStripMenuItem In VideoOutputToolStripMenu.DropDownItems
            ' Output items follow the same order: the mark moves first, then the event is raised
            ' and the marked position becomes the sent output value.
            AddHandler itemOutput.Click, AddressOf VideoOutputClick
            AddHandler itemOutput.Click, Sub(sender As Object, e As EventArgs)
                                             RaiseEvent ItemsClicked(Me, New WindowPictureBoxContextMenuEventArgs(WindowPictureBoxContextMenu.VideoOutput, GetIndexVideoOutput))
                                         End Sub
        Next

        ' Before each display, the marks and visibility are resynchronised with the selected
        ' window's stored state.
        AddHandler Me.Opening, AddressOf WindowPictureBoxContextMenuStrip_Opening
        '*********************************************
    End Sub


    Private Sub ClickedContextMenu(ByVal sender As Object, ByVal e As WindowPictureBoxContextMenuEventArgs)

        ' Channel and output cases take the chosen index from the check marks rather than from the
        ' event args and send it through Client. Channel cases also record the index in stVideoCh
        ' or stAudioCh at WindowNumber - 1 before refreshing the selected window.
        Select Case e.Type
            Case WindowPictureBoxContextMenu.InputVideoAndAudio
                Dim nInput As Integer
                ' Example: with window 5 selected and the second input picked, the index is 2, so
                ' window 5 is sent video 2 and audio 2, and slot 4 of both stVideoCh and stAudioCh
                ' becomes 2.
                nInput = GetIndexInputVideoAndAudio()
                Client.SendVideoChannelSelect(WindowNumber, nInput)
                stVideoCh(WindowNumber - 1) = nInput
                nInput = GetIndexInputVideoAndAudio()
                Client.SendAudioChannelSelect(WindowNumber, nInput)
                stAudioCh(WindowNumber - 1) = nInput
                ' With no selection the commands have already gone to window 1; only the display
                ' refresh is skipped.
                If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
                WindowPictureBoxes.SelectedWindow.UpdateDisplay()
            Case WindowPictureBoxContextMenu.InputVideo
                Dim nInput As Integer
                nInput = GetIndexInputVideo()
                Client.SendVideoChannelSelect(WindowNumber, nInput)
                stVideoCh(WindowNumber - 1) = nInput
                If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
                WindowPictureBoxes.SelectedWindow.UpdateDisplay()
            Case WindowPictureBoxContextMenu.InputAudio
                Dim nInput As Integer
                nInput = GetIndexInputAudio()
                Client.SendAudioChannelSelect(WindowNumber, nInput)
                stAudioCh(WindowNumber - 1) = nInput
                If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
                WindowPictureBoxes.SelectedWindow.UpdateDisplay()

            Case WindowPictureBoxContextMenu.SetFullSize
                ' Each of the size, color, timing and border actions checks the selection itself.
                SetFullSizeToWindow()

            Case WindowPictureBoxContextMenu.SetQuaterSize
                SetQuarterSizeToWindow()

            Case WindowPictureBoxContextMenu.SetBorderSize
                SetBorderSizeToWindow()

            Case WindowPictureBoxContextMenu.VideoOutput
                ' GetIndexVideoOutput returns the marked position; unlike the channel cases, no
                ' local array is written here, and RequestVideoOutputToUnit runs before the
                ' display refresh.
                Client.SendVideoOutput(WindowNumber, GetIndexVideoOutput)
                Client.RequestVideoOutputToUnit()
                If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
                WindowPictureBoxes.SelectedWindow.UpdateDisplay()

            Case WindowPictureBoxContextMenu.BackgroundColor
                SetBackgroundColorToWindow()

            Case WindowPictureBoxContextMenu.VideoTiming
                OpenOutputImageForm()

            Case WindowPictureBoxContextMenu.SetBorderPosition
                SetBorderPositionWindow()

        End Select
    End Sub


#Region "Context Menu Tool Strip Menu Event"

    Private Sub InputVideoVideoAndAudioClick(sender As Object, e As EventArgs)
        For Each item As ToolStripMenuItem In InputVideoAndAudioChannelToolStripMenu.DropDownItems
            ' Keeps a single item marked: the clicked item becomes Indeterminate and every sibling
            ' becomes Unchecked. Indeterminate, not Checked, is the state the GetIndex functions
            ' look for.
            If Object.ReferenceEquals(sender, item) Then
                item.CheckState = CheckState.Indeterminate
                Continue For
            End If
            item.CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Sub InputVideoClick(ByVal sender As Object, ByVal e As EventArgs)
        For Each item As ToolStripMenuItem In InputVideoChannelToolStripMenu.DropDownItems
            If Object.ReferenceEquals(sender, item) Then
                item.CheckState = CheckState.Indeterminate
                Continue For
            End If
            item.CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Function GetIndexInputVideoAndAudio() As Integer
        For Each item As ToolStripMenuItem In InputVideoAndAudioChannelToolStripMenu.DropDownItems
            ' Returns the marked item's position, which equals the input number (0 for Off), or -1
            ' when no item is marked, for example after the menu opened with a stored value
            ' outside the item range.
            If item.CheckState = CheckState.Indeterminate Then
                ' Owner is the parent's drop-down, so IndexOf matches the DropDownItems position
                ' that the Update methods compare against.
                Return DirectCast(item.Owner, ToolStripDropDownMenu).Items.IndexOf(item)
            End If
        Next
        Return -1
    End Function

    Private Function GetIndexInputVideo() As Integer
        For Each item1 As ToolStripMenuItem In InputVideoChannelToolStripMenu.DropDownItems
            ' Same lookup for the video-only submenu; it returns the first Indeterminate item's
            ' position, or -1.
            If item1.CheckState = CheckState.Indeterminate Then
                Return DirectCast(item1.Owner, ToolStripDropDownMenu).Items.IndexOf(item1)
            End If
        Next
        Return -1
    End Function

    Private Sub InputAudioClick(ByVal sender As Object, ByVal e As EventArgs)
        For Each item As ToolStripMenuItem In InputAudioChannelToolStripMenu.DropDownItems
            ' Same single-mark rule for the audio submenu, so GetIndexInputAudio finds exactly the
            ' clicked item.
            If Object.ReferenceEquals(sender, item) Then
                item.CheckState = CheckState.Indeterminate
                Continue For
            End If
            item.CheckState = CheckState.Unchecked
        Next
    End Sub

    Private Function GetIndexInputAudio() As Integer
        For Each item1 As ToolStripMenuItem In InputAudioChannelToolStripMenu.DropDownItems
            ' Same lookup for the audio submenu, returning -1 when nothing is marked.
            If item1.CheckState = CheckState.Indeterminate Then
                Return DirectCast(item1.Owner, ToolStripDropDownMenu).Items.IndexOf(item1)
            End If
        Next
        Return -1
    End Function

    '-----------------------------------------------------------------
    Private Sub VideoOutputClick(ByVal sender As Object, ByVal e As EventArgs)
        For Each item As ToolStripMenuItem In VideoOutputToolStripMenu.DropDownItems
            ' Same single-mark rule for the output submenu.
            If Object.ReferenceEquals(sender, item) Then
                item.CheckState = CheckState.Indeterminate
                Continue For
            End If
            item.CheckState = CheckState.Unchecked
        Next
    End Sub
    Private Function GetIndexVideoOutput() As Integer
        For Each item As ToolStripMenuItem In VideoOutputToolStripMenu.DropDownItems
            ' Returns the output value as a drop-down position, or -1 when no output item is
            ' marked.
            If item.CheckState = CheckState.Indeterminate Then
                Return DirectCast(item.Owner, ToolStripDropDownMenu).Items.IndexOf(item)
            End If
        Next
        Return -1
    End Function
#End Region


    Private Sub UpdateInputVideoAndAudio()
        For index As Integer = 0 To InputVideoAndAudioChannelToolStripMenu.DropDownItems.Count - 1
            Dim item As ToolStripMenuItem = DirectCast(InputVideoAndAudioChannelToolStripMenu.DropDownItems.Item(index), ToolStripMenuItem)
            ' The combined submenu is synchronised from stVideoCh, not stAudioCh. If the stored
            ' value lies outside 0 to Count - 1, nothing is marked.
            If index = stVideoCh(WindowNumber - 1) Then
                item.CheckState = CheckState.Indeterminate
            Else
                item.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Private Sub UpdateInputVideo()
        For index As Integer = 0 To InputVideoChannelToolStripMenu.DropDownItems.Count - 1
            Dim item As ToolStripMenuItem = DirectCast(InputVideoChannelToolStripMenu.DropDownItems.Item(index), ToolStripMenuItem)
            ' A stored channel of 0 marks the Off item.
            If index = stVideoCh(WindowNumber - 1) Then
                item.CheckState = CheckState.Indeterminate
            Else
                item.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Private Sub UpdateInputAudio()
        For index As Integer = 0 To InputAudioChannelToolStripMenu.DropDownItems.Count - 1
            Dim item As ToolStripMenuItem = DirectCast(InputAudioChannelToolStripMenu.DropDownItems.Item(index), ToolStripMenuItem)
            ' The audio submenu reads stAudioCh for the same window slot.
            If index = stAudioCh(WindowNumber - 1) Then
                item.CheckState = CheckState.Indeterminate
            Else
                item.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    '-----------------------------------------------------------------
    Private Sub UpdateVideoOutput()
        For index As Integer = 0 To VideoOutputToolStripMenu.DropDownItems.Count - 1
            Dim item As ToolStripMenuItem = DirectCast(VideoOutputToolStripMenu.DropDownItems.Item(index), ToolStripMenuItem)
            ' The stored output value is compared with item positions, so a stored 1 marks the
            ' second item added in Initialize.
            If index = Output(WindowNumber - 1).VideoOutput Then
                item.CheckState = CheckState.Indeterminate
            Else
                item.CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    Private Sub UpdateIsAttachToBorder()
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        ' Uses Checked rather than Indeterminate because this item is a single toggle, not a
        ' choice within a group.
        IsAttachBorderPositionToolStripMenu.Checked = WindowPictureBoxes.SelectedWindow.IsAttachToBorder
    End Sub

    Private Sub WindowPictureBoxContextMenuStrip_Opening(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With no selection the marks are left as they were after the previous opening.
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub

        UpdateInputVideoAndAudio()
        UpdateInputVideo()
        UpdateInputAudio()
        UpdateVideoOutput()
        UpdateIsAttachToBorder()
        ' Visibility is applied last and depends only on the window number.
        ChangeVisibleItem()
    End Sub

    Private Sub OpenOutputImageForm()
        ' The dialog opens only when stDemoFlag or gGIVFlag is set and gTimeOutFlag is not;
        ' otherwise the click does nothing.
        If Not stDemoFlag And Not gGIVFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub

        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        ' WindowIndex, not WindowNumber, is passed to the dialog, and once it closes the whole
        ' PinP form is refreshed.
        IXMETOR701AMPVideoOutputForm.ShowDialog(WindowPictureBoxes.SelectedWindow.WindowIndex)
        IXMETOR701AMPPinPForm.UpdateDisplay()
    End Sub

    Private Sub SetFullSizeToWindow()
        ' Each size action does nothing without a selection and otherwise delegates to the
        ' selected window.
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        WindowPictureBoxes.SelectedWindow.SetFullSizeToWindow()
    End Sub
    Private Sub SetQuarterSizeToWindow()
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        WindowPictureBoxes.SelectedWindow.SetQuarterSizeToWindow()
    End Sub
    Private Sub SetBorderSizeToWindow()
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        WindowPictureBoxes.SelectedWindow.AdjustSizeByBorder()
    End Sub
    '-----------------------------------------------------------------
    Private Sub SetBackgroundColorToWindow()

        ' The dialog is seeded with the window's stored background color, so pressing OK without
        ' changes sends the same values again; Color.FromArgb throws if any stored component lies
        ' outside 0 to 255.
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        Dim r As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Red
        Dim g As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Green
        Dim b As Integer = Output(WindowPictureBoxes.SelectedWindow.WindowNumber - 1).BackColor.Blue

        ColorDialog1.Color = Color.FromArgb(r, g, b)

        ' Show the Dialog. Catch returned result.
        Dim result As DialogResult
        result = ColorDialog1.ShowDialog()

        ' Handle result.
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Example: window 2 with pure red chosen gives the command "@SBC,2,255,0,0".
            Dim command As String = "@SBC," & WindowPictureBoxes.SelectedWindow.WindowNumber & "," & ColorDialog1.Color.R & "," & ColorDialog1.Color.G & "," & ColorDialog1.Color.B
            ' An empty reply ends the method without a refresh; any other reply refreshes every
            ' window, not just the selected one.
            If mSendMessage(command, True, 3, True, True) = "" Then Exit Sub

            WindowPictureBoxes.UpdateDisplayWindowALL()
        End If

    End Sub

    '-----------------------------------------------------------------
    Private Sub SetBorderPositionWindow()
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub
        ' Flips the flag only; the menu's check mark follows on the next opening through
        ' UpdateIsAttachToBorder.
        WindowPictureBoxes.SelectedWindow.IsAttachToBorder = Not WindowPictureBoxes.SelectedWindow.IsAttachToBorder
    End Sub

    Private Sub ChangeVisibleItem()
        If WindowPictureBoxes.SelectedWindow Is Nothing Then Exit Sub

        ' Windows 1 and 5 show the combined and audio submenus and the third output choice; every
        ' other window hides them, while the video submenu stays visible for all windows.
        If WindowPictureBoxes.SelectedWindow.WindowNumber = 1 Or WindowPictureBoxes.SelectedWindow.WindowNumber = 5 Then
            InputVideoAndAudioChannelToolStripMenu.Visible = True
            InputAudioChannelToolStripMenu.Visible = True
            ' Index 2 is the BackgroundColor item, the third one added to the output submenu in
            ' Initialize.
            VideoOutputToolStripMenu.DropDownItems(2).Visible = True
        Else
            InputVideoAndAudioChannelToolStripMenu.Visible = False
            InputAudioChannelToolStripMenu.Visible = False
            VideoOutputToolStripMenu.DropDownItems(2).Visible = False
        End If
    End Sub
End Class
End Namespace
