' Mirrors a shared array of boolean flags, stCheck, into a set of checkboxes and writes the
' checkboxes back when the user confirms. Load disables the form, copies the flags in and sets
' gTaskFlag(29); the first Paint then sets LoadFlag to 2 and re-enables the form. The save and
' close handlers do nothing until that happens. Saving copies the boxes into stCheck, calls
' mSaveMe and raises gSetDisplayFlag before closing. Disposal clears gTaskFlag(29) again.
Option Strict Off
Option Explicit On
Namespace TELVATO
Public Class frmOptions
    ''' <summary>
    ''' Set to 0 by Load and to 2 by the first Paint; every button handler exits early unless it is
    ''' 2, so clicks before the form has been drawn are ignored.
    ''' </summary>
    Dim LoadFlag As Integer

    Private Sub frmDisplay_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Undoes the True set in Load, so gTaskFlag(29) is True only from Load until this form
            ' is disposed.
            gTaskFlag(29) = False
        Catch ex As Exception
            Console.Write("frmDisplay_Disposed Error = " & ex.Message)
        End Try
    End Sub

    'Display
    Private Sub DisplayLoad()
        Try


            ' Each checkbox is bound to one fixed stCheck slot, and DisplaySave writes the same
            ' slot back. A new option needs a matching pair of lines, for example chkTBmpDisp uses
            ' 76 in both places while chkTBmpEdit uses 75.
            chkMTPtn.Checked = stCheck(45)
            chkMTCRSLoad.Checked = stCheck(47)
            chkMTCmd.Checked = stCheck(48)
            chkMTDisp.Checked = stCheck(49)
            chkMTAudio.Checked = stCheck(50)
            chkMTChannel.Checked = stCheck(44)

            chkTConnect.Checked = stCheck(52)
            chkTName.Checked = stCheck(53)
            chkSwitchingMode.Checked = stCheck(54)

            chkTVideoOutput.Checked = stCheck(55)
            chkTVideoInput.Checked = stCheck(56)
            chkTVideoEDID.Checked = stCheck(57)
            chkTVideoStatus.Checked = stCheck(58)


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

            chkTBmpDisp.Checked = stCheck(76)
            chkTBmpEdit.Checked = stCheck(75)
            chkTBmpCap.Checked = stCheck(77)

            chkTIP.Checked = stCheck(69)

            chkFunctionAssign.Checked = stCheck(72)
            chkParallelInitalize.Checked = stCheck(74)
            chkParallelSettings.Checked = stCheck(73)

            chkTKey.Checked = stCheck(71)
            chkTBackup.Checked = stCheck(78)
            chkTRestore.Checked = stCheck(79)
            chkTUserInit.Checked = stCheck(80)
            chkTUserCommon.Checked = stCheck(81)

            ' For machine type 10 these three boxes are only hidden. They are still loaded above
            ' and saved in DisplaySave, so their stored values pass through a save unchanged.
            If stMachineType = 10 Then
                chkFunctionAssign.Visible = False
                chkParallelInitalize.Visible = False
                chkParallelSettings.Visible = False
            Else
                chkFunctionAssign.Visible = True
                chkParallelInitalize.Visible = True
                chkParallelSettings.Visible = True
            End If
        Catch ex As Exception
            ' An exception partway through leaves the remaining checkboxes at their designer
            ' values, and the form still opens.
            Console.Write("DisplayLoad Error = " & ex.Message)
        End Try
    End Sub

    Private Sub DisplaySave()
        Try

            ' This mapping is the reverse of DisplayLoad. It must use the same indices, or a flag
            ' shown in one box would be saved into another slot.
            stCheck(45) = chkMTPtn.Checked
            stCheck(47) = chkMTCRSLoad.Checked
            stCheck(48) = chkMTCmd.Checked
            stCheck(49) = chkMTDisp.Checked
            stCheck(50) = chkMTAudio.Checked
            stCheck(44) = chkMTChannel.Checked

            stCheck(52) = chkTConnect.Checked
            stCheck(53) = chkTName.Checked
            stCheck(54) = chkSwitchingMode.Checked
            stCheck(55) = chkTVideoOutput.Checked
            stCheck(56) = chkTVideoInput.Checked
            stCheck(57) = chkTVideoEDID.Checked
            stCheck(58) = chkTVideoStatus.Checked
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

            stCheck(76) = chkTBmpDisp.Checked
            stCheck(75) = chkTBmpEdit.Checked
            stCheck(77) = chkTBmpCap.Checked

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
            ' An exception here leaves stCheck partly updated. Because it is swallowed, the caller
            ' still goes on to mSaveMe with that partial state.
            Console.Write("DisplaySave Error = " & ex.Message)
        End Try

    End Sub

    Private Sub frmDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Keeps the user from interacting until the first Paint enables the form. Resetting
            ' LoadFlag makes the button handlers inert until then.
            Me.Enabled = False
            LoadFlag = 0
            DisplayLoad()
            gTaskFlag(29) = True
        Catch ex As Exception
            Console.Write("frmDisplay_Load Error =" & ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Closes without saving, so stCheck keeps its previous values and the next Load shows
            ' them again.
            If LoadFlag <> 2 Then Exit Sub
            Me.Close()
        Catch ex As Exception
            Console.Write("Cancel_Button_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' The checkboxes must be copied into stCheck before mSaveMe so the save sees the new
            ' choices. gSetDisplayFlag is raised only after both have run.
            DisplaySave()
            mSaveMe()
            gSetDisplayFlag = True
            Me.Close()
        Catch ex As Exception
            Console.Write("OK_Button_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Same sequence as OK_Button_Click: copy into stCheck, persist with mSaveMe, raise
            ' gSetDisplayFlag, close.
            If LoadFlag <> 2 Then Exit Sub
            DisplaySave()
            mSaveMe()
            gSetDisplayFlag = True
            Me.Close()
        Catch ex As Exception
            Console.Write("Button1_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Discards changes; nothing is written to stCheck.
            If LoadFlag <> 2 Then Exit Sub
            Me.Close()
        Catch ex As Exception
            Console.Write("Button2_Click Error =" & ex.Message)
        End Try
    End Sub

    Private Sub frmOptions_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Only the first Paint after Load changes state, and later repaints leave LoadFlag and
            ' Enabled alone.
            If LoadFlag <> 2 Then
                LoadFlag = 2
                Me.Enabled = True
            End If
        Catch ex As Exception
            Console.Write("frmOptions_Paint Error =" & ex.Message)
        End Try
    End Sub
End Class
End Namespace
