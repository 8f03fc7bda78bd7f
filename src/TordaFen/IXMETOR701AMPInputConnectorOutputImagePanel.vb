' Shows and edits the picture settings of one numbered video input: aspect, aspect handling,
' overscan, position, size and four-sided crop. Values are read from the shared gVideoInput array
' into the controls, and each user change goes straight to the unit through one command object,
' tagged with the 1-based Input number. Control ranges come from the output resolution table
' stAspect and from the stored input values. They are set on load and again whenever a position,
' size or crop control gets focus. Handlers are detached while values load, so filling the
' controls never sends anything to the unit.
Namespace TordaFen
Public Class IXMETOR701AMPInputConnectorOutputImagePanel
    ''' <summary>
    ''' This 1-based input number is passed unchanged to every command, while GetIndex subtracts one
    ''' for gVideoInput; set it before calling UpdateDisplay.
    ''' </summary>
    Public Property Input As Integer = 1
    Private Property Command As New IXMETOR701AMPOutputImageCommand
    ''' <summary>
    ''' Rebuilds the whole panel from stored values; the auto button calls it after a reset.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadToControl()
    End Sub
    Private Sub IXMETOR701AMPOutputConnectorOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' The order is detach, set ranges, set values, reattach. Ranges must come before values
    ''' because a NumericUpDown throws when Value lies outside Minimum..Maximum. Handlers must be
    ''' off because a changed value, or one clamped by a new range, would raise ValueChanged and
    ''' send the stored value back to the unit.
    ''' </summary>
    Private Sub LoadToControl()
        RemoveEventHandler()
        SetLimitToControls()
        ' The stored Aspect is used directly as the combo index, so it must be a valid item index
        ' or -1, or the assignment throws.
        cmbInputAspect.SelectedIndex = gVideoInput.VideoInput(GetIndex).Aspect
        cmbAspectProcess.SelectedIndex = gVideoInput.VideoInput(GetIndex).AspectRecover
        numOverScan.Value = gVideoInput.VideoInput(GetIndex).OverScan
        numInPosH.Value = gVideoInput.VideoInput(GetIndex).PosH
        numInPosV.Value = gVideoInput.VideoInput(GetIndex).PosV
        numInSizeH.Value = gVideoInput.VideoInput(GetIndex).SizeH
        numInSizeV.Value = gVideoInput.VideoInput(GetIndex).SizeV
        numInMaskLeft.Value = gVideoInput.VideoInput(GetIndex).MaskLeft
        numInMaskRight.Value = gVideoInput.VideoInput(GetIndex).MaskRight
        numInMaskTop.Value = gVideoInput.VideoInput(GetIndex).MaskTop
        numInMaskBottom.Value = gVideoInput.VideoInput(GetIndex).MaskBottom
        SetEventHandler()
    End Sub
    ''' <summary>
    ''' Converts the 1-based Input to an array index: Input 1 reads VideoInput(0).
    ''' </summary>
    Private Function GetIndex() As Integer
        Return Input - 1
    End Function
    Private Sub SetEventHandler() 'ハンドラを設定する
        ' Removing before adding keeps each handler attached once, so repeated loads never make
        ' one change send two commands; RemoveHandler on a handler that is not attached does
        ' nothing.
        RemoveEventHandler()
        AddHandler cmbInputAspect.SelectedIndexChanged, AddressOf AspectRatioComboBox_SelectIndexChanged
        AddHandler cmbAspectProcess.SelectedIndexChanged, AddressOf AspectProcessComboBox_SelectIndexChanged
        AddHandler numOverScan.ValueChanged, AddressOf OverScanNumericUpDown_ValueChanged
        ' Both position controls share a handler that sends H and V together, so changing either
        ' one resends the pair.
        AddHandler numInPosH.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        AddHandler numInPosV.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        AddHandler numInSizeH.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        AddHandler numInSizeV.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        ' All four crop controls share one handler that sends all four edges in a single command.
        AddHandler numInMaskLeft.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler numInMaskRight.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler numInMaskTop.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        AddHandler numInMaskBottom.ValueChanged, AddressOf CropNumericUpDown_ValueChanged

        ' These focus handlers only recompute one control's range from the values stored at that
        ' moment and send nothing themselves.
        AddHandler numInPosH.GotFocus, AddressOf SetValueOutputPosH
        AddHandler numInPosV.GotFocus, AddressOf SetValueOutputPosV
        AddHandler numInSizeH.GotFocus, AddressOf SetValueOutputSizeH
        AddHandler numInSizeV.GotFocus, AddressOf SetValueOutputSizeV
        AddHandler numInPosV.GotFocus, AddressOf SetValueOutputMaskLeft
        AddHandler numInMaskLeft.GotFocus, AddressOf SetValueOutputMaskLeft
        AddHandler numInMaskTop.GotFocus, AddressOf SetValueOutputMaskTop
        AddHandler numInMaskRight.GotFocus, AddressOf SetValueOutputMaskRight
        AddHandler numInMaskBottom.GotFocus, AddressOf SetValueOutputMaskBottom
    End Sub 
    Private Sub RemoveEventHandler() 'イベントハンドラを削除する
        RemoveHandler cmbInputAspect.SelectedIndexChanged, AddressOf AspectRatioComboBox_SelectIndexChanged
        RemoveHandler cmbAspectProcess.SelectedIndexChanged, AddressOf AspectProcessComboBox_SelectIndexChanged
        RemoveHandler numOverScan.ValueChanged, AddressOf OverScanNumericUpDown_ValueChanged
        RemoveHandler numInPosH.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        RemoveHandler numInPosV.ValueChanged, AddressOf PositionNumericUpDown_ValueChanged
        RemoveHandler numInSizeH.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        RemoveHandler numInSizeV.ValueChanged, AddressOf SizeNumericUpDown_ValueChanged
        RemoveHandler numInMaskLeft.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler numInMaskRight.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler numInMaskTop.ValueChanged, AddressOf CropNumericUpDown_ValueChanged
        RemoveHandler numInMaskBottom.ValueChanged, AddressOf CropNumericUpDown_ValueChanged

        RemoveHandler numInPosH.GotFocus, AddressOf SetValueOutputPosH
        RemoveHandler numInPosV.GotFocus, AddressOf SetValueOutputPosV
        RemoveHandler numInSizeH.GotFocus, AddressOf SetValueOutputSizeH
        RemoveHandler numInSizeV.GotFocus, AddressOf SetValueOutputSizeV
        RemoveHandler numInPosV.GotFocus, AddressOf SetValueOutputMaskLeft
        RemoveHandler numInMaskLeft.GotFocus, AddressOf SetValueOutputMaskLeft
        RemoveHandler numInMaskTop.GotFocus, AddressOf SetValueOutputMaskTop
        RemoveHandler numInMaskRight.GotFocus, AddressOf SetValueOutputMaskRight
        RemoveHandler numInMaskBottom.GotFocus, AddressOf SetValueOutputMaskBottom
    End Sub
    Private Sub IXMETOR701AMPOutputConnectorOutputImagePanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The combo index itself is sent, so the item order must match the unit's numbering and the
    ''' stored Aspect value.
    ''' </summary>
    Private Sub AspectRatioComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateInputAspectRatioToUnit(Input, cmbInputAspect.SelectedIndex)
    End Sub
    Private Sub AspectProcessComboBox_SelectIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateInputAspectProcessToUnit(Input, cmbAspectProcess.SelectedIndex)
    End Sub
    Private Sub OverScanNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        Command.UpdateOverScanToUnit(Input, numOverScan.Value)
    End Sub
    Private Sub PositionNumericUpDown_ValueChanged(sender As Object, e As EventArgs) '2020/4/24
        Command.UpdateInputPositionToUnit(Input, numInPosH.Value, numInPosV.Value)

    End Sub
    Private Sub SizeNumericUpDown_ValueChanged(sender As Object, e As EventArgs) ' 2020/4/24 
        Command.UpdateInputSizeToUnit(Input, numInSizeH.Value, numInSizeV.Value)
    End Sub
    Private Sub CropNumericUpDown_ValueChanged(sender As Object, e As EventArgs) '2020/5/13
        Command.UpdateInputCropToUnit(Input, numInMaskLeft.Value, numInMaskRight.Value, numInMaskTop.Value, numInMaskBottom.Value)

    End Sub

#Region "Set limit to control and value to control on output setting panel"
    ''' <summary>
    ''' Every range is read from stored gVideoInput values or the output resolution, never from
    ''' other controls, so the call order here does not change the result.
    ''' </summary>
    Private Sub SetLimitToControls()
        SetLimitToOutputSizeHControls()
        SetLimitToOutputSizeVControls()
        SetLimitToOutputMaskLeftControls()
        SetLimitToOutputMaskTopControls()
        SetLimitToOutputMaskRightControls()
        SetLimitToOutputMaskBottomControls()
        SetLimitToOutputPosHControls()
        SetLimitToOutputPosVControls()
    End Sub
    Private Sub SetLimitToOutputPosHControls()
        numInPosH.Minimum = GetHPositionMinimum()
        numInPosH.Maximum = GetHPositionMaximum()
    End Sub
    Private Sub SetLimitToOutputPosVControls()
        numInPosV.Minimum = GetVPositionMinimum()
        numInPosV.Maximum = GetVPositionMaximum()
    End Sub
    Private Sub SetLimitToOutputSizeHControls()
        numInSizeH.Minimum = GetHSizeMinimum()
        numInSizeH.Maximum = GetHSizeMaximum()
    End Sub
    Private Sub SetLimitToOutputSizeVControls()
        numInSizeV.Minimum = GetVSizeMinimum()
        numInSizeV.Maximum = GetVSizeMaximum()
    End Sub
    Private Sub SetLimitToOutputMaskLeftControls()
        numInMaskLeft.Minimum = GetMaskingLeftMinimum()
        numInMaskLeft.Maximum = GetMaskingLeftMaximum()
    End Sub
    Private Sub SetLimitToOutputMaskTopControls()
        numInMaskTop.Minimum = GetMaskingTopMinimum()
        numInMaskTop.Maximum = GetMaskingTopMaximum()
    End Sub
    Private Sub SetLimitToOutputMaskRightControls()
        numInMaskRight.Minimum = GetMaskingRightMinimum()
        numInMaskRight.Maximum = GetMaskingRightMaximum()
    End Sub
    Private Sub SetLimitToOutputMaskBottomControls()
        numInMaskBottom.Minimum = GetMaskingBottomMinimum()
        numInMaskBottom.Maximum = GetMaskingBottomMaximum()
    End Sub

    ''' <summary>
    ''' This runs on GotFocus, while handlers are attached. If the refreshed range no longer
    ''' contains the current value, NumericUpDown clamps it, which raises ValueChanged and sends the
    ''' clamped value to the unit.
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

    ''' <summary>
    ''' These limit functions declare no return type, so they return Object, which is converted to
    ''' Decimal when assigned to Minimum or Maximum.
    ''' </summary>
    Private Function GetHPositionMinimum()
        ' This reads the stored size, as the vertical minimum does: the size control still holds
        ' its old value while the panel loads. A size of 1920 gives a minimum of -1920.
        Return gVideoInput.VideoInput(GetIndex).SizeH * -1
    End Function
    ''' <summary>
    ''' Output(0).ResolutionStatus is a 1-based index into stAspect, so the first output's
    ''' resolution bounds this input. Together with the minimum, position runs from one input width
    ''' left of zero up to the output width. A stored SizeH of 1920 on a 1920-wide output gives
    ''' -1920..1920.
    ''' </summary>
    Private Function GetHPositionMaximum()
        Return stAspect(Output(0).ResolutionStatus - 1).H ' 2020/5/13
    End Function
    Private Function GetVPositionMinimum()
        Return gVideoInput.VideoInput(GetIndex).SizeV * -1
    End Function
    Private Function GetVPositionMaximum()
        Return stAspect(Output(0).ResolutionStatus - 1).V
    End Function
    ''' <summary>
    ''' Sizes range from a quarter to four times the output dimension: a width of 1920 gives
    ''' 480..7680 and a height of 1080 gives 270..4320. Because "/" is floating division, an odd
    ''' dimension yields a fractional minimum.
    ''' </summary>
    Private Function GetHSizeMinimum()
        Return stAspect(Output(0).ResolutionStatus - 1).H / 4
    End Function
    Private Function GetHSizeMaximum()
        Return stAspect(Output(0).ResolutionStatus - 1).H * 4
    End Function
    Private Function GetVSizeMinimum()
        Return stAspect(Output(0).ResolutionStatus - 1).V / 4
    End Function
    Private Function GetVSizeMaximum()
        Return stAspect(Output(0).ResolutionStatus - 1).V * 4
    End Function
    ''' <summary>
    ''' Left crop runs from the stored horizontal position up to the stored right crop, and right
    ''' crop runs from the stored left crop up to position plus width, so left cannot be set past
    ''' right. With PosH 100, SizeH 1920, MaskLeft 0 and MaskRight 2020, left spans 100..2020 and
    ''' right spans 0..2020.
    ''' </summary>
    Private Function GetMaskingLeftMinimum()
        Return gVideoInput.VideoInput(GetIndex).PosH
    End Function
    Private Function GetMaskingLeftMaximum()
        Return gVideoInput.VideoInput(GetIndex).MaskRight
    End Function
    ''' <summary>
    ''' Vertical crop follows the same scheme, using PosV, SizeV, MaskTop and MaskBottom.
    ''' </summary>
    Private Function GetMaskingTopMinimum()
        Return gVideoInput.VideoInput(GetIndex).PosV
    End Function
    Private Function GetMaskingTopMaximum()
        Return gVideoInput.VideoInput(GetIndex).MaskBottom
    End Function
    Private Function GetMaskingRightMinimum()
        Return gVideoInput.VideoInput(GetIndex).MaskLeft
    End Function
    Private Function GetMaskingRightMaximum()
        Return gVideoInput.VideoInput(GetIndex).PosH + gVideoInput.VideoInput(GetIndex).SizeH
    End Function
    Private Function GetMaskingBottomMinimum()
        Return gVideoInput.VideoInput(GetIndex).MaskTop
    End Function
    Private Function GetMaskingBottomMaximum()
        Return gVideoInput.VideoInput(GetIndex).PosV + gVideoInput.VideoInput(GetIndex).SizeV
    End Function
#End Region

    ''' <summary>
    ''' The reset is refused while gTimeOutFlag is set and needs OK in a confirmation box before
    ''' anything is sent.
    ''' </summary>
    Private Sub btnInAuto_Click(sender As Object, e As EventArgs) Handles btnInAuto.Click ' 2020/3/18 
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) ' 2020/8/19
            Exit Sub
        End If
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' The button stays disabled while the calls below run in order on the UI thread, so it
        ' cannot be clicked again mid-reset.
        btnInAuto.Enabled = False
        Command.ExcuteInitializeToInputImage(Input)
        ' mVideoRead runs before UpdateDisplay, which reloads every control and range from
        ' gVideoInput with handlers detached, so the reload sends nothing back to the unit.
        mVideoRead()
        UpdateDisplay()
        btnInAuto.Enabled = True
    End Sub
End Class
End Namespace
