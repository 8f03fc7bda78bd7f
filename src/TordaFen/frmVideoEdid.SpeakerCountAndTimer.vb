' Keeps the speaker layout of the video inputs in step with the form and polls the EDID status of
' the outputs. The check box handlers for inputs 4 and 5 and the speaker count spinners for inputs
' 1 to 8 all end in SetTagCount for their own input. A spinner first rewrites that input's
' positions in gVideoInput from the default table through SetDefSpeaker. Every handler and the
' timer act only while LoadFlag is 2; a spinner drops it to 1 while it updates the boxes and puts
' it back to 2 at the end. Timer1_Tick refreshes one output label per tick in turn and copies the
' main panel's status line.
Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A LoadFlag other than 2 means the form is still loading or a spinner is rewriting the boxes,
    ''' so the change is ignored; otherwise input 4's tag count is computed again from its boxes.
    ''' </summary>
    Private Sub chkSp03_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp04_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp05_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp06_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp07_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp08_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp09_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub

    Private Sub chkSp10_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(4)
    End Sub


    ''' <summary>
    ''' Input 5's boxes work the same way: a change to any of the eleven recomputes input 5's tag
    ''' count and leaves every other input alone.
    ''' </summary>
    Private Sub chkSp00_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp01_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp02_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp03_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp04_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp05_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp06_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp07_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp08_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp09_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    Private Sub chkSp10_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        SetTagCount(5)
    End Sub

    ''' <summary>
    ''' Each tick refreshes at most one output's EDID label, so with eight outputs every label is
    ''' updated once every eight ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Nothing is polled in demo mode, while gGIVFlag is False, or after a device timeout; in
        ' those cases lblInfo is not updated either.
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gGIVFlag = False Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        ' stCounter runs 1 to 8 and then wraps to 1; the Else branches below set it to 0, so the
        ' next tick starts again at output 1.
        stCounter = stCounter + 1
        If stCounter > 8 Then stCounter = 1

        ' Example: with stOutputMax = 2 on a model other than IXMETOR_804FD, the ticks go 1, 2,
        ' then 3 (counter reset, no label), then 1, 2, and so on. Every third tick therefore
        ' refreshes nothing.
        Select Case stCounter
            Case 1
                If stOutputMax >= 1 Then
                    SetEdidStatus(1, lblEDIDInfo1)
                Else
                    stCounter = 0
                End If

            Case 2
                If stOutputMax >= 2 Then
                    SetEdidStatus(2, lblEDIDInfo2)
                Else
                    stCounter = 0
                End If


            Case 3
                If stOutputMax >= 3 Then
                    SetEdidStatus(3, lblEDIDInfo3)
                Else
                    stCounter = 0
                End If
            Case 4
                If stOutputMax >= 4 Then
                    SetEdidStatus(4, lblEDIDInfo4)
                Else
                    stCounter = 0
                End If
            Case 5
                ' Outputs 5 and 6 exist only on IXMETOR_804FD when stIXMETOR804FDOpt is at least
                ' IXMETOR804FD_OPT_KEY. Outputs 7 and 8 need that option value to be at least 4.
                ' On any other model the cycle stops after output 4 at most.
                If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt >= IXMETOR804FD_OPT_KEY Then
                    SetEdidStatus(5, lblEDIDInfo5)
                Else
                    stCounter = 0
                End If
            Case 6

                If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt >= IXMETOR804FD_OPT_KEY Then
                    SetEdidStatus(6, lblEDIDInfo6)
                Else
                    stCounter = 0
                End If
            Case 7
                If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt >= 4 Then
                    SetEdidStatus(7, lblEDIDInfo7)
                Else
                    stCounter = 0
                End If
            Case 8
                If stMachineType = IXMETOR_804FD And stIXMETOR804FDOpt >= 4 Then
                    SetEdidStatus(8, lblEDIDInfo8)
                Else
                    stCounter = 0
                End If

        End Select
        ' This runs on every tick that passes the guards, including ticks that refreshed no label,
        ' so lblInfo follows the main panel's status text and colour.
        lblInfo.ForeColor = frmMainPanel.ToolStripStatusLabel1.ForeColor
        lblInfo.Text = frmMainPanel.ToolStripStatusLabel1.Text

    End Sub
    ''' <summary>
    ''' Rebuilds input pCh's speaker positions from row pCount - 1 of stDefSpeakers. Each of columns
    ''' 0 to 10 that is True is appended in column order, and the number found becomes
    ''' SpeakerPositionCount. Example: a row that is True at columns 0, 1 and 3 gives positions 0,
    ''' 1, 3 and a count of 3. Both pCh and pCount must be at least 1. Slots past the new count keep
    ''' their old values.
    ''' </summary>
    Sub SetDefSpeaker(ByVal pCh As Integer, ByVal pCount As Integer)
        Dim stSpCount As Integer = 0
        Dim I As Integer = 0


        stSpCount = 0
        For I = 0 To 10

            If stDefSpeakers(pCount - 1, I) = True Then
                gVideoInput.VideoInput(pCh - 1).SpeakerPosition(stSpCount) = I
                stSpCount = stSpCount + 1

            End If

        Next
        ' The count is written after the loop, so a row with no True entry gives a count of 0 and
        ' leaves every position slot unchanged.
        gVideoInput.VideoInput(pCh - 1).SpeakerPositionCount = stSpCount

    End Sub

    ''' <summary>
    ''' The order matters: first the positions are written, then the input's eleven boxes go through
    ''' SetSpeakerPosition, and the tag count is computed once at the end. Because LoadFlag is 1 in
    ''' between, the CheckedChanged handlers ignore any box changed along the way instead of each
    ''' calling SetTagCount.
    ''' </summary>
    Private Sub numSpeekers1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(1, numSpeekers1.Value)
        SetSpeakerPosition(1, chkSp00_1, chkSp01_1, chkSp02_1, chkSp03_1, chkSp04_1, chkSp05_1, chkSp06_1, chkSp07_1, chkSp08_1, chkSp09_1, chkSp10_1)
        SetTagCount(1)
        ' Setting LoadFlag back to 2 lets the check box handlers and the timer work again. The
        ' spinners for inputs 2 to 8 below follow the same steps with their own boxes.
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(2, numSpeekers2.Value)
        SetSpeakerPosition(2, chkSp00_2, chkSp01_2, chkSp02_2, chkSp03_2, chkSp04_2, chkSp05_2, chkSp06_2, chkSp07_2, chkSp08_2, chkSp09_2, chkSp10_2)
        SetTagCount(2)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(3, numSpeekers3.Value)
        SetSpeakerPosition(3, chkSp00_3, chkSp01_3, chkSp02_3, chkSp03_3, chkSp04_3, chkSp05_3, chkSp06_3, chkSp07_3, chkSp08_3, chkSp09_3, chkSp10_3)
        SetTagCount(3)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(4, numSpeekers4.Value)
        SetSpeakerPosition(4, chkSp00_4, chkSp01_4, chkSp02_4, chkSp03_4, chkSp04_4, chkSp05_4, chkSp06_4, chkSp07_4, chkSp08_4, chkSp09_4, chkSp10_4)
        SetTagCount(4)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(5, numSpeekers5.Value)
        SetSpeakerPosition(5, chkSp00_5, chkSp01_5, chkSp02_5, chkSp03_5, chkSp04_5, chkSp05_5, chkSp06_5, chkSp07_5, chkSp08_5, chkSp09_5, chkSp10_5)
        SetTagCount(5)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(6, numSpeekers6.Value)
        SetSpeakerPosition(6, chkSp00_6, chkSp01_6, chkSp02_6, chkSp03_6, chkSp04_6, chkSp05_6, chkSp06_6, chkSp07_6, chkSp08_6, chkSp09_6, chkSp10_6)
        SetTagCount(6)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(7, numSpeekers7.Value)
        SetSpeakerPosition(7, chkSp00_7, chkSp01_7, chkSp02_7, chkSp03_7, chkSp04_7, chkSp05_7, chkSp06_7, chkSp07_7, chkSp08_7, chkSp09_7, chkSp10_7)
        SetTagCount(7)
        LoadFlag = 2
    End Sub

    Private Sub numSpeekers8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSpeekers8.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        LoadFlag = 1
        SetDefSpeaker(8, numSpeekers8.Value)
        SetSpeakerPosition(8, chkSp00_8, chkSp01_8, chkSp02_8, chkSp03_8, chkSp04_8, chkSp05_8, chkSp06_8, chkSp07_8, chkSp08_8, chkSp09_8, chkSp10_8)
        SetTagCount(8)
        LoadFlag = 2
    End Sub

End Class
End Namespace
