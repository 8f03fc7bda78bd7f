' Shows a video wall layout as a horizontal and a vertical count and passes user edits to a
' connected unit. LoadDisplayData sends a "@GVT" request, then copies gVideoWall's counts into the
' controls with the handlers detached, then reattaches them. After that, each change sends "@SVT"
' with both counts and raises VideoWallTypeChanged.
Namespace TordaFen
Public Class PanelVideoWallType

    Public Event VideoWallTypeChanged As EventHandler

    Public Sub LoadDisplayData()
        RequestVideoWallTypeToUnit()
        ' Detaching first keeps the programmatic Value changes below from sending a set command
        ' back to the unit.
        RemoveEventHandler()
        LoadVideoWallTypeControls()
        AddEventHandler()
    End Sub

    Private Sub PanelVideoWallType_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadVideoWallTypeControls()
        NumTypeV.Value = gVideoWall.VType
        NumTypeH.Value = gVideoWall.HType
    End Sub
    Private Sub RequestVideoWallTypeToUnit()

        If gGIVFlag Then
            If mSendMessage("@GVT", True, 6, False, True) <> "" Then Exit Sub
        End If
    End Sub
    Private Sub AddEventHandler()
        ' Removing first keeps repeated calls from attaching the handler twice, which would send
        ' the command twice per change.
        RemoveEventHandler()
        AddHandler NumTypeH.ValueChanged, ChangeVideoWallTypeEvent
        AddHandler NumTypeV.ValueChanged, ChangeVideoWallTypeEvent
    End Sub
    Private Sub RemoveEventHandler()
        RemoveHandler NumTypeH.ValueChanged, ChangeVideoWallTypeEvent
        RemoveHandler NumTypeV.ValueChanged, ChangeVideoWallTypeEvent
    End Sub
    ''' <summary>
    ''' One shared delegate is kept so RemoveHandler gets the same object that AddHandler attached.
    ''' </summary>
    Private ChangeVideoWallTypeEvent As New EventHandler(
       Sub(sender, e) ChangeVideoWallType(sender, e))
    Private Sub ChangeVideoWallType(sender As Object, e As EventArgs)
        SendCommandSetVideoWallTypeToUnit()
        RaiseEvent VideoWallTypeChanged(sender, e)
    End Sub
    Private Sub SendCommandSetVideoWallTypeToUnit()

        If gGIVFlag Then
            ' While gTimeOutFlag is set, an error message is shown and nothing is sent.
            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Horizontal goes first, then vertical: H = 3 and V = 2 send "@SVT,3,2".
            If mSendMessage("@SVT," & NumTypeH.Value & "," & NumTypeV.Value, True, 6, False, True) <> "" Then Exit Sub

        End If
    End Sub
    <Diagnostics.Conditional("DEBUG")> _
    Private Sub ChangeVideoWallTypeInDebugMode()
        If stDemoFlag <> False Then
            gVideoWall.ChangeType(NumTypeH.Value, NumTypeV.Value)
        End If
    End Sub

End Class
End Namespace
