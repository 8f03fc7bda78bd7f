' Shows and edits the position and size of one output window (the main or picture-in-picture
' window of a channel) in four number boxes. Values are read from the shared Output array, which
' is indexed per window, and limits come from the channel's main-window resolution. UpdateDisplay
' loads them with the change handlers detached, so loading sends nothing back. Once Subscribe has
' supplied a client, each user edit is sent to the unit through it and then raised again as the
' panel's ValueChanged event. PinPWindow must be Main or PinP before any display update.
Namespace TordaFen
Public Class PinPSettingPanel

    ''' <summary>
    ''' Client stays Nothing until Subscribe is called, and the apply methods skip the unit call
    ''' while it is.
    ''' </summary>
    Private Property Client As IXMETOR701AMPPinPCommand

    Private Property _Channel As Integer = 1
    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            _Channel = value
            ' Changing the channel reloads limits and values for the new window at once, so
            ' PinPWindow must already be Main or PinP or WindowIndex throws.
            UpdateDisplay()
        End Set
    End Property

    Public ReadOnly Property ChannelIndex As Integer
        Get
            ' Zero-based, so channel 1 gives 0.
            Return Channel - 1
        End Get
    End Property

    Private Property _PinPWindow As PinPWindow
    Public Property PinPWindow As PinPWindow
        Get
            Return _PinPWindow
        End Get
        Set(value As PinPWindow)
            _PinPWindow = value
            ' Only the label is refreshed here; values are reloaded only when Channel is set or
            ' UpdateDisplay is called.
            SetLabel()
        End Set
    End Property

    Private Sub SetLabel()
        Select Case PinPWindow
            Case PinPWindow.Main
                lblW1.Text = "Main(W" & WindowNumber & ")"
            Case PinPWindow.PinP
                lblW1.Text = "PinP(W" & WindowNumber & ")"
        End Select
    End Sub

    ''' <summary>
    ''' There are two windows per channel, with main at the even index and PinP at the odd one:
    ''' channel 2 PinP gives 1*2+1 = 3, shown as W4.
    ''' </summary>
    Private ReadOnly Property WindowIndex As Integer
        Get
            Select Case PinPWindow
                Case PinPWindow.Main
                    Return ChannelIndex * 2
                Case PinPWindow.PinP
                    Return ChannelIndex * 2 + 1
                Case Else
                    Throw New NotImplementedException
            End Select
        End Get
    End Property

    Private ReadOnly Property WindowNumber As Integer
        Get
            Return WindowIndex + 1
        End Get
    End Property


    Public Event ValueChanged(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Can be called again, because SetEventHandler detaches first and so handlers never stack.
    ''' </summary>
    Public Sub Subscribe(initClient As IXMETOR701AMPPinPCommand)
        Client = initClient
        SetEventHandler()
    End Sub

    Private Sub PinPSettingPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono docks a number box's text box (Fill) before its spin buttons (Right), which then cover the
        ' right-aligned number; sent to the back, the buttons are docked first.
        For Each n In {numLeft1, numTop1, numWidth1, numHeight1} : n.Controls(0).SendToBack() : Next
    End Sub

    ''' <summary>
    ''' Handlers are detached while limits and values are written, since setting Value, or a limit
    ''' that moves Value, raises ValueChanged and would send the loaded values back to the unit.
    ''' Limits are set first so the values below fit the new range.
    ''' </summary>
    Public Sub UpdateDisplay()
        RemoveEventHandler()
        SetMaximumAndMinimumToControls()
        SetLeftToControl()
        SetTopToControl()
        SetWidthToControl()
        SetHeightToControl()
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        ' Detaching first keeps each handler attached once, however often this runs.
        RemoveEventHandler()

        '各コントロールの変更後と状態変化後のイベントを追加
        AddHandler numLeft1.ValueChanged, AddressOf numLeft1_ValueChanged
        AddHandler numTop1.ValueChanged, AddressOf numTop1_ValueChanged
        AddHandler numWidth1.ValueChanged, AddressOf numWidth1_ValueChanged
        AddHandler numHeight1.ValueChanged, AddressOf numHeight1_ValueChanged

        ' Each box's own handler was attached before this relay, so the panel's ValueChanged is
        ' raised after the unit command is sent.
        AddHandler numHeight1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        AddHandler numWidth1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        AddHandler numLeft1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        AddHandler numTop1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged

        ' Disabling a box during its own handler triggers EnabledChanged, which moves focus away
        ' from it.
        AddHandler numLeft1.EnabledChanged, AddressOf EnabledChanged
        AddHandler numTop1.EnabledChanged, AddressOf EnabledChanged
        AddHandler numWidth1.EnabledChanged, AddressOf EnabledChanged
        AddHandler numHeight1.EnabledChanged, AddressOf EnabledChanged


    End Sub

    Private Sub RemoveEventHandler()

        '各コントロールの変更後と状態変化後のイベントを解除
        RemoveHandler numLeft1.ValueChanged, AddressOf numLeft1_ValueChanged
        RemoveHandler numTop1.ValueChanged, AddressOf numTop1_ValueChanged
        RemoveHandler numWidth1.ValueChanged, AddressOf numWidth1_ValueChanged
        RemoveHandler numHeight1.ValueChanged, AddressOf numHeight1_ValueChanged

        RemoveHandler numHeight1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        RemoveHandler numWidth1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        RemoveHandler numLeft1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged
        RemoveHandler numTop1.ValueChanged, AddressOf WindowSettingsControl_ValueChanged

        RemoveHandler numLeft1.EnabledChanged, AddressOf EnabledChanged
        RemoveHandler numTop1.EnabledChanged, AddressOf EnabledChanged
        RemoveHandler numWidth1.EnabledChanged, AddressOf EnabledChanged
        RemoveHandler numHeight1.EnabledChanged, AddressOf EnabledChanged
    End Sub

    Private Sub WindowSettingsControl_ValueChanged(sender As Object, e As EventArgs)
        ' The sender passed on is the number box that changed, not the panel.
        RaiseEvent ValueChanged(sender, e)
    End Sub

#Region "SetControlValue"

    Private Sub SetLeftToControl()
        ' Out-of-range positions are pinned to the box's limits, because NumericUpDown rejects a
        ' Value outside Minimum..Maximum; for example, PosH -2000 with SizeH 960 is below -960, so
        ' the box shows its minimum.
        If Output(WindowIndex).PosH < -Output(WindowIndex).SizeH Then
            numLeft1.Value = numLeft1.Minimum
        ElseIf Output(WindowIndex).PosH > stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).H Then
            numLeft1.Value = numLeft1.Maximum
        Else
            numLeft1.Value = Output(WindowIndex).PosH
        End If
    End Sub

    Private Sub SetTopToControl()
        If Output(WindowIndex).PosV < -Output(WindowIndex).SizeV Then
            numTop1.Value = numTop1.Minimum
        ElseIf Output(WindowIndex).PosV > stAspect(Output(ChannelIndex * 2).ResolutionStatus - 1).V Then
            numTop1.Value = numTop1.Maximum
        Else
            numTop1.Value = Output(WindowIndex).PosV
        End If
    End Sub

    Private Sub SetWidthToControl()
        ' Size is clamped to between a quarter and four times the width looked up in stAspect for
        ' this window's resolution.
        If Output(WindowIndex).SizeH < (stAspect(Output(WindowIndex).ResolutionStatus - 1).H / 4) Then
            numWidth1.Value = numWidth1.Minimum
        ElseIf Output(WindowIndex).SizeH > (stAspect(Output(WindowIndex).ResolutionStatus - 1).H * 4) Then
            numWidth1.Value = numWidth1.Maximum
        Else
            numWidth1.Value = Output(WindowIndex).SizeH
        End If
    End Sub

    Private Sub SetHeightToControl()
        ' Same clamping as width, using the vertical resolution.
        If Output(WindowIndex).SizeV < (stAspect(Output(WindowIndex).ResolutionStatus - 1).V / 4) Then
            numHeight1.Value = numHeight1.Minimum
        ElseIf Output(WindowIndex).SizeV > (stAspect(Output(WindowIndex).ResolutionStatus - 1).V * 4) Then
            numHeight1.Value = numHeight1.Maximum
        Else
            numHeight1.Value = Output(WindowIndex).SizeV
        End If
    End Sub

    Private Sub SetMaximumAndMinimumToControls()

        ' Calculation runs before any limit is derived from Output below.
        Output(WindowIndex).Calculation()

        'カレントの最小　最大値をセット
        ' Output is indexed by window, so the output's timing is read from its channel's main window.
        numWidth1.Minimum = Output(ChannelIndex * 2).CalcResolution.H / 4
        numWidth1.Maximum = Output(ChannelIndex * 2).CalcResolution.H * 4
        numHeight1.Minimum = Output(ChannelIndex * 2).CalcResolution.V / 4
        numHeight1.Maximum = Output(ChannelIndex * 2).CalcResolution.V * 4

        ' A window may slide left or up until it is fully off screen, so the minimum position is
        ' minus its current size and the maximum is the output resolution.
        numLeft1.Minimum = Output(WindowIndex).SizeH * (-1)
        numLeft1.Maximum = Output(ChannelIndex * 2).CalcResolution.H
        numTop1.Minimum = Output(WindowIndex).SizeV * (-1)
        numTop1.Maximum = Output(ChannelIndex * 2).CalcResolution.V

    End Sub

