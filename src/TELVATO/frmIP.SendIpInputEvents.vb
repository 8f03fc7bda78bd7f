Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared focus pattern for every field: the Enter handler only calls MyControlSelect_Enter.
    ''' Unlike the change handlers it does not check LoadFlag, so it also runs if a field receives
    ''' focus during loading. The sender is not passed on. Enter is raised before GotFocus, whether
    ''' focus arrives by mouse or by keyboard.
    ''' </summary>
    Private Sub txSendIp123_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp123.Enter
        ' Focus moved by the form's ProcessDialogKey override, which turns a plain Enter into a
        ' Tab step, also raises this Enter event. This call therefore runs the same way whether
        ' the user clicks, tabs or presses Enter to arrive.
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Shared change pattern: return unless LoadFlag is 2, otherwise mark through mSetDiffFlag. The
    ''' check has to come before the call, or values written during load would count as user edits.
    ''' Fields txSendIp111 to txSendIp124 have only Enter and ValueChanged handlers, so for them
    ''' only a changed value marks the settings.
    ''' </summary>
    Private Sub txSendIp123_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp123.ValueChanged
        ' Only the exact value 2 passes. Every other value, lower or higher, returns before
        ' anything is marked. LoadMe assigns this field from SendIP(2) of table entry 17, and only
        ' when the option value is above 2.
        If LoadFlag <> 2 Then Exit Sub
        ' DiffFlag and btnApply are form members passed to mSetDiffFlag on every call. The handler
        ' keeps no state of its own, so every edit goes through the same pair.
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp124 shows the fourth octet, SendIP(3), of table entry 17, which is socket 12. LoadMe
    ''' fills it only when the option value is above 2.
    ''' </summary>
    Private Sub txSendIp124_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp124.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' At option values 0 and 2 LoadMe removes the socket 12 page from TabSocket. The user cannot
    ''' reach this field then, so only a write made in code could raise this event.
    ''' </summary>
    Private Sub txSendIp124_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp124.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp114 is SendIP(3) of entry 16, socket 11. Within each socket the handlers are listed
    ''' from the last octet down. The order has no effect, because each handler is bound by its own
    ''' Handles clause.
    ''' </summary>
    Private Sub txSendIp114_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp114.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' At option 1 LoadMe keeps the socket 11 page but skips entry 16, so this field keeps whatever
    ''' it held before loading. A user edit there still marks the settings once LoadFlag is 2.
    ''' </summary>
    Private Sub txSendIp114_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp114.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp113 shows SendIP(2) of entry 16, the third octet of socket 11.
    ''' </summary>
    Private Sub txSendIp113_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp113.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' This field has no KeyPress handler, so a keystroke that leaves the value as it was, such as
    ''' retyping the same digit, does not mark the settings.
    ''' </summary>
    Private Sub txSendIp113_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp113.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp112 shows SendIP(1) of entry 16.
    ''' </summary>
    Private Sub txSendIp112_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp112.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Worked case: with a negative option value, neither Case in LoadMe matches and both the
    ''' above-0 and above-2 checks fail. The socket 11 page stays, its fields are left unloaded, and
    ''' edits still reach this handler.
    ''' </summary>
    Private Sub txSendIp112_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp112.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp111 is the first octet, SendIP(0), of entry 16. The last digit of each field name is
    ''' the octet number counted from 1.
    ''' </summary>
    Private Sub txSendIp111_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp111.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp111_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp111.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp104 is SendIP(3) of entry 15, socket 10. Each address field from here to txSendIp14
    ''' also has a handler bound to KeyPress.
    ''' </summary>
    Private Sub txSendIp104_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp104.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' KeyPress is raised for character keys, including Backspace, Enter and Escape. It fires
    ''' before the control applies the key and whether or not the value then changes. e.Handled is
    ''' left False, so the key still reaches the field. One typed digit can raise both this handler
    ''' and ValueChanged, which calls mSetDiffFlag twice for one edit. A repeated call while already
    ''' marked must leave the same state.
    ''' </summary>
    Private Sub txSendIp104_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp104.KeyPress
        ' The KeyPressEventArgs is never read, so the character plays no part. A digit, Backspace
        ' or any other character press marks the settings the same way.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' LoadMe leaves socket 10's destination octets enabled when the option value is above 0. Both
    ''' this handler and the KeyPress handler can therefore fire from user input whenever the socket
    ''' 10 page is present.
    ''' </summary>
    Private Sub txSendIp104_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp104.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp103 shows SendIP(2) of entry 15, which LoadMe loads only when the option value is
    ''' above 0.
    ''' </summary>
    Private Sub txSendIp103_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp103.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' If a key reaches this field before LoadFlag becomes 2, both this handler and ValueChanged
    ''' return. That edit leaves the settings unmarked even after LoadFlag later becomes 2.
    ''' </summary>
    Private Sub txSendIp103_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp103.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp103_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp103.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp102 shows SendIP(1) of entry 15.
    ''' </summary>
    Private Sub txSendIp102_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp102.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' One typed digit gives two calls in order: this KeyPress call first, then the ValueChanged
    ''' call once the field takes the new value.
    ''' </summary>
    Private Sub txSendIp102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp102.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp102_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp102.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp101 is SendIP(0) of entry 15. At option 0 its TabSocket page is removed before any
    ''' field is loaded.
    ''' </summary>
    Private Sub txSendIp101_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp101.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Tab and the arrow keys produce no character, so they raise no KeyPress. Moving through the
    ''' octets with them marks nothing through this handler.
    ''' </summary>
    Private Sub txSendIp101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp101.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp101_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp101.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp94 is SendIP(3) of entry 14, socket 9. At option 0 LoadMe removes the page that
    ''' holds socket 9, so the user cannot reach this field.
    ''' </summary>
    Private Sub txSendIp94_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp94.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp94_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp94.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp94_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp94.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp93 shows SendIP(2) of entry 14.
    ''' </summary>
    Private Sub txSendIp93_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp93.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Clicking into the field and typing one digit gives, in order, MyControlSelect_Enter from the
    ''' Enter handler, then this call, then the ValueChanged call.
    ''' </summary>
    Private Sub txSendIp93_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp93.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp93_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp93.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp92 shows SendIP(1) of entry 14.
    ''' </summary>
    Private Sub txSendIp92_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp92.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp92_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp92.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp92_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp92.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp91 shows SendIP(0) of entry 14, loaded only when the option value is above 0.
    ''' </summary>
    Private Sub txSendIp91_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp91.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' A disabled control gets neither focus nor key presses, so this handler relies on the field
    ''' staying enabled. For socket 9, LoadMe disables only the function box and the listening port.
    ''' </summary>
    Private Sub txSendIp91_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp91.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp91_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp91.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp84 is SendIP(3) of entry 13, socket 8. This is the highest socket whose fields
    ''' LoadMe fills at every option value and whose page it never removes.
    ''' </summary>
    Private Sub txSendIp84_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp84.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Socket 8 has no option gating, so once LoadFlag is 2 this handler can fire whatever value
    ''' stIXMETOR804FDOpt holds.
    ''' </summary>
    Private Sub txSendIp84_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp84.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp84_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp84.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp83 shows SendIP(2) of entry 13.
    ''' </summary>
    Private Sub txSendIp83_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp83.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp83_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp83.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp83_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp83.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp82 shows SendIP(1) of entry 13.
    ''' </summary>
    Private Sub txSendIp82_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp82.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp82_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp82.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp82_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp82.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp81 shows SendIP(0) of entry 13.
    ''' </summary>
    Private Sub txSendIp81_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp81.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp81_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp81.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp81_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp81.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp74 is SendIP(3) of entry 12, socket 7.
    ''' </summary>
    Private Sub txSendIp74_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp74.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' No value or table entry is passed to mSetDiffFlag, so nothing in this call compares the
    ''' field with gPortConfigTBL.
    ''' </summary>
    Private Sub txSendIp74_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp74.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp74_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp74.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp73 shows SendIP(2) of entry 12.
    ''' </summary>
    Private Sub txSendIp73_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp73.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp73_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp73.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp73_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp73.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp72 shows SendIP(1) of entry 12.
    ''' </summary>
    Private Sub txSendIp72_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp72.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp72_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp72.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp72_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp72.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp71 shows SendIP(0) of entry 12.
    ''' </summary>
    Private Sub txSendIp71_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp71.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp71_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp71.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp71_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp71.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp64 is SendIP(3) of entry 11, socket 6, which LoadMe fills at every option value.
    ''' </summary>
    Private Sub txSendIp64_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp64.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Neither sender nor e is read, so all four KeyPress handlers for socket 6 act identically.
    ''' Which octet received the key is not recorded anywhere.
    ''' </summary>
    Private Sub txSendIp64_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp64.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp64_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp64.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp63 shows SendIP(2) of entry 11.
    ''' </summary>
    Private Sub txSendIp63_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp63.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp63_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp63.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp63_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp63.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp62 shows SendIP(1) of entry 11.
    ''' </summary>
    Private Sub txSendIp62_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp62.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp62_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp62.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp62_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp62.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp61 shows SendIP(0) of entry 11.
    ''' </summary>
    Private Sub txSendIp61_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp61.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp61_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp61.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp61_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp61.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp54 is SendIP(3) of entry 10, socket 5.
    ''' </summary>
    Private Sub txSendIp54_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp54.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' When the form's ProcessDialogKey override takes a plain Enter or Shift+Enter, it moves focus
    ''' forward or backward and returns True. A key consumed that way does not become a character
    ''' press here.
    ''' </summary>
    Private Sub txSendIp54_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp54.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp54_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp54.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp53 shows SendIP(2) of entry 10.
    ''' </summary>
    Private Sub txSendIp53_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp53.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp53_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp53.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp53_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp53.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp52 shows SendIP(1) of entry 10.
    ''' </summary>
    Private Sub txSendIp52_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp52.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp52_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp52.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp52_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp52.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp51 shows SendIP(0) of entry 10.
    ''' </summary>
    Private Sub txSendIp51_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp51.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp51_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp51.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp51_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp51.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp44 is SendIP(3) of entry 9, socket 4.
    ''' </summary>
    Private Sub txSendIp44_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp44.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp44_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp44.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp44_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp44.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp43 shows SendIP(2) of entry 9.
    ''' </summary>
    Private Sub txSendIp43_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp43.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp43_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp43.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp43_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp43.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp42 shows SendIP(1) of entry 9.
    ''' </summary>
    Private Sub txSendIp42_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp42.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp42_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp42.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp42_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp42.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp41 shows SendIP(0) of entry 9.
    ''' </summary>
    Private Sub txSendIp41_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp41.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp41_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp41.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp41_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp41.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp34 is SendIP(3) of entry 8, socket 3.
    ''' </summary>
    Private Sub txSendIp34_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp34.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp34_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp34.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp34_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp34.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp33 shows SendIP(2) of entry 8.
    ''' </summary>
    Private Sub txSendIp33_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp33.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp33_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp33.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp33_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp33.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp32 shows SendIP(1) of entry 8.
    ''' </summary>
    Private Sub txSendIp32_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp32.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp32_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp32.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp32_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp32.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp31 shows SendIP(0) of entry 8.
    ''' </summary>
    Private Sub txSendIp31_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp31.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp31_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp31.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp31_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp31.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp24 is SendIP(3) of entry 7, socket 2.
    ''' </summary>
    Private Sub txSendIp24_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp24.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp24.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp24_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp24.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp23 shows SendIP(2) of entry 7.
    ''' </summary>
    Private Sub txSendIp23_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp23.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Despite its name, the Handles clause binds this method to KeyPress. Its EventArgs parameter
    ''' accepts the KeyPressEventArgs through Visual Basic's relaxed delegate conversion, so it
    ''' serves as this field's KeyPress handler.
    ''' </summary>
    Private Sub txSendIp23_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp23.KeyPress
        ' Going by the Handles clause, this body runs once per character press in txSendIp23 and
        ' not on focus. Entering the field without typing does not mark the settings.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp23_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp23.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp22 shows SendIP(1) of entry 7.
    ''' </summary>
    Private Sub txSendIp22_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp22.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp22.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp22_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp22.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp21 shows SendIP(0) of entry 7.
    ''' </summary>
    Private Sub txSendIp21_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp21.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp21.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp21_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp21.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp11 is SendIP(0) of entry 6, socket 1. Socket 1's handlers run from the first octet
    ''' up, the reverse of the order used for the sockets above.
    ''' </summary>
    Private Sub txSendIp11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp11.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp11.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp11.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp12 shows SendIP(1) of entry 6.
    ''' </summary>
    Private Sub txSendIp12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp12.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp12.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp12.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp13 shows SendIP(2) of entry 6.
    ''' </summary>
    Private Sub txSendIp13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp13.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp13.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp13_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp13.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendIp14 shows SendIP(3) of entry 6, the last octet of socket 1.
    ''' </summary>
    Private Sub txSendIp14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp14.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp14.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp14_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp14.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Port fields use the same Enter, KeyPress and ValueChanged handlers as the address octets,
    ''' with the same LoadFlag rule. Adding a channel means adding all three handlers for each new
    ''' field.
    ''' </summary>
    Private Sub txPort1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort1.Enter
        ' txPort1 shows Port of entry 6, the listening port of socket 1. LoadMe never disables it,
        ' unlike txPort9 to txPort12 when their sockets are present, so these handlers can fire
        ' from user input at any option value.
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Nothing in this handler checks the typed port number, so any character press marks the
    ''' settings.
    ''' </summary>
    Private Sub txPort1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort1.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    ''' <summary>
    ''' txSendPort1 shows SendPort of entry 6, the same entry whose SendIP parts fill txSendIp11 to
    ''' txSendIp14.
    ''' </summary>
    Private Sub txSendPort1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort1.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort1.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort2 shows Port of entry 7.
    ''' </summary>
    Private Sub txPort2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort2.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort2.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort2 shows SendPort of entry 7.
    ''' </summary>
    Private Sub txSendPort2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort2.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort2.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort3 shows Port of entry 8.
    ''' </summary>
    Private Sub txPort3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort3.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort3.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort3 shows SendPort of entry 8.
    ''' </summary>
    Private Sub txSendPort3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort3.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort3.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort4 shows Port of entry 9, loaded at every option value.
    ''' </summary>
    Private Sub txPort4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort4.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort4.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort4 shows SendPort of entry 9.
    ''' </summary>
    Private Sub txSendPort4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort4.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort4.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort5 shows Port of entry 10.
    ''' </summary>
    Private Sub txPort5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort5.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort5.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort5 shows SendPort of entry 10.
    ''' </summary>
    Private Sub txSendPort5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort5.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort5.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort6 shows Port of entry 11.
    ''' </summary>
    Private Sub txPort6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort6.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort6.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort6 shows SendPort of entry 11.
    ''' </summary>
    Private Sub txSendPort6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort6.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort6.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort7 shows Port of entry 12.
    ''' </summary>
    Private Sub txPort7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort7.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txPort7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort7.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txSendPort7 shows SendPort of entry 12.
    ''' </summary>
    Private Sub txSendPort7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort7.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txSendPort7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendPort7.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendPort7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' txPort8 shows Port of entry 13, the last listening port that LoadMe loads and leaves enabled
    ''' at every option value.
    ''' </summary>
    Private Sub txPort8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPort8.Enter
        MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' As with the other port fields, the key is passed through to the field, and the settings are
    ''' marked only while LoadFlag is 2.
    ''' </summary>
    Private Sub txPort8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPort8.KeyPress
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
