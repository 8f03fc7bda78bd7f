Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' txPort8 has only this ValueChanged handler. Typing in it marks the settings changed only
    ''' once the control raises ValueChanged, and entering it does not go through
    ''' MyControlSelect_Enter.
    ''' </summary>
    Private Sub txPort8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort8.ValueChanged
        ' ValueChanged is raised for values assigned from code as well as by the user. Code that
        ' fills these fields must run while LoadFlag is not 2, or the settings count as changed
        ' before the user has edited anything.
        If LoadFlag <> 2 Then Exit Sub
        ' Runs only when LoadFlag equals exactly 2; every other value, including 0, returns first.
        ' DiffFlag and btnApply are passed straight through, and this handler touches nothing else
        ' in the form.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Each handler is bound only by its Handles clause, so the name after Handles must match the
    ''' control's field name, or the file will not compile.
    ''' </summary>
    Private Sub txSendPort8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort8.Enter
        ' sender is dropped here, because MyControlSelect_Enter takes no parameters and finds its
        ' target through ActiveControl. That is why one body can serve every numeric and address
        ' field in the file.
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' KeyPress is raised for the typed character before any value change, whether or not the
    ''' control accepts it. A keystroke that leaves the value as it was still marks the settings
    ''' changed.
    ''' </summary>
    Private Sub txSendPort8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort8.KeyPress
        ' e.Handled is never set, so the character reaches the control whatever this gate decides.
        ' The gate only governs whether the change state is touched, never what the user can type.
        If LoadFlag <> 2 Then Exit Sub
        ' Example with LoadFlag = 2: typing 7 into txSendPort8 reaches this call from KeyPress. If
        ' the control then accepts the digit and raises ValueChanged, the next handler calls
        ' mSetDiffFlag a second time for the same key.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' One edit can raise KeyPress and then ValueChanged, so mSetDiffFlag is reached more than once
    ''' per edit. Repeated calls have to leave the same result as a single one.
    ''' </summary>
    Private Sub txSendPort8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSendPort8.ValueChanged
        ' When LoadFlag is anything other than 2, both this and the KeyPress handler return early,
        ' so a value set in that state passes nothing to mSetDiffFlag from either handler.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort9, txSendPort9, txPort10 and txSendPort10 each carry all three handlers: Enter,
    ''' KeyPress and ValueChanged. By contrast, txPort8 has only ValueChanged, and txPort11 to
    ''' txSendPort12 lack KeyPress.
    ''' </summary>
    Private Sub txPort9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort9.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort9.KeyPress
        ' Backspace is reported through KeyPress as a character, so erasing with it marks the
        ' settings changed here. The Delete key raises no KeyPress, which leaves that edit to the
        ' ValueChanged handler alone.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort9.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort9 gets the same select-on-entry behavior as txPort9, since both hand off to
    ''' MyControlSelect_Enter with no field-specific data.
    ''' </summary>
    Private Sub txSendPort9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort9.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The KeyPressEventArgs is ignored, so any character KeyPress reports, printable or not, takes
    ''' this path and counts as an edit when LoadFlag is 2.
    ''' </summary>
    Private Sub txSendPort9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort9.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSendPort9.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' A value set back to what it was before still arrives here as a ValueChanged and marks
        ' the settings changed. This handler makes no comparison with the loaded value.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Each control has its own copy of these bodies rather than one handler listing several
    ''' controls after Handles. A change to the gating rule therefore has to be made in every copy
    ''' for the fields to stay consistent.
    ''' </summary>
    Private Sub txPort10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort10.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort10.KeyPress
        ' The comparison is against the literal 2, so every other LoadFlag value blocks the change
        ' mark on each keystroke.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort10.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort10.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort10.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort10_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSendPort10.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort11 still selects its text on entry through MyControlSelect_Enter even though its
    ''' keystrokes are not tracked, so entry behavior and change tracking are set up independently
    ''' per field.
    ''' </summary>
    Private Sub txPort11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort11.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' txPort11, txPort12, txSendPort11 and txSendPort12 have no KeyPress handler. Typing in them
    ''' marks the settings changed only when ValueChanged fires, not on each keystroke.
    ''' </summary>
    Private Sub txPort11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort11.ValueChanged
        ' Example with LoadFlag = 2: typing 8 into txPort11 calls nothing on the keystroke itself.
        ' This line runs only when the control raises ValueChanged, once per raise.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSendPort11.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txPort12.ValueChanged
        ' A field added to this group needs both its Enter and ValueChanged handlers written this
        ' same way, with the same gate and call, to behave like the other ports.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSendPort12.ValueChanged
        ' This is the last of the port handlers. From here the file turns to the address fields,
        ' and each of them pairs Enter, KeyPress and ValueChanged.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Shared Enter handler for the numeric fields. It works on Me.ActiveControl, not on the
    ''' control that raised Enter, so it relies on focus having already moved to that field when
    ''' Enter fires.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        ' Both ways out, the early Exit Sub and a caught exception, return normally, so no Enter
        ' handler in this file can raise an error from selecting text.
        Try
            ' Skipped outside LoadFlag 2, so focus given to a field while loading does not select
            ' its text.
            If LoadFlag <> 2 Then Exit Sub
            ' Takes the second child of the active control and casts it to TextBox. If
            ' ActiveControl is Nothing, has fewer than two children, or that child is not a
            ' TextBox, the exception is swallowed below and the selection stays as it was.
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' txIp11 to txIp14, txSub11 to txSub14 and txGwa11 to txGwa14 form the first address set:
    ''' twelve fields whose KeyPress handlers also assign stResetFlag.
    ''' </summary>
    Private Sub txIp11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp11.KeyPress
        ' The gate comes before the assignment, so keystrokes made while LoadFlag is not 2 leave
        ' stResetFlag unassigned and skip mSetDiffFlag.
        If LoadFlag <> 2 Then Exit Sub
        ' Only keypresses in the first address set set stResetFlag. Edits in this set that raise
        ' only ValueChanged leave it as it was. So do all edits in the second address set, the
        ' ports and the serial combo boxes.
        stResetFlag = True
        ' stResetFlag is assigned before this call, so anything mSetDiffFlag reads from
        ' stResetFlag already sees True. No handler in this file sets it back to False.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp11.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Example with LoadFlag = 2: typing 5 into txIp11 sets stResetFlag in KeyPress and calls
        ' mSetDiffFlag. If ValueChanged follows, this line calls mSetDiffFlag again and leaves
        ' stResetFlag at True.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp12.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        ' stResetFlag is assigned True rather than toggled, so several keystrokes across the first
        ' address set leave it exactly as one keystroke would.
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp12.ValueChanged
        ' A change that arrives without a keystroke, such as a value assigned from code while
        ' LoadFlag is 2, comes only through here and so never sets stResetFlag.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp13.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp13.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp13.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp14.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp14.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp14.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSub11 to txSub14 repeat the txIp11 pattern, including the stResetFlag assignment on
    ''' keypress.
    ''' </summary>
    Private Sub txSub11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub11.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        ' As in the txIp handlers, the assignment sits after the gate and before mSetDiffFlag.
        ' Keeping that order keeps the new flag value visible to that call.
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub11.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub12.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub12.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub13.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub13.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub13.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub14.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub14.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub14.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txGwa11 to txGwa14 close the first address set, and their KeyPress handlers are the last in
    ''' the file that assign stResetFlag.
    ''' </summary>
    Private Sub txGwa11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa11.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        ' With LoadFlag = 2, a keystroke here has the same effect on stResetFlag and on the call
        ' to mSetDiffFlag as one in txIp11. Which field was pressed is not recorded anywhere.
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa11.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa12.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa12.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa13.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa13.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa13_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa13.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa14.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa14.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa14_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa14.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txIp21 to txIp24, txSub21, txSub22, txsub23, txSub24 and txGwa21 to txGwa24 make up the
    ''' second address set, each with the full Enter, KeyPress and ValueChanged triple.
    ''' </summary>
    Private Sub txIp21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp21.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Unlike txIp11 to txGwa14, keypresses in the second address set mark the settings changed
    ''' without touching stResetFlag.
    ''' </summary>
    Private Sub txIp21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp21.KeyPress
        ' Example with LoadFlag = 2: typing 5 here calls mSetDiffFlag from KeyPress, and again
        ' from ValueChanged if that follows. Throughout, stResetFlag keeps whatever value it had.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp21_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp21.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp22.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp22.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp22_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp22.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp23.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp23.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp23_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp23.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp24.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txIp24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txIp24.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIp24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txIp24.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub21.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub21.KeyPress
        ' The txSub2 KeyPress handlers match the txIp2 ones exactly. Whether an edit sets
        ' stResetFlag depends on which address set the field belongs to, not on its name prefix.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub21_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub21.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub22.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub22.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub22_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub22.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so txsub23 in the Handles clause binds to the
    ''' same control whatever case its declaration uses.
    ''' </summary>
    Private Sub txsub23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txsub23.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txsub23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txsub23.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txsub23_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txsub23.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSub24.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSub24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSub24.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txSub24.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txGwa21 to txGwa24 end the second address set. Like the rest of that set, their handlers
    ''' only gate on LoadFlag and call mSetDiffFlag.
    ''' </summary>
    Private Sub txGwa21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa21.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa21.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa21_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa21.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa22.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa22.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa22_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa22.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa23.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa23.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa23_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa23.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txGwa24.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txGwa24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txGwa24.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa24_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txGwa24.ValueChanged
        ' This is the last address handler. Every address edit, from either set, reaches
        ' mSetDiffFlag with the same two arguments.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged is also raised when SelectedIndex or SelectedItem is assigned from
    ''' code. Preselecting the baud rate, data bits, parity or stop bits must happen while LoadFlag
    ''' is not 2, or the Apply state is set without a user edit.
    ''' </summary>
    Private Sub cmbBps1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBps1.SelectedIndexChanged
        ' The combo boxes have no Enter or KeyPress handler, so MyControlSelect_Enter never runs
        ' for them, and a keyboard choice reaches this gate only as an index change.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataBit1.SelectedIndexChanged
        ' Example with LoadFlag = 2: picking another entry in cmbDataBit1 raises this event once
        ' and reaches mSetDiffFlag once, with no KeyPress call before it.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParity1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopBit1.SelectedIndexChanged
        ' None of the serial combo handlers assign stResetFlag, so changing any of the eight
        ' leaves it as the address keypress handlers left it.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' cmbBps2, cmbDataBit2, cmbParity2 and cmbStopBit2 mirror the first four. All eight pass the
    ''' same DiffFlag and btnApply, so edits in either serial group are handed to mSetDiffFlag in
    ''' the same way.
    ''' </summary>
    Private Sub cmbBps2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBps2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataBit2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParity2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStopBit2.SelectedIndexChanged
        ' This body matches every other handler in the file except the Enter handlers,
        ' MyControlSelect_Enter and the first-set KeyPress handlers: gate on LoadFlag equal to 2,
        ' then make one call to mSetDiffFlag.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    End Class
End Namespace
