' Sends live video-output adjustments to a connected board as soon as the user changes them, for
' brightness on channel 4, the red/green/blue contrast trio on channels 2 to 4, and four output
' drop-downs plus a switching speed on channel 1. Every handler is gated by the form-wide
' LoadFlag: work is done only while it equals EnumLoadFlag.noEvent. The numeric up-downs and the
' effect buttons switch LoadFlag to InEvent while they send and restore it afterwards. The
' drop-downs leave LoadFlag alone and rely on disabling themselves. Each send helper builds a
' comma-separated command of the form "@XXX,channel,value" and hands it to mSendMessage.
Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

#Region "Effect"
    ''' <summary>
    ''' Leaving the field hands the control to the shared mNumericUpDownLostFocus helper; every
    ''' numeric up-down in this file is wired to it the same way.
    ''' </summary>
    Private Sub numBri4_LostFocus(sender As Object, e As EventArgs) Handles numBri4.LostFocus
        Call mNumericUpDownLostFocus(numBri4)
    End Sub

    ''' <summary>
    ''' The type test guards the cast, because only HandledMouseEventArgs exposes Handled. While
    ''' LoadFlag is noEvent the wheel is left alone and can step the value, which then reaches
    ''' ValueChanged. During loading or a send it is swallowed, so no second ValueChanged can start.
    ''' </summary>
    Private Sub numBri4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numBri4.MouseWheel
        '若不等于2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Cancelling validation blocks the focus change that raised it. While a send is running, the
    ''' up-down therefore keeps focus until ValueChanged finishes and calls Focus itself.
    ''' </summary>
    Private Sub numBri4_Validating(sender As Object, e As CancelEventArgs) Handles numBri4.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends this channel's brightness in five steps. It gates on noEvent, marks the form InEvent,
    ''' disables the control, calls SOBSend with channel 4, and then reverses both changes. For
    ''' example, a user step from 50 to 51 runs once; a ValueChanged raised during the send sees
    ''' InEvent and returns at the first test.
    ''' </summary>
    Private Sub numBri4_ValueChanged(sender As Object, e As EventArgs) Handles numBri4.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numBri4.Enabled = False
            '傳送資料回Dialog
            Call SOBSend(4, numBri4)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numBri4.Enabled = True
            '選定該欄位
            numBri4.Focus()

        Catch ex As Exception
            ' Any exception from the send is swallowed. Only the flag and the Enabled state are
            ' restored, and the Focus call is skipped, so focus stays wherever the disabled
            ' control sent it.
            LoadFlag = EnumLoadFlag.noEvent
            numBri4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the text takes the second child of ActiveControl and casts it to TextBox. It works
    ''' only when the active control is this up-down and its child at index 1 is its edit box. Any
    ''' cast or index failure is caught and ignored, so entering the field never raises.
    ''' </summary>
    Private Sub numConR2_Enter(sender As Object, e As EventArgs) Handles numConR2.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same LostFocus delegation as every other up-down, here for the red contrast of channel 2.
    ''' </summary>
    Private Sub numConR2_LostFocus(sender As Object, e As EventArgs) Handles numConR2.LostFocus
        Call mNumericUpDownLostFocus(numConR2)
    End Sub

    ''' <summary>
    ''' Identical wheel gate to numBri4: the wheel is suppressed only while the form is loading or
    ''' busy sending.
    ''' </summary>
    Private Sub numConR2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConR2.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Keeps focus on the red contrast box while a send is in progress.
    ''' </summary>
    Private Sub numConR2_Validating(sender As Object, e As CancelEventArgs) Handles numConR2.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Changing any one colour sends the whole trio for the channel. SOCSend always receives the R,
    ''' G and B up-downs of channel 2, so with R2=101, G2=50 and B2=60 a change to R2 passes all
    ''' three current values.
    ''' </summary>
    Private Sub numConR2_ValueChanged(sender As Object, e As EventArgs) Handles numConR2.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConR2.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(2, numConR2, numConG2, numConB2)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConR2.Enabled = True
            '選定該欄位
            numConR2.Focus()

        Catch ex As Exception
            ' Recovery mirrors numBri4: the flag goes back to noEvent and the box is re-enabled,
            ' with no refocus and no message.
            LoadFlag = EnumLoadFlag.noEvent
            numConR2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same text-selection step as numConR2_Enter; failures are swallowed.
    ''' </summary>
    Private Sub numConR3_Enter(sender As Object, e As EventArgs) Handles numConR3.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared LostFocus delegation for channel 3 red.
    ''' </summary>
    Private Sub numConR3_LostFocus(sender As Object, e As EventArgs) Handles numConR3.LostFocus
        Call mNumericUpDownLostFocus(numConR3)
    End Sub

    Private Sub numConR3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConR3.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConR3_Validating(sender As Object, e As CancelEventArgs) Handles numConR3.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same sequence as numConR2, but SOCSend gets channel 3 and the channel-3 R, G and B controls.
    ''' </summary>
    Private Sub numConR3_ValueChanged(sender As Object, e As EventArgs) Handles numConR3.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConR3.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(3, numConR3, numConG3, numConB3)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConR3.Enabled = True
            '選定該欄位
            numConR3.Focus()

        Catch ex As Exception
            ' Restores the flag and the Enabled state after a failed send.
            LoadFlag = EnumLoadFlag.noEvent
            numConR3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same text-selection step, for channel 4 red.
    ''' </summary>
    Private Sub numConR4_Enter(sender As Object, e As EventArgs) Handles numConR4.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConR4_LostFocus(sender As Object, e As EventArgs) Handles numConR4.LostFocus
        Call mNumericUpDownLostFocus(numConR4)
    End Sub

    Private Sub numConR4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConR4.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConR4_Validating(sender As Object, e As CancelEventArgs) Handles numConR4.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 4 variant: SOCSend(4, R4, G4, B4). Only the red box is disabled, but LoadFlag blocks
    ''' the other two boxes' ValueChanged for the same period.
    ''' </summary>
    Private Sub numConR4_ValueChanged(sender As Object, e As EventArgs) Handles numConR4.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConR4.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(4, numConR4, numConG4, numConB4)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConR4.Enabled = True
            '選定該欄位
            numConR4.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConR4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Text selection on entering the channel 2 blue box.
    ''' </summary>
    Private Sub numConB2_Enter(sender As Object, e As EventArgs) Handles numConB2.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConB2_LostFocus(sender As Object, e As EventArgs) Handles numConB2.LostFocus
        Call mNumericUpDownLostFocus(numConB2)
    End Sub

    Private Sub numConB2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConB2.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConB2_Validating(sender As Object, e As CancelEventArgs) Handles numConB2.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sends exactly the same SOCSend call as the red and green handlers of channel 2, so it does
    ''' not matter which of the three boxes changed. Only numConB2 is disabled and refocused.
    ''' </summary>
    Private Sub numConB2_ValueChanged(sender As Object, e As EventArgs) Handles numConB2.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConB2.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(2, numConR2, numConG2, numConB2)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConB2.Enabled = True
            '選定該欄位
            numConB2.Focus()

        Catch ex As Exception
            ' Resets the shared flag so later edits are not blocked after a failure.
            LoadFlag = EnumLoadFlag.noEvent
            numConB2.Enabled = True
        End Try
    End Sub

    Private Sub numConB3_Enter(sender As Object, e As EventArgs) Handles numConB3.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared LostFocus delegation for channel 3 blue.
    ''' </summary>
    Private Sub numConB3_LostFocus(sender As Object, e As EventArgs) Handles numConB3.LostFocus
        Call mNumericUpDownLostFocus(numConB3)
    End Sub

    Private Sub numConB3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConB3.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConB3_Validating(sender As Object, e As CancelEventArgs) Handles numConB3.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 3 trio sent from the blue box; the call is the same as the one in numConR3 and
    ''' numConG3.
    ''' </summary>
    Private Sub numConB3_ValueChanged(sender As Object, e As EventArgs) Handles numConB3.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConB3.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(3, numConR3, numConG3, numConB3)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConB3.Enabled = True
            '選定該欄位
            numConB3.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConB3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Text selection on entering the channel 4 blue box.
    ''' </summary>
    Private Sub numConB4_Enter(sender As Object, e As EventArgs) Handles numConB4.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConB4_LostFocus(sender As Object, e As EventArgs) Handles numConB4.LostFocus
        Call mNumericUpDownLostFocus(numConB4)
    End Sub

    Private Sub numConB4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConB4.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConB4_Validating(sender As Object, e As CancelEventArgs) Handles numConB4.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 4 trio sent from the blue box.
    ''' </summary>
    Private Sub numConB4_ValueChanged(sender As Object, e As EventArgs) Handles numConB4.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConB4.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(4, numConR4, numConG4, numConB4)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConB4.Enabled = True
            '選定該欄位
            numConB4.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConB4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Text selection on entering the channel 2 green box.
    ''' </summary>
    Private Sub numConG2_Enter(sender As Object, e As EventArgs) Handles numConG2.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConG2_LostFocus(sender As Object, e As EventArgs) Handles numConG2.LostFocus
        Call mNumericUpDownLostFocus(numConG2)
    End Sub

    Private Sub numConG2_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConG2.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConG2_Validating(sender As Object, e As CancelEventArgs) Handles numConG2.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 2 trio sent from the green box.
    ''' </summary>
    Private Sub numConG2_ValueChanged(sender As Object, e As EventArgs) Handles numConG2.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConG2.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(2, numConR2, numConG2, numConB2)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConG2.Enabled = True
            '選定該欄位
            numConG2.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConG2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Text selection on entering the channel 3 green box.
    ''' </summary>
    Private Sub numConG3_Enter(sender As Object, e As EventArgs) Handles numConG3.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConG3_LostFocus(sender As Object, e As EventArgs) Handles numConG3.LostFocus
        Call mNumericUpDownLostFocus(numConG3)
    End Sub

    Private Sub numConG3_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConG3.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConG3_Validating(sender As Object, e As CancelEventArgs) Handles numConG3.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 3 trio sent from the green box.
    ''' </summary>
    Private Sub numConG3_ValueChanged(sender As Object, e As EventArgs) Handles numConG3.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConG3.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(3, numConR3, numConG3, numConB3)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConG3.Enabled = True
            '選定該欄位
            numConG3.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConG3.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Text selection on entering the channel 4 green box.
    ''' </summary>
    Private Sub numConG4_Enter(sender As Object, e As EventArgs) Handles numConG4.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numConG4_LostFocus(sender As Object, e As EventArgs) Handles numConG4.LostFocus
        Call mNumericUpDownLostFocus(numConG4)
    End Sub

    Private Sub numConG4_MouseWheel(sender As Object, e As MouseEventArgs) Handles numConG4.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub numConG4_Validating(sender As Object, e As CancelEventArgs) Handles numConG4.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Channel 4 trio sent from the green box; this completes the nine contrast boxes, which all
    ''' follow one pattern.
    ''' </summary>
    Private Sub numConG4_ValueChanged(sender As Object, e As EventArgs) Handles numConG4.ValueChanged
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '將Flag改成1，當在執行時不會再Validating...。
            LoadFlag = EnumLoadFlag.InEvent
            '將可執行狀態改成不可行，避免多次觸發。
            numConG4.Enabled = False
            '傳送資料回Dialog
            Call SOCSend(4, numConR4, numConG4, numConB4)
            '將Flag改成2，解除並確保能在Validating時作動。
            LoadFlag = EnumLoadFlag.noEvent
            '將可執行狀態改成可行。
            numConG4.Enabled = True
            '選定該欄位
            numConG4.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numConG4.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Sends the whole effect set of channel 2 at once: brightness, the R/G/B contrast trio and
    ''' output gamma go through ODCSend. The user must confirm first, and the button is disabled
    ''' while the send runs.
    ''' </summary>
    Private Sub btnEffect2_Click(sender As Object, e As EventArgs) Handles btnEffect2.Click
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        ' Cancelling the confirmation returns before LoadFlag is touched, so nothing needs
        ' undoing.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        Try
            With btnEffect2
                .Enabled = False
                ' InStr returns the 1-based position of "@ODC" in the reply, or 0 when it is
                ' absent, and VB treats any nonzero Integer as True. A reply that begins with
                ' "@ODC" gives 1 and shows the STR042 notice; a reply without it gives 0 and shows
                ' nothing.
                If InStr(ODCSend(2, numBri2, numConR2, numConG2, numConB2, numOutputGamma2), "@ODC") Then
                    MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
                End If
                .Enabled = True
                .Select()

            End With
        Finally
            btnEffect2.Enabled = True
            ' LoadFlag is restored to 2 once the send has finished, even if it threw, and the button is
            ' usable again.
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub

    ''' <summary>
    ''' Channel 3 version of the effect send, with the same confirm, disable, send and notice steps.
    ''' </summary>
    Private Sub btnEffect3_Click(sender As Object, e As EventArgs) Handles btnEffect3.Click
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        ' LoadFlag is set only after confirmation, and the Finally below is the one place that
        ' clears it.
        LoadFlag = EnumLoadFlag.InEvent
        Try
            With btnEffect3
                .Enabled = False
                ' ODCSend receives the channel 3 brightness, contrast and gamma controls.
                If InStr(ODCSend(3, numBri3, numConR3, numConG3, numConB3, numOutputGamma3), "@ODC") Then
                    MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
                End If
                .Enabled = True
                .Select()
            End With
        Finally
            ' There is no Catch, so an exception from the send still passes through this Finally,
            ' which restores the button and the flag, and then propagates to the caller.
            btnEffect3.Enabled = True
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub

    ''' <summary>
    ''' Channel 4 version of the effect send.
    ''' </summary>
    Private Sub btnEffect4_Click(sender As Object, e As EventArgs) Handles btnEffect4.Click
        If (LoadFlag <> EnumLoadFlag.noEvent) Then Exit Sub
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        LoadFlag = EnumLoadFlag.InEvent
        Try
            With btnEffect4
                .Enabled = False
                ' Same "@ODC" test on the reply, with the channel 4 controls.
                If InStr(ODCSend(4, numBri4, numConR4, numConG4, numConB4, numOutputGamma4), "@ODC") Then
                    MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
                End If
                .Enabled = True
                .Select()
            End With
        Finally
            btnEffect4.Enabled = True
            LoadFlag = EnumLoadFlag.noEvent
        End Try
    End Sub
#End Region

    Private Function SEQSend(pCh As Integer, pControl As ComboBox) As String
        Dim rMsg As String

        '@SEQ,CH,LV
        rMsg = mSendMessage("@SEQ," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)

        Return (rMsg)
    End Function

    ''' <summary>
    ''' Only while the form is idle are the four arrow keys marked handled. During load or a send
    ''' the handler returns without marking them.
    ''' </summary>
    Private Sub cmbEqualizer1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbEqualizer1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' Up/Down and Left/Right are all tested; the inner parentheses do not change the
            ' result, because every operand is joined with Or.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    '震盪選單
    Private Sub cmbEqualizer1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbEqualizer1.MouseWheel
        ' Unlike the up-downs, the combo's wheel is swallowed whatever LoadFlag holds. If e is not
        ' a HandledMouseEventArgs, the failed cast is caught and the wheel passes through.
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' LoadFlag stays at noEvent while the send runs; only disabling the combo keeps the user off
    ''' it until the reply is back. The reply from SEQSend is discarded.
    ''' </summary>
    Private Sub cmbEqualizer1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEqualizer1.SelectedIndexChanged
        '若不等於2，則跳出。避免Load時執行。
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbEqualizer1
            '先關閉功能，避免在傳送時還能Focus
            .Enabled = False
            '傳送資訊到Board
            Call SEQSend(1, cmbEqualizer1)
            '恢復功能
            .Enabled = True
            '點選位於第一台的CH
            .Select()
        End With
    End Sub

    Private Function SDMSend(pCh As Integer, pControl As ComboBox) As String
        Dim rMsg As String

        '@SDM,CH,LV
        rMsg = mSendMessage("@SDM," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)

        Return (rMsg)
    End Function

    ''' <summary>
    ''' Same idle-only arrow-key handling as cmbEqualizer1.
    ''' </summary>
    Private Sub cmbOutputMode1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputMode1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    '震盪選單
    Private Sub cmbOutputMode1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputMode1.MouseWheel
        ' The wheel is always swallowed, as for cmbEqualizer1.
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps SDMSend's reply in rMsg. That name is not declared in this handler, so it is a
    ''' variable shared with the other handlers and helpers.
    ''' </summary>
    Private Sub cmbOutputMode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputMode1.SelectedIndexChanged
        '若不等於2，則跳出。避免Load時執行。
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputMode1
            '先關閉功能，避免在傳送時還能Focus
            .Enabled = False
            '傳送資訊到Board
            rMsg = SDMSend(1, cmbOutputMode1)
            '恢復功能
            .Enabled = True
            '點選位於第一台的CH
            .Select()
        End With
    End Sub

    Private Function SUYSend(pCh As Integer, pControl As ComboBox) As String
        '@SUY,CH,LV
        rMsg = mSendMessage("@SUY," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)

        SUYSend = rMsg
    End Function

    ''' <summary>
    ''' Same idle-only arrow-key handling, for the sync output combo.
    ''' </summary>
    Private Sub cmbSyncOutput1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSyncOutput1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    '震盪選單
    Private Sub cmbSyncOutput1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSyncOutput1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores the SUYSend reply in the shared rMsg, which SUYSend has already set to the same
    ''' value.
    ''' </summary>
    Private Sub cmbSyncOutput1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSyncOutput1.SelectedIndexChanged
        '若不等於2，則跳出。避免Load時執行。
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbSyncOutput1
            '先關閉功能，避免在傳送時還能Focus
            .Enabled = False
            '傳送資訊到Board
            rMsg = SUYSend(1, cmbSyncOutput1)
            '恢復功能
            .Enabled = True
            '點選位於第一台的CH
            .Select()
        End With
    End Sub

    Private Function SBOSend(pCh As Integer, pControl As ComboBox) As String
        '@SBO,CH,LV
        rMsg = mSendMessage("@SBO," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)

        SBOSend = rMsg
    End Function

    ''' <summary>
    ''' Same idle-only arrow-key handling, for the video output combo.
    ''' </summary>
    Private Sub cmbVideoOutput1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoOutput1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    '震盪選單
    Private Sub cmbVideoOutput1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoOutput1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disable, send SBOSend for channel 1, re-enable and reselect, gated only by the noEvent
    ''' check.
    ''' </summary>
    Private Sub cmbVideoOutput1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoOutput1.SelectedIndexChanged
        '若不等於2，則跳出。避免Load時執行。
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoOutput1
            '先關閉功能，避免在傳送時還能Focus
            .Enabled = False
            '傳送資訊到Board
            rMsg = SBOSend(1, cmbVideoOutput1)
            '恢復功能
            .Enabled = True
            '點選位於第一台的CH
            .Select()
        End With
    End Sub

    Private Function SFFSend(pCh As Integer, pControl As ComboBox) As String
        '@SFF,CH,LV
        rMsg = mSendMessage("@SFF," & pCh & "," & pControl.SelectedIndex, True, 3, True, True)

        SFFSend = rMsg
    End Function

    ''' <summary>
    ''' Same idle-only arrow-key handling, for the video switching combo.
    ''' </summary>
    Private Sub cmbVideoSwitching1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVideoSwitching1.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    '震盪選單
    Private Sub cmbVideoSwitching1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVideoSwitching1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the switching mode for channel 1 and leaves the reply in the shared rMsg.
    ''' </summary>
    Private Sub cmbVideoSwitching1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVideoSwitching1.SelectedIndexChanged
        '若不等於2，則跳出。避免Load時執行。
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbVideoSwitching1
            '先關閉功能，避免在傳送時還能Focus
            .Enabled = False
            '傳送資訊到Board
            rMsg = SFFSend(1, cmbVideoSwitching1)
            '恢復功能
            .Enabled = True
            '點選位於第一台的CH
            .Select()
        End With
    End Sub

    Private Function SFTSend(pCh As Integer, pControl As NumericUpDown) As String
        '@SFT,CH,LV
        rMsg = mSendMessage("@SFT," & pCh & "," & pControl.Value, True, 3, True, True)

        SFTSend = rMsg
    End Function

    ''' <summary>
    ''' Same guarded SelectAll on entry as the contrast boxes, with failures swallowed.
    ''' </summary>
    Private Sub numSwitchingSpeed1_Enter(sender As Object, e As EventArgs) Handles numSwitchingSpeed1.Enter
        Try
            '若不等於2時，跳出，確保load時不會執行(避免Changed)。
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            '反白該行資料 (其實不太需要，新的有自動反白)
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared LostFocus delegation for the switching speed box.
    ''' </summary>
    Private Sub numSwitchingSpeed1_LostFocus(sender As Object, e As EventArgs) Handles numSwitchingSpeed1.LostFocus
        Call mNumericUpDownLostFocus(numSwitchingSpeed1)
    End Sub

    ''' <summary>
    ''' The wheel is suppressed only while loading or sending, as for the other up-downs.
    ''' </summary>
    Private Sub numSwitchingSpeed1_MouseWheel(sender As Object, e As MouseEventArgs) Handles numSwitchingSpeed1.MouseWheel
        '若不等於2時，表示不允許滑鼠作動。
        If LoadFlag <> EnumLoadFlag.noEvent AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Holds focus on the switching speed box while LoadFlag is InEvent.
    ''' </summary>
    Private Sub numSwitchingSpeed1_Validating(sender As Object, e As CancelEventArgs) Handles numSwitchingSpeed1.Validating
        '若等於1時，強制結束Validating作動。可以確保執行時不會執行離開欄位。
        If LoadFlag = EnumLoadFlag.InEvent Then e.Cancel = True
    End Sub

End Class
End Namespace
