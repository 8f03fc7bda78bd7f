' Handles events on a form of combo boxes and number inputs. The O3 and O4 combo boxes pass the
' chosen entry, looked up through wBitmapNo, to SBASend. numBitmapNo1 reloads the back colour,
' position and aspect for its entry, and the sector controls switch inputs on or off and show
' derived byte figures. LoadFlag is the shared state: most handlers act only when it equals 2, and
' numBitmapNo1's reload lowers it to 1 while it runs. Several combo boxes suppress arrow keys and
' the mouse wheel, so a selection, and the send it triggers, isn't changed by stray key presses or
' scrolling.
Imports System.Runtime.InteropServices

Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the entry picked in cmbO3I6. The first two SBASend arguments, 3 and 6, match the
    ''' digits in the control's name. The value sent is the wBitmapNo element at the selected index,
    ''' not the index itself. Every O3 and O4 SelectedIndexChanged handler below follows this
    ''' pattern with its own pair.
    ''' </summary>
    Private Sub cmbO3I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I6.SelectedIndexChanged
        Dim cs As ComboBox = cmbO3I6

        Try
            ' Selection changes raised while LoadFlag is anything but 2 are ignored and nothing is
            ' sent. This covers changes made by the form itself while its settings are being
            ' loaded.
            If LoadFlag <> 2 Then Exit Sub

            ' Disabling the box for the length of the SBASend call keeps the user from picking
            ' another entry before the send returns.
            cs.Enabled = False

            ' 並び順を戻す
            SBASend(3, 6, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            ' Disabling a focused control moves focus elsewhere, so Select returns focus to this
            ' box once it is enabled again.
            cs.Select()

        Catch ex As Exception
            ' On any failure in the lookup or the send, the box is enabled again so it doesn't
            ' stay locked, and the exception text is shown.
            cs.Enabled = True
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' While LoadFlag is 2, the four arrow keys are marked handled so they don't step the
    ''' selection. Stepping would raise SelectedIndexChanged and send a value on every key press.
    ''' All other keys pass through unchanged.
    ''' </summary>
    Private Sub cmbO3I7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO3I7.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Marks the wheel event handled so scrolling over the box skips the default wheel handling and
    ''' doesn't move the selection. This applies whatever LoadFlag is. If e is not a
    ''' HandledMouseEventArgs, the cast fails and the exception is swallowed, leaving the wheel
    ''' untouched.
    ''' </summary>
    Private Sub cmbO3I7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO3I7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send as cmbO3I6, with the pair (3, 7).
    ''' </summary>
    Private Sub cmbO3I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I7.SelectedIndexChanged
        Dim cs As ComboBox = cmbO3I7

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(3, 7, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same arrow-key suppression as cmbO3I7, for cmbO3I8.
    ''' </summary>
    Private Sub cmbO3I8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO3I8.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbO3I8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO3I8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send, with the pair (3, 8).
    ''' </summary>
    Private Sub cmbO3I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I8.SelectedIndexChanged
        Dim cs As ComboBox = cmbO3I8

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(3, 8, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO3I9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO3I9.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbO3I9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO3I9.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send, with the pair (3, 9), the last of the output-3 boxes.
    ''' </summary>
    Private Sub cmbO3I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I9.SelectedIndexChanged
        Dim cs As ComboBox = cmbO3I9

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(3, 9, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I1.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbO4I1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The output-4 boxes start here: the first SBASend argument becomes 4 and the second follows
    ''' the input digit in the name, 1 to 9.
    ''' </summary>
    Private Sub cmbO4I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I1.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I1

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 1, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I2.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbO4I2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I2.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I2

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 2, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I3.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbO4I3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I3.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I3

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 3, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same arrow-key check as above, wrapped in a Try whose Catch discards any exception. Keys
    ''' are suppressed exactly as in the unwrapped handlers.
    ''' </summary>
    Private Sub cmbO4I4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I4.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send, with the pair (4, 4).
    ''' </summary>
    Private Sub cmbO4I4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I4.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I4

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 4, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I5.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I5.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I5

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 5, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I6.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send, with the pair (4, 6).
    ''' </summary>
    Private Sub cmbO4I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I6.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I6

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 6, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I7.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I7.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I7

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 7, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I8.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I8.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I8

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 8, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbO4I9.KeyDown
        Try
            If LoadFlag <> 2 Then Exit Sub

            If e.KeyCode = Keys.Up Or
            e.KeyCode = Keys.Down Or
            e.KeyCode = Keys.Left Or
            e.KeyCode = Keys.Right Then
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbO4I9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbO4I9.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same send, with the pair (4, 9), the last of the output-4 boxes.
    ''' </summary>
    Private Sub cmbO4I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I9.SelectedIndexChanged
        Dim cs As ComboBox = cmbO4I9

        Try
            If LoadFlag <> 2 Then Exit Sub

            cs.Enabled = False

            ' 並び順を戻す
            SBASend(4, 9, wBitmapNo(cs.SelectedIndex))

            cs.Enabled = True
            cs.Select()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are suppressed here as on the O3 and O4 boxes. A selection change on this control
    ''' reloads settings instead of sending.
    ''' </summary>
    Private Sub numBitmapNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numBitmapNo1.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or _
                e.KeyCode = Keys.Down Or _
                e.KeyCode = Keys.Left Or _
                e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub numBitmapNo1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles numBitmapNo1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the settings shown for the entry at wBitmapNo2(selected index) on the channel in
    ''' numOutCh. Both loads get the same two arguments. Convert.ToInt32 rounds a fractional Decimal
    ''' to the nearest whole number, with ties to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private Sub numBitmapNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBitmapNo1.SelectedIndexChanged

        Try
            ' Ignored unless LoadFlag is 2, which also stops this reload from re-entering itself,
            ' because the flag is 1 while it runs.
            If LoadFlag <> 2 Then Exit Sub

            ' LoadFlag is set to 1 while the two loads run, so every handler in this form that
            ' tests for 2 returns at once instead of acting on controls the loads change. It goes
            ' back to 2 once both loads have finished or one of them has failed.
            LoadFlag = 1

            ' 背景色の読込
            LoadBackColor(wBitmapNo2(numBitmapNo1.SelectedIndex), Convert.ToInt32(numOutCh.Value), trkbarRed, trkbarGreen, trkbarBlue, lblRed, lblGreen, lblBlue, pnl0)
            ' 画面位置、倍率の読込
            LoadAspect(wBitmapNo2(numBitmapNo1.SelectedIndex), Convert.ToInt32(numOutCh.Value), cmbPosition, cmbAspect)

            LoadFlag = 2
        Catch ex As Exception
            ' If LoadBackColor throws, LoadAspect never runs, so the position and aspect boxes
            ' keep whatever they showed before.
            LoadFlag = 2
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Arrow keys are suppressed here too. The SelectedIndexChanged handler for this box has no
    ''' LoadFlag test, so it still reacts to changes made while loading.
    ''' </summary>
    Private Sub cmbSecterMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbSecterMode.KeyDown

        If LoadFlag <> 2 Then Exit Sub

        If e.KeyCode = Keys.Up Or _
                e.KeyCode = Keys.Down Or _
                e.KeyCode = Keys.Left Or _
                e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbSecterMode_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbSecterMode.MouseWheel
        ' Checks the event type before casting, so unlike the Try/Catch form above, a different
        ' event type needs no exception path.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    ''' <summary>
    ''' Enables the first N sector-size inputs and disables the rest, where N is numSecter.Value.
    ''' For example, 2 enables sizes 1 and 2 and disables 3 and 4. Any value outside 1 to 4, such as
    ''' 0, disables all four.
    ''' </summary>
    Private Sub EnableBitmapBlock()

        ' Value is a Decimal and each Case compares for equality, so only the whole values 1, 2, 3
        ' and 4 match. A fractional value falls into Case Else.
        Select Case numSecter.Value
            Case 1
                numSecterSize1.Enabled = True
                numSecterSize2.Enabled = False
                numSecterSize3.Enabled = False
                numSecterSize4.Enabled = False
            Case 2
                numSecterSize1.Enabled = True
                numSecterSize2.Enabled = True
                numSecterSize3.Enabled = False
                numSecterSize4.Enabled = False
            Case 3
                numSecterSize1.Enabled = True
                numSecterSize2.Enabled = True
                numSecterSize3.Enabled = True
                numSecterSize4.Enabled = False
            Case 4
                numSecterSize1.Enabled = True
                numSecterSize2.Enabled = True
                numSecterSize3.Enabled = True
                numSecterSize4.Enabled = True
            Case Else
                numSecterSize1.Enabled = False
                numSecterSize2.Enabled = False
                numSecterSize3.Enabled = False
                numSecterSize4.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Index 3 is the only mode that enables grpBmp. Any other index disables it, including -1 when
    ''' nothing is selected.
    ''' </summary>
    Private Sub cmbSecterMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSecterMode.SelectedIndexChanged
        Dim cs As ComboBox = cmbSecterMode

        Try
            ' There is no LoadFlag test here, so grpBmp's Enabled state follows the selection even
            ' during loading.
            Select Case cs.SelectedIndex
                Case 3
                    grpBmp.Enabled = True

                    ' Sets which size inputs are usable on entering mode 3, because
                    ' numSecter_ValueChanged does this only while LoadFlag is 2.
                    EnableBitmapBlock()

                Case Else
                    grpBmp.Enabled = False
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On focus, selects the whole number in the edit box so that typing replaces it rather than
    ''' inserting into it. Nothing is selected while LoadFlag is not 2.
    ''' </summary>
    Private Sub numSecterSize1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize1.Enter
        ' Controls(1) of a NumericUpDown is its edit box.
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' On losing focus, passes the control to mNumericUpDownLostFocus. Each sector input, numSecter
    ''' and numBitmapNo0 are handed to the same helper.
    ''' </summary>
    Private Sub numSecterSize1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize1.LostFocus
        mNumericUpDownLostFocus(numSecterSize1)
    End Sub

    ''' <summary>
    ''' Shows Fix(Value × 65536 / 1000) in the byte label. For example, a value of 10 gives 655360 /
    ''' 1000 = 655.36, which is truncated to 655. The arithmetic is Decimal, and Fix drops the
    ''' fraction toward zero. There is no LoadFlag test, so the label also follows values set during
    ''' loading.
    ''' </summary>
    Private Sub numSecterSize1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize1.ValueChanged
        lblbyteSecterSize1.Text = Fix(numSecterSize1.Value * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Same select-all-on-focus behaviour as numSecterSize1.
    ''' </summary>
    Private Sub numSecterSize2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize2.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numSecterSize2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize2.LostFocus
        mNumericUpDownLostFocus(numSecterSize2)
    End Sub

    ''' <summary>
    ''' Same × 65536 / 1000 truncation, for size 2. For example, 3 gives 196.608, which shows as
    ''' 196.
    ''' </summary>
    Private Sub numSecterSize2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize2.ValueChanged
        lblbyteSecterSize2.Text = Fix(numSecterSize2.Value * &H10000I / 1000)
    End Sub

    Private Sub numSecterSize3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize3.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numSecterSize3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize3.LostFocus
        mNumericUpDownLostFocus(numSecterSize3)
    End Sub

    ''' <summary>
    ''' Same truncation, for size 3.
    ''' </summary>
    Private Sub numSecterSize3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize3.ValueChanged
        lblbyteSecterSize3.Text = Fix(numSecterSize3.Value * &H10000I / 1000)
    End Sub

    Private Sub numSecterSize4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize4.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numSecterSize4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecterSize4.LostFocus
        mNumericUpDownLostFocus(numSecterSize4)
    End Sub

    ''' <summary>
    ''' Same truncation, for size 4.
    ''' </summary>
    Private Sub numSecterSize4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize4.ValueChanged
        lblbyteSecterSize4.Text = Fix(numSecterSize4.Value * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Clicking the label recomputes its used-bytes figure with the same × 65536 / 1000 truncation.
    ''' Val reads only the leading number of the text, so "12 x" gives 12, which becomes 786. Text
    ''' with no leading number gives 0.
    ''' </summary>
    Private Sub lblSecterSize1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSecterSize1.Click
        lblbyteUsedSecterSize1.Text = Fix(Val(lblSecterSize1.Text) * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Same recomputation, for sector 2.
    ''' </summary>
    Private Sub lblSecterSize2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSecterSize2.Click
        lblbyteUsedSecterSize2.Text = Fix(Val(lblSecterSize2.Text) * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Same recomputation, for sector 3.
    ''' </summary>
    Private Sub lblSecterSize3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSecterSize3.Click
        lblbyteUsedSecterSize3.Text = Fix(Val(lblSecterSize3.Text) * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Same recomputation, for sector 4.
    ''' </summary>
    Private Sub lblSecterSize4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSecterSize4.Click
        lblbyteUsedSecterSize4.Text = Fix(Val(lblSecterSize4.Text) * &H10000I / 1000)
    End Sub

    ''' <summary>
    ''' Same select-all-on-focus behaviour as the sector-size inputs, for the sector count.
    ''' </summary>
    Private Sub numSecter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecter.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()

    End Sub

    Private Sub numSecter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numSecter.LostFocus
        mNumericUpDownLostFocus(numSecter)
    End Sub

    ''' <summary>
    ''' Same select-all-on-focus behaviour, for numBitmapNo0. The cast assumes the sender's second
    ''' child control is a TextBox.
    ''' </summary>
    Private Sub numBitmapNo0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBitmapNo0.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numBitmapNo0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBitmapNo0.LostFocus
        mNumericUpDownLostFocus(numBitmapNo0)
    End Sub

    ''' <summary>
    ''' Shows the picture box width and height and sectorRowHeight, separated by bars.
    ''' </summary>
    Private Sub lblDebug_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDebug.DoubleClick
        ' For example, a 320 × 240 picture box with sectorRowHeight 16 shows (W:H:KK)=320|240|16.
        lblDebug.Text = "(W:H:KK)=" & picBlockImage.Width & "|" & picBlockImage.Height & "|" & sectorRowHeight
    End Sub

    ''' <summary>
    ''' Refreshes which sector-size inputs are usable whenever the sector count changes.
    ''' </summary>
    Private Sub numSecter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecter.ValueChanged

        ' While LoadFlag is not 2, the size inputs keep their current Enabled states until
        ' EnableBitmapBlock runs again, for example when cmbSecterMode moves to index 3.
        If LoadFlag <> 2 Then Exit Sub

        EnableBitmapBlock()

    End Sub
End Class
End Namespace
