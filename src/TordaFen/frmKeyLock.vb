' Shows and edits a connected device's key-lock settings: which front-panel functions are locked,
' whether key lock is on, and whether the buzzer sounds. On load, when gGIVFlag is set, the form
' sends three query commands and then fills the checkboxes from gEtc.KeyLock, gEtc.KeyLockState
' and gEtc.Buzzer. Only the checkboxes that apply to stMachineType are enabled, and each machine
' type uses its own index order into gEtc.KeyLock. SaveMe must build its "@SLM" values in that
' same order for each type. Checkbox changes set DiffFlag only after LoadFlag reaches 2. Saving
' sends "@SLM", then "@SLS", then "@SBZ", and stops at the first empty reply.
Namespace TordaFen
Public Class frmKeyLock
    ''' <summary>
    ''' Stays 0 while Load assigns Checked values and becomes 2 when Load finishes. Every event
    ''' handler exits unless it is 2, so the CheckedChanged events raised during loading do not mark
    ''' the form as changed.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Marks unsaved edits. It is always handed to mSetDiffFlag or mClearDiffFlag together with
    ''' btnApply. btnFOK_Click reads it to decide whether to ask for confirmation and save, or just
    ''' close.
    ''' </summary>
    Dim DiffFlag As Boolean
    ''' <summary>
    ''' Makes Enter behave like Tab so the user can step through the checkboxes. Plain Enter moves
    ''' focus forward and Shift+Enter moves it back. Alt+Enter and Ctrl+Enter, and any key while a
    ''' Button is active, get the default dialog handling, so Enter still presses the focused
    ''' button.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim currentControl As Control = Me.ActiveControl

        Try
            If currentControl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", currentControl.Name)
                ' This is an exact type test, so a control whose type derives from Button does not
                ' match and gets the Enter-as-Tab behaviour.
                If currentControl.[GetType]() Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Masking with Keys.KeyCode strips the modifiers, so Shift+Enter still matches Enter
            ' here. The second test rejects the key when Alt or Control is held.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Alt Or Keys.Control)) = 0 Then
                ' ProcessTabKey(True) moves forward and ProcessTabKey(False) moves back. With
                ' Shift held, (keyData And Keys.Shift) equals Keys.Shift, so the argument is
                ' False.
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' Returning True marks the key as handled, so the form's default Enter processing
                ' does not run as well.
                Return True
            End If

            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception

        End Try
    End Function

    Private Sub CommadReadMe()
        Dim Com As String
        Dim Rev As String
        Com = "@GLS"
        Rev = mSendMessage(Com, True, 3, True, True)
        If Rev <> "" Then

            Com = "@GLM"
            Rev = mSendMessage(Com, True, 3, True, True)
            If Rev <> "" Then

                Com = "@GBZ"
                Rev = mSendMessage(Com, True, 3, True, True)
                If Rev <> "" Then
                    Exit Sub
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the flag that Load set, so the rest of the program can tell the key-lock form is no
    ''' longer open.
    ''' </summary>
    Private Sub frmKeyLock_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_KEYLOCK) = False
    End Sub
    ''' <summary>
    ''' Builds the form state from the device settings. LoadFlag is reset first so that the Checked
    ''' assignments below do not trigger the change handlers' effects.
    ''' </summary>
    Private Sub frmKeyLock_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadFlag = 0
        DiffFlag = False

        ' Without gGIVFlag no commands are sent and Panel1 is disabled. LoadFlag still ends at 2
        ' and the task flag is still set.
        If gGIVFlag Then
            Panel1.Enabled = True

            '入力受付状態を読み込み
            CommadReadMe()

            '使用不能項目を先にセット
            chkCh.Enabled = False
            chkSwitch.Enabled = False
            chkMenu.Enabled = False
            chkPresetLoad.Enabled = False
            chkCommand.Enabled = False
            chkCommandMode.Enabled = False
            chkDisplayPower.Enabled = False
            chkOutSelect.Enabled = False

            '機器に応じた状態表示
            Select Case stMachineType
                ' The Case ranges rely on the numeric order of the IXMETOR_ constants. Layout for
                ' this range: index 0 Ch, 1 Switch, 2 Menu, 3 DisplayPower, matching the four
                ' values SaveMe sends.
                Case IXMETOR_702 To IXMETOR_501   'FS-7460/61/70/71
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkSwitch.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkSwitch.Checked = True
                    Else
                        chkSwitch.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkDisplayPower.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkDisplayPower.Checked = True
                    Else
                        chkDisplayPower.Checked = False
                    End If
                ' Layout for this type: 0 Ch, 1 Switch, 2 Menu, 3 PresetLoad, 4 CommandMode.
                Case IXMETOR_EX32 'FS-7472
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkSwitch.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkSwitch.Checked = True
                    Else
                        chkSwitch.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkPresetLoad.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkPresetLoad.Checked = True
                    Else
                        chkPresetLoad.Checked = False
                    End If
                    chkCommandMode.Enabled = True
                    If gEtc.KeyLock(4) = 1 Then
                        chkCommandMode.Checked = True
                    Else
                        chkCommandMode.Checked = False
                    End If
                ' Layout for this range: 0 Ch, 1 Switch, 2 Menu, 3 Command, 4 DisplayPower.
                Case IXMETOR_701UHD To IXMETOR_802UHD   'FS-7400/7401/7470/7471
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkSwitch.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkSwitch.Checked = True
                    Else
                        chkSwitch.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkCommand.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkCommand.Checked = True
                    Else
                        chkCommand.Checked = False
                    End If
                    chkDisplayPower.Enabled = True
                    If gEtc.KeyLock(4) = 1 Then
                        chkDisplayPower.Checked = True
                    Else
                        chkDisplayPower.Checked = False
                    End If
                ' This type uses eight entries: 0 Ch, 1 Menu, 2 PresetLoad, 3 Command, 4
                ' CommandMode, 5 DisplayPower, 6 Switch, 7 OutSelect. Switch and OutSelect are
                ' given resource captions here for their meaning on this type.
                Case IXMETOR_701AMP 'FS-7855
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkPresetLoad.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkPresetLoad.Checked = True
                    Else
                        chkPresetLoad.Checked = False
                    End If
                    chkCommand.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkCommand.Checked = True
                    Else
                        chkCommand.Checked = False
                    End If
                    chkCommandMode.Enabled = True
                    If gEtc.KeyLock(4) = 1 Then
                        chkCommandMode.Checked = True
                    Else
                        chkCommandMode.Checked = False
                    End If
                    chkDisplayPower.Enabled = True
                    If gEtc.KeyLock(5) = 1 Then
                        chkDisplayPower.Checked = True
                    Else
                        chkDisplayPower.Checked = False
                    End If
                    chkSwitch.Enabled = True
                    chkSwitch.Text = My.Resources.PinP
                    If gEtc.KeyLock(6) = 1 Then
                        chkSwitch.Checked = True
                    Else
                        chkSwitch.Checked = False
                    End If
                    chkOutSelect.Enabled = True
                    chkOutSelect.Text = My.Resources.Volume
                    If gEtc.KeyLock(7) = 1 Then
                        chkOutSelect.Checked = True
                    Else
                        chkOutSelect.Checked = False
                    End If
                ' Layout for this range: 0 Ch, 1 Menu, 2 PresetLoad, 3 Command, 4 DisplayPower.
                ' chkOutSelect stays disabled.
                Case IXMETOR_6203 To IXMETOR_6204 'FS-7857/7858
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkPresetLoad.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkPresetLoad.Checked = True
                    Else
                        chkPresetLoad.Checked = False
                    End If
                    chkCommand.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkCommand.Checked = True
                    Else
                        chkCommand.Checked = False
                    End If
                    chkDisplayPower.Enabled = True
                    If gEtc.KeyLock(4) = 1 Then
                        chkDisplayPower.Checked = True
                    Else
                        chkDisplayPower.Checked = False
                    End If
                ' Same layout as the range above, plus OutSelect at index 5.
                Case IXMETOR_6206 To IXMETOR_6208 'FS-7857H/7858H
                    chkCh.Enabled = True
                    If gEtc.KeyLock(0) = 1 Then
                        chkCh.Checked = True
                    Else
                        chkCh.Checked = False
                    End If
                    chkMenu.Enabled = True
                    If gEtc.KeyLock(1) = 1 Then
                        chkMenu.Checked = True
                    Else
                        chkMenu.Checked = False
                    End If
                    chkPresetLoad.Enabled = True
                    If gEtc.KeyLock(2) = 1 Then
                        chkPresetLoad.Checked = True
                    Else
                        chkPresetLoad.Checked = False
                    End If
                    chkCommand.Enabled = True
                    If gEtc.KeyLock(3) = 1 Then
                        chkCommand.Checked = True
                    Else
                        chkCommand.Checked = False
                    End If
                    chkDisplayPower.Enabled = True
                    If gEtc.KeyLock(4) = 1 Then
                        chkDisplayPower.Checked = True
                    Else
                        chkDisplayPower.Checked = False
                    End If
                    chkOutSelect.Enabled = True
                    If gEtc.KeyLock(5) = 1 Then
                        chkOutSelect.Checked = True
                    Else
                        chkOutSelect.Checked = False
                    End If
                ' S-series types hand the whole form setup to MSDSKeyLockFormLoader.Load. Every
                ' other type uses the seven-entry layout: 0 Ch, 1 Switch, 2 Menu, 3 PresetLoad, 4
                ' Command, 5 CommandMode, 6 DisplayPower.
                Case Else
                    If IsIXMETOR_SSeries() Then
                        MSDSKeyLockFormLoader.Load(Me)
                    Else
                        chkCh.Enabled = True
                        If gEtc.KeyLock(0) = 1 Then
                            chkCh.Checked = True
                        Else
                            chkCh.Checked = False
                        End If
                        chkSwitch.Enabled = True
                        If gEtc.KeyLock(1) = 1 Then
                            chkSwitch.Checked = True
                        Else
                            chkSwitch.Checked = False
                        End If
                        chkMenu.Enabled = True
                        If gEtc.KeyLock(2) = 1 Then
                            chkMenu.Checked = True
                        Else
                            chkMenu.Checked = False
                        End If
                        chkPresetLoad.Enabled = True
                        If gEtc.KeyLock(3) = 1 Then
                            chkPresetLoad.Checked = True
                        Else
                            chkPresetLoad.Checked = False
                        End If
                        chkCommand.Enabled = True
                        If gEtc.KeyLock(4) = 1 Then
                            chkCommand.Checked = True
                        Else
                            chkCommand.Checked = False
                        End If
                        chkCommandMode.Enabled = True
                        If gEtc.KeyLock(5) = 1 Then
                            chkCommandMode.Checked = True
                        Else
                            chkCommandMode.Checked = False
                        End If
                        chkDisplayPower.Enabled = True
                        If gEtc.KeyLock(6) = 1 Then
                            chkDisplayPower.Checked = True
                        Else
                            chkDisplayPower.Checked = False
                        End If
                    End If
            End Select
            ' Only the value 1 counts as on; any other value leaves the box unchecked. The same
            ' applies to Buzzer below.
            If gEtc.KeyLockState = 1 Then
                chkKeyLock.Checked = True
            Else
                chkKeyLock.Checked = False
            End If

            If gEtc.Buzzer = 1 Then
                chkBuzzer.Checked = True
            Else
                chkBuzzer.Checked = False
            End If

            ' The individual lock options can only be edited while key lock is on. After loading,
            ' chkKeyLock_CheckedChanged keeps this in step.
            grpKeyLock.Enabled = chkKeyLock.Checked


            '変更フラグクリア
            mClearDiffFlag(DiffFlag, btnApply)
        Else
            Panel1.Enabled = False
        End If
        ' From here on the change handlers and buttons respond.
        LoadFlag = 2

        gTaskFlag(TASK_KEYLOCK) = True
    End Sub
    ''' <summary>
    ''' Writes the checkbox states to the device and returns True only when every command got a
    ''' non-empty reply. On any empty reply it returns False and leaves DiffFlag set, so the edits
    ''' still count as unsaved. Settings already sent before the failing command are not rolled
    ''' back.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim Com As String
        Dim Rev As String
        ' Eight slots (0 to 7) cover the longest layout, the eight-value case below.
        Dim Para(7) As Integer
        SaveMe = False
        ' S-series types delegate the whole save, including the flag handling, and return the
        ' loader's result.
        If IsIXMETOR_SSeries() Then
            SaveMe = MSDSKeyLockFormLoader.SaveMe(Me, DiffFlag, btnApply)
        Else
            Select Case stMachineType
                Case IXMETOR_702 To IXMETOR_501   'FS-7460/61/70/71
                    ' Each checkbox becomes 1 when checked and 0 otherwise. Example for this
                    ' range: Ch and Menu checked, Switch and DisplayPower clear, gives
                    ' "@SLM,1,0,1,0".
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkSwitch.Checked, 1, 0)
                    Para(2) = IIf(chkMenu.Checked, 1, 0)
                    Para(3) = IIf(chkDisplayPower.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3)
                Case IXMETOR_EX32 'FS-7472
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkSwitch.Checked, 1, 0)
                    Para(2) = IIf(chkMenu.Checked, 1, 0)
                    Para(3) = IIf(chkPresetLoad.Checked, 1, 0)
                    Para(4) = IIf(chkCommandMode.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3) & "," & Para(4)
                Case IXMETOR_701UHD To IXMETOR_802UHD   'FS-7400/7401/7470/7471
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkSwitch.Checked, 1, 0)
                    Para(2) = IIf(chkMenu.Checked, 1, 0)
                    Para(3) = IIf(chkCommand.Checked, 1, 0)
                    Para(4) = IIf(chkDisplayPower.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3) & "," & Para(4)
                Case IXMETOR_701AMP 'FS-7855
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkMenu.Checked, 1, 0)
                    Para(2) = IIf(chkPresetLoad.Checked, 1, 0)
                    Para(3) = IIf(chkCommand.Checked, 1, 0)
                    Para(4) = IIf(chkCommandMode.Checked, 1, 0)
                    Para(5) = IIf(chkDisplayPower.Checked, 1, 0)
                    Para(6) = IIf(chkSwitch.Checked, 1, 0)
                    Para(7) = IIf(chkOutSelect.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3) & "," & Para(4) & "," & Para(5) & "," & Para(6) & "," & Para(7)
                ' This single case covers 6203 through 6208 and always sends six values with
                ' OutSelect last. The Load layouts for this range have five or six entries.
                Case IXMETOR_6203 To IXMETOR_6208   'FS-785x シリーズ共通
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkMenu.Checked, 1, 0)
                    Para(2) = IIf(chkPresetLoad.Checked, 1, 0)
                    Para(3) = IIf(chkCommand.Checked, 1, 0)
                    Para(4) = IIf(chkDisplayPower.Checked, 1, 0)
                    Para(5) = IIf(chkOutSelect.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3) & "," & Para(4) & "," & Para(5)
                ' Seven values in the same order Load reads for non-S-series types that match no
                ' other case.
                Case Else
                    Para(0) = IIf(chkCh.Checked, 1, 0)
                    Para(1) = IIf(chkSwitch.Checked, 1, 0)
                    Para(2) = IIf(chkMenu.Checked, 1, 0)
                    Para(3) = IIf(chkPresetLoad.Checked, 1, 0)
                    Para(4) = IIf(chkCommand.Checked, 1, 0)
                    Para(5) = IIf(chkCommandMode.Checked, 1, 0)
                    Para(6) = IIf(chkDisplayPower.Checked, 1, 0)
                    Com = "@SLM," & Para(0) & "," & Para(1) & "," & Para(2) & "," & Para(3) & "," & Para(4) & "," & Para(5) & "," & Para(6)
            End Select

            ' The lock-mask command goes first. An empty reply ends the save here with the result
            ' still False.
            Rev = mSendMessage(Com, True, 3, True, True)
            If Rev <> "" Then
                ' Para(0) is reused as a scratch value for the single-argument key-lock command.
                Para(0) = IIf(chkKeyLock.Checked, 1, 0)
                Com = "@SLS," & Para(0)
                Rev = mSendMessage(Com, True, 3, True, True)
                If Rev <> "" Then
                    ' The buzzer setting is sent last, only after both earlier commands got
                    ' replies.
                    Para(0) = IIf(chkBuzzer.Checked, 1, 0)
                    Com = "@SBZ," & Para(0)
                    Rev = mSendMessage(Com, True, 3, True, True)
                    If Rev <> "" Then
                        '変更フラグクリア
                        mClearDiffFlag(DiffFlag, btnApply)
                        ' This is the only path that returns True, and the only place the change
                        ' flag is cleared after a save.
                        Return True
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Turning key lock on or off enables or disables the options group and counts as an unsaved
    ''' change.
    ''' </summary>
    Private Sub chkKeyLock_CheckedChanged(sender As Object, e As EventArgs) Handles chkKeyLock.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        grpKeyLock.Enabled = chkKeyLock.Checked
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The result of SaveMe is ignored. On failure the Apply state stays as it was because DiffFlag
    ''' is not cleared.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        SaveMe()
    End Sub

    ''' <summary>
    ''' Closes without saving and without asking, discarding any unsaved changes.
    ''' </summary>
    Private Sub btnFCancel_Click(sender As Object, e As EventArgs) Handles btnFCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order matters: a pending timeout blocks everything, an unchanged form just closes, and a
    ''' changed form asks for confirmation and then saves. The form closes only after a successful
    ''' save. On failure it stays open with the edits intact.
    ''' </summary>
    Private Sub btnFOK_Click(sender As Object, e As EventArgs) Handles btnFOK.Click
        If LoadFlag <> 2 Then Exit Sub

        'タイムアウトエラー
        If gTimeOutFlag = True Then
            ' Shows an error and keeps the form open without sending anything.
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If DiffFlag = True Then
            ' Choosing Cancel returns to the form with the edits kept.
            If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Close()
            Exit Sub
        End If

        If SaveMe() = True Then
            '更新完了メッセージ表示
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox handler follows the same pattern: ignore events raised during Load, then mark
    ''' the form as changed.
    ''' </summary>
    Private Sub chkCh_CheckedChanged(sender As Object, e As EventArgs) Handles chkCh.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkSwitch_CheckedChanged(sender As Object, e As EventArgs) Handles chkSwitch.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this class attaches it to a control event.
    ''' </summary>
    Private Sub chkPattern_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkMenu_CheckedChanged(sender As Object, e As EventArgs) Handles chkMenu.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommand_CheckedChanged(sender As Object, e As EventArgs) Handles chkCommand.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Handles chkDisplayPower even though its name says chkDisplay.
    ''' </summary>
    Private Sub chkDisplay_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisplayPower.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkBuzzer_CheckedChanged(sender As Object, e As EventArgs) Handles chkBuzzer.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPresetLoad_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresetLoad.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkCommandMode_CheckedChanged(sender As Object, e As EventArgs) Handles chkCommandMode.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' chkOutSelect is enabled only for some machine types, so on the others this handler has no
    ''' user-driven trigger.
    ''' </summary>
    Private Sub chkOutSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkOutSelect.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
End Class
End Namespace
