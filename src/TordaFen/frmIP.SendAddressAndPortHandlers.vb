Namespace TordaFen
Partial Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation on leaving goes through mNumericUpDownLostFocus with this box named directly.
    ''' </summary>
    Private Sub txSendIp42_LostFocus(sender As Object, e As EventArgs) Handles txSendIp42.LostFocus
        ' Raised on every loss of focus, including when the user switches to another window, not
        ' only when focus moves to another control on this form.
        Call mNumericUpDownLostFocus(txSendIp42)
    End Sub
    ''' <summary>
    ''' NumericUpDown raises ValueChanged only when the new Value differs from the old one, so
    ''' retyping 7 over 7 never reaches this handler. Spin buttons, arrow keys, the mouse wheel and
    ''' assignments from code all do reach it.
    ''' </summary>
    Private Sub txSendIp42_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp42.ValueChanged
        ' An edit counts only when LoadFlag is 2. At any other LoadFlag, this handler leaves
        ' DiffFlag and btnApply as they are.
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            ' Every change handler in this class passes the same DiffFlag and btnApply pair, so an
            ' edit in any address, mask or port box goes into one shared changed state rather than
            ' one per box.
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Entering selects the whole text through MyControlSelect_Enter, which acts on the active
    ''' control rather than on this box by name.
    ''' </summary>
    Private Sub txSendIp41_Enter(sender As Object, e As EventArgs) Handles txSendIp41.Enter
        ' MyControlSelect_Enter takes no argument, and sender is ignored. The box whose text gets
        ' selected is decided by Me.ActiveControl at the moment Enter is raised.
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The method name says GotFocus, but the Handles clause binds it to txSendIp41.LostFocus, so
    ''' it runs when the box is left. In VB only the Handles clause decides which event calls a
    ''' handler, never the method name.
    ''' </summary>
    Private Sub txSendIp41_GotFocus(sender As Object, e As EventArgs) Handles txSendIp41.LostFocus
        ' Renaming this method would not change when it runs, but editing its Handles clause
        ' would.
        Call mNumericUpDownLostFocus(txSendIp41)
    End Sub

    ''' <summary>
    ''' Marks the change as soon as a character is typed, before the box commits the text to Value.
    ''' Unlike the address and mask boxes, typing here does not set stResetFlag.
    ''' </summary>
    Private Sub txSendIp41_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp41.KeyPress
        ' KeyPress is raised before the box decides whether to keep the character, and e.Handled
        ' is never set here, so the key still goes through. A character the box goes on to refuse
        ' still counts as a change, and so does Backspace.
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            ' Worked example: with 10 selected, typing 5 calls mSetDiffFlag here once. When the
            ' box commits 5, ValueChanged calls it a second time for the same edit, so one change
            ' can reach mSetDiffFlag twice.
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' A click on the up arrow that takes the value from 3 to 4 raises no KeyPress, so this handler
    ''' alone marks that change.
    ''' </summary>
    Private Sub txSendIp41_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp41.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter is raised whether focus arrives by Tab or by a mouse click, and either way the shared
    ''' select routine runs for txSendIp34.
    ''' </summary>
    Private Sub txSendIp34_Enter(sender As Object, e As EventArgs) Handles txSendIp34.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The KeyPressEventArgs is never read, so the handler treats every character alike. Which key
    ''' was pressed is never checked.
    ''' </summary>
    Private Sub txSendIp34_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp34.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Leaving txSendIp34 runs validation even when nothing was typed in it, because the call
    ''' depends on no change flag.
    ''' </summary>
    Private Sub txSendIp34_LostFocus(sender As Object, e As EventArgs) Handles txSendIp34.LostFocus
        Call mNumericUpDownLostFocus(txSendIp34)
    End Sub

    ''' <summary>
    ''' The KeyPress and ValueChanged handlers for txSendIp34 share the same LoadFlag test.
    ''' Whichever of them fires first, neither counts an edit unless LoadFlag is 2.
    ''' </summary>
    Private Sub txSendIp34_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp34.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp33_Enter(sender As Object, e As EventArgs) Handles txSendIp33.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Holding a digit key down repeats KeyPress, so each repeated character calls mSetDiffFlag
    ''' again. The call is made once per character, not once per edit.
    ''' </summary>
    Private Sub txSendIp33_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp33.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' mNumericUpDownLostFocus receives the box as its only input; sender and e are not passed on.
    ''' </summary>
    Private Sub txSendIp33_LostFocus(sender As Object, e As EventArgs) Handles txSendIp33.LostFocus
        Call mNumericUpDownLostFocus(txSendIp33)
    End Sub

    Private Sub txSendIp33_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp33.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txSendIp32 follows the same four-handler pattern as txSendIp34 and txSendIp33: select on
    ''' Enter, mark on KeyPress, validate on LostFocus, and mark on ValueChanged.
    ''' </summary>
    Private Sub txSendIp32_Enter(sender As Object, e As EventArgs) Handles txSendIp32.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp32_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp32.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp32_LostFocus(sender As Object, e As EventArgs) Handles txSendIp32.LostFocus
        Call mNumericUpDownLostFocus(txSendIp32)
    End Sub

    Private Sub txSendIp32_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp32.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp31_Enter(sender As Object, e As EventArgs) Handles txSendIp31.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' With LoadFlag at 2, pressing Backspace in txSendIp31 also raises KeyPress, so deleting a
    ''' digit marks the settings as changed before the box commits anything.
    ''' </summary>
    Private Sub txSendIp31_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp31.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp31_LostFocus(sender As Object, e As EventArgs) Handles txSendIp31.LostFocus
        Call mNumericUpDownLostFocus(txSendIp31)
    End Sub

    Private Sub txSendIp31_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp31.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp24_Enter(sender As Object, e As EventArgs) Handles txSendIp24.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp24.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp24_LostFocus(sender As Object, e As EventArgs) Handles txSendIp24.LostFocus
        Call mNumericUpDownLostFocus(txSendIp24)
    End Sub

    ''' <summary>
    ''' If code assigns a different number to txSendIp24.Value while LoadFlag is 2, the assignment
    ''' counts exactly like a user edit, because this handler cannot tell the two apart.
    ''' </summary>
    Private Sub txSendIp24_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp24.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp23_Enter(sender As Object, e As EventArgs) Handles txSendIp23.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Despite the GotFocus name, this method is bound to txSendIp23.KeyPress. VB accepts its
    ''' EventArgs parameter for a KeyPress handler because KeyPressEventArgs derives from EventArgs,
    ''' and the key data simply goes unread.
    ''' </summary>
    Private Sub txSendIp23_GotFocus(sender As Object, e As EventArgs) Handles txSendIp23.KeyPress
        ' For txSendIp23, a typed character therefore marks the change just as the KeyPress
        ' handlers of the neighbouring boxes do.
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp23_LostFocus(sender As Object, e As EventArgs) Handles txSendIp23.LostFocus
        Call mNumericUpDownLostFocus(txSendIp23)
    End Sub

    Private Sub txSendIp23_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp23.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp22_Enter(sender As Object, e As EventArgs) Handles txSendIp22.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp22.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp22_LostFocus(sender As Object, e As EventArgs) Handles txSendIp22.LostFocus
        Call mNumericUpDownLostFocus(txSendIp22)
    End Sub

    Private Sub txSendIp22_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp22.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The order in which these handlers are declared has no bearing on the order in which they
    ''' run. That order follows the events raised on txSendIp21.
    ''' </summary>
    Private Sub txSendIp21_Enter(sender As Object, e As EventArgs) Handles txSendIp21.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp21.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp21_LostFocus(sender As Object, e As EventArgs) Handles txSendIp21.LostFocus
        Call mNumericUpDownLostFocus(txSendIp21)
    End Sub

    Private Sub txSendIp21_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp21.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Selecting on entry works together with KeyPress: after SelectAll, the first digit typed into
    ''' txSendIp11 replaces the value and also marks the settings as changed.
    ''' </summary>
    Private Sub txSendIp11_Enter(sender As Object, e As EventArgs) Handles txSendIp11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp11.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' None of the LostFocus handlers in this class test LoadFlag, so leaving a box calls
    ''' mNumericUpDownLostFocus at every LoadFlag value, while the change handlers stay silent
    ''' outside LoadFlag 2.
    ''' </summary>
    Private Sub txSendIp11_LostFocus(sender As Object, e As EventArgs) Handles txSendIp11.LostFocus
        Call mNumericUpDownLostFocus(txSendIp11)
    End Sub

    Private Sub txSendIp11_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp11.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp12_Enter(sender As Object, e As EventArgs) Handles txSendIp12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp12.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp12_LostFocus(sender As Object, e As EventArgs) Handles txSendIp12.LostFocus
        Call mNumericUpDownLostFocus(txSendIp12)
    End Sub

    Private Sub txSendIp12_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp12.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp13_Enter(sender As Object, e As EventArgs) Handles txSendIp13.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp13.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp13_LostFocus(sender As Object, e As EventArgs) Handles txSendIp13.LostFocus
        Call mNumericUpDownLostFocus(txSendIp13)
    End Sub

    ''' <summary>
    ''' ValueChanged on txSendIp13 fires whenever Value becomes a different number, whether the user
    ''' or code sets it. Only the LoadFlag test decides whether that change is counted.
    ''' </summary>
    Private Sub txSendIp13_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp13.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp14_Enter(sender As Object, e As EventArgs) Handles txSendIp14.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendIp14.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIp14_LostFocus(sender As Object, e As EventArgs) Handles txSendIp14.LostFocus
        Call mNumericUpDownLostFocus(txSendIp14)
    End Sub

    Private Sub txSendIp14_ValueChanged(sender As Object, e As EventArgs) Handles txSendIp14.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Port boxes share MyControlSelect_Enter with the address boxes, so the same LoadFlag gate and
    ''' the same lookup of the child control at index 1 apply to them.
    ''' </summary>
    Private Sub txPort1_Enter(sender As Object, e As EventArgs) Handles txPort1.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The port boxes follow the same rule as the send address boxes. A typed character marks the
    ''' settings as changed, and stResetFlag is left alone.
    ''' </summary>
    Private Sub txPort1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort1.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Each port handler passes its own control to mNumericUpDownLostFocus. The send and non-send
    ''' boxes of the same number are separate controls and are validated separately.
    ''' </summary>
    Private Sub txPort1_LostFocus(sender As Object, e As EventArgs) Handles txPort1.LostFocus
        Call mNumericUpDownLostFocus(txPort1)
    End Sub

    ''' <summary>
    ''' Worked example: typing 80 over a selected 8080 reaches this handler when the box commits 80,
    ''' after the KeyPress handler above has already marked the change once for each typed
    ''' character.
    ''' </summary>
    Private Sub txPort1_ValueChanged(sender As Object, e As EventArgs) Handles txPort1.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txSendPort1 is a separate control from txPort1, so entering it selects its own text and
    ''' leaves the selection in the matching port box untouched.
    ''' </summary>
    Private Sub txSendPort1_Enter(sender As Object, e As EventArgs) Handles txSendPort1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort1.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort1_LostFocus(sender As Object, e As EventArgs) Handles txSendPort1.LostFocus
        Call mNumericUpDownLostFocus(txSendPort1)
    End Sub

    Private Sub txSendPort1_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort1.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort2_Enter(sender As Object, e As EventArgs) Handles txPort2.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort2.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort2_LostFocus(sender As Object, e As EventArgs) Handles txPort2.LostFocus
        Call mNumericUpDownLostFocus(txPort2)
    End Sub

    Private Sub txPort2_ValueChanged(sender As Object, e As EventArgs) Handles txPort2.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort2_Enter(sender As Object, e As EventArgs) Handles txSendPort2.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort2.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort2_LostFocus(sender As Object, e As EventArgs) Handles txSendPort2.LostFocus
        Call mNumericUpDownLostFocus(txSendPort2)
    End Sub

    Private Sub txSendPort2_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort2.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort3_Enter(sender As Object, e As EventArgs) Handles txPort3.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort3.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort3_LostFocus(sender As Object, e As EventArgs) Handles txPort3.LostFocus
        Call mNumericUpDownLostFocus(txPort3)
    End Sub

    Private Sub txPort3_ValueChanged(sender As Object, e As EventArgs) Handles txPort3.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort3_Enter(sender As Object, e As EventArgs) Handles txSendPort3.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort3.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort3_LostFocus(sender As Object, e As EventArgs) Handles txSendPort3.LostFocus
        Call mNumericUpDownLostFocus(txSendPort3)
    End Sub

    Private Sub txSendPort3_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort3.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort4_Enter(sender As Object, e As EventArgs) Handles txPort4.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort4.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort4_LostFocus(sender As Object, e As EventArgs) Handles txPort4.LostFocus
        Call mNumericUpDownLostFocus(txPort4)
    End Sub

    ''' <summary>
    ''' Every ValueChanged handler in this class has the same body. Changing how a Value change is
    ''' counted means editing each of them, this one for txPort4 included.
    ''' </summary>
    Private Sub txPort4_ValueChanged(sender As Object, e As EventArgs) Handles txPort4.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort4_Enter(sender As Object, e As EventArgs) Handles txSendPort4.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort4.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort4_LostFocus(sender As Object, e As EventArgs) Handles txSendPort4.LostFocus
        Call mNumericUpDownLostFocus(txSendPort4)
    End Sub

    Private Sub txSendPort4_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort4.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txPort5 follows the same pattern as the port boxes before it. A key marks the change, and
    ''' stResetFlag keeps whatever value it already had.
    ''' </summary>
    Private Sub txPort5_Enter(sender As Object, e As EventArgs) Handles txPort5.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort5.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort5_LostFocus(sender As Object, e As EventArgs) Handles txPort5.LostFocus
        Call mNumericUpDownLostFocus(txPort5)
    End Sub

    Private Sub txPort5_ValueChanged(sender As Object, e As EventArgs) Handles txPort5.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort5_Enter(sender As Object, e As EventArgs) Handles txSendPort5.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort5.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort5_LostFocus(sender As Object, e As EventArgs) Handles txSendPort5.LostFocus
        Call mNumericUpDownLostFocus(txSendPort5)
    End Sub

    Private Sub txSendPort5_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort5.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort6_Enter(sender As Object, e As EventArgs) Handles txPort6.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort6.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort6_LostFocus(sender As Object, e As EventArgs) Handles txPort6.LostFocus
        Call mNumericUpDownLostFocus(txPort6)
    End Sub

    Private Sub txPort6_ValueChanged(sender As Object, e As EventArgs) Handles txPort6.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort6_Enter(sender As Object, e As EventArgs) Handles txSendPort6.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort6.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort6_LostFocus(sender As Object, e As EventArgs) Handles txSendPort6.LostFocus
        Call mNumericUpDownLostFocus(txSendPort6)
    End Sub

    Private Sub txSendPort6_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort6.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort7_Enter(sender As Object, e As EventArgs) Handles txPort7.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort7.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort7_LostFocus(sender As Object, e As EventArgs) Handles txPort7.LostFocus
        Call mNumericUpDownLostFocus(txPort7)
    End Sub

    Private Sub txPort7_ValueChanged(sender As Object, e As EventArgs) Handles txPort7.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort7_Enter(sender As Object, e As EventArgs) Handles txSendPort7.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort7.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort7_LostFocus(sender As Object, e As EventArgs) Handles txSendPort7.LostFocus
        Call mNumericUpDownLostFocus(txSendPort7)
    End Sub

    Private Sub txSendPort7_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort7.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort8_Enter(sender As Object, e As EventArgs) Handles txPort8.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort8.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort8_LostFocus(sender As Object, e As EventArgs) Handles txPort8.LostFocus
        Call mNumericUpDownLostFocus(txPort8)
    End Sub

    Private Sub txPort8_ValueChanged(sender As Object, e As EventArgs) Handles txPort8.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort8_Enter(sender As Object, e As EventArgs) Handles txSendPort8.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort8.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort8_LostFocus(sender As Object, e As EventArgs) Handles txSendPort8.LostFocus
        Call mNumericUpDownLostFocus(txSendPort8)
    End Sub

    Private Sub txSendPort8_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort8.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txPort9 and txSendPort9 each have Enter, KeyPress, LostFocus and ValueChanged handlers, as
    ''' do the port pairs numbered 1 through 10.
    ''' </summary>
    Private Sub txPort9_Enter(sender As Object, e As EventArgs) Handles txPort9.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort9.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort9_LostFocus(sender As Object, e As EventArgs) Handles txPort9.LostFocus
        Call mNumericUpDownLostFocus(txPort9)
    End Sub

    Private Sub txPort9_ValueChanged(sender As Object, e As EventArgs) Handles txPort9.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort9_Enter(sender As Object, e As EventArgs) Handles txSendPort9.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort9.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort9_LostFocus(sender As Object, e As EventArgs) Handles txSendPort9.LostFocus
        Call mNumericUpDownLostFocus(txSendPort9)
    End Sub

    Private Sub txSendPort9_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort9.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' As with the other ports, txPort10 validates on leaving regardless of LoadFlag and counts
    ''' edits only at LoadFlag 2.
    ''' </summary>
    Private Sub txPort10_Enter(sender As Object, e As EventArgs) Handles txPort10.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPort10.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPort10_LostFocus(sender As Object, e As EventArgs) Handles txPort10.LostFocus
        Call mNumericUpDownLostFocus(txPort10)
    End Sub

    Private Sub txPort10_ValueChanged(sender As Object, e As EventArgs) Handles txPort10.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort10_Enter(sender As Object, e As EventArgs) Handles txSendPort10.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSendPort10.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort10_LostFocus(sender As Object, e As EventArgs) Handles txSendPort10.LostFocus
        Call mNumericUpDownLostFocus(txSendPort10)
    End Sub

    Private Sub txSendPort10_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort10.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Among these handlers, txPort11 has Enter, LostFocus and ValueChanged but no KeyPress.
    ''' Through them, typing 443 over a selected 80 is counted only when the box commits 443 and
    ''' ValueChanged fires, and btnApply stays as it was while the digits are being typed.
    ''' </summary>
    Private Sub txPort11_Enter(sender As Object, e As EventArgs) Handles txPort11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort11_LostFocus(sender As Object, e As EventArgs) Handles txPort11.LostFocus
        Call mNumericUpDownLostFocus(txPort11)
    End Sub

    ''' <summary>
    ''' Changes to this box reach mSetDiffFlag only under LoadFlag 2, the same as the other port
    ''' boxes.
    ''' </summary>
    Private Sub txPort11_ValueChanged(sender As Object, e As EventArgs) Handles txPort11.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txSendPort11 has the same handlers as txPort11: Enter, LostFocus and ValueChanged, with the
    ''' same LoadFlag gate on the change handler.
    ''' </summary>
    Private Sub txSendPort11_Enter(sender As Object, e As EventArgs) Handles txSendPort11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort11_LostFocus(sender As Object, e As EventArgs) Handles txSendPort11.LostFocus
        Call mNumericUpDownLostFocus(txSendPort11)
    End Sub

    Private Sub txSendPort11_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort11.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txPort12 has the same three handlers as txPort11, so a change counts through its
    ''' ValueChanged once the box commits the number.
    ''' </summary>
    Private Sub txPort12_Enter(sender As Object, e As EventArgs) Handles txPort12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort12_LostFocus(sender As Object, e As EventArgs) Handles txPort12.LostFocus
        Call mNumericUpDownLostFocus(txPort12)
    End Sub

    Private Sub txPort12_ValueChanged(sender As Object, e As EventArgs) Handles txPort12.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txSendPort12 has the same three handlers as txPort12. Leaving it validates only
    ''' txSendPort12.
    ''' </summary>
    Private Sub txSendPort12_Enter(sender As Object, e As EventArgs) Handles txSendPort12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort12_LostFocus(sender As Object, e As EventArgs) Handles txSendPort12.LostFocus
        Call mNumericUpDownLostFocus(txSendPort12)
    End Sub

    Private Sub txSendPort12_ValueChanged(sender As Object, e As EventArgs) Handles txSendPort12.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Shared Enter handler for every numeric box on the form. It ignores which box raised the
    ''' event and works on Me.ActiveControl, so it relies on focus having already moved to the
    ''' entered box when Enter fires.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        ' Any failure is caught and dropped, so entering a box never shows an error. That covers
        ' an active control with no child at index 1, or one whose child there is not a TextBox.
        Try
            ' The text is selected only when LoadFlag is 2. At any other LoadFlag, entering a box
            ' leaves the caret and selection as they were.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub
            ' A NumericUpDown holds two child controls: index 0 is the spin buttons and index 1 is
            ' the edit box, which derives from TextBox. Selecting all of its text lets the first
            ' keystroke replace the whole value. For example, typing 8 into a box showing 192
            ' gives 8, not 1928 with the caret at the end.
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Selection on entry happens only when LoadFlag is 2, the same condition that lets edits mark
    ''' the settings as changed.
    ''' </summary>
    Private Sub txIp11_Enter(sender As Object, e As EventArgs) Handles txIp11.Enter
        ' txIp11 is the first of the address octet boxes. From here on, each KeyPress handler also
        ' sets stResetFlag, which the send address and port key handlers above do not.
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Typing in an address octet marks the settings as changed at once. A NumericUpDown commits
    ''' typed text to Value only when it validates, so relying on ValueChanged alone would leave
    ''' btnApply unchanged until the box lost focus or Enter was pressed.
    ''' </summary>
    Private Sub txIp11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp11.KeyPress
        ' Both assignments sit inside the same test, so at any LoadFlag other than 2 neither
        ' stResetFlag nor DiffFlag changes when a key is pressed.
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            ' stResetFlag is set only from a key press in the address and mask boxes, never from
            ' ValueChanged. Changes made with the spin buttons, arrow keys or mouse wheel raise no
            ' KeyPress, so they leave stResetFlag as it was.
            stResetFlag = True
            ' Every character key counts, even one that leaves the value the same. Retyping 1 over
            ' a selected 1 still marks the settings as changed.
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The box is passed by name rather than through sender. A handler copied for a new box must
    ''' name that new box, or leaving one box would validate another.
    ''' </summary>
    Private Sub txIp11_LostFocus(sender As Object, e As EventArgs) Handles txIp11.LostFocus
        Call mNumericUpDownLostFocus(txIp11)
    End Sub

    ''' <summary>
    ''' Covers changes that raise no KeyPress: spin buttons, arrow keys, mouse wheel, and typed text
    ''' once the box commits it. It also fires when code assigns Value. Because of the LoadFlag
    ''' check, such assignments made while LoadFlag is not 2 do not mark the settings as changed.
    ''' </summary>
    Private Sub txIp11_ValueChanged(sender As Object, e As EventArgs) Handles txIp11.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp12_Enter(sender As Object, e As EventArgs) Handles txIp12.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Inside the branch, stResetFlag is set before mSetDiffFlag runs, so whatever mSetDiffFlag
    ''' does happens after stResetFlag is already True.
    ''' </summary>
    Private Sub txIp12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp12.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            stResetFlag = True
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp12_LostFocus(sender As Object, e As EventArgs) Handles txIp12.LostFocus
        Call mNumericUpDownLostFocus(txIp12)
    End Sub

    ''' <summary>
    ''' A spin or wheel change in txIp12 is counted only here. It marks DiffFlag and leaves
    ''' stResetFlag at its earlier value, so after a spin-only edit the two flags can disagree.
    ''' </summary>
    Private Sub txIp12_ValueChanged(sender As Object, e As EventArgs) Handles txIp12.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp13_Enter(sender As Object, e As EventArgs) Handles txIp13.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Once stResetFlag is True, nothing in these handlers sets it back. Later keys only assign
    ''' True again.
    ''' </summary>
    Private Sub txIp13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp13.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            stResetFlag = True
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp13_LostFocus(sender As Object, e As EventArgs) Handles txIp13.LostFocus
        Call mNumericUpDownLostFocus(txIp13)
    End Sub

    Private Sub txIp13_ValueChanged(sender As Object, e As EventArgs) Handles txIp13.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp14_Enter(sender As Object, e As EventArgs) Handles txIp14.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Worked example: with 200 selected, typing 201 raises KeyPress three times, and each time
    ''' this sets stResetFlag and calls mSetDiffFlag. ValueChanged then adds a fourth call when 201
    ''' is committed.
    ''' </summary>
    Private Sub txIp14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp14.KeyPress
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            stResetFlag = True
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp14_LostFocus(sender As Object, e As EventArgs) Handles txIp14.LostFocus
        Call mNumericUpDownLostFocus(txIp14)
    End Sub

    ''' <summary>
    ''' If the committed octet equals the old one, for example 201 retyped over 201, this handler
    ''' does not run. The KeyPress calls above are then the only ones made.
    ''' </summary>
    Private Sub txIp14_ValueChanged(sender As Object, e As EventArgs) Handles txIp14.ValueChanged
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' txSub11 is entered like every other box, through the shared select-all routine, and so
    ''' depends on focus having already reached it.
    ''' </summary>
    Private Sub txSub11_Enter(sender As Object, e As EventArgs) Handles txSub11.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The mask box follows the same rule as the address octets. A typed character sets stResetFlag
    ''' as well as marking the settings as changed.
    ''' </summary>
    Private Sub txSub11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub11.KeyPress
        ' A key pressed in txSub11 at LoadFlag 2 leaves stResetFlag True and DiffFlag marked, the
        ' same outcome as a key in any of txIp11 to txIp14.
        If (LoadFlag = LoadStatus.CompleteMakeControl) Then
            stResetFlag = True
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

End Class
End Namespace
