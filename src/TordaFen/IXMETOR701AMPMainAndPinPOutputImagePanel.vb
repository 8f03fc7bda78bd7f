' Edits the output rectangle of one window, main or picture-in-picture, of one output channel: its
' aspect ratio, horizontal and vertical position and size, and four mask edges. UpdateDisplay
' copies this window's entry of the shared Output array into the controls with handlers detached,
' then sets whether the rectangle group is enabled. Each user edit is sent to the unit through the
' panel's command object with the 1-based window number. After each edit, every control's Minimum
' and Maximum are recomputed from Output and the channel's timing in stAspect. ChannelNumber and
' PinPWindow must be set before UpdateDisplay, since every index is derived from them.
Namespace TordaFen
Public Class IXMETOR701AMPMainAndPinPOutputImagePanel

    ''' <summary>
    ''' This is the 1-based output channel. ChannelIndex and WindowIndex are derived from it, so a
    ''' value of 0 or less gives negative array indexes.
    ''' </summary>
    Public Property ChannelNumber As Integer = 1
    ''' <summary>
    ''' Must be Main or PinP. Any other value makes WindowIndex throw NotImplementedException, and
    ''' so breaks every read of Output for this window.
    ''' </summary>
    Public Property PinPWindow As PinPWindow
    ''' <summary>
    ''' One command object per panel; every unit update from this panel goes through it.
    ''' </summary>
    Private Property Command As New IXMETOR701AMPOutputImageCommand
    ''' <summary>
    ''' Re-entrancy guard for SetLimitToControls. Its Finally block resets it, so an exception while
    ''' setting limits does not leave it stuck.
    ''' </summary>
    Private mSettingLimits As Boolean

    ''' <summary>
    ''' Call this after Output or PinPPattern change so the controls mirror them. It sends nothing
    ''' to the unit, because handlers are detached while the values are written.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadToControl()
        ChangeEnableToControls()
    End Sub

    Private Sub IXMETOR701AMPOutputConnectorOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadToControl()

        ' Handlers are detached so that the writes below, and any clamping caused by the new
        ' limits, do not send commands back to the unit.
        RemoveEventHandler()

        ' Limits are set before values because NumericUpDown throws ArgumentOutOfRangeException
        ' when Value is set outside Minimum to Maximum.
        SetLimitToControls()

        cmbAspectRatio.SelectedIndex = Output(WindowIndex).MonitorAspect

        ' For a PinP window whose channel pattern is 0, the numeric controls keep their previous
        ' values, and ChangeEnableToControls disables the group in the same case. ChannelNumber -
        ' 1 here equals ChannelIndex.
        If Not (PinPPattern(ChannelNumber - 1) = 0 And PinPWindow = PinPWindow.PinP) Then
            NumPosH.Value = Output(WindowIndex).PosH
            NumPosV.Value = Output(WindowIndex).PosV
            NumSizeH.Value = Output(WindowIndex).SizeH
            NumSizeV.Value = Output(WindowIndex).SizeV
            NumMaskLeft.Value = Output(WindowIndex).MaskLeft
            NumMaskRight.Value = Output(WindowIndex).MaskRight
            NumMaskTop.Value = Output(WindowIndex).MaskTop
            NumMaskBottom.Value = Output(WindowIndex).MaskBottom
        End If

        SetEventHandler()

    End Sub

    Private Sub SetEventHandler()
        ' Removing first keeps each handler attached only once; attaching a delegate that is
        ' already attached would make it run twice per event.
        RemoveEventHandler()

        AddHandler cmbAspectRatio.SelectedIndexChanged, AddressOf AspectRatioComboBox_SelectIndexChanged

        AddHandler NumPosH.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        AddHandler NumPosV.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged

        AddHandler NumSizeH.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        AddHandler NumSizeV.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged

        AddHandler NumMaskLeft.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler NumMaskRight.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler NumMaskTop.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler NumMaskBottom.ValueChanged, AddressOf CropNumericUpDown_ValueChanged

        ' These GotFocus handlers refresh only that control's own limits from Output, just before
        ' the user edits it.
        AddHandler NumPosH.GotFocus, AddressOf SetValueOutputPosH
        AddHandler NumPosV.GotFocus, AddressOf SetValueOutputPosV
        AddHandler NumSizeH.GotFocus, AddressOf SetValueOutputSizeH
        AddHandler NumSizeV.GotFocus, AddressOf SetValueOutputSizeV

        AddHandler NumPosV.GotFocus, AddressOf SetValueOutputMaskLeft
        AddHandler NumMaskLeft.GotFocus, AddressOf SetValueOutputMaskLeft
        AddHandler NumMaskTop.GotFocus, AddressOf SetValueOutputMaskTop
        AddHandler NumMaskRight.GotFocus, AddressOf SetValueOutputMaskRight
        AddHandler NumMaskBottom.GotFocus, AddressOf SetValueOutputMaskBottom
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler cmbAspectRatio.SelectedIndexChanged, AddressOf AspectRatioComboBox_SelectIndexChanged

        RemoveHandler NumPosH.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        RemoveHandler NumPosV.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged

        RemoveHandler NumSizeH.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        RemoveHandler NumSizeV.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged

        RemoveHandler NumMaskLeft.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler NumMaskRight.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler NumMaskTop.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler NumMaskBottom.ValueChanged, AddressOf CropNumericUpDown_ValueChanged

        RemoveHandler NumPosH.GotFocus, AddressOf SetValueOutputPosH
        RemoveHandler NumPosV.GotFocus, AddressOf SetValueOutputPosV
        RemoveHandler NumSizeH.GotFocus, AddressOf SetValueOutputSizeH
        RemoveHandler NumSizeV.GotFocus, AddressOf SetValueOutputSizeV

        RemoveHandler NumPosV.GotFocus, AddressOf SetValueOutputMaskLeft
        RemoveHandler NumMaskLeft.GotFocus, AddressOf SetValueOutputMaskLeft
        RemoveHandler NumMaskTop.GotFocus, AddressOf SetValueOutputMaskTop
        RemoveHandler NumMaskRight.GotFocus, AddressOf SetValueOutputMaskRight
        RemoveHandler NumMaskBottom.GotFocus, AddressOf SetValueOutputMaskBottom
    End Sub

    Private ReadOnly Property WindowIndex As Integer
        Get
            ' Output holds two windows per channel, main then PinP. For example, channel 1 main
            ' gives 0 and channel 2 PinP gives 1 + 1 * 2 = 3.
            Select Case PinPWindow
                Case PinPWindow.Main
                    Return 0 + (ChannelNumber - 1) * 2
                Case PinPWindow.PinP
                    Return 1 + (ChannelNumber - 1) * 2
                Case Else
                    Throw New NotImplementedException
            End Select
        End Get
    End Property

    Private Function GetNumber() As Integer
        ' This is the 1-based window number sent with each command; channel 2 PinP gives 4.
        Return WindowIndex + 1
    End Function

    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property

    '------------------------------------------------------------
    ' /// EventHandler
    '------------------------------------------------------------
    Private Sub IXMETOR701AMPMainAndPinPOutputImagePanel_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub AspectRatioComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        ' The selected index is sent directly as the aspect ratio. No limit depends on it, so no
        ' limits are refreshed.
        Command.UpdateOutputAspectRatioToUnit(GetNumber, cmbAspectRatio.SelectedIndex)
    End Sub

    Private Sub PositionNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        ' A change in either position control sends both H and V as read from the controls. All
        ' limits are then recomputed from Output, because the position and mask limits depend on
        ' position and size.
        Command.UpdateOutputPositionToUnit(GetNumber, NumPosH.Value, NumPosV.Value)
        SetLimitToControls()
    End Sub

    Private Sub SizeNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        Command.UpdateOutputSizeToUnit(GetNumber, NumSizeH.Value, NumSizeV.Value)
        SetLimitToControls()
    End Sub

    Private Sub CropNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        ' Any one mask edit sends all four edges together.
        Command.UpdateOutputCropToUnit(GetNumber, NumMaskLeft.Value, NumMaskRight.Value, NumMaskTop.Value, NumMaskBottom.Value)
        SetLimitToControls()
    End Sub

    Private Sub ChangeEnableToControls()
        ' Only a PinP window whose pattern is 0 is disabled; every other case enables the group.
        Select Case PinPWindow
            Case PinPWindow.Main
                grpRectangle.Enabled = True
            Case PinPWindow.PinP
                ' The PinP rectangle settings are disabled while its output's PinP pattern is 0.
                If PinPPattern(ChannelIndex) = 0 Then
                    grpRectangle.Enabled = False
                Else
                    grpRectangle.Enabled = True
                End If
            Case Else
                grpRectangle.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' When a new Minimum or Maximum no longer holds the current Value, NumericUpDown moves Value
    ''' into range and raises ValueChanged. Called from a value handler, this can send another
    ''' command to the unit. That handler's own call returns at once: the left and right mask
    ''' limits can exclude each other, and would otherwise clamp back and forth without end.
    ''' </summary>
    Private Sub SetLimitToControls()
        If mSettingLimits Then Exit Sub
        mSettingLimits = True
        Try
            SetLimitToOutputSizeHControls()
            SetLimitToOutputSizeVControls()

            SetLimitToOutputMaskLeftControls()
            SetLimitToOutputMaskTopControls()
            SetLimitToOutputMaskRightControls()
            SetLimitToOutputMaskBottomControls()

            SetLimitToOutputPosHControls()
            SetLimitToOutputPosVControls()
        Finally
            mSettingLimits = False
        End Try
    End Sub

    Private Sub SetLimitToOutputPosHControls()
        NumPosH.Minimum = GetHPositionMinimum()
        NumPosH.Maximum = GetHPositionMaximum()
    End Sub

    Private Sub SetLimitToOutputPosVControls()
        NumPosV.Minimum = GetVPositionMinimum()
        NumPosV.Maximum = GetVPositionMaximum()
    End Sub

    Private Sub SetLimitToOutputSizeHControls()
        NumSizeH.Minimum = GetHSizeMinimum()
        NumSizeH.Maximum = GetHSizeMaximum()
    End Sub

    Private Sub SetLimitToOutputSizeVControls()
        NumSizeV.Minimum = GetVSizeMinimum()
        NumSizeV.Maximum = GetVSizeMaximum()
    End Sub

    Private Sub SetLimitToOutputMaskLeftControls()
        NumMaskLeft.Minimum = GetMaskingLeftMinimum()
        NumMaskLeft.Maximum = GetMaskingLeftMaximum()
    End Sub

    Private Sub SetLimitToOutputMaskTopControls()
        NumMaskTop.Minimum = GetMaskingTopMinimum()
        NumMaskTop.Maximum = GetMaskingTopMaximum()
    End Sub

    Private Sub SetLimitToOutputMaskRightControls()
        NumMaskRight.Minimum = GetMaskingRightMinimum()
        NumMaskRight.Maximum = GetMaskingRightMaximum()
    End Sub

    Private Sub SetLimitToOutputMaskBottomControls()
        NumMaskBottom.Minimum = GetMaskingBottomMinimum()
        NumMaskBottom.Maximum = GetMaskingBottomMaximum()
    End Sub

    ''' <summary>
    ''' Signature matches EventHandler so it can be attached to GotFocus with AddHandler.
    ''' </summary>
    Private Sub SetValueOutputPosH(sender As Object, e As EventArgs)
        SetLimitToOutputPosHControls()
    End Sub

    Private Sub SetValueOutputPosV(sender As Object, e As EventArgs)
        SetLimitToOutputPosVControls()
    End Sub

    Private Sub SetValueOutputSizeH(sender As Object, e As EventArgs)
        SetLimitToOutputSizeHControls()
    End Sub

    Private Sub SetValueOutputSizeV(sender As Object, e As EventArgs)
        SetLimitToOutputSizeVControls()
    End Sub

    Private Sub SetValueOutputMaskLeft(sender As Object, e As EventArgs)
        SetLimitToOutputMaskLeftControls()
    End Sub

    Private Sub SetValueOutputMaskTop(sender As Object, e As EventArgs)
        SetLimitToOutputMaskTopControls()
    End Sub

    Private Sub SetValueOutputMaskRight(sender As Object, e As EventArgs)
        SetLimitToOutputMaskRightControls()
    End Sub

    Private Sub SetValueOutputMaskBottom(sender As Object, e As EventArgs)
        SetLimitToOutputMaskBottomControls()
    End Sub

    '------------------------------------------------------------
    '   /// Limitation value 
    '------------------------------------------------------------
    Private Function GetHPositionMinimum()
        ' The window may be placed up to its full width past the left edge. For example, SizeH
        ' 1000 gives a minimum PosH of -1000.
        Return Output(WindowIndex).SizeH * -1
    End Function

    Private Function GetHPositionMaximum()
        ' stAspect is indexed by ResolutionStatus - 1, so a status of 0 would give index -1. Output
        ' is indexed by window, so the output's timing is read from its channel's main window.
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H
    End Function

    Private Function GetVPositionMinimum()
        Return Output(WindowIndex).SizeV * -1
    End Function

    Private Function GetVPositionMaximum()
        ' Position may go up to the full active height, where the window starts just below the
        ' bottom edge.
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V
    End Function

    Private Function GetHSizeMinimum()
        ' Size may range from a quarter to four times the active width; H 1920 gives 480 to 7680.
        ' The division yields a Double, which converts implicitly to the Decimal Minimum.
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H / 4
    End Function

    Private Function GetHSizeMaximum()
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H * 4
    End Function

    Private Function GetVSizeMinimum()
        ' Same quarter-to-four-times rule vertically; V 1080 gives 270 to 4320.
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V / 4
    End Function

    Private Function GetVSizeMaximum()
        Return stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V * 4
    End Function

    Private Function GetMaskingLeftMinimum()
        ' The left mask cannot start before the window's left edge or before 0. For example, PosH
        ' -200 gives 0 and PosH 100 gives 100. IIf evaluates both branches, which has no side
        ' effect here.
        Return IIf(Output(WindowIndex).PosH <= 0, 0, Output(WindowIndex).PosH)
    End Function

    Private Function GetMaskingLeftMaximum()
        ' The left mask may not pass the right mask, and GetMaskingRightMinimum is the mirror
        ' rule, so the two ranges meet at a shared value.
        Return Output(WindowIndex).MaskRight
    End Function

    Private Function GetMaskingTopMinimum()
        ' Same rule as the left mask, using PosV for the top edge.
        Return IIf(Output(WindowIndex).PosV <= 0, 0, Output(WindowIndex).PosV)
    End Function

    Private Function GetMaskingTopMaximum()
        Return Output(WindowIndex).MaskBottom
    End Function

    Private Function GetMaskingRightMinimum()
        Return Output(WindowIndex).MaskLeft
    End Function

    Private Function GetMaskingRightMaximum()
        ' The right mask stops at the window's right edge or at the active width, whichever is
        ' smaller. With H 1920, PosH 100 and SizeH 1000 it gives 1100; with PosH 1500 and SizeH
        ' 1000 it gives 1920.
        Return IIf(stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H < Output(WindowIndex).PosH + Output(WindowIndex).SizeH,
                   stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H, Output(WindowIndex).PosH + Output(WindowIndex).SizeH)
    End Function

    Private Function GetMaskingBottomMinimum()
        Return Output(WindowIndex).MaskTop
    End Function

    Private Function GetMaskingBottomMaximum()
        ' Same rule vertically, using V, PosV and SizeV.
        Return IIf(stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V < Output(WindowIndex).PosV + Output(WindowIndex).SizeV,
                   stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V, Output(WindowIndex).PosV + Output(WindowIndex).SizeV)
    End Function

    Private Sub btnAuto_Click(sender As Object, e As EventArgs) Handles btnAuto.Click

        ' While gTimeOutFlag is set, the reset is refused with an error message and nothing is
        ' sent to the unit.
        If (gTimeOutFlag) Then
            MsgBox(My.Resources.STR003, vbCritical)
            Exit Sub
        End If

        '確認ウィンドウでOKをクリックされた時
        If MsgBox(My.Resources.STR041, vbOKCancel + vbQuestion) <> vbCancel Then
            ' Any answer other than Cancel proceeds. The button stays disabled through the
            ' command, the read and the reload.
            btnAuto.Enabled = False

            ' Resets this window's output image on the unit, addressed by the 1-based window
            ' number.
            Command.ExcuteInitializeToOutputImage(GetNumber())

            Call mVideoRead()
            ' UpdateDisplay runs after mVideoRead, so the controls are reloaded with handlers
            ' detached and the loaded values are not sent back as edits.
            UpdateDisplay()

            btnAuto.Enabled = True
        End If
    End Sub

End Class
End Namespace
