' Handles user edits on the frmCmdTally settings form and sends the settings when Apply or OK is
' pressed. Almost every handler returns at once unless LoadFlag equals 2, so values written into
' controls while it holds any other value do not count as edits; the LostFocus and most MouseWheel
' handlers are the exceptions. Edits are recorded by passing DiffFlag and btnApply to
' mSetDiffFlag. SaveMe passes the same pair to mClearDiffFlag once a send succeeds, and
' btnOK_Click reads DiffFlag to choose between closing at once and confirming a save. Changing a
' numeric box checks the option button tied to it, and that option's handler enables the box.
' Combo boxes swallow arrow keys and wheel scrolling, so the user cannot change their selection by
' arrowing or scrolling past them.
Namespace TordaFen
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    '** 表示まで
    Private Sub numDisplayTime1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime1.Enter
        ' While LoadFlag is not 2, focus arriving here leaves the edit box untouched; every Enter
        ' handler in this file opens with the same check.
        If LoadFlag <> 2 Then Exit Sub
        ' A NumericUpDown keeps its edit box at Controls(1). Selecting all of its text lets typed
        ' digits replace the value rather than insert into it.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Any key pressed in the box marks the form changed at once. A NumericUpDown raises
    ''' ValueChanged for typed text only after it commits that text, so without this Apply would not
    ''' react while digits are still being typed. Keys that leave the value alone, such as Shift,
    ''' also mark it.
    ''' </summary>
    Private Sub numDisplayTime1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime1.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' There is no LoadFlag guard here, so mNumericUpDownLostFocus runs on every focus loss,
    ''' including those while LoadFlag is not 2.
    ''' </summary>
    Private Sub numDisplayTime1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime1.LostFocus
        mNumericUpDownLostFocus(numDisplayTime1)

    End Sub
    ''' <summary>
    ''' This single handler serves the first display-time box. In order, it selects the timed option
    ''' and then records the edit.
    ''' </summary>
    Private Sub numDisplayTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' A radio button raises CheckedChanged only when its state actually changes. If
        ' optDisplayTime1 was unchecked, optDisplayTime_CheckedChanged runs and enables
        ' numDisplayTime1. If it was already checked, nothing else runs.
        optDisplayTime1.Checked = True
        ' This call runs even when the option handler above has already recorded the edit. A value
        ' change on an option that is already selected therefore still counts as an edit.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '**************************************
    '情報A
    '**************************************
    Private Sub numTimeA_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeA.Enter
        ' Does the same edit-box select-all as numDisplayTime1_Enter, so typed digits replace the
        ' A time instead of being inserted into it.
        If LoadFlag <> 2 Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numTimeA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeA.KeyDown
        ' Key presses mark the form changed before the typed value is committed, as with the
        ' display-time box.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numTimeA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeA.LostFocus
        ' This handler has no LoadFlag guard, so it also runs for focus changes outside the edited
        ' state.
        mNumericUpDownLostFocus(numTimeA)

    End Sub
    Private Sub numTimeA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeA.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Checking optBlinkTimeA re-enables numTimeA through optBlinkTimeA_CheckedChanged, while
        ' optBlinkA and optNoneA disable it. After the user moves between the choices, the box is
        ' editable with the timed choice and disabled with the other two.
        optBlinkTimeA.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '**************************************
    '情報B
    '**************************************
    Private Sub numTimeB_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeB.Enter
        ' Selecting all the text means typed digits replace the B time.
        If LoadFlag <> 2 Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numTimeB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeB.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numTimeB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeB.LostFocus
        ' Like the other LostFocus handlers, this one runs without checking LoadFlag.
        mNumericUpDownLostFocus(numTimeB)

    End Sub
    Private Sub numTimeB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeB.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Moves the B choice to the timed option. Its CheckedChanged handler enables numTimeB if
        ' the option was not already selected.
        optBlinkTimeB.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '**************************************
    '情報C
    '**************************************
    Private Sub numTimeC_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeC.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Selecting all the text means typed digits replace the C time.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numTimeC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeC.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numTimeC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeC.LostFocus
        ' Runs without the LoadFlag check, like the other LostFocus handlers.
        mNumericUpDownLostFocus(numTimeC)

    End Sub
    Private Sub numTimeC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeC.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Selects the timed C option. If it was unchecked, optBlinkTimeC_CheckedChanged then
        ' enables numTimeC.
        optBlinkTimeC.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '**************************************
    '情報D
    '**************************************
    Private Sub numTimeD_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeD.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Selecting all the text means typed digits replace the D time.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numTimeD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeD.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numTimeD_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeD.LostFocus
        ' Runs without the LoadFlag check, like the other LostFocus handlers.
        mNumericUpDownLostFocus(numTimeD)

    End Sub
    Private Sub numTimeD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeD.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Selects the timed D option. If it was unchecked, optBlinkTimeD_CheckedChanged then
        ' enables numTimeD.
        optBlinkTimeD.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '**************************************
    '情報E
    '**************************************
    Private Sub numTimeE_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeE.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Selecting all the text means typed digits replace the E time.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub numTimeE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeE.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numTimeE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeE.LostFocus
        ' Runs without the LoadFlag check, like the other LostFocus handlers.
        mNumericUpDownLostFocus(numTimeE)

    End Sub
    Private Sub numTimeE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeE.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Selects the timed E option. If it was unchecked, optBlinkTimeE_CheckedChanged then
        ' enables numTimeE.
        optBlinkTimeE.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#Region "SaveMe"
    ''' <summary>
    ''' Sends the form's settings through the routine that matches stMachineType and returns True
    ''' only when that send reports success. For example, with stMachineType equal to IXMETOR_EX32
    ''' and SendMeEX32 returning False, mClearDiffFlag is skipped and the caller gets False.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim result As Boolean = False
        Dim SendOk As Boolean

        ' Only IXMETOR_EX32 selects SendMeEX32. Any other value of stMachineType falls through to
        ' SendMe.
        If stMachineType = IXMETOR_EX32 Then
            SendOk = SendMeEX32()
        Else
            SendOk = SendMe()
        End If

        ' The change state is cleared only after a successful send. When the send fails,
        ' mClearDiffFlag is never called, and DiffFlag stays as the edits left it for btnOK_Click
        ' to read.
        If SendOk = True Then
            mClearDiffFlag(DiffFlag, btnApply)
            ' result starts as False, so this assignment is the only path by which SaveMe returns
            ' True.
            result = SendOk
        End If

        Return result
    End Function
