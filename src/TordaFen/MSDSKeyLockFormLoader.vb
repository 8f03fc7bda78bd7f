' Syncs key-lock checkboxes on a frmKeyLock form with device settings, only when
' IsIXMETOR_SSeries() is true. Load copies the first five gEtc.KeyLock entries into five
' checkboxes. SaveMe sends three messages in turn (@SLM, @SLS, @SBZ) and stops at the first empty
' reply.
Imports System.Windows.Forms

Namespace TordaFen
Class MSDSKeyLockFormLoader

    ''' <summary>
    ''' On other series the checkboxes are left as they are. An entry of 1 checks its box; any other
    ''' value unchecks it.
    ''' </summary>
    Public Shared Sub Load(form As frmKeyLock)
        If IsIXMETOR_SSeries() Then
            form.chkCh.Enabled = True
            If gEtc.KeyLock(0) = 1 Then
                form.chkCh.Checked = True
            Else
                form.chkCh.Checked = False
            End If

            form.chkMenu.Enabled = True
            If gEtc.KeyLock(1) = 1 Then
                form.chkMenu.Checked = True
            Else
                form.chkMenu.Checked = False
            End If

            form.chkDisplayPower.Enabled = True
            form.chkDisplayPower.Text = "F"
            If gEtc.KeyLock(2) = 1 Then
                form.chkDisplayPower.Checked = True
            Else
                form.chkDisplayPower.Checked = False
            End If

            form.chkPresetLoad.Enabled = True
            form.chkPresetLoad.Text = "FN"
            If gEtc.KeyLock(3) = 1 Then
                form.chkPresetLoad.Checked = True
            Else
                form.chkPresetLoad.Checked = False
            End If

            form.chkCommand.Enabled = True
            form.chkCommand.Text = My.Resources.STR_STANDBY
            If gEtc.KeyLock(4) = 1 Then
                form.chkCommand.Checked = True
            Else
                form.chkCommand.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True without sending anything when the series check fails. Otherwise it returns True
    ''' only if all three sends get a non-empty reply; an empty reply returns False and skips the
    ''' later messages.
    ''' </summary>
    Public Shared Function SaveMe(form As frmKeyLock, ByRef DiffFlag As Boolean, btnApply As Button) As Boolean
        SaveMe = False
        Dim KeyLockTemp(7) As Integer

        If Not IsIXMETOR_SSeries() Then
            SaveMe = True
            Exit Function
        End If

        ' Example: only Ch and the "FN" box checked gives "@SLM,1,0,0,1,0".
        KeyLockTemp(0) = IIf(form.chkCh.Checked = True, 1, 0)
        KeyLockTemp(1) = IIf(form.chkMenu.Checked = True, 1, 0)
        KeyLockTemp(2) = IIf(form.chkDisplayPower.Checked = True, 1, 0)
        KeyLockTemp(3) = IIf(form.chkPresetLoad.Checked = True, 1, 0)
        KeyLockTemp(4) = IIf(form.chkCommand.Checked = True, 1, 0)

        If mSendMessage("@SLM," & CStr(KeyLockTemp(0)) & "," & CStr(KeyLockTemp(1)) & "," & CStr(KeyLockTemp(2)) & "," & CStr(KeyLockTemp(3)) & "," & CStr(KeyLockTemp(4)), True, 3, True, True) = "" Then Exit Function

        ' Slot 0 is reused here for the single key-lock flag.
        KeyLockTemp(0) = IIf(form.chkKeyLock.Checked = True, 1, 0)
        If mSendMessage("@SLS," & CStr(KeyLockTemp(0)), True, 3, True, True) = "" Then Exit Function

        KeyLockTemp(0) = IIf(form.chkBuzzer.Checked = True, 1, 0)
        If mSendMessage("@SBZ," & CStr(KeyLockTemp(0)), True, 3, True, True) = "" Then Exit Function

        ' Reached only after all three replies, so DiffFlag and btnApply change only on a full
        ' save.
        mClearDiffFlag(DiffFlag, btnApply)

        Return True
    End Function

End Class
End Namespace
