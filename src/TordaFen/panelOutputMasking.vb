' Keeps four numeric mask controls in step with a connected unit. LoadDisplayData sends the @GOM
' request, then fills the left, right, top and bottom controls from Output(0), and then wires
' their ValueChanged events to ChangeOutputMasking. That handler sends all four values together in
' one @SOM command. Handlers stay detached while the controls are filled, so only later edits
' cause a send.
Namespace TordaFen
Public Class panelOutputMasking

    Private Sub panelOutputMasking_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub LoadDisplayData()

        RequestOutputSizeToUnit()

        ' Detaching first stops the Value assignments in LoadOutputMaskingControls from raising
        ' ValueChanged and sending the loaded values straight back as a set command.
        RemoveEventHandler()
        LoadOutputMaskingControls()
        AddEventHandler()

    End Sub

    Private Sub LoadOutputMaskingControls()

        NumMaskLeft.Value = Output(0).MaskLeft  'NumMaskLeft
        NumMaskRight.Value = Output(0).MaskRight 'NumMaskRight
        NumMaskTop.Value = Output(0).MaskTop 'NumMaskTop
        NumMaskBottom.Value = Output(0).MaskBottom  'NumMaskBottom

    End Sub

    Private Sub RequestOutputSizeToUnit()

        If Not gGIVFlag Then Exit Sub
        If mSendMessage("@GOM", True, 3, True, True) <> "" Then Exit Sub

    End Sub

    Private Sub AddEventHandler()

        ' Removing first keeps repeated calls from attaching a second copy of each handler, which
        ' would send every change more than once.
        RemoveEventHandler()

        AddHandler NumMaskLeft.ValueChanged, AddressOf ChangeOutputMasking
        AddHandler NumMaskRight.ValueChanged, AddressOf ChangeOutputMasking
        AddHandler NumMaskTop.ValueChanged, AddressOf ChangeOutputMasking
        AddHandler NumMaskBottom.ValueChanged, AddressOf ChangeOutputMasking

    End Sub

    Private Sub RemoveEventHandler()

        RemoveHandler NumMaskLeft.ValueChanged, AddressOf ChangeOutputMasking
        RemoveHandler NumMaskRight.ValueChanged, AddressOf ChangeOutputMasking
        RemoveHandler NumMaskTop.ValueChanged, AddressOf ChangeOutputMasking
        RemoveHandler NumMaskBottom.ValueChanged, AddressOf ChangeOutputMasking

    End Sub

    Private Sub ChangeOutputMasking(sender As Object, e As EventArgs)

        ' Nothing is sent unless gGIVFlag is set, and when gTimeOutFlag is set the user sees the
        ' STR003 message instead.
        If Not gGIVFlag Then Exit Sub
        If gTimeOutFlag Then MsgBox(My.Resources.STR003, vbCritical) : Exit Sub
        If mSendMessage("@SOM," & NumMaskLeft.Value & "," & NumMaskRight.Value & "," & NumMaskTop.Value & "," & NumMaskBottom.Value, True, 6, False, True) <> "" Then Exit Sub

    End Sub

End Class
End Namespace