#End Region

#Region "Control Value To Unit Value"

    ''' <summary>
    ''' Both coordinates are sent together, so a change to either box re-sends the other unchanged;
    ''' the Decimal box values become Integer at the call.
    ''' </summary>
    Private Sub ApplyWindowPositionToUnit(pointX As Integer, pointY As Integer)
        If Client IsNot Nothing Then
            Client.UpdateOutputPositionToUnit(WindowNumber, pointX, pointY)
        End If
    End Sub

    Private Sub ApplyWindowSizeToUnit(width As Integer, height As Integer)
        If Client IsNot Nothing Then
            ' Width and height are likewise always sent as a pair for the window numbered from 1.
            Client.UpdateOutputSizeToUnit(WindowNumber, width, height)
            Console.WriteLine("ApplyWindowSizeToUnit")
        End If
    End Sub

#End Region

#Region "Control Event"
    ''' <summary>
    ''' The box is disabled and handlers detached while the unit is updated. Finally re-attaches
    ''' them, re-enables the box and returns focus to it even when the call fails; the exception is
    ''' only written to the console.
    ''' </summary>
    Private Sub numLeft1_ValueChanged(sender As Object, e As EventArgs)
        Try
            numLeft1.Enabled = False
            RemoveEventHandler()
            ApplyWindowPositionToUnit(numLeft1.Value(), numTop1.Value())
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            SetEventHandler()
            numLeft1.Enabled = True
            Me.ParentForm.ActiveControl = numLeft1
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the left box, sending the same point pair.
    ''' </summary>
    Private Sub numTop1_ValueChanged(sender As Object, e As EventArgs)
        Try
            numTop1.Enabled = False
            RemoveEventHandler()
            ApplyWindowPositionToUnit(numLeft1.Value(), numTop1.Value())
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            SetEventHandler()
            numTop1.Enabled = True
            Me.ParentForm.ActiveControl = numTop1
        End Try
    End Sub

    Private Sub numWidth1_ValueChanged(sender As Object, e As EventArgs)
        Try
            numWidth1.Enabled = False
            RemoveEventHandler()
            ApplyWindowSizeToUnit(numWidth1.Value(), numHeight1.Value())
            ' Position limits depend on the window size, so they are recomputed after a size
            ' change while handlers are still detached.
            SetMaximumAndMinimumToControls()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            SetEventHandler()
            numWidth1.Enabled = True
            Me.ParentForm.ActiveControl = numWidth1
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the width handler, including the recomputed limits.
    ''' </summary>
    Private Sub numHeight1_ValueChanged(sender As Object, e As EventArgs)
        Try
            numHeight1.Enabled = False
            RemoveEventHandler()
            ApplyWindowSizeToUnit(numWidth1.Value(), numHeight1.Value())
            SetMaximumAndMinimumToControls()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            SetEventHandler()
            numHeight1.Enabled = True
            Me.ParentForm.ActiveControl = numHeight1
        End Try
    End Sub

    Private Sub EnabledChanged(sender As Object, e As EventArgs)
        ' Only the four number boxes are wired to this handler, so the sender is always a Control.
        Dim targetCtl As Control = sender
        ' Only disabling moves focus to the parent; re-enabling does nothing here, because the
        ' value handlers set ActiveControl themselves.
        If targetCtl.Enabled = False Then
            targetCtl.Parent.Focus()
        End If
    End Sub
#End Region

End Class
End Namespace
