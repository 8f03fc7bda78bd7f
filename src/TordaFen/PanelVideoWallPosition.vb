Namespace TordaFen
''' <summary>
''' Panel for the video wall's vertical and horizontal position. It loads both boxes from
''' gVideoWall, sends each user change to the unit, and then raises VideoWallPositionChanged so a
''' host can react.
''' </summary>
Public Class PanelVideoWallPosition

    ''' <summary>
    ''' Raised after each attempt to send the set command. The sender is the NumericUpDown whose
    ''' value changed.
    ''' </summary>
    Public Event VideoWallPositionChanged As EventHandler

    Private Sub PanelVideoWallPosition_Load(sender As Object, e As EventArgs) Handles MyClass.Load


    End Sub

    Public Sub LoadDisplayData()
        RequestVideoWallPositionToUnit()
        RemoveEventHandler()
        LoadVideoWallPositionControls()
        AddEventHandler()
    End Sub

    Private Sub LoadVideoWallPositionControls()
        ' Both boxes accept 1 to 4; a gVideoWall value outside that throws
        ' ArgumentOutOfRangeException.
        NumPositionV.Value = gVideoWall.VPosition
        NumPositionH.Value = gVideoWall.HPosition
    End Sub
    Private Sub RequestVideoWallPositionToUnit()

        If gGIVFlag Then
            If mSendMessage("@GVP", True, 6, False, True) = "" Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' One field-held delegate serves both boxes, so RemoveHandler detaches exactly what was
    ''' attached.
    ''' </summary>
    Private ChangeVideoWallPositionEvent As EventHandler = New EventHandler(Sub(sender As Object, e As EventArgs)
                                                                                ' The sender is passed through unchanged, so
                                                                                ' listeners of VideoWallPositionChanged can tell
                                                                                ' which box moved.
                                                                                ChangeVideoWallPosition(sender, e)
                                                                            End Sub)

    Private Sub AddEventHandler()
        ' Removing first keeps at most one subscription per box across repeated loads.
        RemoveEventHandler()
        AddHandler NumPositionV.ValueChanged, ChangeVideoWallPositionEvent
        AddHandler NumPositionH.ValueChanged, ChangeVideoWallPositionEvent
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler NumPositionV.ValueChanged, ChangeVideoWallPositionEvent
        RemoveHandler NumPositionH.ValueChanged, ChangeVideoWallPositionEvent
    End Sub

    ''' <summary>
    ''' The event is raised even when nothing was sent, for example when gGIVFlag is clear or a
    ''' timeout is flagged.
    ''' </summary>
    Private Sub ChangeVideoWallPosition(sender As Object, e As EventArgs)
        SendCommandSetVideoWallPositionToUnit()
        RaiseEvent VideoWallPositionChanged(sender, e)
    End Sub

    Private Sub SendCommandSetVideoWallPositionToUnit()

        If gGIVFlag Then
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, vbCritical)
            Else
                '応答が返ってくる場合
                If mSendMessage("@SVP," & NumPositionH.Value & "," & NumPositionV.Value, True, 6, False, True) = "" Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls to this method are dropped when DEBUG is not defined. In debug builds it changes
    ''' gVideoWall only when stDemoFlag is set.
    ''' </summary>
    <Conditional("DEBUG")>
    Private Sub ChangeVideoWallPositionInDebugMode()
        If stDemoFlag Then
            gVideoWall.ChangePosition(NumPositionH.Value, NumPositionV.Value)
        End If
    End Sub

End Class
End Namespace
