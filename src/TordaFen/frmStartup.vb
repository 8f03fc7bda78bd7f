' A startup dialog that lets the user pick one memory number from a group of radio buttons and
' send it with an "@SMU," command through mSendMessage. Load fills wOpt with the buttons valid for
' stMachineType, and the number sent is a button's position in that list plus one, not the digit
' in its name. LoadFlag reaches 2 only at the end of Load, and every handler returns early until
' then. Checking a button marks the form changed through mSetDiffFlag, and a reply containing
' "@SMU" clears that mark. gTaskFlag(TASK_POWER) is raised during Load and lowered when the form
' is disposed.
Namespace TordaFen
Public Class frmStartup

    ''' <summary>
    ''' Load state gate: 0 while loading, 2 once Load has finished; all click and CheckedChanged
    ''' handlers require 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Unsent-change flag, set through mSetDiffFlag and cleared through mClearDiffFlag together
    ''' with btnApply.
    ''' </summary>
    Dim DiffFlag As Boolean
    Dim wMsg As String
    Dim rMsg As String

    ''' <summary>
    ''' Ordered list of the buttons in use for this machine type; index + 1 is the memory number
    ''' sent.
    ''' </summary>
    Dim wOpt(0 To 22) As RadioButton
    ''' <summary>
    ''' Number of filled slots in wOpt, from 17 to 23 depending on machine type; SMUSend scans only
    ''' this many.
    ''' </summary>
    Dim wOptCnt As Integer

    ''' <summary>
    ''' Makes Enter act like Tab so focus moves through the fields, while a focused Button keeps the
    ''' normal dialog-key handling so Enter still presses it.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim aResult As Boolean
        Dim c As Control = Me.ActiveControl
        Try
            If c IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", c.Name)
                ' Exact type comparison, so a control of a class derived from Button does not take
                ' this branch.
                If c.GetType() Is GetType(Button) Then
                    aResult = MyBase.ProcessDialogKey(keyData)
                    Return aResult
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Only a bare Enter or Shift+Enter is taken; with Alt or Ctrl held the key falls
            ' through to the base handling.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Alt Or Keys.Control)) = 0 Then
                'Shiftキーが押されている時は、前のコントロールにフォーカスを移動する
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                aResult = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try
        ' If an exception is caught above, aResult is still False here.
        Return aResult
    End Function

    Private Function SMUSend() As String
        Dim wNo As Integer
        Dim wMemNo As Integer
        ' If no button in the list is checked, wMemNo stays 0 and "@SMU,0" is sent.
        For wNo = 0 To wOptCnt - 1
            If wOpt(wNo).Checked = True Then
                wMemNo = wNo + 1
                Exit For
            End If
        Next
        wMsg = "@SMU," & wMemNo
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' The reply is also left in rMsg and the command in wMsg.
        SMUSend = rMsg
    End Function

    Private Sub frmStartup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Lowers the flag that Load raised.
        gTaskFlag(TASK_POWER) = False
    End Sub

    Private Sub frmStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Kept at 0 through all of Load so that checking a button below does not mark the form
        ' changed.
        LoadFlag = 0
        ' Default layout hides opt20 to opt23 and uses the shorter height; only the 62xx models
        ' enlarge it.
        opt20.Visible = False
        opt21.Visible = False
        opt22.Visible = False
        opt23.Visible = False
        Me.Size = New Size(297, 350)
        ' When gGIVFlag is set, the current setting is read with "@GMU" before the list is built.
        If gGIVFlag = True Then
            wMsg = mSendMessage("@GMU", True, 3, True, True)
            ' An empty @GMU reply leaves LoadFlag at 0 and gTaskFlag(TASK_POWER) unset. Apply, OK and
            ' Cancel then do nothing.
            If wMsg = "" Then Exit Sub
        End If
        ' Set only once the read above succeeded or was not needed.
        gTaskFlag(TASK_POWER) = True
        Select Case stMachineType
            ' 18 buttons, opt9 left out, so the numbers after opt8 shift down by one.
            Case IXMETOR_804FD
                wOpt(0) = opt1
                wOpt(1) = opt2
                wOpt(2) = opt3
                wOpt(3) = opt4
                wOpt(4) = opt5
                wOpt(5) = opt6
                wOpt(6) = opt7
                wOpt(7) = opt8
                wOpt(8) = opt10
                wOpt(9) = opt11
                wOpt(10) = opt12
                wOpt(11) = opt13
                wOpt(12) = opt14
                wOpt(13) = opt15
                wOpt(14) = opt16
                wOpt(15) = opt17
                wOpt(16) = opt18
                wOpt(17) = opt19
                wOptCnt = 18
                opt9.Visible = False
            ' 17 buttons, opt8 and opt9 left out; opt10 becomes number 8.
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                wOpt(0) = opt1
                wOpt(1) = opt2
                wOpt(2) = opt3
                wOpt(3) = opt4
                wOpt(4) = opt5
                wOpt(5) = opt6
                wOpt(6) = opt7
                wOpt(7) = opt10
                wOpt(8) = opt11
                wOpt(9) = opt12
                wOpt(10) = opt13
                wOpt(11) = opt14
                wOpt(12) = opt15
                wOpt(13) = opt16
                wOpt(14) = opt17
                wOpt(15) = opt18
                wOpt(16) = opt19
                wOptCnt = 17
                opt8.Visible = False
                opt9.Visible = False
            ' All 23 buttons in name order, numbers 1 to 23, with the form made taller to show
            ' opt20 to opt23.
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                wOpt(0) = opt1
                wOpt(1) = opt2
                wOpt(2) = opt3
                wOpt(3) = opt4
                wOpt(4) = opt5
                wOpt(5) = opt6
                wOpt(6) = opt7
                wOpt(7) = opt8
                wOpt(8) = opt9
                wOpt(9) = opt10
                wOpt(10) = opt11
                wOpt(11) = opt12
                wOpt(12) = opt13
                wOpt(13) = opt14
                wOpt(14) = opt15
                wOpt(15) = opt16
                wOpt(16) = opt17
                wOpt(17) = opt18
                wOpt(18) = opt19
                wOpt(19) = opt20
                wOpt(20) = opt21
                wOpt(21) = opt22
                wOpt(22) = opt23
                wOptCnt = 23
                opt20.Visible = True
                opt21.Visible = True
                opt22.Visible = True
                opt23.Visible = True
                Me.Size = New Size(297, 429)
            ' Other models use opt1 to opt19 in order, numbers 1 to 19.
            Case Else
                wOpt(0) = opt1
                wOpt(1) = opt2
                wOpt(2) = opt3
                wOpt(3) = opt4
                wOpt(4) = opt5
                wOpt(5) = opt6
                wOpt(6) = opt7
                wOpt(7) = opt8
                wOpt(8) = opt9
                wOpt(9) = opt10
                wOpt(10) = opt11
                wOpt(11) = opt12
                wOpt(12) = opt13
                wOpt(13) = opt14
                wOpt(14) = opt15
                wOpt(15) = opt16
                wOpt(16) = opt17
                wOpt(17) = opt18
                wOpt(18) = opt19
                wOptCnt = 19
                opt9.Visible = True
        End Select
        If gGIVFlag = True Then
            ' gStartupMemoryNo is taken as 1-based, the same numbering SMUSend sends, so number 9
            ' on an IXMETOR_804FD checks opt10.
            wOpt(gStartupMemoryNo - 1).Checked = True
        End If
        ' Starts the form with no pending change.
        Call mClearDiffFlag(DiffFlag, btnApply)
        ' Set last, after every Checked change made during Load.
        LoadFlag = 2
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Ignored until Load has completed, for example after an empty "@GMU" reply.
        If LoadFlag <> 2 Then Exit Sub
        ' When gTimeOutFlag is set, nothing is sent and STR003 is shown.
        If gTimeOutFlag = True Then
            Call MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Success means the reply contains "@SMU" anywhere; otherwise STR192 is shown and the
        ' changed state stays set.
        If InStr(SMUSend, "@SMU") <> 0 Then
            Call mClearDiffFlag(DiffFlag, btnApply)
        Else 'NG
            Call MsgBox(My.Resources.STR192, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing is blocked until Load has completed.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each button's CheckedChanged handler does the same thing: after Load it marks the form
    ''' changed. It fires for both the button being checked and the one being unchecked.
    ''' </summary>
    Private Sub opt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt9.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt10.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt11.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt12.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt13.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt14.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt15.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt16.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt17.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt18.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt19.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt20.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt21.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub opt22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt22.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' opt20 to opt23 can only raise this event on the 62xx models, where they are made visible.
    ''' </summary>
    Private Sub opt23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt23.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' OK closes at once when nothing has changed. Otherwise it asks for confirmation (STR013),
    ''' sends, and closes only on a successful reply.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            Call MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Cancelling the confirmation leaves the form open, with the change still pending.
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Else 'False
            Me.Close()
            Exit Sub
        End If
        ' Same success test as Apply; on failure the form stays open so the user can retry or
        ' cancel.
        If InStr(SMUSend, "@SMU") <> 0 Then
            Call MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else 'NG
            Call MsgBox(My.Resources.STR192, MsgBoxStyle.Critical)
        End If
    End Sub
End Class
End Namespace
