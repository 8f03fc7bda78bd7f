' Lets the user adjust the horizontal and vertical timing of one video input on a connected
' device, sending each change as a text command the moment a control changes. On load it picks
' analog or HDMI-style handling from the machine type and input number, sends query commands, and
' then fills the controls from gVideoInput for that channel. LoadFlag gates every change handler,
' so only user edits reach the device and the form's own assignments do not. Changes to the
' horizontal total, vertical start and vertical width must be echoed back in the reply; if the
' echo is missing, the control is rolled back to the value saved when it got focus.
Namespace TELVATO
Public Class frmVideoTiming
  ''' <summary>
  ''' These fields are used by handlers that declare no locals of their own; several methods shadow
  ''' them with local variables of the same name.
  ''' </summary>
  Dim rMsg As String
  Dim wMsg As String
  ''' <summary>
  ''' 0 while loading, 2 when user edits should be sent, 1 while a handler restores a rejected
  ''' value; any value other than 2 makes the change handlers exit without sending.
  ''' </summary>
  Dim LoadFlag As Integer
  ''' <summary>
  ''' True when the horizontal total and the analog group are disabled; it decides which commands
  ''' are sent and queried.
  ''' </summary>
  Dim stHDMIMode As Boolean

  Private Sub LoadMe()
    ' The array index is the channel number minus one, so IN1 reads element 0.
    Me.numHTotal.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HTotal
    Me.numHStart.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart
    Me.numVStart.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart
    Me.numHWide.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HDisplay
    Me.numVWide.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VDisplay
    If (stHDMIMode = False) Then Exit Sub
    Me.cmbStart.SelectedIndex = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart
    Me.cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc
    Me.numTrack.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).Trak
  End Sub

  ''' <summary>
  ''' Returns False at the first empty reply, and True only after every command for the current mode
  ''' has been sent.
  ''' </summary>
  Private Function SendMe() As Boolean
    SendMe = False
    Dim rMsg As String
    ' @SHT is sent only when stHDMIMode is False; when it is True, the jump to lblExit skips @SIS,
    ' @SSM and @STK.
    If (stHDMIMode = False) Then
      rMsg = mSendMessage("@SHT," & gTiming_InputChannelNo & "," & Me.numHTotal.Value, True, 3, False)
      If (rMsg = "") Then Exit Function
    End If
    rMsg = mSendMessage("@SHS," & gTiming_InputChannelNo & "," & Me.numHStart.Value, True, 3, False)
    If (rMsg = "") Then Exit Function
    rMsg = mSendMessage("@SHD," & gTiming_InputChannelNo & "," & Me.numHWide.Value, True, 3, False)
    If (rMsg = "") Then Exit Function
    rMsg = mSendMessage("@SVS," & gTiming_InputChannelNo & "," & Me.numVStart.Value, True, 3, False)
    If (rMsg = "") Then Exit Function
    rMsg = mSendMessage("@SVD," & gTiming_InputChannelNo & "," & Me.numVWide.Value, True, 3, False)
    If (rMsg = "") Then Exit Function
    If (stHDMIMode = True) Then GoTo lblExit
    rMsg = mSendMessage("@SIS," & gTiming_InputChannelNo & "," & Me.cmbStart.SelectedIndex, True, 3, False)
    If (rMsg = "") Then Exit Function
    ' @SSM carries no channel number, so it is not tied to one input.
    rMsg = mSendMessage("@SSM," & Me.cmbKnown.SelectedIndex, True, 3, True)
    If (rMsg = "") Then Exit Function
    rMsg = mSendMessage("@STK," & gTiming_InputChannelNo & "," & Me.numTrack.Value, True, 3, False)
    If (rMsg = "") Then Exit Function
