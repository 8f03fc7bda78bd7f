' Keeps one output window's settings (visibility, horizontal flip, position, size and priority) in
' step between shared global state and this panel's controls, and sends the user's edits out.
' UpdateDisplay reads gVideoFunction and Output at index WindowNumber - 1, recomputes the numeric
' ranges and fills the controls while every handler is detached. After handlers are attached,
' edits flow through per-control handlers to the WindowSettingClient or the WindowPriorityUpdater.
' Each numeric handler detaches all handlers for the length of its send and reattaches them in its
' Finally block.
Namespace TordaFen
Public Class WindowSettingsPanel
    Private Property Client As WindowSettingClient
    ''' <summary>
    ''' One-based window number: every read of Output or gVideoFunction subtracts one, while sends
    ''' to Client and WindowPriorityUpdater pass it unchanged.
    ''' </summary>
    Private Property _WindowNumber As Integer
    Private Property WindowPriorityUpdater As WindowPriorityUpdater

    Public Property WindowNumber As Integer
        Get
            Return Me._WindowNumber
        End Get
        Set(value As Integer)
            Me._WindowNumber = value
            ' Window 3, for example, shows as "W3".
            Me.lblW1.Text = "W" & Me._WindowNumber
        End Set
    End Property

    ''' <summary>
    ''' Raised through WindowSettingsControl_ValueChanged for the visibility box and the left, top,
    ''' width and height boxes only; flip and priority changes never raise it.
    ''' </summary>
    Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Until this runs, Client and WindowPriorityUpdater are Nothing, so edits send nothing even if
    ''' UpdateDisplay has already attached the handlers.
    ''' </summary>
    Public Sub Subscribe(ByVal initClient As WindowSettingClient, ByVal initUpdater As WindowPriorityUpdater)
        Me.Client = initClient
        Me.WindowPriorityUpdater = initUpdater
        ' SetEventHandler removes before adding, so calling Subscribe again does not attach any
        ' handler twice.
        Me.SetEventHandler()
    End Sub

    Private Sub WindowSettingsPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Mono docks a number box's text box (Fill) before its spin buttons (Right), which then cover the
        ' right-aligned number; sent to the back, the buttons are docked first.
        For Each n In {numLeft1, numTop1, numWidth1, numHeight1, lblPriority1} : n.Controls(0).SendToBack() : Next
    End Sub

    Public Sub UpdateDisplay()
        ' Only windows 1 to 8 are shown; WindowNumber 0, for example, gives index -1 and returns
        ' with the controls untouched.
        If Me.WindowNumber - 1 < 0 Or Me.WindowNumber - 1 > 7 Then
            Return
        End If

        ' With handlers detached, the Value and Checked assignments below do not send the values
        ' just read back to the unit or raise ValueChanged.
        Me.RemoveEventHandler()
        ' Ranges are set before values because assigning a NumericUpDown Value outside
        ' Minimum..Maximum throws.
        Me.SetMaximumAndMinimumToControls()

        Me.SetWindowVisibleToControl()
        Me.SetWindowFlipHToControl()
        Me.SetLeftToControl()
        Me.SetTopToControl()
        Me.SetWidthToControl()
        Me.SetHeightToControl()
        Me.SetWindowPriorityToControl()
        Me.SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        Me.RemoveEventHandler()
        AddHandler Me.chk1.CheckedChanged, AddressOf Me.chk1_CheckedChanged
        AddHandler Me.chkFlipH.CheckedChanged, AddressOf Me.chkFlipH_CheckedChanged
        AddHandler Me.numLeft1.ValueChanged, AddressOf Me.numLeft1_ValueChanged
        AddHandler Me.numTop1.ValueChanged, AddressOf Me.numTop1_ValueChanged
        AddHandler Me.numWidth1.ValueChanged, AddressOf Me.numWidth1_ValueChanged
        AddHandler Me.numHeight1.ValueChanged, AddressOf Me.numHeight1_ValueChanged

        AddHandler Me.chk1.CheckedChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        AddHandler Me.numHeight1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        AddHandler Me.numWidth1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        AddHandler Me.numLeft1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        AddHandler Me.numTop1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        AddHandler Me.lblPriority1.ValueChanged, AddressOf Me.lblPriority1_ValueChanged

        ' disabled control focus to parent form
        AddHandler Me.numLeft1.EnabledChanged, AddressOf Me.EnabledChanged
        AddHandler Me.numTop1.EnabledChanged, AddressOf Me.EnabledChanged
        AddHandler Me.numWidth1.EnabledChanged, AddressOf Me.EnabledChanged
        AddHandler Me.numHeight1.EnabledChanged, AddressOf Me.EnabledChanged
        AddHandler Me.lblPriority1.EnabledChanged, AddressOf Me.EnabledChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler Me.chk1.CheckedChanged, AddressOf Me.chk1_CheckedChanged
        RemoveHandler Me.chkFlipH.CheckedChanged, AddressOf Me.chkFlipH_CheckedChanged
        RemoveHandler Me.numLeft1.ValueChanged, AddressOf Me.numLeft1_ValueChanged
        RemoveHandler Me.numTop1.ValueChanged, AddressOf Me.numTop1_ValueChanged
        RemoveHandler Me.numWidth1.ValueChanged, AddressOf Me.numWidth1_ValueChanged
        RemoveHandler Me.numHeight1.ValueChanged, AddressOf Me.numHeight1_ValueChanged

        RemoveHandler Me.chk1.CheckedChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        RemoveHandler Me.numHeight1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        RemoveHandler Me.numWidth1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        RemoveHandler Me.numLeft1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        RemoveHandler Me.numTop1.ValueChanged, AddressOf Me.WindowSettingsControl_ValueChanged
        RemoveHandler Me.lblPriority1.ValueChanged, AddressOf Me.lblPriority1_ValueChanged

        RemoveHandler Me.numLeft1.EnabledChanged, AddressOf Me.EnabledChanged
        RemoveHandler Me.numTop1.EnabledChanged, AddressOf Me.EnabledChanged
        RemoveHandler Me.numWidth1.EnabledChanged, AddressOf Me.EnabledChanged
        RemoveHandler Me.numHeight1.EnabledChanged, AddressOf Me.EnabledChanged
        RemoveHandler Me.lblPriority1.EnabledChanged, AddressOf Me.EnabledChanged
    End Sub

    Private Sub WindowSettingsControl_ValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Private Sub SetWindowVisibleToControl()
        ' A WindowInvisible of zero means visible and checks the box; any other value unchecks it.
        If gVideoFunction.WindowInvisible(Me.WindowNumber - 1) = 0 Then
            Me.chk1.Checked = True
        Else
            Me.chk1.Checked = False
        End If
    End Sub

    Private Sub SetWindowFlipHToControl()
        ' Only the value 1 counts as flipped; any other value unchecks the box.
        If gVideoFunction.WindowFlipH(Me.WindowNumber - 1) = 1 Then
            Me.chkFlipH.Checked = True
        Else
            Me.chkFlipH.Checked = False
        End If
    End Sub

    Private Sub SetLeftToControl()

        ' Out-of-range positions are pinned to the box's bound rather than assigned: with SizeH
        ' 400, a PosH of -500 becomes Minimum, which SetMaximumAndMinimumToControls set to -400.
        ' The upper test uses the stAspect entry chosen by the one-based
        ' Output(0).ResolutionStatus.
        If Output(Me.WindowNumber - 1).PosH < -Output(Me.WindowNumber - 1).SizeH Then
            Me.numLeft1.Value = Me.numLeft1.Minimum
        ElseIf Output(Me.WindowNumber - 1).PosH > stAspect(Output(0).ResolutionStatus - 1).H Then
            Me.numLeft1.Value = Me.numLeft1.Maximum
        Else
            Me.numLeft1.Value = Output(Me.WindowNumber - 1).PosH
        End If
    End Sub

    Private Sub SetTopToControl()
        If Output(Me.WindowNumber - 1).PosV < -Output(Me.WindowNumber - 1).SizeV Then
            Me.numTop1.Value = Me.numTop1.Minimum
        ElseIf Output(Me.WindowNumber - 1).PosV > stAspect(Output(0).ResolutionStatus - 1).V Then
            Me.numTop1.Value = Me.numTop1.Maximum
        Else
            Me.numTop1.Value = Output(Me.WindowNumber - 1).PosV
        End If

    End Sub

    Private Sub SetWidthToControl()
        ' The width test uses a quarter to four times the stAspect width: with H 1920, widths
        ' under 480 take Minimum and over 7680 take Maximum.
        If Output(Me.WindowNumber - 1).SizeH < stAspect(Output(0).ResolutionStatus - 1).H / 4 Then
            Me.numWidth1.Value = Me.numWidth1.Minimum
        ElseIf Output(Me.WindowNumber - 1).SizeH > stAspect(Output(0).ResolutionStatus - 1).H * 4 Then
            Me.numWidth1.Value = Me.numWidth1.Maximum
        Else
            Me.numWidth1.Value = Output(Me.WindowNumber - 1).SizeH
        End If

    End Sub

    Private Sub SetHeightToControl()
        If Output(Me.WindowNumber - 1).SizeV < stAspect(Output(0).ResolutionStatus - 1).V / 4 Then
            Me.numHeight1.Value = Me.numHeight1.Minimum
        ElseIf Output(Me.WindowNumber - 1).SizeV > stAspect(Output(0).ResolutionStatus - 1).V * 4 Then
            Me.numHeight1.Value = Me.numHeight1.Maximum
        Else
            Me.numHeight1.Value = Output(Me.WindowNumber - 1).SizeV
        End If
    End Sub

    Private Sub SetWindowPriorityToControl()
        ' Priority is assigned as read, with no clamping to the box's range.
        Me.lblPriority1.Value = gVideoFunction.WindowPriority(Me.WindowNumber - 1)
    End Sub

    Private Sub SetMaximumAndMinimumToControls()
        ' Calculation is called before CalcResolution is read, so every bound below uses what it
        ' has just derived.
        Output(Me.WindowNumber - 1).Calculation()
        ' Dividing yields a Double that becomes the Decimal bound; with CalcResolution.H 1920, the
        ' width range is 480 to 7680.
        Me.numWidth1.Minimum = Output(Me.WindowNumber - 1).CalcResolution.H / 4

        Me.numWidth1.Maximum = Output(Me.WindowNumber - 1).CalcResolution.H * 4

        Me.numHeight1.Minimum = Output(Me.WindowNumber - 1).CalcResolution.V / 4

        Me.numHeight1.Maximum = Output(Me.WindowNumber - 1).CalcResolution.V * 4

        ' Left may go as far negative as the window's width, letting the window sit wholly past
        ' the left edge but no further.
        Me.numLeft1.Minimum = Output(Me.WindowNumber - 1).SizeH * -1

        Me.numLeft1.Maximum = Output(Me.WindowNumber - 1).CalcResolution.H

        Me.numTop1.Minimum = Output(Me.WindowNumber - 1).SizeV * -1

        Me.numTop1.Maximum = Output(Me.WindowNumber - 1).CalcResolution.V
    End Sub

    Private Sub ApplyWindowVisibleToUnit(ByVal isVisibled As Boolean)
        ' Without a client, edits change only the controls and send nothing.
        If Me.Client Is Nothing = False Then
            Me.Client.SendVisibleWindow(Me.WindowNumber, isVisibled)
        End If
    End Sub

    Private Sub ApplyWindowFlipHToUnit(ByVal isFliped As Boolean)
        If Me.Client Is Nothing = False Then
            Me.Client.SendFlipHWindow(Me.WindowNumber, isFliped)
        End If
    End Sub

    Private Sub ApplyWindowPositionToUnit(ByVal pointX As Integer, ByVal pointY As Integer)
        If Me.Client Is Nothing = False Then
            ' Position always goes out as an X, Y pair, so the left and top handlers both send
            ' both coordinates.
            Me.Client.SendOutputPosition(Me.WindowNumber, pointX, pointY)
        End If
    End Sub

    Private Sub ApplyWindowSizeToUnit(ByVal width As Integer, ByVal height As Integer)
        If Me.Client Is Nothing = False Then
            Me.Client.SendOutputSize(Me.WindowNumber, width, height)
            Console.WriteLine("ApplyWindowSizeToUnit")
        End If
    End Sub

    Private Sub chk1_CheckedChanged(sender As Object, e As EventArgs)
        Me.ApplyWindowVisibleToUnit(Me.chk1.Checked)
    End Sub

    Private Sub chkFlipH_CheckedChanged(sender As Object, e As EventArgs)
        Me.ApplyWindowFlipHToUnit(Me.chkFlipH.Checked)
    End Sub

    ''' <summary>
    ''' The box is disabled for the send, which through EnabledChanged moves focus to the parent.
    ''' Handlers are detached so nothing can send while this one does. Any exception is written to
    ''' the console and swallowed, and Finally always reattaches, re-enables and refocuses the box.
    ''' </summary>
    Private Sub numLeft1_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numLeft1.Enabled = False
            Me.RemoveEventHandler()
            ' The Decimal values of both boxes are narrowed to Integer for the send.
            Me.ApplyWindowPositionToUnit(Me.numLeft1.Value, Me.numTop1.Value)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            Me.SetEventHandler()
            numLeft1.Enabled = True
            Me.ParentForm.ActiveControl = numLeft1
        End Try
    End Sub

    Private Sub numTop1_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numTop1.Enabled = False
            Me.RemoveEventHandler()
            Me.ApplyWindowPositionToUnit(Me.numLeft1.Value, Me.numTop1.Value)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            Me.SetEventHandler()
            numTop1.Enabled = True
            Me.ParentForm.ActiveControl = numTop1
        End Try
    End Sub

    Private Sub numWidth1_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numWidth1.Enabled = False
            Me.RemoveEventHandler()
            Me.ApplyWindowSizeToUnit(Me.numWidth1.Value, Me.numHeight1.Value)
            ' Bounds are rebuilt after a size change because the left and top minimums come from
            ' the window size in Output. Handlers are still detached, so a value pulled into a new
            ' range sends nothing.
            Me.SetMaximumAndMinimumToControls()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            Me.SetEventHandler()
            numWidth1.Enabled = True
            Me.ParentForm.ActiveControl = numWidth1
        End Try
    End Sub

    Private Sub numHeight1_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numHeight1.Enabled = False
            Me.RemoveEventHandler()
            Me.ApplyWindowSizeToUnit(Me.numWidth1.Value, Me.numHeight1.Value)
            Me.SetMaximumAndMinimumToControls()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        Finally
            Me.SetEventHandler()
            numHeight1.Enabled = True
            Me.ParentForm.ActiveControl = numHeight1
        End Try
    End Sub

    Private Sub lblPriority1_ValueChanged(sender As Object, e As EventArgs)
        ' Without an updater, a priority change is ignored: the box is not disabled and nothing is
        ' sent.
        If Me.WindowPriorityUpdater Is Nothing = False Then
            Try
                Me.lblPriority1.Enabled = False
                Me.RemoveEventHandler()
                Me.WindowPriorityUpdater.ChangeWindowPriority(Me.WindowNumber, Me.lblPriority1.Value)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                Me.SetEventHandler()
                lblPriority1.Enabled = True
                Me.ParentForm.ActiveControl = lblPriority1
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the parent when a box becomes disabled; re-enabling does nothing here, and
    ''' the value handlers set ActiveControl themselves.
    ''' </summary>
    Private Sub EnabledChanged(sender As Object, e As EventArgs)
        Dim ctrl As Control
        ctrl = CType(sender, Control)
        If ctrl.Enabled = False Then
            ctrl.Parent.Focus()
        End If
    End Sub
End Class
End Namespace
