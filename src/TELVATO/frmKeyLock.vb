' Edits a device's per-function key lock flags, its overall key lock state and its buzzer setting
' through mSendMessage commands. On load, when gGIVFlag is set, CommadReadMe sends three query
' commands and the check boxes are then filled from gEtc. Check box changes mark the form dirty
' through DiffFlag. Apply and OK write the settings back through SaveMe. LoadFlag reaches 2 only
' at the end of Load, and every handler waits for it. gTaskFlag(36) is True while the form is
' open.
Namespace TELVATO
Public Class frmKeyLock
    ''' <summary>
    ''' Holds 0 during Load and 2 afterwards; handlers exit unless it is 2, so the check boxes set
    ''' in Load do not mark the form dirty.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' True while there are unsaved edits; it is set by mSetDiffFlag and cleared by mClearDiffFlag,
    ''' and btnApply is passed to both.
    ''' </summary>
    Dim DiffFlag As Boolean

    ''' <summary>
    ''' Sends the three requests in order and stops at the first one whose reply is an empty string.
    ''' </summary>
    Private Sub CommadReadMe()

        Dim SR As String

        SR = mSendMessage("@GLS", True, 3, True)

        If SR = "" Then Exit Sub

        SR = mSendMessage("@GLM", True, 3, True)

        If SR = "" Then Exit Sub

        SR = mSendMessage("@GBZ", True, 3, True)

        If SR = "" Then Exit Sub

    End Sub

    Private Sub frmEtc_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases task slot 36, which is set at the end of Load.
        gTaskFlag(36) = False
    End Sub

    Private Sub frmEtc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadFlag = 0
        DiffFlag = False

        ' When gGIVFlag is False, no command is sent and the panel is disabled, but LoadFlag still
        ' reaches 2 below.
        If gGIVFlag = True Then

            Panel1.Enabled = True

            CommadReadMe()

            ' Indexes 0 to 6 of gEtc.KeyLock each map to one check box; only the value 1 checks a
            ' box, and any other value unchecks it.
            If gEtc.KeyLock(0) = 1 Then chkCh.Checked = True Else chkCh.Checked = False
            If gEtc.KeyLock(1) = 1 Then chkSwitch.Checked = True Else chkSwitch.Checked = False
            If gEtc.KeyLock(2) = 1 Then chkMenu.Checked = True Else chkMenu.Checked = False
            If gEtc.KeyLock(3) = 1 Then chkPresetLoad.Checked = True Else chkPresetLoad.Checked = False
            If gEtc.KeyLock(4) = 1 Then chkCommand.Checked = True Else chkCommand.Checked = False
            If gEtc.KeyLock(5) = 1 Then chkCommandMode.Checked = True Else chkCommandMode.Checked = False
            If gEtc.KeyLock(6) = 1 Then chkDisplayPower.Checked = True Else chkDisplayPower.Checked = False
            If gEtc.KeyLockState = 1 Then chkKeyLock.Checked = True Else chkKeyLock.Checked = False
            If gEtc.Buzzer = 1 Then chkBuzzer.Checked = True Else chkBuzzer.Checked = False

            ' The per-function locks can be edited only while the master key lock is checked.
            grpKeyLock.Enabled = chkKeyLock.Checked

            ' Filling the boxes is not an edit, so the dirty state starts cleared.
            mClearDiffFlag(DiffFlag, btnApply)

        Else
            Panel1.Enabled = False
        End If

        LoadFlag = 2
        gTaskFlag(36) = True

    End Sub

    ''' <summary>
    ''' Returns True only when all three set commands get a non-empty reply. The first empty reply
    ''' aborts the save, so commands already sent stay applied and DiffFlag stays set.
    ''' </summary>
    Private Function SaveMe() As Boolean

        Dim DI(6) As Integer
        Dim SR As String
        Dim Mesg As String

        SaveMe = False

        DI(0) = IIf(chkCh.Checked, 1, 0)            ' KeyLock[0]
        DI(1) = IIf(chkSwitch.Checked, 1, 0)        ' KeyLock[1]
        DI(2) = IIf(chkMenu.Checked, 1, 0)          ' KeyLock[2]
        DI(3) = IIf(chkPresetLoad.Checked, 1, 0)    ' KeyLock[3]
        DI(4) = IIf(chkCommand.Checked, 1, 0)       ' KeyLock[4]
        DI(5) = IIf(chkCommandMode.Checked, 1, 0)   ' KeyLock[5]
        DI(6) = IIf(chkDisplayPower.Checked, 1, 0)  ' KeyLock[6]
        ' The order matches the KeyLock indexes read in Load; with only chkMenu and chkCommand
        ' checked, Mesg is "@SLM,0,0,1,0,1,0,0".
        Mesg = "@SLM," & DI(0) & "," & DI(1) & "," & DI(2) & "," & DI(3) & "," & DI(4) & "," & DI(5) & "," & DI(6)
        SR = mSendMessage(Mesg, True, 3, True)
        If SR = "" Then Exit Function

        ' DI(0) is reused for each single-value command.
        DI(0) = IIf(chkKeyLock.Checked, 1, 0)
        Mesg = "@SLS," & DI(0)
        SR = mSendMessage(Mesg, True, 3, True)
        If SR = "" Then Exit Function

        DI(0) = IIf(chkBuzzer.Checked, 1, 0)
        Mesg = "@SBZ," & DI(0)
        SR = mSendMessage(Mesg, True, 3, True)
        If SR = "" Then Exit Function

        mClearDiffFlag(DiffFlag, btnApply)

        SaveMe = True

    End Function

    Private Sub chkKeyLock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKeyLock.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Keeps the group's enabled state in step with the master box, as Load does.
        grpKeyLock.Enabled = chkKeyLock.Checked
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim RC As Boolean
        ' The result is ignored here; a failed save simply leaves DiffFlag set.
        RC = SaveMe()
    End Sub

    Private Sub btnFCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnFOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFOK.Click

        Dim RC As Boolean

        If LoadFlag <> 2 Then Exit Sub

        ' While gTimeOutFlag is set, OK shows STR003 and keeps the form open without saving.
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' With no unsaved edits, OK just closes the form; otherwise the user confirms first, and
        ' Cancel returns to the form unsaved.
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        Else
            Me.Close()
            Exit Sub
        End If

        RC = SaveMe()

        ' The form closes only after a successful save; on failure it stays open with the edits
        ' kept.
        If RC = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' This handler and the ones below only mark the form dirty; nothing is sent until Apply or OK.
    ''' </summary>
    Private Sub chkCh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCh.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkSwitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSwitch.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPattern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMenu.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommand.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayPower.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkBuzzer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBuzzer.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPresetLoad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPresetLoad.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommandMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommandMode.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