#End Region
#Region "btnApply_Click"
    ''' <summary>
    ''' Sends without closing the form. The Boolean from SaveMe is not examined, so this handler
    ''' shows nothing after the send, whether it succeeded or failed.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        'フォームのロード中は以下の処理は行わない。
        If LoadFlag <> 2 Then Exit Sub

        'タイムアウトフラグのチェック
        If gTimeOutFlag = True Then
            ' No send is attempted while gTimeOutFlag is set, and the change state is left
            ' untouched.
            MsgBox(My.Resources.STR003, vbCritical)
            Return
        End If

        SaveMe()
    End Sub
#End Region
#Region "btnOK_Click"
    ''' <summary>
    ''' When nothing is pending, the form closes straight away. Otherwise the handler asks for
    ''' confirmation, sends, and closes only after a successful send. On failure the form stays open
    ''' with its edits.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'フォームのロード中は以下の処理は行わない。
        If LoadFlag <> 2 Then Exit Sub

        'タイムアウトフラグのチェック
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, vbCritical)
            Return
        End If

        Try
            ' OK stays disabled for the whole confirm-and-send sequence, so a second click cannot
            ' start another save. The Finally block re-enables it on every exit path, including
            ' the early Exit Sub statements.
            btnOK.Enabled = False
            ' When DiffFlag is False, the form closes with no prompt and no send.
            If DiffFlag = True Then
                ' Answering Cancel leaves the form open with its edits, and leaving through Exit
                ' Sub still runs the Finally block.
                If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = vbCancel Then
                    Exit Sub
                End If
            Else
                Me.Close()
                Exit Sub
            End If
            ' Example: the user edits a time, presses OK and confirms. SaveMe returns True, so the
            ' STR002 message appears and the form closes. If SaveMe returns False, neither happens
            ' and OK becomes clickable again so the user can retry.
            If SaveMe() = True Then
                MsgBox(My.Resources.STR002, vbInformation)
                Me.Close()
            End If
        Finally
            btnOK.Enabled = True
        End Try
    End Sub
#End Region
#Region "btnCancel_Click"
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'フォームのロード中は以下の処理は行わない。
        If LoadFlag <> 2 Then Exit Sub

        ' Closes without sending, whatever DiffFlag holds; this handler shows no prompt about
        ' pending edits.
        Me.Close()
    End Sub
#End Region
#Region "optDisplayBlink_CheckedChanged"
    ''' <summary>
    ''' CheckedChanged fires both when an option is checked and when it is unchecked. This handler
    ''' therefore also runs when the selection leaves the blink option, and it disables
    ''' numDisplayTime1 in both cases.
    ''' </summary>
    Private Sub optDisplayBlink_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime1.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayNone_CheckedChanged"
    ''' <summary>
    ''' The "none" display choice has no time to enter, so its box is disabled.
    ''' </summary>
    Private Sub optDisplayNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime1.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayTime_CheckedChanged"
    Private Sub optDisplayTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The timed display choice is the only one in this group whose handler enables
        ' numDisplayTime1.
        numDisplayTime1.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    '******************************************************************
    '情報Aにかかわる操作
    '******************************************************************
#Region "optBlinkA_CheckedChanged"
    ''' <summary>
    ''' Blinking uses no time value, so numTimeA is disabled while this choice applies.
    ''' </summary>
    Private Sub optBlinkA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeA.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optNoneA_CheckedChanged"
    ''' <summary>
    ''' The "none" choice for A also disables the time box.
    ''' </summary>
    Private Sub optNoneA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeA.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optBlinkTimeA_CheckedChanged"
    Private Sub optBlinkTimeA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' This handler is the one that makes numTimeA editable; numTimeA_ValueChanged reaches it
        ' by checking this option.
        numTimeA.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optSetA_CheckedChanged"
    ''' <summary>
    ''' The Set and Exe choices have no linked numeric box, so their handlers only record the edit.
    ''' </summary>
    Private Sub optSetA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optExeA_CheckedChanged"
    Private Sub optExeA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    '******************************************************************
    '情報Bにかかわる操作
    '******************************************************************
