Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each drop-down sends the output and input given by the digits in its name. For example,
    ''' cmbO1I3 calls SBASend(1, 3, ...) and cmbO2I7 calls SBASend(2, 7, ...). Every
    ''' SelectedIndexChanged handler below repeats these same steps, so a change to one should be
    ''' made to all of them.
    ''' </summary>
    Private Sub cmbO1I3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I3.SelectedIndexChanged
        ' Any exception, including one raised by SBASend or by the wBitmapNo lookup, re-enables
        ' the drop-down and is shown in a message.
        Try
            ' While LoadFlag holds any value other than 2, a selection change sends nothing. This
            ' is what keeps selections made before the screen is fully loaded from reaching the
            ' device.
            If LoadFlag = 2 Then
                ' The control is named directly instead of through sender. A copy of this handler
                ' for another drop-down must change the name in the With, the name in the Catch
                ' and both digits passed to SBASend. Missing any one of them sends to the wrong
                ' output or input, or leaves the wrong control disabled after an error.
                With cmbO1I3
                    ' Disabling the drop-down first means the user cannot pick another entry until
                    ' SBASend has returned.
                    .Enabled = False
                    ' The list position, not the shown text, picks the bitmap number through
                    ' wBitmapNo. The item order in each drop-down must therefore match the order
                    ' of wBitmapNo, or the wrong picture is sent.
                    SBASend(1, 3, wBitmapNo(.SelectedIndex))
                    ' This line runs only when SBASend returns normally. When SBASend throws,
                    ' control jumps past this line and past Select to the Catch, which re-enables
                    ' the drop-down but does not restore focus.
                    .Enabled = True
                    ' In Windows Forms, disabling the focused control moves focus elsewhere.
                    ' Select() puts focus back on this drop-down after it is enabled again.
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO1I3.Enabled = True
            ' Only ex.Message is shown; the exception type and stack are not kept. Nothing puts
            ' back the previous selection, so after the box is closed the drop-down still shows
            ' the entry whose send raised the exception.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picking list position 0 here reaches SBASend(1, 4, wBitmapNo(0)), and position 5 reaches
    ''' SBASend(1, 4, wBitmapNo(5)). Only the third argument varies with the user's choice.
    ''' </summary>
    Private Sub cmbO1I4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I4.SelectedIndexChanged
        Try
            ' The test is made on every call. Once LoadFlag is 2, setting SelectedIndex from code
            ' also sends. While LoadFlag holds any other value, a change only alters the shown
            ' entry.
            If LoadFlag = 2 Then
                With cmbO1I4
                    ' Because Enabled is cleared before the call, a second pick from this same
                    ' drop-down cannot start while SBASend is still running.
                    .Enabled = False
                    ' When the selection is cleared, SelectedIndex is -1, and that value goes
                    ' straight into wBitmapNo. Whatever that lookup raises is handled by the Catch
                    ' in the same way as a send failure.
                    SBASend(1, 4, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    ' Focus comes back here only on the success path. That lets the arrow-key and
                    ' wheel handlers for this drop-down keep receiving input after a send.
                    .Select()
                End With
            End If
        Catch ex As Exception
            ' Without this line, an exception from SBASend would leave the drop-down disabled,
            ' because the Enabled = True inside the With was skipped.
            cmbO1I4.Enabled = True
            ' MessageBox.Show does not return until the user closes the box, so this handler
            ' finishes only after that.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For cmbO1I5, choosing list position 2 sends SBASend(1, 5, wBitmapNo(2)).
    ''' </summary>
    Private Sub cmbO1I5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I5.SelectedIndexChanged
        Try
            ' LoadFlag is compared with exactly 2, so a value above 2 also sends nothing.
            If LoadFlag = 2 Then
                With cmbO1I5
                    .Enabled = False
                    ' The first two arguments are fixed constants matching the control name:
                    ' output 1, input 5. To change where this drop-down sends, change these
                    ' constants, not the list items.
                    SBASend(1, 5, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    ' Select comes after Enabled is set back to True because Windows Forms does
                    ' not give focus to a disabled control. Swapping the two lines would leave
                    ' focus elsewhere.
                    .Select()
                End With
            End If
        Catch ex As Exception
            ' The re-enable comes before the message, so the drop-down is already usable while the
            ' box is open and after it closes.
            cmbO1I5.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For cmbO1I6, position 0 sends SBASend(1, 6, wBitmapNo(0)), and the last position sends the
    ''' last entry that wBitmapNo holds for this list.
    ''' </summary>
    Private Sub cmbO1I6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I6.SelectedIndexChanged
        Try
            ' Before LoadFlag reaches 2, this handler does not touch Enabled either, so drop-downs
            ' filled during loading stay enabled throughout.
            If LoadFlag = 2 Then
                With cmbO1I6
                    ' While disabled, the drop-down appears greyed and takes no mouse or keyboard
                    ' input.
                    .Enabled = False
                    ' Only the control name and these two digits differ from the neighbouring
                    ' handlers. Output 1, input 6.
                    SBASend(1, 6, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO1I6.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For cmbO1I7, choosing position 4 calls SBASend(1, 7, wBitmapNo(4)).
    ''' </summary>
    Private Sub cmbO1I7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I7.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO1I7
                    .Enabled = False
                    ' The value sent is whatever wBitmapNo holds at the moment of the change.
                    ' Altering wBitmapNo after the lists are filled changes what each position
                    ' sends without changing the shown text.
                    SBASend(1, 7, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO1I7.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For cmbO1I8, choosing position 1 calls SBASend(1, 8, wBitmapNo(1)). Choosing position 1 in
    ''' cmbO1I3 passes the same bitmap number to a different input.
    ''' </summary>
    Private Sub cmbO1I8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I8.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO1I8
                    .Enabled = False
                    SBASend(1, 8, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO1I8.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For cmbO1I9, the highest output 1 input handled here, position 3 calls SBASend(1, 9,
    ''' wBitmapNo(3)).
    ''' </summary>
    Private Sub cmbO1I9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO1I9.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO1I9
                    .Enabled = False
                    SBASend(1, 9, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            ' As in each handler above, this Catch names the same control as the With block.
            cmbO1I9.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as cmbO1I3_SelectedIndexChanged, here for output 2 with inputs 1 to 9.
    ''' </summary>
    Private Sub cmbO2I1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I1.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I1
                    .Enabled = False
                    ' cmbO2I1 passes output 2, input 1, so position 3 sends SBASend(2, 1,
                    ' wBitmapNo(3)). Output 2 handlers start at input 1, while the output 1
                    ' handlers here start at input 3.
                    SBASend(2, 1, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I1.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I2.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I2
                    .Enabled = False
                    ' For cmbO2I2, position 0 sends SBASend(2, 2, wBitmapNo(0)). Equal digits
                    ' still mean output first, then input.
                    SBASend(2, 2, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I2.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I3.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I3
                    .Enabled = False
                    ' The digit order matters. cmbO3I2 sends SBASend(3, 2, ...), a different
                    ' output and input from this call's SBASend(2, 3, ...).
                    SBASend(2, 3, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I3.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I4.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I4
                    .Enabled = False
                    ' For cmbO2I4, position 2 sends SBASend(2, 4, wBitmapNo(2)).
                    SBASend(2, 4, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I4.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I5.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I5
                    .Enabled = False
                    ' The same list position in cmbO2I5 and cmbO1I5 looks up the same wBitmapNo
                    ' entry. Only the output passed to SBASend differs.
                    SBASend(2, 5, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I5.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I6.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I6
                    .Enabled = False
                    ' For cmbO2I6, position 1 sends SBASend(2, 6, wBitmapNo(1)).
                    SBASend(2, 6, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I6.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I7.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I7
                    .Enabled = False
                    ' For cmbO2I7, position 5 sends SBASend(2, 7, wBitmapNo(5)).
                    SBASend(2, 7, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I7.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I8.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I8
                    .Enabled = False
                    ' For cmbO2I8, position 0 sends SBASend(2, 8, wBitmapNo(0)).
                    SBASend(2, 8, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I8.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO2I9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO2I9.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO2I9
                    .Enabled = False
                    ' cmbO2I9 is the last output 2 handler; position 2 sends SBASend(2, 9,
                    ' wBitmapNo(2)).
                    SBASend(2, 9, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO2I9.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as cmbO1I3_SelectedIndexChanged, here for output 3.
    ''' </summary>
    Private Sub cmbO3I1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO3I1.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO3I1
                    .Enabled = False
                    ' cmbO3I1 begins output 3; position 2 sends SBASend(3, 1, wBitmapNo(2)).
                    SBASend(3, 1, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO3I1.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO3I2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO3I2.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO3I2
                    .Enabled = False
                    ' For cmbO3I2, position 4 sends SBASend(3, 2, wBitmapNo(4)).
                    SBASend(3, 2, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO3I2.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO3I3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO3I3.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO3I3
                    .Enabled = False
                    ' Both digits are 3 here. Output 3, input 3.
                    SBASend(3, 3, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO3I3.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO3I4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO3I4.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO3I4
                    .Enabled = False
                    ' For cmbO3I4, position 1 sends SBASend(3, 4, wBitmapNo(1)).
                    SBASend(3, 4, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO3I4.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbO3I5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbO3I5.SelectedIndexChanged
        Try
            If LoadFlag = 2 Then
                With cmbO3I5
                    .Enabled = False
                    ' For cmbO3I5, the last SelectedIndexChanged handler for output 3 here,
                    ' position 0 sends SBASend(3, 5, wBitmapNo(0)).
                    SBASend(3, 5, wBitmapNo(.SelectedIndex))
                    .Enabled = True
                    .Select()
                End With
            End If
        Catch ex As Exception
            cmbO3I5.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'KeyDown
    Private Sub cmbO1I4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I4.KeyDown
        ' Until LoadFlag is 2 the arrow keys are left alone. After that, Up, Down, Left and Right
        ' are marked handled so they cannot step the selection. A stepped selection would raise
        ' SelectedIndexChanged and send to the device at once. The KeyDown handlers below repeat
        ' this check for each drop-down.
        If LoadFlag <> 2 Then Exit Sub
        ' Or evaluates all four comparisons, and any one of the four keys is enough to suppress
        ' the key.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            ' Only these four keys are suppressed. Other keys still reach the drop-down and can
            ' change its selection.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Suppose LoadFlag is 2 and focus is on cmbO1I5. Pressing Down sets Handled, the selection
    ''' does not move, and SBASend is not reached through the keyboard.
    ''' </summary>
    Private Sub cmbO1I5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I5.KeyDown
        ' Before LoadFlag is 2, an arrow key may still move the selection. The
        ' SelectedIndexChanged handler then sends nothing, because it tests the same LoadFlag
        ' value.
        If LoadFlag <> 2 Then Exit Sub
        ' KeyCode holds the key without its modifier bits, so Alt+Down, Shift+Up and Ctrl+Left
        ' also match and are suppressed.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            ' Handled applies only to this key press; the next press is tested again from the
            ' start.
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO1I6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I6.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO1I7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I7.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' These are plain Keys comparisons, so OrElse would give the same result. It would only stop
    ''' at the first match instead of evaluating all four.
    ''' </summary>
    Private Sub cmbO1I8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I8.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO1I9_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I9.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key rule as cmbO1I4_KeyDown, for the output 2 drop-downs.
    ''' </summary>
    Private Sub cmbO2I1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I1.KeyDown
        ' The output 2 KeyDown handlers cover inputs 1 to 9, the same inputs as their
        ' SelectedIndexChanged handlers.
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I2.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I3.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I4.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' For cmbO2I5, a Right press after loading is swallowed, so its selection can change only by
    ''' other keys or by the mouse.
    ''' </summary>
    Private Sub cmbO2I5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I5.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I6.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I7.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I8.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO2I9_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO2I9.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key rule as cmbO1I4_KeyDown, for the output 3 drop-downs.
    ''' </summary>
    Private Sub cmbO3I1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I1.KeyDown
        ' The output 3 KeyDown handlers here cover inputs 1 to 6, one more input than the output 3
        ' SelectedIndexChanged handlers.
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO3I2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I2.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO3I3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I3.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO3I4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I4.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbO3I5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I5.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This KeyDown handler and cmbO3I6_MouseWheel only block input. Neither of them sends anything
    ''' to the device.
    ''' </summary>
    Private Sub cmbO3I6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO3I6.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    'MouseWheel
    Private Sub cmbO1I4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I4.MouseWheel
        ' Unlike the KeyDown handlers, the MouseWheel handlers check no LoadFlag, so the wheel is
        ' blocked at all times, even while the screen is loading. Windows Forms passes a
        ' HandledMouseEventArgs for this event, and setting Handled stops the ComboBox from
        ' stepping through its items.
        Try
            ' If e is not a HandledMouseEventArgs, the cast throws and the Catch drops it. In that
            ' case this wheel event is not suppressed.
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handled is reached through a cast because the event is declared with MouseEventArgs, which
    ''' has no Handled property.
    ''' </summary>
    Private Sub cmbO1I5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I5.MouseWheel
        Try
            ' For a class type, CType throws InvalidCastException when the object is of another
            ' type, and that exception is what the empty Catch absorbs.
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With Handled set, a wheel turn does not step cmbO1I6, so it cannot raise
    ''' SelectedIndexChanged or lead to a send.
    ''' </summary>
    Private Sub cmbO1I6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I6.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The empty Catch discards any exception without a message. The SelectedIndexChanged handlers,
    ''' by contrast, show ex.Message.
    ''' </summary>
    Private Sub cmbO1I7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I7.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO1I8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I8.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO1I9_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I9.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same wheel rule as cmbO1I4_MouseWheel, for the output 2 drop-downs.
    ''' </summary>
    Private Sub cmbO2I1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I1.MouseWheel
        ' The output 2 wheel handlers differ only in the control named in Handles and in the
        ' method name.
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I2.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I3.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I4.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I5.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I6.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I7.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I8.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO2I9_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO2I9.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same wheel rule as cmbO1I4_MouseWheel, for the output 3 drop-downs.
    ''' </summary>
    Private Sub cmbO3I1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I1.MouseWheel
        ' The output 3 wheel handlers cover the same inputs as the output 3 KeyDown handlers, 1 to
        ' 6.
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO3I2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I2.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO3I3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I3.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO3I4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I4.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO3I5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I5.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' As with every wheel handler here, LoadFlag is not consulted, so this drop-down ignores the
    ''' wheel from the moment it exists.
    ''' </summary>
    Private Sub cmbO3I6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO3I6.MouseWheel
        Try
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
