' Responds to clicks on the OK, Cancel and Apply buttons and to change events from the text,
' password and combo controls of a settings form. Each change handler does nothing unless LoadFlag
' equals 2, and otherwise passes the shared DiffFlag and the btnApply button to mSetDiffFlag.
' DiffFlag is the value OK_Button_Click tests: when it is False the form closes without writing,
' and when it is True the user is asked to confirm and then btnSet_Click runs. btnSet_Click
' returns a Boolean that picks between the success message and closing, or the failure message
' with the form left open. Apply calls btnSet_Click directly. Both OK and Apply refuse to write
' while gTimeOutFlag is set.
Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

#Region "Control Process"
    ' ----- Basic ----- '
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A click that arrives while LoadFlag holds anything other than 2 does nothing at all: no
        ' message, no save and no close. The same guard opens almost every handler below, so
        ' LoadFlag must be 2 before the form reacts to the user.
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' This check comes before the DiffFlag test, so while gTimeOutFlag is set even an
        ' unchanged form stays open on OK. The user sees STR003 and can leave only through Cancel,
        ' which does not look at this flag.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' When DiffFlag is False, nothing has been marked as changed, so the form closes and
        ' btnSet_Click is never called. When it is True, the user must confirm before anything is
        ' written.
        If DiffFlag = True Then
            ' Only the Cancel answer stops here. The form then stays open with DiffFlag as it was,
            ' so a later OK asks again.
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If

        ' btnSet_Click is used as a function both here and in btnApply_Click, and its Boolean
        ' result is the only success signal. True shows STR002 and closes the form. False shows
        ' STR004 and keeps the form open, so the entered values remain in the controls for another
        ' attempt.
        If btnSet_Click() = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes without looking at DiffFlag or gTimeOutFlag and writes nothing, whatever
        ' has been edited. It still obeys the LoadFlag guard, so while LoadFlag is not 2 this
        ' button cannot close the form.
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Apply follows the same LoadFlag and gTimeOutFlag rules as OK. After that the paths
        ' differ: Apply never closes the form.
        If LoadFlag <> 2 Then : Exit Sub
        End If

        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Unlike OK, Apply does not test DiffFlag and does not ask for confirmation, so clicking
        ' it on an unchanged form still calls btnSet_Click. Success is silent and leaves the form
        ' open; only failure shows STR004.
        If btnSet_Click() = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' This method has no Handles clause, so it runs only when attached to an event with
    ''' AddHandler. TextChanged is raised by code that assigns Text as well as by typing. For
    ''' example, setting the text while LoadFlag is 2 reaches mSetDiffFlag exactly as a keystroke
    ''' would; the guard is the only thing that keeps such assignments from counting.
    ''' </summary>
    Private Sub txIP21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' DiffFlag, which this call receives along with btnApply, is the value OK_Button_Click
        ' tests before writing. An edit that never reaches this call therefore cannot make OK
        ' save.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIP22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIP23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txIP24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' None of these calls passes sender or any field identity, so nothing here tells
        ' mSetDiffFlag which control changed. Every edit feeds the same DiffFlag.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSub24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' No handler compares an old value with a new one. Typing a digit and then deleting it
        ' produces two calls to mSetDiffFlag, not zero, even though the text ends where it
        ' started.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txGwa24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' This combo handler, like those for Func2 to Func6, is bound through Handles. The matching
    ''' Para handlers have no Handles clause and depend on AddHandler to run.
    ''' </summary>
    Private Sub cmbRS_Func1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func1.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Para1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged is raised only when the index actually changes. Re-picking the item
    ''' that is already selected never reaches mSetDiffFlag, while setting SelectedIndex from code
    ''' does, if LoadFlag is 2 at that moment.
    ''' </summary>
    Private Sub cmbRS_Func2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func2.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Para2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Func3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func3.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Para3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Func4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func4.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Para4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Func5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func5.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbRS_Para5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Func6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRS_Func6.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRS_Para6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' No value is checked in these handlers. Clearing a box counts as a change just like
        ' typing into it, and any check on the content has to happen when btnSet_Click runs.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' Each numbered block from 1 to 12 repeats the same set of handlers: txPort, four txSendIP
        ' fields, txSendPort and txPass. All of them are guarded and all feed mSetDiffFlag. A new
        ' block needs handlers of the same shape to take part in change tracking.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass1.Enter
        ' Enter handlers have no LoadFlag guard, so MyControlSelect_Enter runs whatever LoadFlag
        ' holds. It is called with no arguments, so it is not told which of the password boxes was
        ' entered.
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass1.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' KeyPress is raised for character keys even when the text does not change. For example,
        ' Backspace in an empty txPass1 still reaches mSetDiffFlag here, although TextChanged
        ' never fires. e.Handled is left untouched, so the key is not suppressed.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass1.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' A typed character raises KeyPress and then TextChanged, so one keystroke in txPass1
        ' reaches mSetDiffFlag twice, once through each handler.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass2.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass2.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' Same KeyPress path as txPass1. The txPass blocks 1 to 10 each combine KeyPress with
        ' TextChanged, so any character key pressed there marks the form.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass2.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP31_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP32_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP34_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass3.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass3.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass3.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        ' Each txPort handler sits at the head of its block and follows the same guard-then-mark
        ' shape as the address and send-port fields after it.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP41_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP42_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP43_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP44_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass4.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass4.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass4.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP51_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP52_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP53_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP54_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass5.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass5.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass5.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP61_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP62_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP63_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP64_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass6.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass6.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass6.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP71_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP72_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP73_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP74_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass7.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass7.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass7.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP81_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP82_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP83_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP84_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass8.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass8.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass8.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP91_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP92_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP93_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP94_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass9.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass9.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass9.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Block numbers and field numbers are joined without a separator. txSendIP101 is field 1 of
    ''' block 10, and txSendIP121 is field 1 of block 12, not block 1.
    ''' </summary>
    Private Sub txSendIP101_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP102_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP103_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP104_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass10.Enter
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPass10.KeyPress
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass10.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP111_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP112_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP113_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP114_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass11.Enter
        ' Blocks 11 and 12 have no KeyPress handler for the password box. Only real text changes
        ' mark them: Backspace in an empty txPass11 marks nothing, while the same key in an empty
        ' txPass10 still reaches mSetDiffFlag.
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txPass11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass11.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPort12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP121_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP122_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP123_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIP124_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendPort12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txPass12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass12.Enter
        ' As with txPass11, entering this box runs MyControlSelect_Enter regardless of LoadFlag.
        Call MyControlSelect_Enter()
    End Sub


    ''' <summary>
    ''' For this box, only TextChanged feeds mSetDiffFlag, so a keystroke here calls it at most
    ''' once.
    ''' </summary>
    Private Sub txPass12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPass12.TextChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbBps6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBps6.SelectedIndexChanged
        ' The speed, data-bit, parity and stop-bit combos appear in this file for indices 3 to 6.
        ' Each one is bound through Handles and marks the form only on an actual index change
        ' while LoadFlag is 2.
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBit6.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity6.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopBit6.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbBps5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBps5.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBit5.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity5.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopBit5.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbBps4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBps4.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBit4.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity4.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopBit4.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbBps3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBps3.SelectedIndexChanged
        ' Index 3 ends this set of line-setting handlers. A line setting that should count as an
        ' edit needs a handler of this same shape.
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbDataBit3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDataBit3.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbParity3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity3.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbStopBit3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStopBit3.SelectedIndexChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

    ''' <summary>
    ''' VB names are not case-sensitive, so txSendIp121 is the same control as txSendIP121 in the
    ''' block above. The Enter event is bound here with no LoadFlag guard.
    ''' </summary>
    Private Sub txSendIp121_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp121.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' ValueChanged, which a plain TextBox does not raise, is the event bound here through Handles.
    ''' The earlier txSendIP121_TextChanged method for this control has no Handles clause.
    ''' </summary>
    Private Sub txSendIp121_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp121.ValueChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp122_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp122.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Same pattern as txSendIp121: txSendIp122 is the txSendIP122 control, and its ValueChanged
    ''' event marks the form while LoadFlag is 2.
    ''' </summary>
    Private Sub txSendIp122_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txSendIp122.ValueChanged
        If LoadFlag <> 2 Then : Exit Sub
        End If

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
