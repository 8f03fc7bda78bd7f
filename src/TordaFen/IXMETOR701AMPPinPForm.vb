' Runs a modal dialog that edits a picture-in-picture layout for each output channel.
' ShowChildForm builds the form and calls UpdateDisplay before showing it. UpdateDisplay creates
' one CombinationVideoGrid from user settings the first time, shares it with both panels, and then
' refreshes the controls and which ones are visible. Changing the channel or the PinP selection
' both call UpdateDisplay again. Closing disposes the form, and disposal writes the grid values
' back to settings and clears the video task flag.
Namespace TordaFen
Public Class IXMETOR701AMPPinPForm
    Private Property CombinationVideoGrid As CombinationVideoGrid

    Public ReadOnly Property Channel
        Get
            Return Me.NumericUpDown1.Value
        End Get
    End Property

    Public ReadOnly Property Index
        Get
            ' Zero-based form of Channel, so channel 1 gives PinPPattern index 0.
            Return Me.Channel - 1
        End Get
    End Property

    Public Shared Function ShowChildForm(parent As Form) As Boolean
        Dim a As New IXMETOR701AMPPinPForm
        ' Runs before ShowDialog, so the grid and panels exist before the Load handlers run. The
        ' parent argument is not used, and the function always returns True after the dialog
        ' closes.
        a.UpdateDisplay()
        a.ShowDialog()
        Return True
    End Function

    Private Sub IXMETOR701AMPPinPForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        gTaskFlag(TASK_VIDEO_FUNCTION) = True
    End Sub

    Private Sub CombinationVideoForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler Me.PinPSelectPanel1.PinPSelectChanged, AddressOf Me.PinPSelectChanged
    End Sub

    Public Sub UpdateDisplay()
        ' Detaching first stops ChangeOutputChanel, which itself calls UpdateDisplay, from firing
        ' when the refresh changes the spinner, for example when a lower Maximum clamps its Value.
        RemoveEventHandler()
        IfNeedInitialize()
        SetMaximumToOutputChanelNumericUpDown()
        ChangeVisibleToOutputChanelControls()
        mVideoRead()
        IxmeTor701AMPPinPPanel1.UpdateDisplay()
        LoadPinPSelect()
        ChangeVisibledControls()
        SetEventHandler()
    End Sub

    Private Sub IfNeedInitialize()
        ' Creating the grid only once keeps a single grid shared by both panel subscriptions.
        If Me.CombinationVideoGrid Is Nothing Then
            SetObject()
        End If
    End Sub

    Private Sub SetObject()
        Me.CombinationVideoGrid = New CombinationVideoGrid
        Me.CombinationVideoGrid.GridColor = My.Settings.BorderColor
        Me.CombinationVideoGrid.AttachWidth = My.Settings.AttachWidth
        Me.CombinationVideoGrid.IsAttachDefault = My.Settings.DefaultIsAttach
        Me.CombinationVideoGrid.GridH = My.Settings.DivisionHorizontalCount
        Me.CombinationVideoGrid.GridV = My.Settings.DivisionVerticalCount
        Me.IxmeTor701AMPPinPPanel1.Subscribe(Me.CombinationVideoGrid, Me)
        Me.CombinationVideoDeginerSettingsPanel1.Subscribe(Me.CombinationVideoGrid)
    End Sub

    Private Sub LoadPinPSelect()
        Me.PinPSelectPanel1.UpdateDisplay()
    End Sub

    Private Sub ChangeVisibledControls()
        ' Pattern 0 hides both panels, and any other value shows them.
        Select Case PinPPattern(Me.Index)
            Case 0
                Me.IxmeTor701AMPPinPPanel1.Visible = False
                Me.CombinationVideoDeginerSettingsPanel1.Visible = False
            Case Else
                Me.IxmeTor701AMPPinPPanel1.Visible = True
                Me.CombinationVideoDeginerSettingsPanel1.Visible = True
        End Select
    End Sub

    Private Sub PinPSelectChanged(sender As Object, e As EventArgs)
        ChangeVisibledControls()
        UpdateDisplay()
    End Sub

    Private Sub RunProcessInClosed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposing here raises Disposed, whose handler saves the settings.
        MyBase.Dispose()
    End Sub

    Private Sub RunProcessInDisposed(sender As Object, e As EventArgs) Handles Me.Disposed
        SaveSettings()
        gTaskFlag(TASK_VIDEO_FUNCTION) = False
    End Sub

    Private Sub SaveSettings()
        ' If UpdateDisplay never ran, there is no grid to save.
        If Me.CombinationVideoGrid Is Nothing Then Exit Sub
        My.Settings.BorderColor = Me.CombinationVideoGrid.GridColor
        My.Settings.AttachWidth = Me.CombinationVideoGrid.AttachWidth
        My.Settings.DefaultIsAttach = Me.CombinationVideoGrid.IsAttachDefault
        My.Settings.DivisionHorizontalCount = Me.CombinationVideoGrid.GridH
        My.Settings.DivisionVerticalCount = Me.CombinationVideoGrid.GridV
    End Sub

    Private Sub SetMaximumToOutputChanelNumericUpDown()
        Me.NumericUpDown1.Maximum = stOutputMax
    End Sub

    Private Sub ChangeVisibleToOutputChanelControls()
        ' With only one output, the channel selector is hidden.
        Me.Label1.Visible = stOutputMax > 1
        Me.NumericUpDown1.Visible = stOutputMax > 1
    End Sub

    Private Sub SetEventHandler()
        ' Removing the handler before adding it keeps it attached at most once; removing a handler
        ' that is not attached does nothing.
        RemoveEventHandler()
        AddHandler Me.NumericUpDown1.ValueChanged, AddressOf ChangeOutputChanel
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler Me.NumericUpDown1.ValueChanged, AddressOf ChangeOutputChanel
    End Sub

    Private Sub ChangeOutputChanel(sender As Object, e As EventArgs)
        ' The panel gets the new channel number before UpdateDisplay reloads everything from it.
        Me.PinPSelectPanel1.ChangeChannelNumber(Me.NumericUpDown1.Value)
        Me.IxmeTor701AMPPinPPanel1.Channel = Me.Channel
        UpdateDisplay()
    End Sub
End Class
End Namespace
