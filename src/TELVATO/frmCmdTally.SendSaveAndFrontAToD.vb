' Gathers the settings on this form into four comma-separated commands (@SIT, @SUP, @STL, @STF)
' and sends them in that order through mSendMessage. Sending stops at the first empty reply.
' SendMe builds and sends the commands, SaveMe wraps it and clears the changed state on success,
' and the Apply and OK buttons call SaveMe. The remaining handlers ignore events unless LoadFlag
' is 2. Otherwise they mark the form as changed through mSetDiffFlag and enable or disable the
' matching time box. stMachineType and stOutputMax decide how many fields go into the @STL and
' @STF commands.
Namespace TELVATO
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when all four commands get a non-empty reply. Any empty reply exits at
    ''' once with False and leaves DiffFlag as it was, but commands already acknowledged before that
    ''' point are not taken back.
    ''' </summary>
    Private Function SendMe() As Boolean
        'Define local variables
        Dim ReceivedValue As String
        ' Holds 0/1 flags for the @STL command: indexes 0-4 are the inputs and 5-13 are the tally
        ' entries; higher indexes are never used.
        Dim tempValue(21) As Integer
        ' Holds one time code per entry for @STF: -1 for blink, 0 for none, otherwise the entered
        ' time. Indexes 0-12 are used; the ReDim below gives 22 slots (0 to 21).
        Dim dummyTime() As Integer
        Dim I As Integer

        ' Defaults to failure so that every early Exit Function reports False to SaveMe.
        SendMe = False
        ReDim dummyTime(21)

        'Initialize
        ReceivedValue = mSendMessage("@SIT," & numNonOperation.Value, True, 3, True)
        ' An empty reply counts as failure, and the later commands are not sent.
        If ReceivedValue = "" Then Exit Function

        'Send the action when Input is activated
        ReceivedValue = mSendMessage("@SUP,1," & cmbExcA.SelectedIndex & _
                    ",2," & cmbExcB.SelectedIndex & ",3," & cmbExcC.SelectedIndex & _
                    ",4," & cmbExcD.SelectedIndex & ",5," & cmbExcE.SelectedIndex & _
                    ",6," & cmbExcF.SelectedIndex & ",7," & cmbExcG.SelectedIndex & _
                    ",8," & cmbExcH.SelectedIndex & ",9," & cmbExcI.SelectedIndex, True, 3, True)
        ' The @SUP command above pairs each number 1-9 with the zero-based SelectedIndex of its
        ' combo box; for example, index 2 in cmbExcA gives "@SUP,1,2,...". A box with nothing
        ' selected sends -1.
        If ReceivedValue = "" Then Exit Function

        ' Each flag is 0 when the optSet button is checked and 1 otherwise; IIf returns an Object
        ' that is converted to Integer on assignment.
        tempValue(0) = IIf(optSetA.Checked, 0, 1)
        tempValue(1) = IIf(optSetB.Checked, 0, 1)
        tempValue(2) = IIf(optSetC.Checked, 0, 1)
        tempValue(3) = IIf(optSetD.Checked, 0, 1)
        tempValue(4) = IIf(optSetE.Checked, 0, 1)

        ' Machine type 10 sends only entries 1-5. Every other type also sends the nine tally flags
        ' under numbers 10 to 18.
        Select Case stMachineType
            Case 10

                ' For example, with optSetA and optSetC checked and the others not, this gives
                ' "@STL,1,0,2,1,3,0,4,1,5,1".
                ReceivedValue = "@STL,1," & tempValue(0) & ",2," & tempValue(1) _
                & ",3," & tempValue(2) & ",4," & tempValue(3) & ",5," & tempValue(4)

            Case Else

                ' Tally flags fill tempValue 5-13 and are sent with numbers 10-18, so slot 5 goes
                ' out as 10 and slot 13 as 18.
                tempValue(5) = IIf(optSetTallyA.Checked, 0, 1)
                tempValue(6) = IIf(optSetTallyB.Checked, 0, 1)
                tempValue(7) = IIf(optSetTallyC.Checked, 0, 1)
                tempValue(8) = IIf(optSetTallyD.Checked, 0, 1)
                tempValue(9) = IIf(optSetTallyE.Checked, 0, 1)
                tempValue(10) = IIf(optSetTallyF.Checked, 0, 1)
                tempValue(11) = IIf(optSetTallyG.Checked, 0, 1)
                tempValue(12) = IIf(optSetTallyH.Checked, 0, 1)
                tempValue(13) = IIf(optSetTallyI.Checked, 0, 1)

                ReceivedValue = "@STL,1," & tempValue(0) & ",2," & tempValue(1) _
                    & ",3," & tempValue(2) & ",4," & tempValue(3) _
                    & ",5," & tempValue(4) & ",10," & tempValue(5) _
                    & ",11," & tempValue(6) & ",12," & tempValue(7) _
                    & ",13," & tempValue(8) & ",14," & tempValue(9) _
                    & ",15," & tempValue(10) & ",16," & tempValue(11) _
                    & ",17," & tempValue(12) & ",18," & tempValue(13)

        End Select

        ' ReceivedValue held the outgoing command and now receives the reply, which is checked for
        ' empty the same way as before.
        ReceivedValue = mSendMessage(ReceivedValue, True, 3, True)
        If ReceivedValue = "" Then Exit Function

        ' Every channel uses the same rule: the blink option wins, then none, and only if neither
        ' is checked is the numeric box read. A time value therefore reaches the device only when
        ' the timed option is selected.
        If optBlinkA.Checked Then
            dummyTime(0) = -1
        ElseIf optNoneA.Checked Then
            dummyTime(0) = 0
        Else
            dummyTime(0) = numTimeA.Value
        End If

        If optBlinkB.Checked Then
            dummyTime(1) = -1
        ElseIf optNoneB.Checked Then
            dummyTime(1) = 0
        Else
            dummyTime(1) = numTimeB.Value
        End If

        If optBlinkC.Checked Then
            dummyTime(2) = -1
        ElseIf optNoneC.Checked Then
            dummyTime(2) = 0
        Else
            dummyTime(2) = numTimeC.Value
        End If

        If optBlinkD.Checked Then
            dummyTime(3) = -1
        ElseIf optNoneD.Checked Then
            dummyTime(3) = 0
        Else
            dummyTime(3) = numTimeD.Value
        End If

        If optBlinkE.Checked Then
            dummyTime(4) = -1
        ElseIf optNoneE.Checked Then
            dummyTime(4) = 0
        Else
            dummyTime(4) = numTimeE.Value
        End If

        ' The indexes differ by machine type: type 10 has five channels (slots 0-4) and puts its
        ' four display entries in slots 5-8, while other types have nine channels (0-8) and
        ' display entries in 9-12.
        Select Case stMachineType
            Case 10
                If optDisplayBlink1.Checked Then
                    dummyTime(5) = -1
                ElseIf optDisplayNone1.Checked Then
                    dummyTime(5) = 0
                Else
                    dummyTime(5) = numDisplayTime1.Value
                End If

                If optDisplayBlink2.Checked Then
                    dummyTime(6) = -1
                ElseIf optDisplayNone2.Checked Then
                    dummyTime(6) = 0
                Else
                    dummyTime(6) = numDisplayTime2.Value
                End If

                If optDisplayBlink3.Checked Then
                    dummyTime(7) = -1
                ElseIf optDisplayNone3.Checked Then
                    dummyTime(7) = 0
                Else
                    dummyTime(7) = numDisplayTime3.Value
                End If

                If optDisplayBlink4.Checked Then
                    dummyTime(8) = -1
                ElseIf optDisplayNone4.Checked Then
                    dummyTime(8) = 0
                Else
                    dummyTime(8) = numDisplayTime4.Value
                End If

                ' Display entries carry no running number. Each one is sent as a wDisplayPosition
                ' value followed by its time code, so the tail reads position,time four times
                ' after "5,<time E>".
                ReceivedValue = "@STF,1," & dummyTime(0) & ",2," & dummyTime(1) _
                    & ",3," & dummyTime(2) & ",4," & dummyTime(3) & ",5," & dummyTime(4) _
                    & "," & wDisplayPosition(0) & "," & dummyTime(5) _
                    & "," & wDisplayPosition(1) & "," & dummyTime(6) _
                    & "," & wDisplayPosition(2) & "," & dummyTime(7) _
                    & "," & wDisplayPosition(3) & "," & dummyTime(8)
            ' The four display times are always computed here, but stOutputMax below decides how
            ' many of them are actually sent.
            Case Else
                If optBlinkF.Checked Then
                    dummyTime(5) = -1
                ElseIf optNoneF.Checked Then
                    dummyTime(5) = 0
                Else
                    dummyTime(5) = numTimeF.Value
                End If

                If optBlinkG.Checked Then
                    dummyTime(6) = -1
                ElseIf optNoneG.Checked Then
                    dummyTime(6) = 0
                Else
                    dummyTime(6) = numTimeG.Value
                End If

                If optBlinkH.Checked Then
                    dummyTime(7) = -1
                ElseIf optNoneH.Checked Then
                    dummyTime(7) = 0
                Else
                    dummyTime(7) = numTimeH.Value
                End If

                If optBlinkI.Checked Then
                    dummyTime(8) = -1
                ElseIf optNoneI.Checked Then
                    dummyTime(8) = 0
                Else
                    dummyTime(8) = numTimeI.Value
                End If

                If optDisplayBlink1.Checked Then
                    dummyTime(9) = -1
                ElseIf optDisplayNone1.Checked Then
                    dummyTime(9) = 0
                Else
                    dummyTime(9) = numDisplayTime1.Value
                End If

                If optDisplayBlink2.Checked Then
                    dummyTime(10) = -1
                ElseIf optDisplayNone2.Checked Then
                    dummyTime(10) = 0
                Else
                    dummyTime(10) = numDisplayTime2.Value
                End If

                If optDisplayBlink3.Checked Then
                    dummyTime(11) = -1
                ElseIf optDisplayNone3.Checked Then
                    dummyTime(11) = 0
                Else
                    dummyTime(11) = numDisplayTime3.Value
                End If

                If optDisplayBlink4.Checked Then
                    dummyTime(12) = -1
                ElseIf optDisplayNone4.Checked Then
                    dummyTime(12) = 0
                Else
                    dummyTime(12) = numDisplayTime4.Value
                End If

                ' stOutputMax values 1, 2 and 3 send that many position/time pairs, and any other
                ' value sends all four. With 2, the string ends ",9,<time
                ' I>,<wDisplayPosition(0)>,<dummyTime(9)>,<wDisplayPosition(1)>,<dummyTime(10)>",
                ' and slots 11 and 12 are dropped.
                Select Case stOutputMax
                    Case 1
                        ReceivedValue = "@STF,1," & dummyTime(0) & ",2," & dummyTime(1) _
                            & ",3," & dummyTime(2) & ",4," & dummyTime(3) & ",5," & dummyTime(4) _
                            & ",6," & dummyTime(5) & ",7," & dummyTime(6) & ",8," & dummyTime(7) _
                            & ",9," & dummyTime(8) & "," & wDisplayPosition(0) _
                            & "," & dummyTime(9)
                    Case 2
                        ReceivedValue = "@STF,1," & dummyTime(0) & ",2," & dummyTime(1) _
                            & ",3," & dummyTime(2) & ",4," & dummyTime(3) & ",5," & dummyTime(4) _
                            & ",6," & dummyTime(5) & ",7," & dummyTime(6) & ",8," & dummyTime(7) _
                            & ",9," & dummyTime(8) & "," & wDisplayPosition(0) _
                            & "," & dummyTime(9) & "," & wDisplayPosition(1) _
                            & "," & dummyTime(10)
                    Case 3
                        ReceivedValue = "@STF,1," & dummyTime(0) & ",2," & dummyTime(1) _
                            & ",3," & dummyTime(2) & ",4," & dummyTime(3) & ",5," & dummyTime(4) _
                            & ",6," & dummyTime(5) & ",7," & dummyTime(6) & ",8," & dummyTime(7) _
                            & ",9," & dummyTime(8) & "," & wDisplayPosition(0) _
                            & "," & dummyTime(9) & "," & wDisplayPosition(1) _
                            & "," & dummyTime(10) & "," & wDisplayPosition(2) _
                            & "," & dummyTime(11)
                    Case Else
                        ReceivedValue = "@STF,1," & dummyTime(0) & ",2," & dummyTime(1) _
                            & ",3," & dummyTime(2) & ",4," & dummyTime(3) & ",5," & dummyTime(4) _
                            & ",6," & dummyTime(5) & ",7," & dummyTime(6) & ",8," & dummyTime(7) _
                            & ",9," & dummyTime(8) & "," & wDisplayPosition(0) _
                            & "," & dummyTime(9) & "," & wDisplayPosition(1) _
                            & "," & dummyTime(10) & "," & wDisplayPosition(2) _
                            & "," & dummyTime(11) & "," & wDisplayPosition(3) _
                            & "," & dummyTime(12)
                End Select
        End Select

        ' This last send is the @STF command; a reply here means all four steps were acknowledged.
        ReceivedValue = mSendMessage(ReceivedValue, True, 3, True)
        If ReceivedValue = "" Then Exit Function

        ' DiffFlag is reset here directly, while SaveMe also calls mClearDiffFlag with btnApply
        ' after a True result.
        SendMe = True
        DiffFlag = False
    End Function

    ''' <summary>
    ''' Any key press in the box marks the form as changed, even one that leaves the value the same.
    ''' Events during other LoadFlag states, such as while controls are being filled, are ignored.
    ''' </summary>
    Private Sub numDisplayTime1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime1.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Editing the display time also selects optDisplayTime1, so SendMe's fall-through branch will
    ''' read numDisplayTime1 instead of keeping blink or none.
    ''' </summary>
    Private Sub numDisplayTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optDisplayTime1.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Same rule as for numDisplayTime1: a key press only marks the form as changed.
    ''' </summary>
    Private Sub numTimeA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeA.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Changing the value selects optBlinkTimeA. That option is neither optBlinkA nor optNoneA, so
    ''' SendMe sends numTimeA's value for channel 1.
    ''' </summary>
    Private Sub numTimeA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeA.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeA.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel B follows the same pattern as channel A.
    ''' </summary>
    Private Sub numTimeB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeB.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Selecting optBlinkTimeB makes SendMe use numTimeB for channel 2.
    ''' </summary>
    Private Sub numTimeB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeB.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeB.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel C follows the same pattern.
    ''' </summary>
    Private Sub numTimeC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeC.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Selecting optBlinkTimeC makes SendMe use numTimeC for channel 3.
    ''' </summary>
    Private Sub numTimeC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeC.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeC.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel D follows the same pattern.
    ''' </summary>
    Private Sub numTimeD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeD.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Selecting optBlinkTimeD makes SendMe use numTimeD for channel 4.
    ''' </summary>
    Private Sub numTimeD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeD.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeD.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel E follows the same pattern.
    ''' </summary>
    Private Sub numTimeE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeE.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Selecting optBlinkTimeE makes SendMe use numTimeE for channel 5.
    ''' </summary>
    Private Sub numTimeE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeE.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeE.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Returns SendMe's result. The changed state is cleared only on success, so after a failed
    ''' send the form still counts as changed and OK will ask again.
    ''' </summary>
    Private Function SaveMe() As Boolean
        'Define local variable
        Dim dummyBoolean As Boolean

        SaveMe = False
        dummyBoolean = SendMe()
        If dummyBoolean = True Then
            mClearDiffFlag(DiffFlag, btnApply)
            SaveMe = dummyBoolean
        End If
    End Function

    ''' <summary>
    ''' Sends nothing while gTimeOutFlag is set and shows STR003 instead. The SaveMe result is not
    ''' used here, and no message is shown on success.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim dummyBoolean As Boolean

        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        dummyBoolean = SaveMe()
    End Sub

    ''' <summary>
    ''' OK with no pending changes closes without sending. With changes it asks STR013 first, and
    ''' Cancel keeps the form open. On a successful save it shows STR002 and closes; on a failed
    ''' save the form stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dummyBoolean As Boolean

        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If DiffFlag Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If
        dummyBoolean = SaveMe()
        If dummyBoolean Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without sending anything, so unsaved changes are discarded; the click is ignored
    ''' unless LoadFlag is 2.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blink and none both disable the time box, because SendMe does not read it for those choices.
    ''' </summary>
    Private Sub optDisplayBlink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime1.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' "None" sends 0 for this display entry, so the box is disabled as for blink.
    ''' </summary>
    Private Sub optDisplayNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime1.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Only the timed option enables numDisplayTime1, because only then does SendMe read its value.
    ''' </summary>
    Private Sub optDisplayTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime1.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Blink sends -1 for channel 1, so numTimeA is disabled.
    ''' </summary>
    Private Sub optBlinkA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeA.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' None sends 0 for channel 1, so numTimeA is disabled.
    ''' </summary>
    Private Sub optNoneA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeA.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The timed choice enables numTimeA, whose value SendMe then sends.
    ''' </summary>
    Private Sub optBlinkTimeA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeA.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' SendMe reads optSetA.Checked directly, so this handler only marks the form as changed.
    ''' </summary>
    Private Sub optSetA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' optExeA is not read by SendMe; its change only marks the form as changed, and the outgoing
    ''' flag comes from optSetA.
    ''' </summary>
    Private Sub optExeA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel B option handlers mirror channel A's.
    ''' </summary>
    Private Sub optBlinkB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeB.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optNoneB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeB.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkTimeB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeB.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Channel C option handlers mirror channel A's.
    ''' </summary>
    Private Sub optBlinkC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeC.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optNoneC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeC.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkTimeC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeC.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Blink sends -1 for channel 4, so numTimeD is disabled.
    ''' </summary>
    Private Sub optBlinkD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeD.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
