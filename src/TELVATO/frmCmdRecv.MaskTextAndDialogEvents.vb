' Event handlers for a form that edits one received command made of up to thirty byte fields, each
' with an ASCII box and a mask box, plus a memo and several selectors. Each mask box uppercases
' keystrokes and highlights itself through the shared stActiveControl when focused. On every edit,
' and again on leaving, it looks its text up in the stAsciiCode table to fill a companion label,
' then flags the form as changed through DiffFlag and btnApply. Other paths fill the fields from a
' button's Tag or from a row of gPJRecvCmdTBL picked in grdPJ. The save path runs CheckMe, a
' SaveMe overload and mSetRecvCommandMessage in that order before publishing results to the
' gRecvCmd globals. Most user-facing handlers do nothing unless LoadFlag equals 2.
Imports System.Data.OleDb
Imports System.Convert
Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ASCII boxes follow the same pairing as the mask boxes below. Mode 1 is passed when the
    ''' box loses focus and mode 0 on every text change, and both go to txAsciiLostFoucus together
    ''' with the box's own label.
    ''' </summary>
    Private Sub txAscii28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii28.LostFocus
        Call txAsciiLostFoucus(lblAscii28, txAscii28, 1)
    End Sub

    Private Sub txAscii28_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii28.TextChanged
        Call txAsciiLostFoucus(lblAscii28, txAscii28, 0)
    End Sub

    ''' <summary>
    ''' Passes the box itself, so the focus helper receives the control that just became active
    ''' rather than reading it from sender.
    ''' </summary>
    Private Sub txAscii29_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.GotFocus
        Call txAsciiGotFoucus(txAscii29)
    End Sub

    ''' <summary>
    ''' Replacing e.KeyChar before the box processes the key means the uppercased character is the
    ''' one inserted. Digits and symbols pass through Char.ToUpper unchanged.
    ''' </summary>
    Private Sub txAscii29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii29.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.LostFocus
        Call txAsciiLostFoucus(lblAscii29, txAscii29, 1)
    End Sub

    Private Sub txAscii29_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii29.TextChanged
        Call txAsciiLostFoucus(lblAscii29, txAscii29, 0)
    End Sub

    Private Sub txAscii30_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.GotFocus
        Call txAsciiGotFoucus(txAscii30)
    End Sub


    Private Sub txAscii30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii30.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.LostFocus
        Call txAsciiLostFoucus(lblAscii30, txAscii30, 1)
    End Sub

    ''' <summary>
    ''' txAscii30 is the last ASCII field, matching the thirty entries dt(0) to dt(29) that
    ''' btnInsert_Click copies in.
    ''' </summary>
    Private Sub txAscii30_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii30.TextChanged

        Call txAsciiLostFoucus(lblAscii30, txAscii30, 0)
    End Sub


    ''' <summary>
    ''' Moves the highlight to the newly focused mask box and records it in stActiveControl, which
    ''' btnAsciiClick later reads as the box to write into.
    ''' </summary>
    Private Sub txMaskGotFoucus(ByVal pTextBox As TextBox)
        ' The previous control's colours are restored before the reference is replaced, so only
        ' one box is highlighted at a time. This requires stActiveControl to already hold a
        ' control when the first box gains focus.
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor

        stActiveControl = pTextBox
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor

    End Sub
    ''' <summary>
    ''' Normalises a mask box's text and shows the matching table entry in its companion label;
    ''' pLabel is typed as TextBox, so the label is itself a text box. When mode 1 rewrites the
    ''' text, the assignment raises the box's TextChanged handler, which re-enters this method with
    ''' mode 0 before the outer call continues. The lookup and the change flag therefore run twice
    ''' on that path.
    ''' </summary>
    Private Sub txMaskLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)
        Dim intIndex As Integer

        ' Mode 1, used on leaving the box, pads entries to two characters. For example, "7"
        ' becomes "07", and an empty box becomes "FF".
        If pMode = 1 Then
            If pTextbox.Text = "" Then
                pTextbox.Text = "FF"
            ElseIf pTextbox.Text = "0" Then
                pTextbox.Text = "00"
            ElseIf pTextbox.Text = "1" Then
                pTextbox.Text = "01"
            ElseIf pTextbox.Text = "2" Then
                pTextbox.Text = "02"
            ElseIf pTextbox.Text = "3" Then
                pTextbox.Text = "03"
            ElseIf pTextbox.Text = "4" Then
                pTextbox.Text = "04"
            ElseIf pTextbox.Text = "5" Then
                pTextbox.Text = "05"
            ElseIf pTextbox.Text = "6" Then
                pTextbox.Text = "06"
            ElseIf pTextbox.Text = "7" Then
                pTextbox.Text = "07"
            ElseIf pTextbox.Text = "8" Then
                pTextbox.Text = "08"
            ElseIf pTextbox.Text = "9" Then
                pTextbox.Text = "09"
            End If
        End If

        ' The label is cleared first, so text with no match in the table leaves the label empty
        ' instead of showing a stale entry.
        pLabel.Text = ""
        ' A linear scan over rows 0 to 127 compares column 0 of stAsciiCode with the box text and
        ' copies column 1 of the first match. The comparison is exact, which is one reason
        ' KeyPress forces uppercase.
        For intIndex = 0 To 127
            If stAsciiCode(intIndex, 0) = pTextbox.Text Then
                pLabel.Text = stAsciiCode(intIndex, 1)
                Exit For
            End If
        Next
        ' Marks the form as changed on every call, in either mode, without checking LoadFlag,
        ' unlike the memo and judge handlers further down.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Each of the thirty mask boxes has the same four handlers, differing only in the box and
    ''' label passed, so a change to the shared helpers applies to all of them at once.
    ''' </summary>
    Private Sub txMask1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask1.GotFocus
        Call txMaskGotFoucus(txMask1)
    End Sub

    Private Sub txMask1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask1.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Leaving the box uses mode 1, so padding happens here. Typing "5" and tabbing away shows "05"
    ''' and looks up "05".
    ''' </summary>
    Private Sub txMask1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask1.LostFocus
        Call txMaskLostFoucus(lblMask1, txMask1, 1)
    End Sub

    ''' <summary>
    ''' Mode 0 refreshes the label on each keystroke without padding, so a half-typed value such as
    ''' "4" is looked up as is.
    ''' </summary>
    Private Sub txMask1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask1.TextChanged
        Call txMaskLostFoucus(lblMask1, txMask1, 0)
    End Sub

    Private Sub txMask2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask2.GotFocus
        Call txMaskGotFoucus(txMask2)
    End Sub

    Private Sub txMask2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask2.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask2.LostFocus
        Call txMaskLostFoucus(lblMask2, txMask2, 1)
    End Sub

    Private Sub txMask2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask2.TextChanged
        Call txMaskLostFoucus(lblMask2, txMask2, 0)
    End Sub

    Private Sub txMask3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask3.GotFocus
        Call txMaskGotFoucus(txMask3)
    End Sub

    Private Sub txMask3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask3.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask3.LostFocus
        Call txMaskLostFoucus(lblMask3, txMask3, 1)
    End Sub

    Private Sub txMask3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask3.TextChanged
        Call txMaskLostFoucus(lblMask3, txMask3, 0)
    End Sub

    Private Sub txMask4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask4.GotFocus
        Call txMaskGotFoucus(txMask4)
    End Sub

    Private Sub txMask4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask4.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txMask4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask4.LostFocus
        Call txMaskLostFoucus(lblMask4, txMask4, 1)
    End Sub

    Private Sub txMask4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask4.TextChanged
        Call txMaskLostFoucus(lblMask4, txMask4, 0)
    End Sub

    Private Sub txMask5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask5.GotFocus
        Call txMaskGotFoucus(txMask5)
    End Sub

    Private Sub txMask5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask5.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask5.LostFocus
        Call txMaskLostFoucus(lblMask5, txMask5, 1)
    End Sub

    Private Sub txMask5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask5.TextChanged
        Call txMaskLostFoucus(lblMask5, txMask5, 0)
    End Sub

    Private Sub txMask6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask6.GotFocus
        Call txMaskGotFoucus(txMask6)
    End Sub

    Private Sub txMask6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask6.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask6.LostFocus
        Call txMaskLostFoucus(lblMask6, txMask6, 1)
    End Sub

    Private Sub txMask6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask6.TextChanged
        Call txMaskLostFoucus(lblMask6, txMask6, 0)
    End Sub

    Private Sub txMask7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask7.GotFocus
        Call txMaskGotFoucus(txMask7)
    End Sub

    Private Sub txMask7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask7.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask7.LostFocus
        Call txMaskLostFoucus(lblMask7, txMask7, 1)
    End Sub

    Private Sub txMask7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask7.TextChanged
        Call txMaskLostFoucus(lblMask7, txMask7, 0)
    End Sub

    Private Sub txMask8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask8.GotFocus
        Call txMaskGotFoucus(txMask8)
    End Sub

    Private Sub txMask8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask8.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask8.LostFocus
        Call txMaskLostFoucus(lblMask8, txMask8, 1)
    End Sub

    Private Sub txMask8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask8.TextChanged
        Call txMaskLostFoucus(lblMask8, txMask8, 0)
    End Sub

    Private Sub txMask9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask9.GotFocus
        Call txMaskGotFoucus(txMask9)
    End Sub

    Private Sub txMask9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask9.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask9.LostFocus
        Call txMaskLostFoucus(lblMask9, txMask9, 1)
    End Sub

    Private Sub txMask9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask9.TextChanged
        Call txMaskLostFoucus(lblMask9, txMask9, 0)
    End Sub

    Private Sub txMask10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask10.GotFocus
        Call txMaskGotFoucus(txMask10)
    End Sub

    Private Sub txMask10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask10.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask10.LostFocus
        Call txMaskLostFoucus(lblMask10, txMask10, 1)
    End Sub

    Private Sub txMask10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask10.TextChanged
        Call txMaskLostFoucus(lblMask10, txMask10, 0)
    End Sub

    Private Sub txMask11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask11.GotFocus
        Call txMaskGotFoucus(txMask11)
    End Sub

    Private Sub txMask11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask11.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask11.LostFocus
        Call txMaskLostFoucus(lblMask11, txMask11, 1)
    End Sub

    Private Sub txMask11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask11.TextChanged
        Call txMaskLostFoucus(lblMask11, txMask11, 0)
    End Sub


    Private Sub txMask12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask12.GotFocus
        Call txMaskGotFoucus(txMask12)
    End Sub

    Private Sub txMask12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask12.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txMask12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask12.LostFocus
        Call txMaskLostFoucus(lblMask12, txMask12, 1)
    End Sub

    Private Sub txMask12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask12.TextChanged
        Call txMaskLostFoucus(lblMask12, txMask12, 0)
    End Sub

    Private Sub txMask13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask13.GotFocus
        Call txMaskGotFoucus(txMask13)
    End Sub

    Private Sub txMask13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask13.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask13.LostFocus

        Call txMaskLostFoucus(lblMask13, txMask13, 1)
    End Sub

    Private Sub txMask13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask13.TextChanged

        Call txMaskLostFoucus(lblMask13, txMask13, 0)
    End Sub

    Private Sub txMask14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask14.GotFocus
        Call txMaskGotFoucus(txMask14)
    End Sub

    Private Sub txMask14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask14.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask14.LostFocus

        Call txMaskLostFoucus(lblMask14, txMask14, 1)
    End Sub

    Private Sub txMask14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask14.TextChanged

        Call txMaskLostFoucus(lblMask14, txMask14, 0)
    End Sub

    Private Sub txMask15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask15.GotFocus
        Call txMaskGotFoucus(txMask15)
    End Sub

    Private Sub txMask15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask15.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask15.LostFocus
        Call txMaskLostFoucus(lblMask15, txMask15, 1)
    End Sub

    Private Sub txMask15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask15.TextChanged
        Call txMaskLostFoucus(lblMask15, txMask15, 0)
    End Sub

    Private Sub txMask16_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask16.GotFocus
        Call txMaskGotFoucus(txMask16)
    End Sub

    Private Sub txMask16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask16.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask16.LostFocus
        Call txMaskLostFoucus(lblMask16, txMask16, 1)
    End Sub

    Private Sub txMask16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask16.TextChanged
        Call txMaskLostFoucus(lblMask16, txMask16, 0)
    End Sub

    Private Sub txMask17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask17.GotFocus
        Call txMaskGotFoucus(txMask17)
    End Sub

    Private Sub txMask17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask17.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask17.LostFocus


        Call txMaskLostFoucus(lblMask17, txMask17, 1)
    End Sub

    Private Sub txMask17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask17.TextChanged

        Call txMaskLostFoucus(lblMask17, txMask17, 0)
    End Sub

    Private Sub txMask18_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask18.GotFocus
        Call txMaskGotFoucus(txMask18)
    End Sub

    Private Sub txMask18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask18.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask18.LostFocus

        Call txMaskLostFoucus(lblMask18, txMask18, 1)
    End Sub

    Private Sub txMask18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask18.TextChanged

        Call txMaskLostFoucus(lblMask18, txMask18, 0)
    End Sub

    Private Sub txMask19_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask19.GotFocus
        Call txMaskGotFoucus(txMask19)
    End Sub

    Private Sub txMask19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask19.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask19.LostFocus
        Call txMaskLostFoucus(lblMask19, txMask19, 1)
    End Sub

    Private Sub txMask19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask19.TextChanged
        Call txMaskLostFoucus(lblMask19, txMask19, 0)
    End Sub

    Private Sub txMask20_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask20.GotFocus
        Call txMaskGotFoucus(txMask20)
    End Sub

    Private Sub txMask20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask20.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask20.LostFocus
        Call txMaskLostFoucus(lblMask20, txMask20, 1)
    End Sub

    Private Sub txMask20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask20.TextChanged
        Call txMaskLostFoucus(lblMask20, txMask20, 0)
    End Sub

    Private Sub txMask21_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask21.GotFocus
        Call txMaskGotFoucus(txMask21)
    End Sub

    Private Sub txMask21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask21.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask21.LostFocus
        Call txMaskLostFoucus(lblMask21, txMask21, 1)
    End Sub

    Private Sub txMask21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask21.TextChanged
        Call txMaskLostFoucus(lblMask21, txMask21, 0)
    End Sub

    Private Sub txMask22_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask22.GotFocus
        Call txMaskGotFoucus(txMask22)
    End Sub

    Private Sub txMask22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask22.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask22.LostFocus

        Call txMaskLostFoucus(lblMask22, txMask22, 1)
    End Sub

    Private Sub txMask22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask22.TextChanged

        Call txMaskLostFoucus(lblMask22, txMask22, 0)
    End Sub

    Private Sub txMask23_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask23.GotFocus
        Call txMaskGotFoucus(txMask23)
    End Sub

    Private Sub txMask23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask23.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask23.LostFocus

        Call txMaskLostFoucus(lblMask23, txMask23, 1)
    End Sub

    Private Sub txMask23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask23.TextChanged
        Call txMaskLostFoucus(lblMask23, txMask23, 0)
    End Sub

    Private Sub txMask24_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask24.GotFocus
        Call txMaskGotFoucus(txMask24)
    End Sub

    Private Sub txMask24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask24.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask24.LostFocus


        Call txMaskLostFoucus(lblMask24, txMask24, 1)
    End Sub

    Private Sub txMask24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask24.TextChanged
        Call txMaskLostFoucus(lblMask24, txMask24, 0)
    End Sub

    Private Sub txMask25_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask25.GotFocus
        Call txMaskGotFoucus(txMask25)
    End Sub

    Private Sub txMask25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask25.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask25.LostFocus
        Call txMaskLostFoucus(lblMask25, txMask25, 1)
    End Sub

    Private Sub txMask25_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask25.TextChanged
        Call txMaskLostFoucus(lblMask25, txMask25, 0)
    End Sub

    Private Sub txMask26_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask26.GotFocus
        Call txMaskGotFoucus(txMask26)
    End Sub

    Private Sub txMask26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask26.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask26.LostFocus
        Call txMaskLostFoucus(lblMask26, txMask26, 1)
    End Sub

    Private Sub txMask26_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask26.TextChanged
        Call txMaskLostFoucus(lblMask26, txMask26, 0)
    End Sub

    Private Sub txMask27_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask27.GotFocus
        Call txMaskGotFoucus(txMask27)
    End Sub

    Private Sub txMask27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask27.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txMask27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask27.LostFocus


        Call txMaskLostFoucus(lblMask27, txMask27, 1)
    End Sub

    Private Sub txMask27_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask27.TextChanged
        Call txMaskLostFoucus(lblMask27, txMask27, 0)
    End Sub

    Private Sub txMask28_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask28.GotFocus
        Call txMaskGotFoucus(txMask28)
    End Sub

    Private Sub txMask28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask28.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask28.LostFocus

        Call txMaskLostFoucus(lblMask28, txMask28, 1)
    End Sub

    Private Sub txMask28_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask28.TextChanged

        Call txMaskLostFoucus(lblMask28, txMask28, 0)
    End Sub

    Private Sub txMask29_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask29.GotFocus
        Call txMaskGotFoucus(txMask29)
    End Sub

    Private Sub txMask29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask29.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txMask29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask29.LostFocus

        Call txMaskLostFoucus(lblMask29, txMask29, 1)
    End Sub

    Private Sub txMask29_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask29.TextChanged

        Call txMaskLostFoucus(lblMask29, txMask29, 0)
    End Sub

    Private Sub txMask30_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask30.GotFocus
        Call txMaskGotFoucus(txMask30)
    End Sub

    Private Sub txMask30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMask30.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' txMask30 is the last mask field, so mask boxes and ASCII boxes both number thirty.
    ''' </summary>
    Private Sub txMask30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask30.LostFocus
        Call txMaskLostFoucus(lblMask30, txMask30, 1)
    End Sub

    Private Sub txMask30_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMask30.TextChanged
        Call txMaskLostFoucus(lblMask30, txMask30, 0)
    End Sub


    ''' <summary>
    ''' Writes the clicked button's Tag into the active box, may widen cmbSize to include that
    ''' field, then moves focus on.
    ''' </summary>
    Private Sub btnAsciiClick(ByVal pButton As Button)
        ' Any exception, for example from comparing a Tag that is not numeric, is discarded. Text
        ' already written to the box stays.
        Try

            ' Ignored unless LoadFlag equals 2, like the other user-facing handlers here.
            If LoadFlag <> 2 Then Exit Sub
            ' The target is whichever control stActiveControl last recorded, not the control that
            ' has focus when the button is pressed.
            stActiveControl.Text = CStr(pButton.Tag)
            ' InStr returns 0 when "txMask" does not appear in the name, so only non-mask boxes
            ' can change the size.
            If InStr(stActiveControl.Name, "txMask") = 0 Then
                ' A field's Tag is treated as its position. If the Tag is 12 and cmbSize is 8, the
                ' size becomes 12. A Tag of 5 leaves it at 8, and anything above 30 is ignored.
                If stActiveControl.Tag >= cmbSize.Value AndAlso _
                    stActiveControl.Tag <= 30 Then
                    cmbSize.Value = stActiveControl.Tag
                End If
            End If
            ' The arguments select forward order, tab-stop controls only, nested controls included
            ' and wrap-around, so after the last field focus returns to the first.
            Call Me.SelectNextControl(stActiveControl, True, True, True, True)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads a stored command from gPJRecvCmdTBL into the memo, the thirty ASCII boxes and the
    ''' size.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim Tbl As Integer
        ' Tbl ends as the index of the last selected row the loop visits. With no selection it
        ' stays 0, so the first table entry is loaded.
        For Each objDGR As DataGridViewRow In Me.grdPJ.SelectedRows
            Tbl = objDGR.Index
        Next
        txMemo.Text = gPJRecvCmdTBL(Tbl).ascii

        ' Each assignment raises that box's TextChanged handler, so its label refresh runs as the
        ' value arrives.
        txAscii1.Text = gPJRecvCmdTBL(Tbl).dt(0)
        txAscii2.Text = gPJRecvCmdTBL(Tbl).dt(1)
        ' Leading zeros such as 02 and 08 are ordinary decimal literals, so the indices still run
        ' 0 to 29 in order.
        txAscii3.Text = gPJRecvCmdTBL(Tbl).dt(02)
        txAscii4.Text = gPJRecvCmdTBL(Tbl).dt(3)
        txAscii5.Text = gPJRecvCmdTBL(Tbl).dt(04)
        txAscii6.Text = gPJRecvCmdTBL(Tbl).dt(05)
        txAscii7.Text = gPJRecvCmdTBL(Tbl).dt(06)
        txAscii8.Text = gPJRecvCmdTBL(Tbl).dt(07)
        txAscii9.Text = gPJRecvCmdTBL(Tbl).dt(08)
        txAscii10.Text = gPJRecvCmdTBL(Tbl).dt(09)
        txAscii11.Text = gPJRecvCmdTBL(Tbl).dt(10)
        txAscii12.Text = gPJRecvCmdTBL(Tbl).dt(11)
        txAscii13.Text = gPJRecvCmdTBL(Tbl).dt(12)
        txAscii14.Text = gPJRecvCmdTBL(Tbl).dt(13)
        txAscii15.Text = gPJRecvCmdTBL(Tbl).dt(14)
        txAscii16.Text = gPJRecvCmdTBL(Tbl).dt(15)
        txAscii17.Text = gPJRecvCmdTBL(Tbl).dt(16)
        txAscii18.Text = gPJRecvCmdTBL(Tbl).dt(17)
        txAscii19.Text = gPJRecvCmdTBL(Tbl).dt(18)
        txAscii20.Text = gPJRecvCmdTBL(Tbl).dt(19)
        txAscii21.Text = gPJRecvCmdTBL(Tbl).dt(20)
        txAscii22.Text = gPJRecvCmdTBL(Tbl).dt(21)
        txAscii23.Text = gPJRecvCmdTBL(Tbl).dt(22)
        txAscii24.Text = gPJRecvCmdTBL(Tbl).dt(23)
        txAscii25.Text = gPJRecvCmdTBL(Tbl).dt(24)
        txAscii26.Text = gPJRecvCmdTBL(Tbl).dt(25)
        txAscii27.Text = gPJRecvCmdTBL(Tbl).dt(26)
        txAscii28.Text = gPJRecvCmdTBL(Tbl).dt(27)
        txAscii29.Text = gPJRecvCmdTBL(Tbl).dt(28)
        txAscii30.Text = gPJRecvCmdTBL(Tbl).dt(29)

        ' The size is set after all fields, from the same table entry.
        cmbSize.Value = gPJRecvCmdTBL(Tbl).size
    End Sub

    ''' <summary>
    ''' A double-click on any cell takes the same path as the Insert button, using the grid's
    ''' current selection.
    ''' </summary>
    Private Sub grdPJ_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPJ.CellDoubleClick
        btnInsert.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows one of three input views: the ASCII panel for index 0, the grid and Insert button for
    ''' index 1, and the keyboard group for index 2.
    ''' </summary>
    Private Sub cmbPJLink_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink.SelectedIndexChanged
        ' Any other index, such as -1 when nothing is selected, matches no case and leaves
        ' visibility as it was.
        Select Case cmbPJLink.SelectedIndex
            Case 0
                grdPJ.Visible = False
                btnInsert.Visible = False
                pnlAscii.Visible = True
                grpKeyboard.Visible = False
            Case 1
                grdPJ.Visible = True
                btnInsert.Visible = True
                pnlAscii.Visible = False
                grpKeyboard.Visible = False
            Case 2
                grpKeyboard.Visible = True
                grdPJ.Visible = False
                btnInsert.Visible = False
                pnlAscii.Visible = False
        End Select

    End Sub


    Private Sub cmbMask_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMask.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Colours the field labels in stlblControl blue up to the current size and black from there
    ''' on.
    ''' </summary>
    Private Sub cmbSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RcvCmdSize As Integer

        Try
            ' Both loops include index cmbSize.Value, and the second loop runs afterwards, so that
            ' label ends black. With a size of 5, labels 0 to 4 are blue and 5 to 29 are black.
            For RcvCmdSize = 0 To CInt(cmbSize.Value)
                stlblControl(RcvCmdSize).ForeColor = Color.Blue
            Next
            For RcvCmdSize = CInt(cmbSize.Value) To 29
                stlblControl(RcvCmdSize).ForeColor = Color.Black
            Next
            ' If either loop throws, the exception is discarded and this flag update is skipped.
            Call mSetDiffFlag(DiffFlag, btnApply)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and the command message builds. On success it also
    ''' publishes the form's state to the gRecvCmd globals and clears the change flag.
    ''' </summary>
    Private Function SaveMe() As Boolean
        Dim retStr As String

        SaveMe = False
        ' A CheckMe result of 0 stops here with False, before anything is written.
        If CheckMe() = 0 Then Exit Function
        ' Calls the overload that takes an index, passing one less than gRecvCmdEditNo; an edit
        ' number of 3 passes 2. That overload runs before the message check below, so its work is
        ' not undone if the check fails.
        Call SaveMe(gRecvCmdEditNo - 1)
        ' An empty string from mSetRecvCommandMessage is treated as failure. The user sees STR003,
        ' False is returned, and the globals and the change flag are left untouched.
        retStr = mSetRecvCommandMessage(gRecvCmdEditNo - 1)
        If retStr = "" Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If
        ' The selector indexes are stored as strings, so a judge index of 1 becomes "1".
        gRecvCmdSetFlag = True
        gRecvCmdMemo = txMemo.Text
        gRecvCmdJydeg = CStr(cmbJudeg.SelectedIndex)
        gRecvCmdPJLink = CStr(cmbPJLink.SelectedIndex)

        SaveMe = True

        ' The change flag is cleared only on this success path, so a failed save keeps Apply
        ' marked as changed.
        Call mClearDiffFlag(DiffFlag, btnApply)

    End Function

    ''' <summary>
    ''' Guarded by LoadFlag, so memo text written while LoadFlag is not 2 does not mark the form as
    ''' changed.
    ''' </summary>
    Private Sub txMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMemo.TextChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbJudeg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJudeg.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Acts as OK. With no pending changes it closes at once. Otherwise it asks for confirmation
    ''' and closes only after a successful save.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If LoadFlag <> 2 Then Exit Sub
        If DiffFlag = True Then
            ' Cancel in the STR013 prompt leaves the form open with its changes still pending.
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        Else
            Me.Close()
            Exit Sub
        End If
        ' If SaveMe fails, the form stays open so the user can correct the input.
        If SaveMe() = True Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes without saving, whatever DiffFlag holds.
    ''' </summary>
    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves without closing. SaveMe's result is not checked, because any failure message is
    ''' already shown inside SaveMe.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If LoadFlag <> 2 Then Exit Sub
        Call SaveMe()
    End Sub

End Class
End Namespace
