' Keeps the video wall settings in step with the shared gVideoWall state: UpdateDisplay reloads
' each child panel from it, then wires events once. When the type or position panel changes, the
' multi-display picture is redrawn with the new divisions or target. When the picture's target
' changes, a position command is sent to the unit and the position panel is refreshed.
Namespace TordaFen
Public Class PanelVideoWall

    Public Sub UpdateDisplay()
        PictureBoxMultiDisplay1.Update()
        PanelVideoWallExternalSychronization1.LoadDisplayData()
        PanelVideoWallType1.LoadDisplayData()
        PanelVideoWallPosition1.LoadDisplayData()
        PanelAngleOfView1.LoadDisplayData()
        ' Called on every refresh, but AssignEventHandler attaches handlers only on the first
        ' call.
        AssignEventHandler()
    End Sub

    Private Sub PanelVideoWallExternalSychronization1_Load(sender As Object, e As EventArgs) Handles PanelVideoWallExternalSychronization1.Load

    End Sub

    Private Sub PanelVideoWall_Load(sender As Object, e As EventArgs) Handles MyClass.Load
        ChangeVisibleControlsInFirstRelease()
    End Sub

    ''' <summary>
    ''' Set on the first AssignEventHandler call so repeated refreshes don't stack duplicate
    ''' handlers.
    ''' </summary>
    Private mEventHandlerAssigned As Boolean
    Private Sub AssignEventHandler()
        If mEventHandlerAssigned Then Return
        mEventHandlerAssigned = True
        AddHandler PanelVideoWallType1.VideoWallTypeChanged,
            Sub(sender As Object, e As EventArgs)
                PictureBoxMultiDisplay1.HDivisionNumber = gVideoWall.HType
                PictureBoxMultiDisplay1.VDivisionNumber = gVideoWall.VType
            End Sub
        AddHandler PanelVideoWallPosition1.VideoWallPositionChanged,
            Sub(sender As Object, e As EventArgs)
                PictureBoxMultiDisplay1.TargetPosition = New Point(gVideoWall.HPosition, gVideoWall.VPosition)
            End Sub
        AddHandler PictureBoxMultiDisplay1.ChangedTargetPosition,
            Sub(sender As Object, e As EventArgs)
                ' A target equal to the stored position, e.g. (2,1) against HPosition 2 and
                ' VPosition 1, sends nothing.
                If IsChangedVideoWallPosition() Then
                    SendCommandSetVideoWallPositionToUnit(PictureBoxMultiDisplay1.TargetPosition.X, PictureBoxMultiDisplay1.TargetPosition.Y)
                    PanelVideoWallPosition1.LoadDisplayData()
                End If
            End Sub
    End Sub
    Private Function IsChangedVideoWallPosition()
        If PictureBoxMultiDisplay1.TargetPosition.X = gVideoWall.HPosition And PictureBoxMultiDisplay1.TargetPosition.Y = gVideoWall.VPosition Then
            IsChangedVideoWallPosition = False
        Else
            IsChangedVideoWallPosition = True
        End If
    End Function

    Private Sub SendCommandSetVideoWallPositionToUnit(hPosition As Integer, vPosition As Integer)

        ' Sends only while gGIVFlag is set; if gTimeOutFlag is set, it shows STR003 instead of
        ' sending.
        If gGIVFlag Then
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, vbCritical)
            Else
                '応答が返ってくる場合
                If mSendMessage("@SVP," & hPosition & "," & vPosition, True, 6, False, True) = "" Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls to this method are dropped from non-DEBUG builds, and it acts only when stDemoFlag is
    ''' set.
    ''' </summary>
    <Conditional("DEBUG")>
    Private Sub ChangeVideoWallPositionInDebugMode()
        If stDemoFlag Then
            gVideoWall.ChangePosition(PictureBoxMultiDisplay1.TargetPosition.X, PictureBoxMultiDisplay1.TargetPosition.Y)
        End If
    End Sub
    Private Sub ChangeVisibleControlsInFirstRelease()
        PanelVideoWallExternalSychronization1.Visible = False
        grpVideoWallMultiDisplay.Visible = False
        ' Moves the angle panel into the slot of the hidden sync panel, then sizes GroupBox1 for
        ' equal space above and below, e.g. Top 20 and Height 100 give 140.
        PanelAngleOfView1.Top = PanelVideoWallExternalSychronization1.Top
        GroupBox1.Height = PanelAngleOfView1.Top * 2 + PanelAngleOfView1.Height
    End Sub
End Class
End Namespace
