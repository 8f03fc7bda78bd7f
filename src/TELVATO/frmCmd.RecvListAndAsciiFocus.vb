' Fills command grids from the global command tables gPJCmdTBL and gRecvCmdTBL, switches the form
' between three edit layouts, and manages the two-character entry boxes txAscii1 to txAscii30,
' each shown beside a matching lblAscii box. The entry boxes send their focus, key and text events
' to shared helpers. On entry, the helpers move the highlight to a single stActiveControl and save
' its text in previousValue. On change, they look the text up in stAsciiCode and may raise
' cmbSize. Several handlers do nothing until LoadFlag is 2, and they call mSetDiffFlag with
' DiffFlag and btnApply before editing. Editing a receive command goes through the modal
' frmCmdRecv dialog and shared g-prefixed globals, and deleting one sends two messages through
' mSendMessage.
Option Strict Off
Option Explicit On

Imports TELVATO.Module1
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one row per entry of gPJCmdTBL, entries 0 to 62, so the table must hold at least 63
    ''' entries. The rows are not cleared first, so a second call adds another 63 rows after the
    ''' existing ones. Str$ puts a leading space before non-negative numbers, so entry 0 is labelled
    ''' " 1".
    ''' </summary>
    Public Sub DisplayPJ()

        Dim Index As Integer

        For Index = 0 To 62
            grdPJ.Rows.Add(Str$(Index + 1), gPJCmdTBL(Index).memo)
        Next Index

    End Sub


    ''' <summary>
    ''' Rebuilds grdRecvCmd from entries 0 to 31 of gRecvCmdTBL. The rows are cleared first, so
    ''' repeated calls always leave exactly 32 rows. The one-based number in cell 0 is what
    ''' btnRecvCmdDel later shows in its messages.
    ''' </summary>
    Public Sub DisplayRecvCmdList()

        Dim Index As Integer

        With grdRecvCmd.Rows
            .Clear()
            For Index = 0 To 31
                .Add(Str$(Index + 1), gRecvCmdTBL(Index).memo)
            Next Index
        End With
        grdRecvCmd.Refresh()

    End Sub


    Private Sub cmbPJLink_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink.SelectedIndexChanged

        ' Layout changes made while LoadFlag is not 2 are ignored, so setting this combo from code
        ' before then changes neither the layout nor the difference flag.
        If LoadFlag <> 2 Then Exit Sub

        mSetDiffFlag(DiffFlag, btnApply)

        ' Index 0 shows the ASCII panel at size stSize(1). Index 1 shows the PJ grid and the
        ' insert button at stSize(2). Index 2 shows only the keyboard group, also at stSize(2).
        ' Any other index leaves the layout unchanged.
        Select Case cmbPJLink.SelectedIndex
            Case 0
                pnlAscii.Visible = True
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(1)
                grpKeyboad.Visible = False
            Case 1
                pnlAscii.Visible = False
                grdPJ.Visible = True
                btnInsert.Visible = True
                Me.Size = stSize(2)
                grpKeyboad.Visible = False
            Case 2
                grpKeyboad.Visible = True
                pnlAscii.Visible = False
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(2)
        End Select

    End Sub


    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        Dim rw As System.Windows.Forms.DataGridViewRow
        Dim Index As Integer

        ' The last selected row wins. If nothing is selected, Index keeps its default of 0 and the
        ' first table entry is used.
        For Each rw In grdPJ.SelectedRows
            Index = rw.Index
        Next

        ' Inserting always forces the port selector to index 1 before the fields are filled.
        If cmbPort.SelectedIndex <> 1 Then
            cmbPort.SelectedIndex = 1
        End If

        ' Each Text assignment below fires that box's TextChanged handler, which refreshes its
        ' lookup box through txAsciiLostFoucus in mode 0. The memo box gets the entry's ascii
        ' field, while the grid row shows its memo field.
        txMemo.Text = gPJCmdTBL(Index).ascii
        txAscii1.Text = gPJCmdTBL(Index).dt(0)
        txAscii2.Text = gPJCmdTBL(Index).dt(1)
        txAscii3.Text = gPJCmdTBL(Index).dt(2)
        txAscii4.Text = gPJCmdTBL(Index).dt(3)
        txAscii5.Text = gPJCmdTBL(Index).dt(4)
        txAscii6.Text = gPJCmdTBL(Index).dt(5)
        txAscii7.Text = gPJCmdTBL(Index).dt(6)
        txAscii8.Text = gPJCmdTBL(Index).dt(7)
        txAscii9.Text = gPJCmdTBL(Index).dt(8)
        txAscii10.Text = gPJCmdTBL(Index).dt(9)
        txAscii11.Text = gPJCmdTBL(Index).dt(10)
        txAscii12.Text = gPJCmdTBL(Index).dt(11)
        txAscii13.Text = gPJCmdTBL(Index).dt(12)
        txAscii14.Text = gPJCmdTBL(Index).dt(13)
        txAscii15.Text = gPJCmdTBL(Index).dt(14)
        txAscii16.Text = gPJCmdTBL(Index).dt(15)
        txAscii17.Text = gPJCmdTBL(Index).dt(16)
        txAscii18.Text = gPJCmdTBL(Index).dt(17)
        txAscii19.Text = gPJCmdTBL(Index).dt(18)
        txAscii20.Text = gPJCmdTBL(Index).dt(19)
        txAscii21.Text = gPJCmdTBL(Index).dt(20)
        txAscii22.Text = gPJCmdTBL(Index).dt(21)
        txAscii23.Text = gPJCmdTBL(Index).dt(22)
        txAscii24.Text = gPJCmdTBL(Index).dt(23)
        txAscii25.Text = gPJCmdTBL(Index).dt(24)
        txAscii26.Text = gPJCmdTBL(Index).dt(25)
        txAscii27.Text = gPJCmdTBL(Index).dt(26)
        txAscii28.Text = gPJCmdTBL(Index).dt(27)
        txAscii29.Text = gPJCmdTBL(Index).dt(28)
        txAscii30.Text = gPJCmdTBL(Index).dt(29)
        ' The size is set after all thirty boxes are filled. Any size increase made by the
        ' TextChanged handlers during the fill is therefore replaced by the table's stored size.
        cmbSize.Value = gPJCmdTBL(Index).size

        ' Sets stPJLinkDataFlag to True after the fields are filled.
        stPJLinkDataFlag = True

    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        If LoadFlag <> 2 Then Exit Sub

        ' Choosing Cancel leaves every field and the difference flag untouched.
        If MsgBox(My.Resources.STR014, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "") = MsgBoxResult.Cancel Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)

        ' Each assignment fires TextChanged, so every lookup box is refreshed for the value "00"
        ' as it is cleared.
        txAscii1.Text = "00"
        txAscii2.Text = "00"
        txAscii3.Text = "00"
        txAscii4.Text = "00"
        txAscii5.Text = "00"
        txAscii6.Text = "00"
        txAscii7.Text = "00"
        txAscii8.Text = "00"
        txAscii9.Text = "00"
        txAscii10.Text = "00"
        txAscii11.Text = "00"
        txAscii12.Text = "00"
        txAscii13.Text = "00"
        txAscii14.Text = "00"
        txAscii15.Text = "00"
        txAscii16.Text = "00"
        txAscii17.Text = "00"
        txAscii18.Text = "00"
        txAscii19.Text = "00"
        txAscii20.Text = "00"
        txAscii21.Text = "00"
        txAscii22.Text = "00"
        txAscii23.Text = "00"
        txAscii24.Text = "00"
        txAscii25.Text = "00"
        txAscii26.Text = "00"
        txAscii27.Text = "00"
        txAscii28.Text = "00"
        txAscii29.Text = "00"
        txAscii30.Text = "00"
        ' The size is reset after the boxes. A TextChanged pass can raise cmbSize from the active
        ' control's Tag, so this order ends the clear at 0.
        cmbSize.Value = 0

        MsgBox(My.Resources.STR015, _
            MsgBoxStyle.Information, Nothing)

        ' Focusing the first box runs txAsciiGotFoucus, which moves the highlight there and
        ' records "00" as its previous value.
        txAscii1.Focus()

    End Sub


    Private Sub btnRecvCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecvCmd.Click

        Dim rw As DataGridViewRow
        Dim Index As Integer

        ' As in btnInsert_Click, the last selected row is used, or row 0 if none is selected.
        For Each rw In grdRecvCmd.SelectedRows
            Index = rw.Index
        Next

        ' The flag is reset before the dialog opens so that a True left over from an earlier edit
        ' cannot copy a stale memo into the grid. gRecvCmdEditNo is one-based, so row 0 is passed
        ' as 1.
        gRecvCmdSetFlag = False
        gRecvCmdEditNo = Index + 1

        ' ShowDialog blocks until frmCmdRecv closes. Only then are gRecvCmdSetFlag and
        ' gRecvCmdMemo read, after the form has been disposed.
        frmCmdRecv.ShowDialog() ' display modally
        frmCmdRecv.Dispose()

        If gRecvCmdSetFlag = True Then
            grdRecvCmd.Rows(Index).Cells(1).Value = gRecvCmdMemo
        End If

    End Sub


    Private Sub btnRecvCmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecvCmdDel.Click

        Dim rw As DataGridViewRow
        Dim Index As Integer

        Dim stPjSend As String

        For Each rw In grdRecvCmd.SelectedRows
            Index = rw.Index
        Next

        If MsgBox(My.Resources.STR110 + My.Resources.STR_RECV_CMD & " " & grdRecvCmd.Rows(Index).Cells(0).Value & My.Resources.STR114 & " ?", _
            MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Nothing) = MsgBoxResult.Cancel Then Exit Sub

        ' & has lower precedence than +, so the numbers are added before the text is joined. For
        ' example, Index 2 sends "@DEC,103" here and "@GRC,3" on the next line.
        stPjSend = mSendMessage("@DEC," & 100 + (Index + 1), True, 3, True)
        stPjSend = mSendMessage("@GRC," & Index + 1, True, 3, True)

        ' The grid row is blanked and its check cell set to False after both messages are sent,
        ' whatever they return.
        grdRecvCmd.Rows(Index).Cells(1).Value = ""
        grdRecvCmd.Rows(Index).Cells(2).Value = False

        MsgBox(My.Resources.STR_RECV_CMD + " " & grdRecvCmd.Rows(Index).Cells(0).Value & My.Resources.STR112, _
            MsgBoxStyle.Information, Nothing)

    End Sub


    ''' <summary>
    ''' Restores the normal colours of the previous stActiveControl before replacing it, so only one
    ''' box is highlighted at a time. stActiveControl must already refer to a control before the
    ''' first call, because it is dereferenced first.
    ''' </summary>
    Private Sub txAsciiGotFoucus(ByVal pTextBox As TextBox)

        'initialize active control
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor

        'save original value
        previousValue = pTextBox.Text

        'select all
        pTextBox.SelectAll()

        'set Text to active control
        stActiveControl = pTextBox

        'change active control color
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor


    End Sub


    ''' <summary>
    ''' Unlike txAsciiGotFoucus, this selects the text in pTextBox but makes pActiveControl the
    ''' highlighted control. previousValue is taken from pActiveControl, so the size check in
    ''' txAsciiLostFoucus compares against that box.
    ''' </summary>
    Private Sub lblAsciiGotFoucus(ByVal pTextBox As TextBox, ByVal pActiveControl As TextBox)

        'initialize active control
        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor

        'select all
        pTextBox.SelectAll()

        'set Text to active control
        stActiveControl = pActiveControl

        'save original value
        previousValue = pActiveControl.Text

        'change active control color
        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor

    End Sub


    ''' <summary>
    ''' Called with mode 1 on LostFocus and mode 0 on TextChanged. Mode 1 also pads a single digit
    ''' to two characters. Padding writes to Text, which fires TextChanged and runs this method
    ''' again in mode 0 before the outer call resumes.
    ''' </summary>
    Private Sub txAsciiLostFoucus(ByVal pLabel As TextBox, ByVal pTextbox As TextBox, ByVal pMode As Integer)

        Dim Index As Integer

        If LoadFlag <> 2 Then Exit Sub

        mSetDiffFlag(DiffFlag, btnApply)

        ' The lookup box is emptied first, so it stays empty when the text matches no stAsciiCode
        ' entry.
        pLabel.Text = ""


        If pMode = 1 Then

            ' Mode 1 only: "" or "0" becomes "00", and "7" becomes "07". Longer or non-digit text
            ' is left as typed. Mode 0 skips this step so text is not rewritten while it is being
            ' typed.
            If pTextbox.Text = "" Or pTextbox.Text = "0" Then pTextbox.Text = "00"
            If pTextbox.Text = "1" Then pTextbox.Text = "01"
            If pTextbox.Text = "2" Then pTextbox.Text = "02"
            If pTextbox.Text = "3" Then pTextbox.Text = "03"
            If pTextbox.Text = "4" Then pTextbox.Text = "04"
            If pTextbox.Text = "5" Then pTextbox.Text = "05"
            If pTextbox.Text = "6" Then pTextbox.Text = "06"
            If pTextbox.Text = "7" Then pTextbox.Text = "07"
            If pTextbox.Text = "8" Then pTextbox.Text = "08"
            If pTextbox.Text = "9" Then pTextbox.Text = "09"
        End If

        ' Searches rows 0 to 127 of stAsciiCode for an exact match in column 0. The first match
        ' copies column 1 into the lookup box and ends the search.
        For Index = 0 To 127
            If stAsciiCode(Index, 0) = pTextbox.Text Then
                pLabel.Text = stAsciiCode(Index, 1)
                Exit For
            End If
        Next Index

        ' The size grows only when the text differs from the value saved on entry. The comparison
        ' uses stActiveControl's Tag, not pTextbox's. For example, with cmbSize at 5 and the
        ' active box tagged 8, an edit sets cmbSize to 8. A Tag of 8 never lowers a size of 10,
        ' and nothing changes once the size reaches 30.
        If previousValue <> pTextbox.Text Then
            If stActiveControl.Tag > cmbSize.Value Then
                If cmbSize.Value < 30 Then
                    cmbSize.Value = stActiveControl.Tag
                End If
            End If
        End If

        ' Places the caret at the end of the lookup box's new text.
        pLabel.SelectionStart = Len(pLabel.Text)

    End Sub


    Private Sub txAscii1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii1.GotFocus
        ' Each txAsciiN box repeats this set of four handlers, passing its own controls to the
        ' shared helpers.
        txAsciiGotFoucus(txAscii1)
    End Sub


    Private Sub txAscii1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii1.KeyPress
        ' Typed letters are upper-cased before they reach the box, so the stAsciiCode lookup sees
        ' upper-case text for keyboard input.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii1.LostFocus
        ' Losing focus uses mode 1, so a single digit left in the box is padded before the lookup
        ' and size check.
        txAsciiLostFoucus(lblAscii1, txAscii1, 1)
    End Sub


    Private Sub txAscii1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii1.TextChanged
        ' Every text change, including those made by btnInsert_Click and btnClear_Click, refreshes
        ' the lookup box in mode 0 without padding.
        txAsciiLostFoucus(lblAscii1, txAscii1, 0)
    End Sub


    Private Sub txAscii2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii2.GotFocus
        txAsciiGotFoucus(txAscii2)
    End Sub


    Private Sub txAscii2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii2.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii2.LostFocus
        txAsciiLostFoucus(lblAscii2, txAscii2, 1)
    End Sub


    Private Sub txAscii2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii2.TextChanged
        txAsciiLostFoucus(lblAscii2, txAscii2, 0)
    End Sub


    Private Sub txAscii3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii3.GotFocus
        txAsciiGotFoucus(txAscii3)
    End Sub


    Private Sub txAscii3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii3.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii3.LostFocus
        txAsciiLostFoucus(lblAscii3, txAscii3, 1)
    End Sub


    Private Sub txAscii3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii3.TextChanged
        txAsciiLostFoucus(lblAscii3, txAscii3, 0)
    End Sub


    Private Sub txAscii4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii4.GotFocus
        txAsciiGotFoucus(txAscii4)
    End Sub


    Private Sub txAscii4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii4.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii4.LostFocus
        txAsciiLostFoucus(lblAscii4, txAscii4, 1)
    End Sub


    Private Sub txAscii4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii4.TextChanged
        txAsciiLostFoucus(lblAscii4, txAscii4, 0)
    End Sub


    Private Sub txAscii5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii5.GotFocus
        txAsciiGotFoucus(txAscii5)
    End Sub


    Private Sub txAscii5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii5.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii5.LostFocus
        txAsciiLostFoucus(lblAscii5, txAscii5, 1)
    End Sub


    Private Sub txAscii5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii5.TextChanged
        txAsciiLostFoucus(lblAscii5, txAscii5, 0)
    End Sub


    Private Sub txAscii6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii6.GotFocus
        txAsciiGotFoucus(txAscii6)
    End Sub


    Private Sub txAscii6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii6.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii6.LostFocus
        txAsciiLostFoucus(lblAscii6, txAscii6, 1)
    End Sub


    Private Sub txAscii6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii6.TextChanged
        txAsciiLostFoucus(lblAscii6, txAscii6, 0)
    End Sub


    Private Sub txAscii7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii7.GotFocus
        txAsciiGotFoucus(txAscii7)
    End Sub


    Private Sub txAscii7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii7.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii7.LostFocus
        txAsciiLostFoucus(lblAscii7, txAscii7, 1)
    End Sub


    Private Sub txAscii7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii7.TextChanged
        txAsciiLostFoucus(lblAscii7, txAscii7, 0)
    End Sub


    Private Sub txAscii8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii8.GotFocus
        txAsciiGotFoucus(txAscii8)
    End Sub


    Private Sub txAscii8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii8.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii8.LostFocus
        txAsciiLostFoucus(lblAscii8, txAscii8, 1)
    End Sub


    Private Sub txAscii8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii8.TextChanged
        txAsciiLostFoucus(lblAscii8, txAscii8, 0)
    End Sub


    Private Sub txAscii9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii9.GotFocus
        txAsciiGotFoucus(txAscii9)
    End Sub


    Private Sub txAscii9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii9.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii9.LostFocus
        txAsciiLostFoucus(lblAscii9, txAscii9, 1)
    End Sub


    Private Sub txAscii9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii9.TextChanged
        txAsciiLostFoucus(lblAscii9, txAscii9, 0)
    End Sub


    Private Sub txAscii10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii10.GotFocus
        txAsciiGotFoucus(txAscii10)
    End Sub


    Private Sub txAscii10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii10.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii10.LostFocus
        txAsciiLostFoucus(lblAscii10, txAscii10, 1)
    End Sub


    Private Sub txAscii10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii10.TextChanged
        txAsciiLostFoucus(lblAscii10, txAscii10, 0)
    End Sub


    Private Sub txAscii11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii11.GotFocus
        txAsciiGotFoucus(txAscii11)
    End Sub


    Private Sub txAscii11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii11.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii11.LostFocus
        txAsciiLostFoucus(lblAscii11, txAscii11, 1)
    End Sub


    Private Sub txAscii11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii11.TextChanged
        txAsciiLostFoucus(lblAscii11, txAscii11, 0)
    End Sub


    Private Sub txAscii12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii12.GotFocus
        txAsciiGotFoucus(txAscii12)
    End Sub


    Private Sub txAscii12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txAscii12.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub


    Private Sub txAscii12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii12.LostFocus
        txAsciiLostFoucus(lblAscii12, txAscii12, 1)
    End Sub


    Private Sub txAscii12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii12.TextChanged
        txAsciiLostFoucus(lblAscii12, txAscii12, 0)
    End Sub


    Private Sub txAscii13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txAscii13.GotFocus
        ' Same focus handling as the boxes above, highlighting txAscii13 and recording its text as
        ' previousValue.
        txAsciiGotFoucus(txAscii13)
    End Sub


End Class
End Namespace