#Region "optBlinkB_CheckedChanged"
    Private Sub optBlinkB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Blinking uses no time value, so numTimeB is disabled.
        numTimeB.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optNoneB_CheckedChanged"
    Private Sub optNoneB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The "none" choice for B also disables the time box.
        numTimeB.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optBlinkTimeB_CheckedChanged"
    Private Sub optBlinkTimeB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numTimeB editable; numTimeB_ValueChanged reaches this by checking the option.
        numTimeB.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optSetB_CheckedChanged"
    Private Sub optSetB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetB.CheckedChanged
        ' Records the edit only; no box depends on this choice.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optExeB_CheckedChanged"
    Private Sub optExeB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    '******************************************************************
    '情報Cにかかわる操作
    '******************************************************************
#Region "optBlinkC_CheckedChanged"
    Private Sub optBlinkC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Blinking uses no time value, so numTimeC is disabled.
        numTimeC.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optNoneC_CheckedChanged"
    Private Sub optNoneC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The "none" choice for C also disables the time box.
        numTimeC.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optBlinkTimeC_CheckedChanged"
    Private Sub optBlinkTimeC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numTimeC editable; numTimeC_ValueChanged reaches this by checking the option.
        numTimeC.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optSetC_CheckedChanged"
    Private Sub optSetC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetC.CheckedChanged
        ' Records the edit only; no box depends on this choice.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optExeC_CheckedChanged"
    Private Sub optExeC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    '******************************************************************
    '情報Dにかかわる操作
    '******************************************************************
#Region "optBlinkD_CheckedChanged"
    Private Sub optBlinkD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Blinking uses no time value, so numTimeD is disabled.
        numTimeD.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optNoneD_CheckedChanged"
    Private Sub optNoneD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The "none" choice for D also disables the time box.
        numTimeD.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optBlinkTimeD_CheckedChanged"
    Private Sub optBlinkTimeD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numTimeD editable; numTimeD_ValueChanged reaches this by checking the option.
        numTimeD.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optSetD_CheckedChanged"
    Private Sub optSetD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetD.CheckedChanged
        ' Records the edit only; no box depends on this choice.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optExeD_CheckedChanged"
    Private Sub optExeD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    '******************************************************************
    '情報Eにかかわる操作
    '******************************************************************
