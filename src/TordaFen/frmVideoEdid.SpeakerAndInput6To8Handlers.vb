Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    Private Sub btnRegAudio5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio5.Click
        ' sMsg(6) declares seven elements, indexes 0 to 6, one for each of cmbFreq51 to cmbFreq57,
        ' and every one of them is filled before the command array is built.
        Dim rMsg As String, sMsg(6) As String
        ' Msg is used twice: first as the text handed to mSendMessage, then as the text searched
        ' for in the reply, so the sent command and the success test always agree.
        Dim Msg As String
        ' SAF holds the sixteen pieces of the command, alternating fields and literal commas,
        ' before String.Concat joins them.
        Dim SAF() As String
        ' When gTimeOutFlag is set, the user sees STR003 and nothing is sent. This check runs
        ' before the confirmation prompt, so the user is never asked to confirm a send that cannot
        ' happen.
        If (gTimeOutFlag = True) Then
            ' STR003 comes from the project resources and is shown with the Critical icon; the
            ' handler then ends without touching any combo.
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Choosing Cancel leaves the device untouched. The combo selections are only read after
        ' the user confirms.
        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            ' A MsgBox with OkCancel returns either Ok or Cancel, and closing the dialog with
            ' Escape or its close button also returns Cancel, so every way of dismissing it other
            ' than OK ends the handler here.
            Exit Sub
        End If
        ' The first argument is the slot position, 0 to 6, and it must match the position of the
        ' value in the command. SelectedIndex is passed as it stands, which includes -1 when a
        ' combo has no selection.
        sMsg(0) = SAFSetString(0, cmbFreq51.SelectedIndex)
        ' The digit after the 5 in each combo name runs one ahead of the slot number, so cmbFreq5n
        ' always fills slot n-1: cmbFreq52 fills slot 1 here.
        sMsg(1) = SAFSetString(1, cmbFreq52.SelectedIndex)
        sMsg(2) = SAFSetString(2, cmbFreq53.SelectedIndex)
        sMsg(3) = SAFSetString(3, cmbFreq54.SelectedIndex)
        ' Slot 4 is read from cmbFreq55; swapping two of these lines would put two values in each
        ' other's command positions without any error.
        sMsg(4) = SAFSetString(4, cmbFreq55.SelectedIndex)
        sMsg(5) = SAFSetString(5, cmbFreq56.SelectedIndex)
        ' Slot 6 from cmbFreq57 is the last of the seven values the command carries.
        sMsg(6) = SAFSetString(6, cmbFreq57.SelectedIndex)
        ' The array mixes String items with the Integer 5, so the number is converted to text
        ' implicitly. String.Concat joins the sixteen pieces with nothing added between them, so
        ' the literal commas are the only separators. The result is "@SAF,5," followed by the
        ' seven slot strings joined by commas, which gives nine comma-separated fields in all.
        SAF = New String() {"@SAF,", 5, ",", sMsg(0), ",", sMsg(1), ",", sMsg(2), ",", sMsg(3), ",", sMsg(4), ",", sMsg(5), ",", sMsg(6)}
        ' Worked example: if the seven slot strings are s0 to s6, Msg becomes
        ' "@SAF,5,s0,s1,s2,s3,s4,s5,s6". If a slot string itself held a comma, the command would
        ' carry more than nine comma-separated fields.
        Msg = String.Concat(SAF)
        ' Every audio registration button passes the same True, 3, True arguments, so the four
        ' handlers behave alike when sending.
        rMsg = mSendMessage(Msg, True, 3, True, True)
        ' Success means the reply contains the exact command text that was sent. InStr returns 0
        ' when the text is absent, so an empty reply or a different echo is reported as a failure.
        ' If the format of Msg changes, this check changes with it.
        If (InStr(rMsg, Msg) <> 0) Then
            ' STR002 is shown only when the echo check passes, and the handler ends after either
            ' message, so each confirmed send produces exactly one result box.
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            ' Any reply that lacks the sent text, including an empty one, ends here with STR004
            ' shown as Critical, and no second attempt is made.
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub


    ''' <summary>
    ''' Sends the new cmbPC6 selection for number 6 through SVFSend.
    ''' </summary>
    Private Sub cmbPC6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC6.SelectedIndexChanged
        ' rMsg receives the value SVFSend returns.
        Dim rMsg As String
        ' A selection change reaches the device only when LoadFlag is exactly 2. Any other value
        ' makes the handler return without sending, so code that fills the combos can change them
        ' without sending anything.
        If (LoadFlag <> 2) Then Exit Sub
        ' Inside the With block each leading-dot member refers to cmbPC6, so the disable, send,
        ' enable and focus steps all act on the combo that raised the event.
        With cmbPC6
            ' The combo stays disabled while the command is sent, so the user cannot pick another
            ' entry before this send returns.
            .Enabled = False
            ' The reply is stored in rMsg but this handler never examines it.
            rMsg = SVFSend(6, .SelectedIndex)
            ' Enabled is set back to True only after SVFSend has returned, so the combo stays
            ' locked for the whole send.
            .Enabled = True
            ' Disabling a focused control moves focus elsewhere, so Select puts focus back on the
            ' combo once it is enabled again.
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbPC6 for number 7: when LoadFlag is 2 the combo is disabled, SVFSend(7,
    ''' SelectedIndex) is called, and the combo is enabled and selected again.
    ''' </summary>
    Private Sub cmbPC7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC7.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC7
            .Enabled = False
            ' SelectedIndex is read after Enabled is set False; disabling a combo does not change
            ' its selection, so the value passed is the one just chosen.
            rMsg = SVFSend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same guarded disable, send, enable and Select sequence, for number 8 with cmbPC8.
    ''' </summary>
    Private Sub cmbPC8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC8.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC8
            .Enabled = False
            ' The first SVFSend argument is a fixed 8 that matches the digit in the combo name;
            ' the second is whatever index is selected.
            rMsg = SVFSend(8, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same sequence, for number 9 with cmbPC9.
    ''' </summary>
    Private Sub cmbPC9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC9.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC9
            .Enabled = False
            ' Setting SelectedIndex to -1 in code also raises SelectedIndexChanged, so while
            ' LoadFlag is 2 a cleared selection reaches SVFSend as -1 too.
            rMsg = SVFSend(9, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub


    ''' <summary>
    ''' The number passed to SetTagCount matches the suffix of the checkbox name, which is 1 here.
    ''' Keep the two in step when adding a checkbox.
    ''' </summary>
    Private Sub chkSp00_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_1.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, so either change reaches
        ' SetTagCount(1) once the LoadFlag guard passes.
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    ''' <summary>
    ''' Each handler from chkSp00_1 to chkSp10_1 calls SetTagCount(1); the eleven differ only in the
    ''' checkbox whose event they handle.
    ''' </summary>
    Private Sub chkSp01_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp02_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp03_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_1.CheckedChanged
        ' Checks set while LoadFlag is not 2, for example while the form fills its controls,
        ' return here without calling SetTagCount.
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp04_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp05_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp06_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    ''' <summary>
    ''' Identical to the other _1 handlers, for chkSp07_1.
    ''' </summary>
    Private Sub chkSp07_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp08_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp09_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(1)
    End Sub

    Private Sub chkSp10_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_1.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' chkSp10_1 is the last of the eleven _1 boxes, and its handler matches chkSp00_1 apart
        ' from the event it handles.
        SetTagCount(1)
    End Sub


    ''' <summary>
    ''' Fills lblEDIDInfo5 through SetEdidStatus for number 5, but only when LoadFlag is 2.
    ''' </summary>
    Private Sub btnGet5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet5.Click
        ' Clicking btnGet5 while LoadFlag is not 2 does nothing visible, and lblEDIDInfo5 keeps
        ' its previous content.
        If (LoadFlag <> 2) Then Exit Sub
        ' SetEdidStatus receives the number 5 together with lblEDIDInfo5; the digit in the label
        ' name matches the number, so the status for 5 is written to its own label.
        SetEdidStatus(5, lblEDIDInfo5)
    End Sub

    ''' <summary>
    ''' Same guard and call as btnGet5, pairing number 6 with lblEDIDInfo6.
    ''' </summary>
    Private Sub btnGet6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet6.Click
        If (LoadFlag <> 2) Then Exit Sub
        SetEdidStatus(6, lblEDIDInfo6)
    End Sub

    Private Sub btnGet7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet7.Click
        If (LoadFlag <> 2) Then Exit Sub
        ' Number 7 goes with lblEDIDInfo7; passing a mismatched label would show one number's
        ' status under another.
        SetEdidStatus(7, lblEDIDInfo7)
    End Sub

    Private Sub btnGet8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet8.Click
        If (LoadFlag <> 2) Then Exit Sub
        ' Number 8 is paired with lblEDIDInfo8, the last of the four Get buttons here.
        SetEdidStatus(8, lblEDIDInfo8)
    End Sub

    ''' <summary>
    ''' Sends the new cmbEDID6 selection for number 6 through SEDSend, and keeps the combo disabled
    ''' while the send runs.
    ''' </summary>
    Private Sub cmbEDID6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEDID6.SelectedIndexChanged
        ' rMsg receives the value SEDSend returns.
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbEDID6
            .Enabled = False
            ' SelectedIndex is passed as it stands, so an empty selection reaches SEDSend as -1,
            ' the same as with the SVFSend combos.
            rMsg = SEDSend(6, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbEDID6, for number 7 with cmbEDID7.
    ''' </summary>
    Private Sub cmbEDID7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEDID7.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbEDID7
            .Enabled = False
            rMsg = SEDSend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps, for number 8 with cmbEDID8.
    ''' </summary>
    Private Sub cmbEDID8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEDID8.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbEDID8
            .Enabled = False
            ' The number 8 and the index are the only data SEDSend receives; the combo itself is
            ' not passed.
            rMsg = SEDSend(8, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' cmbPC6F is a second control for the number 6 SVFSend command, and a change in it runs the
    ''' same guarded disable, send, enable and Select steps.
    ''' </summary>
    Private Sub cmbPC6F_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC6F.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC6F
            .Enabled = False
            ' cmbPC6F calls SVFSend for number 6 just as cmbPC6 does, so both combos drive the
            ' same command with their own SelectedIndex.
            rMsg = SVFSend(6, .SelectedIndex)
            ' Nothing here updates cmbPC6 when cmbPC6F changes, so the two combos can show
            ' different selections for the same number.
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Pairs with cmbPC7 the way cmbPC6F pairs with cmbPC6: both call SVFSend(7, ...) with their
    ''' own index.
    ''' </summary>
    Private Sub cmbPC7F_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC7F.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC7F
            .Enabled = False
            ' Whichever of cmbPC7 and cmbPC7F changes last decides the index most recently sent
            ' for number 7.
            rMsg = SVFSend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Pairs with cmbPC8 and sends SVFSend(8, ...) with cmbPC8F's own index.
    ''' </summary>
    Private Sub cmbPC8F_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPC8F.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbPC8F
            .Enabled = False
            rMsg = SVFSend(8, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Sends the new cmbAV6 selection for number 6 through SHFSend. The disable, send, enable and
    ''' Select steps follow the same pattern as the other combos.
    ''' </summary>
    Private Sub cmbAV6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAV6.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbAV6
            .Enabled = False
            ' SHFSend takes the number first and the index second, the same argument order
            ' SVFSend, SEDSend and SDISend take in this file.
            rMsg = SHFSend(6, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbAV6, for number 7 with cmbAV7.
    ''' </summary>
    Private Sub cmbAV7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAV7.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbAV7
            .Enabled = False
            rMsg = SHFSend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbAV6, for number 8 with cmbAV8.
    ''' </summary>
    Private Sub cmbAV8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAV8.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbAV8
            .Enabled = False
            ' A selection changed while LoadFlag is not 2 is never sent later; nothing here
            ' replays it once LoadFlag becomes 2.
            rMsg = SHFSend(8, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Sends the new cmbDeepColor6 selection for number 6 through SDISend.
    ''' </summary>
    Private Sub cmbDeepColor6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeepColor6.SelectedIndexChanged
        ' rMsg receives the value SDISend returns.
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbDeepColor6
            .Enabled = False
            ' SDISend receives number 6 and the selected index, and Enabled stays False until it
            ' returns.
            rMsg = SDISend(6, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbDeepColor6, for number 7 with cmbDeepColor7.
    ''' </summary>
    Private Sub cmbDeepColor7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeepColor7.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbDeepColor7
            .Enabled = False
            rMsg = SDISend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as cmbDeepColor6, for number 8 with cmbDeepColor8.
    ''' </summary>
    Private Sub cmbDeepColor8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDeepColor8.SelectedIndexChanged
        Dim rMsg As String
        If (LoadFlag <> 2) Then Exit Sub
        With cmbDeepColor8
            .Enabled = False
            rMsg = SDISend(8, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Same steps as btnRegAudio5, using number 6 and cmbFreq61 to cmbFreq67. Each combo must keep
    ''' its slot position from 0 to 6.
    ''' </summary>
    Private Sub btnRegAudio6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio6.Click
        ' sMsg again has seven slots, indexes 0 to 6, each filled from one of cmbFreq61 to
        ' cmbFreq67.
        Dim rMsg As String, sMsg(6) As String
        Dim Msg As String
        Dim SAF() As String
        ' The time-out check still comes before the confirmation, so a timed-out state never shows
        ' STR013.
        If (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' cmbFreq61 fills slot 0, keeping the rule from btnRegAudio5 that the last digit of the
        ' combo name is one more than its slot.
        sMsg(0) = SAFSetString(0, cmbFreq61.SelectedIndex)
        sMsg(1) = SAFSetString(1, cmbFreq62.SelectedIndex)
        sMsg(2) = SAFSetString(2, cmbFreq63.SelectedIndex)
        sMsg(3) = SAFSetString(3, cmbFreq64.SelectedIndex)
        sMsg(4) = SAFSetString(4, cmbFreq65.SelectedIndex)
        sMsg(5) = SAFSetString(5, cmbFreq66.SelectedIndex)
        sMsg(6) = SAFSetString(6, cmbFreq67.SelectedIndex)
        ' The second item is 6, so for the same slot strings this Msg differs from the number 5
        ' command only in its second field, for example "@SAF,6,s0,s1,s2,s3,s4,s5,s6".
        SAF = New String() {"@SAF,", 6, ",", sMsg(0), ",", sMsg(1), ",", sMsg(2), ",", sMsg(3), ",", sMsg(4), ",", sMsg(5), ",", sMsg(6)}
        Msg = String.Concat(SAF)
        rMsg = mSendMessage(Msg, True, 3, True, True)
        ' The echo check compares the reply with this handler's own Msg, so a reply that only
        ' echoes the number 5 command does not count as success here.
        If (InStr(rMsg, Msg) <> 0) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnRegAudio5, using number 7 and cmbFreq71 to cmbFreq77.
    ''' </summary>
    Private Sub btnRegAudio7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio7.Click
        ' Seven slots again, for cmbFreq71 to cmbFreq77.
        Dim rMsg As String, sMsg(6) As String
        Dim Msg As String
        Dim SAF() As String
        If (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' cmbFreq71 fills slot 0, so each slot index is one below the last digit of its combo
        ' name.
        sMsg(0) = SAFSetString(0, cmbFreq71.SelectedIndex)
        sMsg(1) = SAFSetString(1, cmbFreq72.SelectedIndex)
        sMsg(2) = SAFSetString(2, cmbFreq73.SelectedIndex)
        sMsg(3) = SAFSetString(3, cmbFreq74.SelectedIndex)
        sMsg(4) = SAFSetString(4, cmbFreq75.SelectedIndex)
        sMsg(5) = SAFSetString(5, cmbFreq76.SelectedIndex)
        sMsg(6) = SAFSetString(6, cmbFreq77.SelectedIndex)
        ' The number field is 7, which makes Msg "@SAF,7," followed by the seven slot strings
        ' joined by commas.
        SAF = New String() {"@SAF,", 7, ",", sMsg(0), ",", sMsg(1), ",", sMsg(2), ",", sMsg(3), ",", sMsg(4), ",", sMsg(5), ",", sMsg(6)}
        Msg = String.Concat(SAF)
        rMsg = mSendMessage(Msg, True, 3, True, True)
        ' Success again means the reply contains this exact Msg, including the 7 in its second
        ' field.
        If (InStr(rMsg, Msg) <> 0) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnRegAudio5, using number 8 and cmbFreq81 to cmbFreq87.
    ''' </summary>
    Private Sub btnRegAudio8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio8.Click
        ' Seven slots, for cmbFreq81 to cmbFreq87.
        Dim rMsg As String, sMsg(6) As String
        Dim Msg As String
        Dim SAF() As String
        If (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' cmbFreq81 fills slot 0, continuing the same slot-to-name offset of one.
        sMsg(0) = SAFSetString(0, cmbFreq81.SelectedIndex)
        sMsg(1) = SAFSetString(1, cmbFreq82.SelectedIndex)
        sMsg(2) = SAFSetString(2, cmbFreq83.SelectedIndex)
        sMsg(3) = SAFSetString(3, cmbFreq84.SelectedIndex)
        sMsg(4) = SAFSetString(4, cmbFreq85.SelectedIndex)
        sMsg(5) = SAFSetString(5, cmbFreq86.SelectedIndex)
        sMsg(6) = SAFSetString(6, cmbFreq87.SelectedIndex)
        ' The number field is 8, which makes Msg "@SAF,8," followed by the seven slot strings
        ' joined by commas.
        SAF = New String() {"@SAF,", 8, ",", sMsg(0), ",", sMsg(1), ",", sMsg(2), ",", sMsg(3), ",", sMsg(4), ",", sMsg(5), ",", sMsg(6)}
        Msg = String.Concat(SAF)
        rMsg = mSendMessage(Msg, True, 3, True, True)
        ' An empty reply from mSendMessage fails this test, because InStr finds no match in an
        ' empty string and returns 0.
        If (InStr(rMsg, Msg) <> 0) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub


    ''' <summary>
    ''' This handler returns early unless LoadFlag is 2. It disables numSpeekers6 before calling
    ''' SetTagCount(6), and Refresh then repaints pnlSp6 at once so the panel shows the new state.
    ''' </summary>
    Private Sub cmbMode6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (LoadFlag <> 2) Then Exit Sub
        ' numSpeekers6 is disabled before SetTagCount(6) runs, so it is already disabled while
        ' SetTagCount works.
        numSpeekers6.Enabled = False
        SetTagCount(6)
        ' Refresh invalidates pnlSp6 and its child controls and repaints them synchronously,
        ' without waiting for the next paint message.
        pnlSp6.Refresh()
    End Sub
    ''' <summary>
    ''' Same steps as cmbMode6 for number 7: disable numSpeekers7, call SetTagCount(7), then repaint
    ''' pnlSp7.
    ''' </summary>
    Private Sub cmbMode7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (LoadFlag <> 2) Then Exit Sub
        numSpeekers7.Enabled = False
        SetTagCount(7)
        pnlSp7.Refresh()
    End Sub
    ''' <summary>
    ''' Same steps as cmbMode6 for number 8: disable numSpeekers8, call SetTagCount(8), then repaint
    ''' pnlSp8.
    ''' </summary>
    Private Sub cmbMode8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (LoadFlag <> 2) Then Exit Sub
        numSpeekers8.Enabled = False
        SetTagCount(8)
        pnlSp8.Refresh()
    End Sub


    ''' <summary>
    ''' SSPSend receives the number 6, the numSpeekers6 control and the checkboxes chkSp00_6 to
    ''' chkSp10_6 in that order. The arguments are positional, so reordering them changes which
    ''' checkbox lands in which position.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Unlike the audio buttons, this button also requires LoadFlag to be 2, and it asks for no
        ' confirmation before sending.
        If (LoadFlag <> 2) Then Exit Sub

        ' When gTimeOutFlag is set, STR003 is shown and SSPSend is never called.
        If (gTimeOutFlag = True) Then
            ' This is the same time-out message the audio buttons show, so both kinds of send
            ' report a time-out the same way.
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '****************** Speaker Allocation Register ******************
        rMsg = SSPSend(6, numSpeekers6, chkSp00_6, chkSp01_6, chkSp02_6, chkSp03_6, chkSp04_6, chkSp05_6, chkSp06_6, chkSp07_6, chkSp08_6, chkSp09_6, chkSp10_6)
    End Sub

    ''' <summary>
    ''' Same sequence as Button7, for number 7, using numSpeekers7 and chkSp00_7 to chkSp10_7.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The LoadFlag check runs before the time-out check, so while LoadFlag is not 2 a click
        ' shows nothing at all, even when gTimeOutFlag is set.
        If (LoadFlag <> 2) Then Exit Sub

        If (gTimeOutFlag = True) Then
            ' STR003 is the only feedback on this path; SSPSend is skipped and the checkboxes keep
            ' their state.
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '****************** Speaker Allocation Register ******************
        rMsg = SSPSend(7, numSpeekers7, chkSp00_7, chkSp01_7, chkSp02_7, chkSp03_7, chkSp04_7, chkSp05_7, chkSp06_7, chkSp07_7, chkSp08_7, chkSp09_7, chkSp10_7)

    End Sub

    ''' <summary>
    ''' Same sequence as Button7, for number 8, using numSpeekers8 and chkSp00_8 to chkSp10_8.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Same order as Button7 and Button10: LoadFlag first, then gTimeOutFlag, then SSPSend.
        If (LoadFlag <> 2) Then Exit Sub

        ' A set gTimeOutFlag stops the number 8 speaker send the same way it stops the other
        ' sends.
        If (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        '****************** Speaker Allocation Register ******************
        rMsg = SSPSend(8, numSpeekers8, chkSp00_8, chkSp01_8, chkSp02_8, chkSp03_8, chkSp04_8, chkSp05_8, chkSp06_8, chkSp07_8, chkSp08_8, chkSp09_8, chkSp10_8)
    End Sub


    ''' <summary>
    ''' The chkSp handlers ending in _6 all call SetTagCount(6), and the groups ending in _2, _3,
    ''' _4, _7 and _8 follow the same rule with their own number.
    ''' </summary>
    Private Sub chkSp00_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_6.CheckedChanged
        ' chkSp00_6 starts the eleven _6 handlers, chkSp00_6 to chkSp10_6, which are the same
        ' checkboxes Button7 passes to SSPSend.
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp01_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp02_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp03_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Toggling any _6 box while LoadFlag is 2 calls SetTagCount(6) and sends nothing; the
        ' register is sent only from Button7.
        SetTagCount(6)
    End Sub
    Private Sub chkSp04_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp05_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp06_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp07_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp08_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp09_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(6)
    End Sub
    Private Sub chkSp10_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_6.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' chkSp10_6 is the last argument Button7 passes to SSPSend, and its handler still calls
        ' the same SetTagCount(6).
        SetTagCount(6)
    End Sub
    ''' <summary>
    ''' The eleven _7 handlers cover the checkboxes Button10 passes to SSPSend for number 7.
    ''' </summary>
    Private Sub chkSp00_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp01_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp02_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp03_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp04_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp05_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Same guard and SetTagCount(7) call as the other _7 boxes.
        SetTagCount(7)
    End Sub
    Private Sub chkSp06_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp07_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp08_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp09_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    Private Sub chkSp10_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_7.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(7)
    End Sub
    ''' <summary>
    ''' The eleven _8 handlers cover the checkboxes Button12 passes to SSPSend for number 8.
    ''' </summary>
    Private Sub chkSp00_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp01_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp02_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp03_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp04_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp05_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Same guard and SetTagCount(8) call as the other _8 boxes.
        SetTagCount(8)
    End Sub
    Private Sub chkSp06_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp07_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp08_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp09_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub
    Private Sub chkSp10_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_8.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(8)
    End Sub

    ''' <summary>
    ''' The _2 group has eleven handlers, chkSp00_2 to chkSp10_2, all calling SetTagCount(2); the
    ''' buttons here pass only the _6, _7 and _8 boxes to SSPSend.
    ''' </summary>
    Private Sub chkSp00_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp01_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp02_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp03_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp04_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp05_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Same guard and SetTagCount(2) call as the rest of the _2 group.
        SetTagCount(2)
    End Sub
    Private Sub chkSp06_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp07_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp08_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp09_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub
    Private Sub chkSp10_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_2.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(2)
    End Sub

    ''' <summary>
    ''' The _3 group has eleven handlers, chkSp00_3 to chkSp10_3, each calling SetTagCount(3) once
    ''' LoadFlag is 2.
    ''' </summary>
    Private Sub chkSp00_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp01_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp02_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp03_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp03_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp04_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp04_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp05_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp05_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Same guard and SetTagCount(3) call as the rest of the _3 group.
        SetTagCount(3)
    End Sub
    Private Sub chkSp06_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp06_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp07_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp07_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp08_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp08_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp09_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp09_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub
    Private Sub chkSp10_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp10_3.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(3)
    End Sub

    ''' <summary>
    ''' The _4 handlers run from chkSp00_4 to chkSp02_4, each calling SetTagCount(4) once LoadFlag
    ''' is 2.
    ''' </summary>
    Private Sub chkSp00_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp00_4.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(4)
    End Sub
    Private Sub chkSp01_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp01_4.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        SetTagCount(4)
    End Sub
    Private Sub chkSp02_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSp02_4.CheckedChanged
        If (LoadFlag <> 2) Then Exit Sub
        ' Same guard and SetTagCount(4) call as chkSp00_4 and chkSp01_4.
        SetTagCount(4)
    End Sub

End Class
End Namespace