lblExit:
    SendMe = True
  End Function

  ''' <summary>
  ''' Sends the get commands in the same order as the set commands and stops at the first empty
  ''' reply; no reply is parsed in this method.
  ''' </summary>
  Private Sub GetCommandMe()
    Dim rMsg As String
    If (stHDMIMode = False) Then
      rMsg = mSendMessage("@GHT", True, 3, True)
      If (rMsg = "") Then Exit Sub ' Transmission Timeout
    End If
    rMsg = mSendMessage("@GHS", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    rMsg = mSendMessage("@GHD", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    rMsg = mSendMessage("@GVS", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    rMsg = mSendMessage("@GVD", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    If (stHDMIMode = True) Then Exit Sub
    rMsg = mSendMessage("@GIS", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    rMsg = mSendMessage("@GSM", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
    rMsg = mSendMessage("@GTK", True, 3, True)
    If (rMsg = "") Then Exit Sub ' Transmission Timeout
  End Sub

  Private Sub frmTimming_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    LoadFlag = 0
    Me.Text = My.Resources.STR_INPUT_TIMMING & "(IN" & gTiming_InputChannelNo & ")"

    ' Machine type 10 puts every input in HDMI mode.
    Select Case stMachineType
      Case 10
        Me.numHTotal.Enabled = False
        Me.grpAnalog.Enabled = False
        stHDMIMode = True
      Case Else
        ' Only inputs 6 to 9 map to 0–3 and count as analog. For example, IN7 gives 1 and is
        ' analog, while IN5 gives -1 and uses HDMI mode.
        Select Case gTiming_InputChannelNo - 6
          Case 0, 1, 2, 3
            Me.numHTotal.Enabled = True
            Me.grpAnalog.Enabled = True
            stHDMIMode = False
          Case Else
            Me.numHTotal.Enabled = False
            Me.grpAnalog.Enabled = False
            stHDMIMode = True
        End Select
    End Select
    ' The queries go out before the controls are read from gVideoInput. LoadFlag is still 0, so
    ' the assignments below send nothing.
    GetCommandMe()
    Me.numHTotal.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HTotal
    Me.numHStart.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HStart
    Me.numHWide.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).HDisplay
    Me.numVStart.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VStart
    Me.numVWide.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).VDisplay
    Me.cmbStart.SelectedIndex = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).AutoStart
    Me.cmbKnown.SelectedIndex = gVideoInput.AutoSignalCalc
    Me.numTrack.Value = gVideoInput.VideoInput(gTiming_InputChannelNo - 1).Trak
    ' The first entry is sent by btnAspect as -1.
    Me.cmbKeisoku.SelectedIndex = 0

    ' Change handlers start sending only from this point.
    LoadFlag = 2
  End Sub

  Private Sub btnExc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExc.Click
    Dim rMsg As String
    Dim wMsg As String
    Dim CommandBuffer As String
    ' A timeout recorded earlier stops the command from being sent.
    If (gTimeOutFlag = True) Then
      MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
      Exit Sub ' Transmission Timeout
    End If
    wMsg = "@AIS," & gTiming_InputChannelNo
    rMsg = mSendMessage(wMsg, True, 3, False)
    If (InStr(rMsg, wMsg) <> 0) Then
      MsgBox(My.Resources.STR080, MsgBoxStyle.Information)
    Else
      CommandBuffer = frmMainPanel.ToolStripStatusLabel1.Text
      If (Len(CommandBuffer) <> 0) Then MsgBox(CommandBuffer, MsgBoxStyle.Critical)
    End If
  End Sub

  Private Sub btnAspect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAspect.Click
    Dim rMsg As String
    Dim wMsg As String
    Dim CommandBuffer As String
    If (gTimeOutFlag = True) Then
      MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
      Exit Sub ' Transmission Timeout
    End If
    ' The combo index is shifted down by one, so index 0 sends -1 and index 2 sends 1.
    wMsg = "@AIT," & gTiming_InputChannelNo & "," & (Me.cmbKeisoku.SelectedIndex - 1)
    rMsg = mSendMessage(wMsg, True, 3, False)
    If (InStr(rMsg, wMsg) <> 0) Then
      MsgBox(My.Resources.STR080, MsgBoxStyle.Information)
    Else
      CommandBuffer = frmMainPanel.ToolStripStatusLabel1.Text
      If (Len(CommandBuffer) <> 0) Then MsgBox(CommandBuffer, MsgBoxStyle.Critical)
    End If
  End Sub

  ''' <summary>
  ''' Shared by numHTotal, numVStart and numVWide. It holds the value of whichever of these controls
  ''' got focus last, and each successful send updates it.
  ''' </summary>
  Dim previousValue As Single

  Private Sub numHTotal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHTotal.GotFocus
    previousValue = Me.numHTotal.Value
  End Sub

  Private Sub numHTotal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHTotal.ValueChanged
    If (LoadFlag <> 2) Then Exit Sub
    wMsg = "@SHT," & gTiming_InputChannelNo & "," & Me.numHTotal.Value
    rMsg = mSendMessage(wMsg, True, 3, False)
    ' The reply must contain the sent text, for example "@SHT,7,1344". LoadFlag = 1 keeps the
    ' value restore from sending another command.
    If (InStr(rMsg, wMsg) = 0) Then
      LoadFlag = 1
      Me.numHTotal.Value = previousValue
      LoadFlag = 2
      Exit Sub ' Transmission Error
    End If
    previousValue = Me.numHTotal.Value
  End Sub

  Private Sub SetValueStartH()
    ' The maximum leaves room for the active width inside the total. For example, a total of 1344
    ' with a width of 1024 allows a start from 64 to 320.
    Me.numHStart.Maximum = Me.numHTotal.Value - Me.numHWide.Value
    Me.numHStart.Minimum = 64
  End Sub

  Private Sub numHStart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHStart.GotFocus
    ' Limits are recalculated on focus, not on load, so they reflect the current total and width.
    If (LoadFlag <> 2) Then Exit Sub
    SetValueStartH()
  End Sub

  Private Sub numHStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHStart.ValueChanged
    If (LoadFlag <> 2) Then Exit Sub
    ' Only an empty reply is detected here; there is no echo check and no rollback.
    rMsg = mSendMessage("@SHS," & gTiming_InputChannelNo & "," & Me.numHStart.Value, True, 3, False)
    If (rMsg = "") Then Exit Sub ' Transmission Error
  End Sub

  Private Sub SetValueWideH()
    ' The width may use all of the total except 64. For example, a total of 1344 allows a width up
    ' to 1280.
    Me.numHWide.Maximum = Me.numHTotal.Value - 64
    Me.numHStart.Minimum = 64
  End Sub

  Private Sub numHWide_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHWide.GotFocus
    If (LoadFlag <> 2) Then Exit Sub
    SetValueWideH()
  End Sub

  Private Sub numHWide_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numHWide.ValueChanged
    If (LoadFlag <> 2) Then Exit Sub
    ' As with the horizontal start, only an empty reply ends the handler, and the value is kept
    ' either way.
    rMsg = mSendMessage("@SHD," & gTiming_InputChannelNo & "," & Me.numHWide.Value, True, 3, False)
    If (rMsg = "") Then Exit Sub ' Transmission Error
  End Sub

  Private Sub numVStart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numVStart.GotFocus
    previousValue = Me.numVStart.Value
  End Sub

  Private Sub numVStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numVStart.ValueChanged
    Dim rMsg As String
    Dim wMsg As String
    If (LoadFlag <> 2) Then Exit Sub
    wMsg = "@SVS," & gTiming_InputChannelNo & "," & Me.numVStart.Value
    rMsg = mSendMessage(wMsg, True, 3, False)
    ' Follows the same echo check and guarded rollback as numHTotal, using the shared
    ' previousValue.
    If (InStr(rMsg, wMsg) = 0) Then
      LoadFlag = 1
      Me.numVStart.Value = previousValue
      LoadFlag = 2
      Exit Sub ' Transmission Error
    End If
    previousValue = Me.numVStart.Value
  End Sub

  Private Sub numVWide_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numVWide.GotFocus
    previousValue = Me.numVWide.Value
  End Sub

  Private Sub numVWide_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numVWide.ValueChanged
    Dim rMsg As String
    Dim wMsg As String
    If (LoadFlag <> 2) Then Exit Sub
    wMsg = "@SVD," & gTiming_InputChannelNo & "," & Me.numVWide.Value
    rMsg = mSendMessage(wMsg, True, 3, False)
    ' Follows the same echo check and guarded rollback, restoring the value saved when numVWide
    ' got focus.
    If (InStr(rMsg, wMsg) = 0) Then
      LoadFlag = 1
      Me.numVWide.Value = previousValue
      LoadFlag = 2
      Exit Sub ' Transmission Error
    End If
    previousValue = Me.numVWide.Value
  End Sub

  Private Sub cmbStart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStart.SelectedIndexChanged
    If (LoadFlag <> 2) Then Exit Sub
    ' The selected index itself is the value sent to the device.
    rMsg = mSendMessage("@SIS," & gTiming_InputChannelNo & "," & Me.cmbStart.SelectedIndex, True, 3, False)
    If (rMsg = "") Then Exit Sub ' Transmission Error
  End Sub

  Private Sub cmbKnown_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKnown.SelectedIndexChanged
    If (LoadFlag <> 2) Then Exit Sub
    rMsg = mSendMessage("@SSM," & Me.cmbKnown.SelectedIndex, True, 3, False)
    If (rMsg = "") Then Exit Sub ' Transmission Error
  End Sub

  Private Sub numTrack_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTrack.ValueChanged
    If (LoadFlag <> 2) Then Exit Sub
    ' Sends the tracking value for this channel; an empty reply is ignored apart from ending the
    ' handler.
    rMsg = mSendMessage("@STK," & gTiming_InputChannelNo & "," & Me.numTrack.Value, True, 3, False)
    If (rMsg = "") Then Exit Sub ' Transmission Error
  End Sub

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
    ' The flag is set before the form closes, marking that the timing dialog was confirmed.
    gTiming_SetFlag = True
    Me.Close()
  End Sub

End Class
End Namespace