#Region "optBlinkE_CheckedChanged"
    Private Sub optBlinkE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Blinking uses no time value, so numTimeE is disabled.
        numTimeE.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optNoneE_CheckedChanged"
    Private Sub optNoneE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The "none" choice for E also disables the time box.
        numTimeE.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optBlinkTimeE_CheckedChanged"
    Private Sub optBlinkTimeE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numTimeE editable; numTimeE_ValueChanged reaches this by checking the option.
        numTimeE.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optSetE_CheckedChanged"
    Private Sub optSetE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetE.CheckedChanged
        ' Records the edit only; no box depends on this choice.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optExeE_CheckedChanged"
    Private Sub optExeE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region " ------------------ コンボボックス御一行様 -----------------"

#Region "cmbExcA_KeyDown"
    ''' <summary>
    ''' While LoadFlag is 2, the four arrow keys are marked handled so they do not step through the
    ''' combo box's items; all other keys pass through. When LoadFlag holds any other value, arrows
    ''' are left alone.
    ''' </summary>
    Private Sub cmbExcA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcA.KeyDown
        Try
            ' The empty Catch drops any exception raised inside the handler, so a key press never
            ' surfaces an error.
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcA_MouseWheel"
    ''' <summary>
    ''' There is no LoadFlag guard, so the wheel never changes the selection, even while loading.
    ''' Mono hands a plain MouseEventArgs, which is left alone.
    ''' </summary>
    Private Sub cmbExcA_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcA.MouseWheel
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
#End Region
#Region "cmbExcA_SelectedIndexChanged"
    ''' <summary>
    ''' This is the only combo SelectedIndexChanged handler here wrapped in a Try with an empty
    ''' Catch, so an exception from mSetDiffFlag is dropped for cmbExcA alone.
    ''' </summary>
    Private Sub cmbExcA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcA.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            mSetDiffFlag(DiffFlag, btnApply)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "cmbExcB_KeyDown"
    ''' <summary>
    ''' Swallows arrow keys for cmbExcB while LoadFlag is 2, in the same way as cmbExcA_KeyDown.
    ''' </summary>
    Private Sub cmbExcB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcB.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcB_MouseWheel"
    ''' <summary>
    ''' There is no LoadFlag guard, so wheel scrolling is blocked at all times.
    ''' </summary>
    Private Sub cmbExcB_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcB.MouseWheel
        Try
            ' The cast is made without a type test. When e is a plain MouseEventArgs, the cast
            ' throws InvalidCastException, the empty Catch absorbs it, and the wheel is left
            ' unhandled. The outcome is the same as the TypeOf check in cmbExcA_MouseWheel, but it
            ' is reached through an exception.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcB_SelectedIndexChanged"
    Private Sub cmbExcB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcB.SelectedIndexChanged
        ' Any selection change while LoadFlag is 2 marks the form changed, including one made from
        ' code.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcC_KeyDown"
    Private Sub cmbExcC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcC.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcC keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcC_MouseWheel"
    Private Sub cmbExcC_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcC.MouseWheel
        Try
            ' Uses the same cast-and-absorb pattern as cmbExcB, so a plain MouseEventArgs ends the
            ' handler without blocking the wheel.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcC_SelectedIndexChanged"
    Private Sub cmbExcC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcC.SelectedIndexChanged
        ' Counts a cmbExcC selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcD_KeyDown"
    Private Sub cmbExcD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcD.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcD keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcD_MouseWheel"
    Private Sub cmbExcD_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcD.MouseWheel
        Try
            ' Blocks the wheel for cmbExcD whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcD_SelectedIndexChanged"
    Private Sub cmbExcD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcD.SelectedIndexChanged
        ' Counts a cmbExcD selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcE_KeyDown"
    Private Sub cmbExcE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcE.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcE keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcE_MouseWheel"
    Private Sub cmbExcE_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcE.MouseWheel
        Try
            ' Blocks the wheel for cmbExcE whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcE_SelectedIndexChanged"
    Private Sub cmbExcE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcE.SelectedIndexChanged
        ' Counts a cmbExcE selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcF_KeyDown"
    Private Sub cmbExcF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcF.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcF keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcF_MouseWheel"
    Private Sub cmbExcF_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcF.MouseWheel
        Try
            ' Blocks the wheel for cmbExcF whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcF_SelectedIndexChanged"
    Private Sub cmbExcF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcF.SelectedIndexChanged
        ' Counts a cmbExcF selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcG_KeyDown"
    Private Sub cmbExcG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcG.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcG keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcG_MouseWheel"
    Private Sub cmbExcG_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcG.MouseWheel
        Try
            ' Blocks the wheel for cmbExcG whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcG_SelectedIndexChanged"
    Private Sub cmbExcG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcG.SelectedIndexChanged
        ' Counts a cmbExcG selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcH_KeyDown"
    Private Sub cmbExcH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcH.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcH keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcH_MouseWheel"
    Private Sub cmbExcH_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcH.MouseWheel
        Try
            ' Blocks the wheel for cmbExcH whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcH_SelectedIndexChanged"
    Private Sub cmbExcH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcH.SelectedIndexChanged
        ' Counts a cmbExcH selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "cmbExcI_KeyDown"
    Private Sub cmbExcI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbExcI.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Marks the four arrow keys handled so cmbExcI keeps its selection.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcI_MouseWheel"
    Private Sub cmbExcI_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbExcI.MouseWheel
        Try
            ' Blocks the wheel for cmbExcI whenever the cast to HandledMouseEventArgs succeeds.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "cmbExcI_SelectedIndexChanged"
    Private Sub cmbExcI_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcI.SelectedIndexChanged
        ' Counts a cmbExcI selection change as an edit once LoadFlag is 2.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region


#End Region

#Region "numNonOperation_Enter"
    Private Sub numNonOperation_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Selecting all the text means a typed number replaces the current value.
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
#End Region
#Region "numNonOperation_KeyDown"
    Private Sub numNonOperation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numNonOperation.KeyDown
        ' Marks the form changed on any key press, before the typed value is committed.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "numNonOperation_LostFocus"
    Private Sub numNonOperation_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation.LostFocus
        ' Runs without the LoadFlag guard, like the other numeric LostFocus handlers.
        mNumericUpDownLostFocus(numNonOperation)

    End Sub
#End Region
#Region "numNonOperation_ValueChanged"
    ''' <summary>
    ''' Unlike the time boxes, this value has no option button to select, so a change is only
    ''' recorded.
    ''' </summary>
    Private Sub numNonOperation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "optDisplayBlink2_CheckedChanged"
    Private Sub optDisplayBlink2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime2.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayBlink3_CheckedChanged"
    Private Sub optDisplayBlink3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink3.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime3.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayBlink4_CheckedChanged"
    Private Sub optDisplayBlink4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime4.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "optDisplayNone2_CheckedChanged"
    Private Sub optDisplayNone2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime2.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayNone3_CheckedChanged"
    Private Sub optDisplayNone3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone3.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime3.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayNone4_CheckedChanged"
    Private Sub optDisplayNone4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime4.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "optDisplayTime2_CheckedChanged"
    Private Sub optDisplayTime2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numDisplayTime2 editable; numDisplayTime2_ValueChanged reaches this by checking
        ' the option.
        numDisplayTime2.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayTime3_CheckedChanged"
    Private Sub optDisplayTime3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime3.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Makes numDisplayTime3 editable; numDisplayTime3_ValueChanged reaches this by checking
        ' the option.
        numDisplayTime3.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "optDisplayTime4_CheckedChanged"
    Private Sub optDisplayTime4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime4.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime4.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "numDisplayTime_Enter"
    Private Sub numDisplayTime2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime2.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
#End Region
#Region "numDisplayTime_KeyDown"
    Private Sub numDisplayTime2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime2.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "numDisplayTime_LostFocus"
    Private Sub numDisplayTime2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime2.LostFocus
        ' Runs without the LoadFlag check, like the other LostFocus handlers.
        mNumericUpDownLostFocus(numDisplayTime2)

    End Sub
#End Region
#Region "numDisplayTime_ValueChanged"
    Private Sub numDisplayTime2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optDisplayTime2.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "numDisplayTime_Enter"
    Private Sub numDisplayTime3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime3.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
#End Region
#Region "numDisplayTime_KeyDown"
    Private Sub numDisplayTime3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime3.KeyDown
        ' Records the edit on any key press, before ValueChanged can fire for typed text.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region
#Region "numDisplayTime_LostFocus"
    Private Sub numDisplayTime3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime3.LostFocus
        ' Runs without the LoadFlag check, like the other LostFocus handlers.
        mNumericUpDownLostFocus(numDisplayTime3)

    End Sub
#End Region
#Region "numDisplayTime_ValueChanged"
    Private Sub numDisplayTime3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optDisplayTime3.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#Region "numDisplayTime_Enter"
    Private Sub numDisplayTime4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime4.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
#End Region

End Class
End Namespace
