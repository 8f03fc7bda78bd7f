' Shows and edits one channel's auto-switching settings on a panel: a mode selector, a time split
' into two numeric boxes, and up to eight per-input priority boxes. LoadOutputSetting is the
' single load path: it queries the unit, detaches the change handlers, sizes and fills the
' controls from the global tables indexed by ChannelIndex, sets visibility by machine type and
' input count, then reattaches the handlers. Once the handlers are attached, each user change
' sends one set command for the current ChannelNumber and checks the reply's leading command code.
' Loading with the handlers detached keeps the programmatic value changes from being sent back to
' the unit.
Imports System.ComponentModel

Namespace TordaFen
Public Class PanelAutoSwitchingInputChannel

    ''' <summary>
    ''' Each handler is kept as a delegate field so that AddHandler and RemoveHandler get the same
    ''' instance. A lambda written inline at each call would be a new delegate, and RemoveHandler
    ''' would then leave the earlier one attached.
    ''' </summary>
    Private LostFocusToNumericUpDownEvent As EventHandler = Sub(sender, e)
                                                                LostFocusToNumericUpDown(CType(sender, NumericUpDown))
                                                            End Sub
    Private SendBRIVIRIOCommandSetAutoSwitchingMaskToUnitEvent As EventHandler = Sub(sender, e)
                                                                                SendBRIVIRIOCommandSetAutoSwitchingMaskToUnit()
                                                                            End Sub
    Private SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent As EventHandler = Sub(sender, e)
                                                                                    SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnit()
                                                                                End Sub
    ''' <summary>
    ''' Passes the entered control itself, so one delegate can serve every numeric box.
    ''' </summary>
    Private SelectAllToActiveControlEvent As EventHandler = Sub(sender, e)
                                                                SelectAllToActiveControl(sender)
                                                            End Sub

    ''' <summary>
    ''' One-based channel number, used as-is in command strings. It starts at 1 so the panel works
    ''' before ChangeChannelNumber is called.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1

    ''' <summary>
    ''' Zero-based index into the global setting tables; for example, channel 3 reads index 2.
    ''' ChannelNumber must therefore be 1 or more.
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Integer
        Get
            ChannelIndex = ChannelNumber - 1
        End Get
    End Property

    ''' <summary>
    ''' Switches the panel to another channel and reloads every control from that channel's table
    ''' entries.
    ''' </summary>
    Public Sub ChangeChannelNumber(ByVal targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber

        LoadDisplayData()
    End Sub

    Public Sub UpdateDisplay()
        LoadOutputSetting()
    End Sub

    Public Sub LoadDisplayData()
        LoadOutputSetting()
    End Sub

    ''' <summary>
    ''' The order matters: the unit is queried first, then the handlers are removed before any value
    ''' is set. The priority maximums are raised or lowered to stInputMax before the priorities
    ''' load, because the load checks each value against those maximums. The handlers go back on
    ''' only after all controls hold their loaded values.
    ''' </summary>
    Private Sub LoadOutputSetting()
        GetVideoInputCommand()
        RemoveEventHandlerToImageEffectControls()
        ChangeMaximumAutoSwitchingPriorityNumericUpDowns()

        ' The label lists the priority range from 1 up to the input count; with stInputMax = 6,
        ' the last part reads "6:" followed by the low-priority text.
        Label69.Text = My.Resources.STR_PRIORITY + vbNewLine + "0:" + My.Resources.STR_OFF + " 1:" + My.Resources.STR_PRIORITY_HIGH +
            "～" + stInputMax.ToString + ":" + My.Resources.STR_PRIORITY_LOW
        LoadAutoSwitchingModeCombobox()
        LoadAutoSwitchingMaskNumericUpDown()
        LoadAutoSwitchingPriorityNumericUpDown()
        ChangeVisibleAutoSwitchingPriorityNumericUpDown()
        ChangeVisibleAutoSwitchingModeCombobox()
        AddEventHandlerToImageEffectControls()
    End Sub

    ''' <summary>
    ''' Removing first means repeated loads never stack a second copy of a handler, which would send
    ''' each command twice. Removing a handler that is not attached has no effect.
    ''' </summary>
    Private Sub AddEventHandlerToImageEffectControls()
        Call RemoveEventHandlerToImageEffectControls()
        AddHandler cmbAutoSwitchingMode.SelectedIndexChanged, AddressOf cmbAutoSwitchingMode_SelectedIndexChanged
        AddHandler numMaskTime21.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingMaskToUnitEvent
        AddHandler numMaskTime21.Enter, SelectAllToActiveControlEvent
        AddHandler numMaskTime21.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numMaskTime22.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingMaskToUnitEvent
        AddHandler numMaskTime22.Enter, SelectAllToActiveControlEvent
        AddHandler numMaskTime22.LostFocus, LostFocusToNumericUpDownEvent

        AddHandler numOut2In1.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In1.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In2.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In2.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In2.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In3.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In3.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In3.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In4.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In4.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In4.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In5.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In5.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In5.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In6.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In6.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In6.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOut2In7.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOut2In7.Enter, SelectAllToActiveControlEvent
        AddHandler numOut2In7.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numOutIn8.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        AddHandler numOutIn8.Enter, SelectAllToActiveControlEvent
        AddHandler numOutIn8.LostFocus, LostFocusToNumericUpDownEvent
    End Sub

    Private Sub RemoveEventHandlerToImageEffectControls()
        ' AddressOf builds a new delegate here, but delegates with the same target and method
        ' compare equal, so this removes the one added earlier.
        RemoveHandler cmbAutoSwitchingMode.SelectedIndexChanged, AddressOf cmbAutoSwitchingMode_SelectedIndexChanged
        RemoveHandler numMaskTime21.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingMaskToUnitEvent
        RemoveHandler numMaskTime21.Enter, SelectAllToActiveControlEvent
        RemoveHandler numMaskTime21.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numMaskTime22.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingMaskToUnitEvent
        RemoveHandler numMaskTime22.Enter, SelectAllToActiveControlEvent
        RemoveHandler numMaskTime22.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numOut2In1.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In1.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In2.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In2.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In2.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In3.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In3.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In3.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In4.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In4.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In4.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In5.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In5.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In5.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In6.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In6.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In6.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOut2In7.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOut2In7.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOut2In7.LostFocus, LostFocusToNumericUpDownEvent
        RemoveHandler numOutIn8.ValueChanged, SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnitEvent
        RemoveHandler numOutIn8.Enter, SelectAllToActiveControlEvent
        RemoveHandler numOutIn8.LostFocus, LostFocusToNumericUpDownEvent
    End Sub

    Private Sub GetVideoInputCommand()
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208, IXMETOR_701AMP
                RequestAutoSwitchingMode()
            Case Else
                If IsIXMETOR_SSeries() = True Then
                    RequestAutoSwitchingMode()
                End If
        End Select

        Dim strTempRcvd As String
        'Auto Switching
        strTempRcvd = mSendMessage("@GAU," & ChannelNumber, True, 3, False, True)
        ' @GMT is sent only when the @GAU reply for this channel is not empty.
        If strTempRcvd <> "" Then
            'Audio Mute
            strTempRcvd = mSendMessage("@GMT", True, 3, False, True)
            If strTempRcvd <> "" Then
            End If
        End If
    End Sub

    Private Sub SelectAllToActiveControl(sender As Object)
        ' The entered control's edit box is its second child control.
        Dim targetControl As TextBox = (CType(CType(sender, Control).Controls(1), TextBox))
        targetControl.SelectAll()
    End Sub

    Public Sub LostFocusToNumericUpDown(ByRef pNumericUpDown As NumericUpDown)
        ' When the text is not numeric, for example after it was cleared, the shown text is reset
        ' from Value; else the number shown is taken, as Mono's box may leave it uncommitted.
        mNumericUpDownLostFocus(pNumericUpDown)
    End Sub

    Private Sub PanelAutoSwitchingInputChannel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Splits the stored value into thousands and remainder. Fix truncates toward zero, so 12345
    ''' gives 12 and 345, and 999 gives 0 and 999.
    ''' </summary>
    Private Sub LoadAutoSwitchingMaskNumericUpDown()
        Dim numMaskTimeMinuite = Fix(gAutoSwitchingTime(ChannelIndex) / 1000)
        Dim numMaskTimeSecond = gAutoSwitchingTime(ChannelIndex) - 1000 * numMaskTimeMinuite

        ' Both parts must fit their boxes' ranges or neither box changes. Assigning an
        ' out-of-range Value would raise an exception instead.
        If Not (numMaskTimeMinuite < numMaskTime21.Minimum Or numMaskTime21.Maximum < numMaskTimeMinuite) _
            AndAlso Not (numMaskTimeSecond < numMaskTime22.Minimum Or numMaskTime22.Maximum < numMaskTimeSecond) Then
            numMaskTime21.Value = numMaskTimeMinuite
            numMaskTime22.Value = numMaskTimeSecond
        End If
    End Sub

    ''' <summary>
    ''' On S-series units, channels share a mode entry in pairs. Channels 1 and 2 read index 0, and
    ''' channels 3 and 4 read index 1 (for example, ChannelIndex 3 gives Floor(1.5) = 1).
    ''' </summary>
    Private Sub LoadAutoSwitchingModeCombobox()
        If IsIXMETOR_SSeries() Then
            Dim FirstPairedChannelIndex As Integer = Math.Floor(ChannelIndex / 2)
            cmbAutoSwitchingMode.SelectedIndex = gAutoSwitchingMode(FirstPairedChannelIndex)
        Else
            cmbAutoSwitchingMode.SelectedIndex = gAutoSwitchingMode(ChannelIndex)
        End If
    End Sub

    Private Sub LoadAutoSwitchingPriorityNumericUpDown()
        Dim priority1 As Integer = gAutoSwitchingPriority(ChannelIndex, 0)
        Dim priority2 As Integer = gAutoSwitchingPriority(ChannelIndex, 1)
        Dim priority3 As Integer = gAutoSwitchingPriority(ChannelIndex, 2)
        Dim priority4 As Integer = gAutoSwitchingPriority(ChannelIndex, 3)
        Dim priority5 As Integer = gAutoSwitchingPriority(ChannelIndex, 4)
        Dim priority6 As Integer = gAutoSwitchingPriority(ChannelIndex, 5)
        Dim priority7 As Integer = gAutoSwitchingPriority(ChannelIndex, 6)
        Dim priority8 As Integer = gAutoSwitchingPriority(ChannelIndex, 7)

        ' All eight stored priorities must lie within their boxes' ranges, whose maximum is
        ' already stInputMax. One value out of range leaves all eight boxes as they were.
        If Not (priority1 < numOut2In1.Minimum Or numOut2In1.Maximum < priority1) _
            AndAlso Not (priority2 < numOut2In2.Minimum Or numOut2In2.Maximum < priority2) _
            AndAlso Not (priority3 < numOut2In3.Minimum Or numOut2In3.Maximum < priority3) _
            AndAlso Not (priority4 < numOut2In4.Minimum Or numOut2In4.Maximum < priority4) _
            AndAlso Not (priority5 < numOut2In5.Minimum Or numOut2In5.Maximum < priority5) _
            AndAlso Not (priority6 < numOut2In6.Minimum Or numOut2In6.Maximum < priority6) _
            AndAlso Not (priority7 < numOut2In7.Minimum Or numOut2In7.Maximum < priority7) _
            AndAlso Not (priority8 < numOutIn8.Minimum Or numOutIn8.Maximum < priority8) Then
            numOut2In1.Value = priority1
            numOut2In2.Value = priority2
            numOut2In3.Value = priority3
            numOut2In4.Value = priority4
            numOut2In5.Value = priority5
            numOut2In6.Value = priority6
            numOut2In7.Value = priority7
            numOutIn8.Value = priority8
        End If
    End Sub

    Private Function SendBRIVIRIOCommandSetAutoSwitchingMaskToUnit() As Object
        SendBRIVIRIOCommandSetAutoSwitchingMaskToUnit = ""
        Dim strCommand As String = "@SMT," & ChannelNumber & "," & CStr(numMaskTime21.Value * 1000 + numMaskTime22.Value)
        Dim strReceived As String
        strReceived = mSendMessage(strCommand, True, 3, False, True)
        ' The reply counts as accepted only when its first four characters contain the command's
        ' code, such as "@SMT". An empty or different reply shows the red status message instead.
        If InStr(Strings.Left(strReceived, 4), strCommand.Substring(0, 4)) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            Return strReceived
        End If
    End Function

    ''' <summary>
    ''' Reads all eight boxes but sends only as many priorities as the unit has inputs.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnit() As Object
        SendBRIVIRIOCommandSetAutoSwitchingPriorityToUnit = ""
        Dim priority1 As Integer = numOut2In1.Value
        Dim priority2 As Integer = numOut2In2.Value
        Dim priority3 As Integer = numOut2In3.Value
        Dim priority4 As Integer = numOut2In4.Value
        Dim priority5 As Integer = numOut2In5.Value
        Dim priority6 As Integer = numOut2In6.Value
        Dim priority7 As Integer = numOut2In7.Value
        Dim priority8 As Integer = numOutIn8.Value
        Dim priorityList As New List(Of Integer) From {priority1, priority2, priority3, priority4, priority5, priority6, priority7, priority8}
        ' The index-aware Where keeps positions 0 through stInputMax − 1; with stInputMax = 6,
        ' boxes 7 and 8 are dropped and the command carries six values.
        Dim availablePriorityList As List(Of Integer) = priorityList.Where(Function(s, index) index <= stInputMax - 1).ToList()
        ' With priorities 1 to 6 on channel 2, the command is "@SAU,2,1,2,3,4,5,6".
        Dim strCommand As String = "@SAU," & ChannelNumber & "," & String.Join(",", availablePriorityList.Select(Function(s) s.ToString()).ToArray())
        Dim strReceived As String
        strReceived = mSendMessage(strCommand, True, 3, False, True)
        If InStr(Strings.Left(strReceived, 4), strCommand.Substring(0, 4)) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            Return strReceived
        End If
    End Function

    Private Function SendBRIVIRIOCommandSetAutoSwitchingModeToUnit() As Object
        SendBRIVIRIOCommandSetAutoSwitchingModeToUnit = ""
        ' Sends the selector's zero-based index as the mode value. This matches
        ' LoadAutoSwitchingModeCombobox, which loads the stored value straight into SelectedIndex.
        Dim strCommand As String = "@SAD," & ChannelNumber & "," & CStr(cmbAutoSwitchingMode.SelectedIndex)
        Dim strReceived As String
        strReceived = mSendMessage(strCommand, True, 3, False, True)
        If InStr(Strings.Left(strReceived, 4), strCommand.Substring(0, 4)) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            Return strReceived
        End If
    End Function

    ''' <summary>
    ''' Hides panels by input count: below 8 Panel2, below 7 Panel1 as well, and below 6 Panel3 as
    ''' well. With stInputMax = 6, only Panel2 and Panel1 are hidden.
    ''' </summary>
    Private Sub ChangeVisibleAutoSwitchingPriorityNumericUpDown()
        If stInputMax < 8 Then
            Panel2.Visible = False
        End If
        If stInputMax < 7 Then
            Panel1.Visible = False
        End If
        If stInputMax < 6 Then
            Panel3.Visible = False
        End If
    End Sub

    Private Sub ChangeMaximumAutoSwitchingPriorityNumericUpDowns()
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In1)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In2)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In3)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In4)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In5)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In6)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOut2In7)
        ChangeMaximumAutoSwitchingPriorityNumericUpDown(numOutIn8)
    End Sub

    Private Sub ChangeMaximumAutoSwitchingPriorityNumericUpDown(autoSwitchingPriorityNumericUpDown As NumericUpDown)
        ' Caps each priority at the input count, so a box can range from 0 (off) up to the lowest
        ' priority.
        autoSwitchingPriorityNumericUpDown.Maximum = stInputMax
    End Sub

    ''' <summary>
    ''' Models 6203 to 6208 show the mode selector on every channel, and the 701AMP only on channel
    ''' 1. S-series units show it on odd channels, the first of each pair that shares a mode entry.
    ''' All other machine types hide it.
    ''' </summary>
    Private Sub ChangeVisibleAutoSwitchingModeCombobox()
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                lblAutoSwitchingMode.Visible = True
                cmbAutoSwitchingMode.Visible = True
            Case IXMETOR_701AMP
                If ChannelNumber = 1 Then
                    lblAutoSwitchingMode.Visible = True
                    cmbAutoSwitchingMode.Visible = True
                Else
                    lblAutoSwitchingMode.Visible = False
                    cmbAutoSwitchingMode.Visible = False
                End If
            Case Else
                If IsIXMETOR_SSeries() Then
                    If ChannelNumber Mod 2 <> 0 Then
                        lblAutoSwitchingMode.Visible = True
                        cmbAutoSwitchingMode.Visible = True
                    Else
                        lblAutoSwitchingMode.Visible = False
                        cmbAutoSwitchingMode.Visible = False
                    End If
                Else
                    lblAutoSwitchingMode.Visible = False
                    cmbAutoSwitchingMode.Visible = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Attached only through AddEventHandlerToImageEffectControls, so only changes made while
    ''' handlers are attached reach the unit.
    ''' </summary>
    Private Sub cmbAutoSwitchingMode_SelectedIndexChanged(sender As Object, e As EventArgs)
        SendBRIVIRIOCommandSetAutoSwitchingModeToUnit()
    End Sub

    Private Sub RequestAutoSwitchingMode()
        Dim strReceived As String = mSendMessage("@GAD", True, 3, False, True)
        If strReceived <> "" Then
        End If
    End Sub

End Class
End Namespace
