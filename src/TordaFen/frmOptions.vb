' Options dialog that loads a set of checkboxes from the shared stCheck array, lets the user
' change them, and writes them back when Button1 is pressed. Load fills the boxes through
' DisplayLoad, marks the option task active in gTaskFlag and leaves the form disabled. The first
' Paint sets LoadFlag to 2 and enables the form, and neither button acts before then. Button1
' copies the boxes back through DisplaySave, calls mSaveMe, raises gSetDisplayFlag and closes;
' Button2 closes without copying, and disposal clears the task flag again.
Namespace TordaFen
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 0 by Load and to 2 by the first Paint; both button handlers return at once unless it
    ''' is 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Overrides dialog-key handling so that Enter moves focus like Tab, except when a Button has
    ''' focus, where Enter keeps its normal meaning.
    ''' </summary>
    <Security.Permissions.UIPermissionAttribute(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey _
        (ByVal keyData As Keys) As Boolean

        Dim active_control As Control
        Dim result As Boolean

        active_control = Me.ActiveControl

        Try

            If active_control IsNot Nothing Then

                Console.WriteLine("現在アクティブなコントロールは、{0}です。", active_control.Name)

                ' This is an exact type comparison, so a control whose type only derives from
                ' Button does not match and gets the Enter-as-Tab behaviour instead.
                If active_control.[GetType]() Is GetType(Button) Then
                    result = MyBase.ProcessDialogKey(keyData)
                    Return result
                End If

            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")

            End If

            ' Enter key is 
            If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso ((keyData And (Keys.Alt Or Keys.Control)) = 0) Then
                ' The argument is the direction: plain Enter gives True and moves forward, while
                ' Shift+Enter gives False and moves back. Enter combined with Alt or Ctrl goes to
                ' the base handler instead.
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                result = MyBase.ProcessDialogKey(keyData)
            End If

        Catch ex As Exception

        End Try

        ' If an exception is caught above, result is still its default False.
        Return result
    End Function

    Private Sub frmOptions_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Clears the task flag that Load set, whether the form was closed by Button1, by
            ' Button2 or by any other route.
            gTaskFlag(TASK_OPTION) = False
        Catch ex As Exception
            Console.Write("frmOptions_Disposed Error = " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each checkbox is bound to a fixed stCheck index, and DisplaySave must use the same indices,
    ''' or a value loaded into one box would be saved into another. If one assignment throws, the
    ''' remaining lines are skipped and the error is only written to the console.
    ''' </summary>
    Private Sub DisplayLoad()
        Try

            chkMTPtn.Checked = stCheck(45)
            chkMTCRSLoad.Checked = stCheck(47)
            chkMTCmd.Checked = stCheck(48)
            chkMTDisp.Checked = stCheck(49)
            chkMTAudio.Checked = stCheck(50)
            chkMTChannel.Checked = stCheck(44)
            chkMTSwitchingMode.Checked = stCheck(82)

            chkTConnect.Checked = stCheck(52)
            chkTName.Checked = stCheck(53)
            chkSwitchingMode.Checked = stCheck(54)
            chkTVideoOutput.Checked = stCheck(55)
            chkTVideoInput.Checked = stCheck(56)
            chkTVideoEDID.Checked = stCheck(57)
            chkTVideoStatus.Checked = stCheck(58)
            chkTVideoFunction.Checked = stCheck(225)
            chkTAudioOutput.Checked = stCheck(60)
            chkTAudioInput.Checked = stCheck(61)
            chkTPtnSave.Checked = stCheck(46)
            chkTCRSSave.Checked = stCheck(62)
            chkTCRSEdit.Checked = stCheck(63)
            chkTPower.Checked = stCheck(64)
            chkTCmdEdit.Checked = stCheck(65)
            chkTCmdRecv.Checked = stCheck(66)
            chkTCmdLink.Checked = stCheck(67)
            chkTCmdButton.Checked = stCheck(68)
            chkTFunctionAssignCommand.Checked = stCheck(231)
            chkTBmpDisp.Checked = stCheck(76)
            chkTBmpEdit.Checked = stCheck(75)
            chkTBmpCap.Checked = stCheck(77)
            chkTOverlayBitmap.Checked = stCheck(230)
            chkTIP.Checked = stCheck(69)
            chkFunctionAssign.Checked = stCheck(72)
            chkParallelInitalize.Checked = stCheck(74)
            chkParallelSettings.Checked = stCheck(73)

            chkTKey.Checked = stCheck(71)
            chkTBackup.Checked = stCheck(78)
            chkTRestore.Checked = stCheck(79)
            chkTUserInit.Checked = stCheck(80)
            chkTUserCommon.Checked = stCheck(81)

            ' Availability first follows the global command and parallel flags. The machine-type
            ' checks below can only disable boxes further, except for the S-series override.
            chkMTCmd.Enabled = stCommandFlag
            chkFunctionAssign.Enabled = stParallelFlag
            chkParallelInitalize.Enabled = stParallelFlag
            chkParallelSettings.Enabled = stParallelFlag

            ' The four IXMETOR_620x types and IXMETOR_701AMP keep chkTVideoFunction usable; every
            ' other type disables it. All of these branches disable function-assign-command and
            ' overlay bitmap.
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    '切換対応機器：マルチメデイア表示

                    chkTFunctionAssignCommand.Enabled = False
                    chkTOverlayBitmap.Enabled = False

                Case IXMETOR_701AMP

                    'Pinp1画面利用
                    chkTVideoFunction.Text = My.Resources.PinP

                    chkTFunctionAssignCommand.Enabled = False
                    chkTOverlayBitmap.Enabled = False

                Case Else
                    chkTVideoFunction.Enabled = False
                    chkTFunctionAssignCommand.Enabled = False
                    chkTOverlayBitmap.Enabled = False

            End Select

            ' Runs after the Select, so for IXMETOR_EX32 these boxes are disabled in addition to
            ' whatever the Case Else branch disabled.
            If stMachineType = IXMETOR_EX32 Then
                '対象機器：ビデオサーバーの時の機能制限
                chkMTCmd.Enabled = False
                chkMTCRSLoad.Enabled = False
                chkMTPtn.Enabled = False
                chkMTChannel.Enabled = False
                chkMTDisp.Enabled = False
                chkTBmpCap.Enabled = False
                chkTBmpDisp.Enabled = False
                chkTBmpEdit.Enabled = False
            End If
            ' Runs last, so it re-enables overlay bitmap even though every Select branch above
            ' disabled it, and it relabels chkMTDisp.
            If IsIXMETOR_SSeries() = True Then
                chkTOverlayBitmap.Enabled = True
                chkMTDisp.Text = "FN"
            End If


        Catch ex As Exception
            Console.Write("DisplayLoad Error = " & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Disabled boxes cannot be toggled by the user, so their loaded values are written back
    ''' unchanged.
    ''' </summary>
    Private Sub DisplaySave()
        Try

            stCheck(45) = chkMTPtn.Checked
            stCheck(47) = chkMTCRSLoad.Checked
            stCheck(48) = chkMTCmd.Checked
            stCheck(49) = chkMTDisp.Checked
            stCheck(50) = chkMTAudio.Checked
            stCheck(44) = chkMTChannel.Checked
            stCheck(82) = chkMTSwitchingMode.Checked

            stCheck(52) = chkTConnect.Checked
            stCheck(53) = chkTName.Checked
            stCheck(54) = chkSwitchingMode.Checked
            stCheck(55) = chkTVideoOutput.Checked
            stCheck(56) = chkTVideoInput.Checked
            stCheck(57) = chkTVideoEDID.Checked
            stCheck(58) = chkTVideoStatus.Checked
            stCheck(225) = chkTVideoFunction.Checked
            stCheck(60) = chkTAudioOutput.Checked
            stCheck(61) = chkTAudioInput.Checked
            stCheck(46) = chkTPtnSave.Checked
            stCheck(62) = chkTCRSSave.Checked
            stCheck(63) = chkTCRSEdit.Checked
            stCheck(64) = chkTPower.Checked
            stCheck(65) = chkTCmdEdit.Checked
            stCheck(66) = chkTCmdRecv.Checked
            stCheck(67) = chkTCmdLink.Checked
            stCheck(68) = chkTCmdButton.Checked
            stCheck(231) = chkTFunctionAssignCommand.Checked
            stCheck(76) = chkTBmpDisp.Checked
            stCheck(75) = chkTBmpEdit.Checked
            stCheck(77) = chkTBmpCap.Checked
            stCheck(230) = chkTOverlayBitmap.Checked
            stCheck(69) = chkTIP.Checked
            stCheck(72) = chkFunctionAssign.Checked
            stCheck(74) = chkParallelInitalize.Checked
            stCheck(73) = chkParallelSettings.Checked

            stCheck(71) = chkTKey.Checked
            stCheck(78) = chkTBackup.Checked
            stCheck(79) = chkTRestore.Checked
            stCheck(80) = chkTUserInit.Checked
            stCheck(81) = chkTUserCommon.Checked


        Catch ex As Exception
            Console.Write("DisplaySave Error = " & ex.Message)

        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The form stays disabled until the first Paint, which keeps clicks and keys out until
            ' the window has been drawn.
            Me.Enabled = False
            LoadFlag = 0

            DisplayLoad()
            ' This still runs when DisplayLoad fails, because DisplayLoad catches its own errors.
            gTaskFlag(TASK_OPTION) = True
        Catch ex As Exception
            Console.Write("frmOptions_Load Error =" & ex.Message)

        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Ignores clicks that arrive before the first Paint has set LoadFlag to 2.
            If LoadFlag <> 2 Then Exit Sub

            DisplaySave()
            ' The boxes are copied into stCheck first, so mSaveMe runs after the array already
            ' holds the new values.
            mSaveMe()

            gSetDisplayFlag = True
            Me.Close()
        Catch ex As Exception
            Console.Write("Button1_Click Error =" & ex.Message)

        End Try
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The same guard as Button1, but this button closes without calling DisplaySave, so
            ' stCheck keeps the values it had when the form loaded.
            If LoadFlag <> 2 Then Exit Sub
            Me.Close()
        Catch ex As Exception
            Console.Write("Button2_Click Error =" & ex.Message)

        End Try
    End Sub

    Private Sub frmOptions_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            ' Paint fires repeatedly, but only the first call changes state; later calls find
            ' LoadFlag already at 2.
            If LoadFlag <> 2 Then
                LoadFlag = 2
                Me.Enabled = True
            End If
        Catch ex As Exception
            Console.Write("frmOptions_Paint Error =" & ex.Message)

        End Try
    End Sub

    Private Sub chkMTCRSLoad_CheckedChanged(sender As Object, e As EventArgs) Handles chkMTCRSLoad.CheckedChanged

    End Sub

    Private Sub chkParallelInitalize_CheckedChanged(sender As Object, e As EventArgs) Handles chkParallelInitalize.CheckedChanged

    End Sub

    Private Sub chkFunctionAssign_CheckedChanged(sender As Object, e As EventArgs) Handles chkFunctionAssign.CheckedChanged

    End Sub

    Private Sub chkTCmdButton_CheckedChanged(sender As Object, e As EventArgs) Handles chkTCmdButton.CheckedChanged

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub
End Class
End Namespace
