Imports System.IO.Ports

Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The LoadFlag = 2 guard keeps text set during loading from counting as a user edit. The
    ''' TextChanged handlers below for the other channels' IP and port boxes follow the same rule.
    ''' </summary>
    Private Sub txSendIP32_TextChanged(sender As Object, e As EventArgs)

        ' Compares against the single CompleteMakeControl state. Any other LoadStatus value, not
        ' only the loading one, makes this handler do nothing.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            ' Passes the shared DiffFlag field and the Apply button. Every handler in this file
            ' makes this same call, so nothing recorded here tells which box changed.
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if something attaches it to the
    ''' control's TextChanged event with AddHandler. Renaming it breaks any AddressOf that names it.
    ''' </summary>
    Private Sub txSendIP33_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The channel 3 send-address handlers differ only in their names. A new box of the same kind
    ''' needs a copy of this body with the LoadFlag guard kept.
    ''' </summary>
    Private Sub txSendIP34_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' A port box change counts as an edit only after load, like the IP boxes.
    ''' </summary>
    Private Sub txSendPort3_TextChanged(sender As Object, e As EventArgs)

        ' The port text is not parsed or range-checked here. Once loading is complete, any text
        ' counts as a change, including an empty box or letters.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Entering a password box always calls MyControlSelect_Enter, whatever LoadFlag holds.
    ''' </summary>
    Private Sub txPass3_Enter(sender As Object, e As EventArgs) Handles txPass3.Enter
        ' Runs on every Enter, whether focus comes from a click, Tab or code. It takes no
        ' arguments, so the same call serves each password box from channel 3 through 12.
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' KeyPress fires for any character key, even one that leaves the text unchanged, such as
    ''' Backspace in an empty box. A keystroke that does change the text also raises TextChanged, so
    ''' one keystroke can call mSetDiffFlag twice.
    ''' </summary>
    Private Sub txPass3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass3.KeyPress
        ' e.KeyChar is never read and e.Handled stays False, so every character still reaches the
        ' box. This handler only records the edit and never rejects input.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Catches password changes that KeyPress does not see, such as a paste.
    ''' </summary>
    Private Sub txPass3_TextChanged(sender As Object, e As EventArgs) Handles txPass3.TextChanged
        ' The Delete key raises no KeyPress, because it is not a character key. Deleting text that
        ' way, or cutting a selection, is flagged only through this handler.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 4 has a txPort4 box beside txSendPort4. Both go through the same guard and call, so
    ''' an edit to either one is treated alike.
    ''' </summary>
    Private Sub txPort4_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Each channel's four send-address boxes take the digits 1 to 4 after the channel number. For
    ''' channel 4 that gives txSendIP41 to txSendIP44, and for channel 10 it gives txSendIP101 to
    ''' txSendIP104. A change in any one of them flags the whole form.
    ''' </summary>
    Private Sub txSendIP41_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Each typed digit that changes the text after load raises TextChanged once, so entering "192"
    ''' makes three calls to mSetDiffFlag.
    ''' </summary>
    Private Sub txSendIP42_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Like the other send-address handlers, this one has no Handles clause. It needs AddHandler to
    ''' be attached before it runs.
    ''' </summary>
    Private Sub txSendIP43_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The event arguments are not read, so the handler cannot tell a typed edit from text set by
    ''' code after load.
    ''' </summary>
    Private Sub txSendIP44_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The send-port box uses the same rule as txSendPort3: any text change after load is an edit,
    ''' with no check on the value.
    ''' </summary>
    Private Sub txSendPort4_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Focus entering the box runs MyControlSelect_Enter even while loading, because this handler
    ''' has no LoadFlag check.
    ''' </summary>
    Private Sub txPass4_Enter(sender As Object, e As EventArgs) Handles txPass4.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' For a typed character after load, this call runs first. txPass4_TextChanged then makes the
    ''' same call once the text has changed, so one character reaches mSetDiffFlag twice in a row.
    ''' </summary>
    Private Sub txPass4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass4.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Also fires when code assigns txPass4.Text after load, so a reset done by code at that point
    ''' counts as an edit too.
    ''' </summary>
    Private Sub txPass4_TextChanged(sender As Object, e As EventArgs) Handles txPass4.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 5 starts here. It has the same six text handlers as channel 4, followed by the three
    ''' password handlers, in the same order.
    ''' </summary>
    Private Sub txPort5_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Without a Handles clause, this runs only when attached with AddHandler. The body matches
    ''' every other send-address handler.
    ''' </summary>
    Private Sub txSendIP51_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP52_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP53_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP54_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Only the LoadFlag state decides whether this port change counts. The old and new text are
    ''' never compared.
    ''' </summary>
    Private Sub txSendPort5_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same shared Enter call as the other password boxes. It runs whatever LoadFlag holds.
    ''' </summary>
    Private Sub txPass5_Enter(sender As Object, e As EventArgs) Handles txPass5.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Keeps the KeyPress path for channel 5, so a keystroke that leaves the text as it was still
    ''' reaches mSetDiffFlag after load.
    ''' </summary>
    Private Sub txPass5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass5.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Covers changes that raise no KeyPress, such as Delete or a cut. After load it also covers
    ''' text set by code.
    ''' </summary>
    Private Sub txPass5_TextChanged(sender As Object, e As EventArgs) Handles txPass5.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 6 repeats the channel 5 set of boxes. Any new box added to a channel needs the same
    ''' guard, or it would flag edits during loading.
    ''' </summary>
    Private Sub txPort6_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The channels differ only in the digits of each handler name. The logic here matches
    ''' txSendIP51_TextChanged.
    ''' </summary>
    Private Sub txSendIP61_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP62_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP63_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP64_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Send-port edit for channel 6. An empty box after load still counts as a change.
    ''' </summary>
    Private Sub txSendPort6_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Runs on Enter for the channel 6 password box, before any key is typed.
    ''' </summary>
    Private Sub txPass6_Enter(sender As Object, e As EventArgs) Handles txPass6.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Character keys after load reach here before the text changes. Together with TextChanged this
    ''' can make two calls per keystroke.
    ''' </summary>
    Private Sub txPass6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass6.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Fires for any text change, so after load a change to the channel 6 password from any source
    ''' goes to mSetDiffFlag.
    ''' </summary>
    Private Sub txPass6_TextChanged(sender As Object, e As EventArgs) Handles txPass6.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 7 follows the same layout: txPort7, four send-address boxes, txSendPort7 and a
    ''' password box.
    ''' </summary>
    Private Sub txPort7_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP71_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP72_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP73_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP74_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' No value check: a port such as "99999" or "abc" after load is flagged the same way as a
    ''' valid one.
    ''' </summary>
    Private Sub txSendPort7_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for channel 7. MyControlSelect_Enter gets no sender, so it cannot tell which
    ''' password box it came from.
    ''' </summary>
    Private Sub txPass7_Enter(sender As Object, e As EventArgs) Handles txPass7.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Same KeyPress rule as channel 4: the keystroke is flagged after load whether or not it
    ''' changes the text.
    ''' </summary>
    Private Sub txPass7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass7.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPass7_TextChanged(sender As Object, e As EventArgs) Handles txPass7.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 begins with its own port box. The guard is the same single-state comparison used
    ''' throughout.
    ''' </summary>
    Private Sub txPort8_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP81_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP82_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP83_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP84_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Any text change in channel 8's send port after load is an edit.
    ''' </summary>
    Private Sub txSendPort8_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Shared Enter call again, made before LoadFlag is looked at anywhere.
    ''' </summary>
    Private Sub txPass8_Enter(sender As Object, e As EventArgs) Handles txPass8.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Flags every character key after load, including Backspace in an empty box, where the text
    ''' stays the same.
    ''' </summary>
    Private Sub txPass8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass8.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPass8_TextChanged(sender As Object, e As EventArgs) Handles txPass8.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 9 repeats the set. Copies made from this block keep the three-handler password
    ''' pattern through channel 10.
    ''' </summary>
    Private Sub txPort9_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP91_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP92_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP93_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP94_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 9 send-port change, flagged after load with no check on its contents.
    ''' </summary>
    Private Sub txSendPort9_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the channel 9 password box runs the shared call, even during loading.
    ''' </summary>
    Private Sub txPass9_Enter(sender As Object, e As EventArgs) Handles txPass9.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass9.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPass9_TextChanged(sender As Object, e As EventArgs) Handles txPass9.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 10 uses two-digit channel numbers, so txPort10 and txSendPort10 sit around
    ''' txSendIP101 to txSendIP104.
    ''' </summary>
    Private Sub txPort10_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The first digits "10" are the channel and the last digit "1" is the box. Read any other way,
    ''' txSendIP101 would look like a channel 1 name.
    ''' </summary>
    Private Sub txSendIP101_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP102_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP103_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP104_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort10_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for the channel 10 password box. It is the last channel that also has a
    ''' KeyPress handler.
    ''' </summary>
    Private Sub txPass10_Enter(sender As Object, e As EventArgs) Handles txPass10.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass10.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Text changes to the channel 10 password box after load are flagged here, including text set
    ''' by code.
    ''' </summary>
    Private Sub txPass10_TextChanged(sender As Object, e As EventArgs) Handles txPass10.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 11 keeps the same text handlers, but its password box drops the KeyPress path.
    ''' </summary>
    Private Sub txPort11_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Send-address box 1 of channel 11, following the three-digit naming used from channel 10 on.
    ''' </summary>
    Private Sub txSendIP111_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP112_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP113_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP114_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort11_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter still runs the shared call, even though channel 11 has no KeyPress handler.
    ''' </summary>
    Private Sub txPass11_Enter(sender As Object, e As EventArgs) Handles txPass11.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The channel 11 and 12 password boxes have no KeyPress handler. Only a real text change marks
    ''' them as edited.
    ''' </summary>
    Private Sub txPass11_TextChanged(sender As Object, e As EventArgs) Handles txPass11.TextChanged
        ' Here Backspace in an empty box calls nothing, because the text does not change. On
        ' channels 3 to 10 that same key still sets the flag through KeyPress.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 12 is the last channel in this file. It has the same text handlers as channel 11.
    ''' </summary>
    Private Sub txPort12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP121_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP122_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP123_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendIP124_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Channel 12 send-port change after load, with no check on the value.
    ''' </summary>
    Private Sub txSendPort12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the last password box runs the same shared call as channels 3 to 11.
    ''' </summary>
    Private Sub txPass12_Enter(sender As Object, e As EventArgs) Handles txPass12.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' TextChanged is the only edit path for this box, so one keystroke makes at most one call.
    ''' </summary>
    Private Sub txPass12_TextChanged(sender As Object, e As EventArgs) Handles txPass12.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Up, Down, Left and Right would step the ComboBox selection without opening the list. Setting
    ''' Handled keeps the selected value, so the user has to pick from the list. The LoadFlag check
    ''' comes first, so before load ends the keys pass through unchanged.
    ''' </summary>
    Private Sub cmbBps4B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps4B.KeyDown

        ' Every exception raised inside the Try is caught and discarded, and the key then keeps
        ' its default behavior. After load, Keys.Down makes the second comparison True, so Handled
        ' is set. Enter or a letter matches none of the four keys and passes through.
        Try
            ' Exit Sub leaves e.Handled False. While the form is being filled, arrow keys can
            ' still move the selection.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                ' Once the key is swallowed the selection does not move, so SelectedIndexChanged
                ' does not fire for that key.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the KeyDown handler, this one blocks the wheel whether or not loading has finished.
    ''' </summary>
    Private Sub cmbBps4B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps4B.MouseWheel

        Try
            ' On a ComboBox, WinForms passes the wheel event as HandledMouseEventArgs. Setting
            ' Handled stops the wheel from changing the selection. If the cast fails, the Try
            ' absorbs the error and the wheel acts as usual.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause binds this handler to cmbBps4B, and the method name has no part in the
    ''' wiring. SelectedIndexChanged also fires when code sets the index during load, which is why
    ''' the LoadFlag guard is needed.
    ''' </summary>
    Private Sub cmbBps4B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps4B.SelectedIndexChanged
        ' With arrows and the wheel blocked after load, a pick from the open list is the main way
        ' to change the index. That pick calls mSetDiffFlag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The data bits box gets the same arrow key block as the speed box, active only after load.
    ''' </summary>
    Private Sub cmbDataBit4B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit4B.KeyDown

        ' Typing a letter to jump to a matching item is not one of the four keys, so this handler
        ' does not block it.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blocks the wheel on the data bits box at all times.
    ''' </summary>
    Private Sub cmbDataBit4B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit4B.MouseWheel

        ' This cast targets the same HandledMouseEventArgs type as in cmbBps4B_MouseWheel. A
        ' failed cast is swallowed, and the wheel then scrolls the box as usual.
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbDataBit4B through Handles, even though the name ends in 6.
    ''' </summary>
    Private Sub cmbDataBit4B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit4B.SelectedIndexChanged
        ' After load, setting SelectedIndex from a real item to -1 in code also raises this event
        ' and sets the flag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Parity box: arrow keys are blocked only after load.
    ''' </summary>
    Private Sub cmbParity4B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity4B.KeyDown

        ' VB's Or evaluates all four key comparisons rather than stopping at the first True. Each
        ' is a plain comparison, so the result is the same.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blocks the wheel on the parity box at all times.
    ''' </summary>
    Private Sub cmbParity4B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity4B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbParity4B through Handles, even though the name ends in 6.
    ''' </summary>
    Private Sub cmbParity4B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity4B.SelectedIndexChanged
        ' Each pick calls mSetDiffFlag. Moving to another entry and back makes two calls, and
        ' nothing here compares the value with a stored one.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Stop bits box: arrow keys are blocked only after load.
    ''' </summary>
    Private Sub cmbStopBit4B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbStopBit4B.KeyDown

        ' The guard and key test match the other KeyDown handlers. Keys outside the four arrows
        ' are never touched.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blocks the wheel on the stop bits box at all times.
    ''' </summary>
    Private Sub cmbStopBit4B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbStopBit4B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbStopBit4B through Handles, even though the name ends in 6.
    ''' </summary>
    Private Sub cmbStopBit4B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit4B.SelectedIndexChanged
        ' sender and e are not read. The same body could serve several combo boxes through one
        ' method listing them all in its Handles clause.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The 3B serial controls repeat the 4B pattern: arrow keys are blocked after load, the wheel
    ''' is always blocked, and index changes mark an edit only after load.
    ''' </summary>
    Private Sub cmbBps3B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps3B.KeyDown

        ' Arrow keys on the 3B speed box pass through until LoadFlag reaches CompleteMakeControl,
        ' then they are swallowed.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The wheel block has no LoadFlag check, so it works from the moment the control is created.
    ''' </summary>
    Private Sub cmbBps3B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps3B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbBps3B through Handles, even though the name ends in 5.
    ''' </summary>
    Private Sub cmbBps3B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps3B.SelectedIndexChanged
        ' After load, a new speed picked from the list calls mSetDiffFlag, whatever the speed
        ' value is.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same Try-wrapped guard as cmbDataBit4B_KeyDown, applied to the 3B data-bits box.
    ''' </summary>
    Private Sub cmbDataBit3B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit3B.KeyDown

        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDataBit3B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit3B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbDataBit3B through Handles, even though the name ends in 5.
    ''' </summary>
    Private Sub cmbDataBit3B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit3B.SelectedIndexChanged
        ' Index changes on the 3B data-bits box are flagged only in the CompleteMakeControl state.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Parity box of the 3B set. After load, Up or Left is swallowed just as Down or Right is.
    ''' </summary>
    Private Sub cmbParity3B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity3B.KeyDown

        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Without this handler, the wheel over the 3B parity box could change its selection with no
    ''' list open.
    ''' </summary>
    Private Sub cmbParity3B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity3B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbParity3B through Handles, even though the name ends in 5.
    ''' </summary>
    Private Sub cmbParity3B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity3B.SelectedIndexChanged
        ' Flags a parity pick after load. The handler does not read which parity was chosen.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The last KeyDown handler of the 3B set, identical in logic to the 4B stop-bits one.
    ''' </summary>
    Private Sub cmbStopBit3B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbStopBit3B.KeyDown

        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbStopBit3B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbStopBit3B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbStopBit3B through Handles, even though the name ends in 5.
    ''' </summary>
    Private Sub cmbStopBit3B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit3B.SelectedIndexChanged
        ' Any change of the 3B stop-bits index after load calls mSetDiffFlag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The 2B serial controls repeat the same pattern: arrow keys are blocked after load, the wheel
    ''' is always blocked, and index changes mark an edit only after load.
    ''' </summary>
    Private Sub cmbBps2B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps2B.KeyDown

        ' The 2B speed box uses the same early exit. Before load, code and keys can move its
        ' selection freely.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The HandledMouseEventArgs cast repeats here. Any failure is swallowed and the wheel then
    ''' behaves normally.
    ''' </summary>
    Private Sub cmbBps2B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps2B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbBps2B through Handles, even though the name ends in 4.
    ''' </summary>
    Private Sub cmbBps2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps2B.SelectedIndexChanged
        ' Picking a different 2B speed from the open list after load is flagged here.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The four arrow keys are tested one by one. Home, End or Page keys are not among them and
    ''' keep their default effect.
    ''' </summary>
    Private Sub cmbDataBit2B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit2B.KeyDown

        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDataBit2B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit2B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbDataBit2B through Handles, even though the name ends in 4.
    ''' </summary>
    Private Sub cmbDataBit2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit2B.SelectedIndexChanged
        ' Flags a 2B data-bits change after load. No check is made that it fits with the chosen
        ' parity or stop bits.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Parity box of the 2B set. Arrow keys are swallowed only once loading is complete.
    ''' </summary>
    Private Sub cmbParity2B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity2B.KeyDown

        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The wheel is always blocked on the 2B parity box, with no LoadFlag check.
    ''' </summary>
    Private Sub cmbParity2B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity2B.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmbParity2B through Handles, even though the name ends in 4.
    ''' </summary>
    Private Sub cmbParity2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity2B.SelectedIndexChanged
        ' After load, a new 2B parity pick goes through the same mSetDiffFlag call as every text
        ' box above.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
End Class
End Namespace
