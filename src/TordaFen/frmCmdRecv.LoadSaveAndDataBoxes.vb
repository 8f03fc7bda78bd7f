' Moves one receive-command entry of the shared gRecvCmdTBL array between the form's controls and
' the table, and drives the per-byte text boxes of that editor. On Load the form lays out its
' overlapping panels, fills grdPJ from gPJRecvCmdTBL, calls LoadMe with the zero-based index
' gRecvCmdEditNo - 1, picks the cmbMask mode from the stored masks and clears the change flag.
' SaveMe copies the same fields back in the same slot order. Each txAsciiN box sends GotFocus to
' txAsciiGotFoucus, which tracks the highlighted box in stActiveControl. It sends TextChanged and
' LostFocus to txAsciiLostFoucus, which looks the text up in stAsciiCode to fill its lblAsciiN
' label and marks the entry as changed. The clear buttons only rewrite the controls, so nothing
' reaches gRecvCmdTBL until SaveMe runs.
Option Explicit On
Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every editor control from gRecvCmdTBL(pNo), where pNo is zero-based; the Load handler
    ''' passes gRecvCmdEditNo - 1. dt and mask must each hold at least 30 entries. The stored judeg
    ''' and PJLink values must be valid combo indexes (or -1), or the SelectedIndex assignments
    ''' throw.
    ''' </summary>
    Private Sub LoadMe(pNo As Integer)

        ' & binds more loosely than +, so the number is added before concatenation: pNo 0 gives
        ' "CMD1", pNo 4 gives "CMD5".
        lblRecvNo.Text = "CMD" & pNo + 1
        ' The memo passes through mMemoSpaceCute on the way in, while SaveMe stores txMemo.Text
        ' without that call.
        txMemo.Text = mMemoSpaceCute(gRecvCmdTBL(pNo).memo)
        cmbJudeg.SelectedIndex = gRecvCmdTBL(pNo).judeg
        cmbPJLink.SelectedIndex = gRecvCmdTBL(pNo).PJLink
        cmbSize.Value = gRecvCmdTBL(pNo).size

        ' When a stored value differs from the box's current text, the assignment fires that box's
        ' TextChanged handler, which refreshes the matching lblAscii label and calls mSetDiffFlag;
        ' the Load handler clears the flag afterwards for that reason.
        txAscii1.Text = gRecvCmdTBL(pNo).dt(0)
        txAscii2.Text = gRecvCmdTBL(pNo).dt(1)
        txAscii3.Text = gRecvCmdTBL(pNo).dt(2)
        txAscii4.Text = gRecvCmdTBL(pNo).dt(3)
        txAscii5.Text = gRecvCmdTBL(pNo).dt(4)
        txAscii6.Text = gRecvCmdTBL(pNo).dt(5)
        txAscii7.Text = gRecvCmdTBL(pNo).dt(6)
        txAscii8.Text = gRecvCmdTBL(pNo).dt(7)
        txAscii9.Text = gRecvCmdTBL(pNo).dt(8)
        txAscii10.Text = gRecvCmdTBL(pNo).dt(9)
        txAscii11.Text = gRecvCmdTBL(pNo).dt(10)
        txAscii12.Text = gRecvCmdTBL(pNo).dt(11)
        txAscii13.Text = gRecvCmdTBL(pNo).dt(12)
        txAscii14.Text = gRecvCmdTBL(pNo).dt(13)
        txAscii15.Text = gRecvCmdTBL(pNo).dt(14)
        txAscii16.Text = gRecvCmdTBL(pNo).dt(15)
        txAscii17.Text = gRecvCmdTBL(pNo).dt(16)
        txAscii18.Text = gRecvCmdTBL(pNo).dt(17)
        txAscii19.Text = gRecvCmdTBL(pNo).dt(18)
        txAscii20.Text = gRecvCmdTBL(pNo).dt(19)
        txAscii21.Text = gRecvCmdTBL(pNo).dt(20)
        txAscii22.Text = gRecvCmdTBL(pNo).dt(21)
        txAscii23.Text = gRecvCmdTBL(pNo).dt(22)
        txAscii24.Text = gRecvCmdTBL(pNo).dt(23)
        txAscii25.Text = gRecvCmdTBL(pNo).dt(24)
        txAscii26.Text = gRecvCmdTBL(pNo).dt(25)
        txAscii27.Text = gRecvCmdTBL(pNo).dt(26)
        txAscii28.Text = gRecvCmdTBL(pNo).dt(27)
        txAscii29.Text = gRecvCmdTBL(pNo).dt(28)
        txAscii30.Text = gRecvCmdTBL(pNo).dt(29)

        ' Mask slot k goes to box txMask(k+1), mirroring the dt layout; the Load handler reads the
        ' same 30 mask values to choose the cmbMask mode.
        txMask1.Text = gRecvCmdTBL(pNo).mask(0)
        txMask2.Text = gRecvCmdTBL(pNo).mask(1)
        txMask3.Text = gRecvCmdTBL(pNo).mask(2)
        txMask4.Text = gRecvCmdTBL(pNo).mask(3)
        txMask5.Text = gRecvCmdTBL(pNo).mask(4)
        txMask6.Text = gRecvCmdTBL(pNo).mask(5)
        txMask7.Text = gRecvCmdTBL(pNo).mask(6)
        txMask8.Text = gRecvCmdTBL(pNo).mask(7)
        txMask9.Text = gRecvCmdTBL(pNo).mask(8)
        txMask10.Text = gRecvCmdTBL(pNo).mask(9)
        txMask11.Text = gRecvCmdTBL(pNo).mask(10)
        txMask12.Text = gRecvCmdTBL(pNo).mask(11)
        txMask13.Text = gRecvCmdTBL(pNo).mask(12)
        txMask14.Text = gRecvCmdTBL(pNo).mask(13)
        txMask15.Text = gRecvCmdTBL(pNo).mask(14)
        txMask16.Text = gRecvCmdTBL(pNo).mask(15)
        txMask17.Text = gRecvCmdTBL(pNo).mask(16)
        txMask18.Text = gRecvCmdTBL(pNo).mask(17)
        txMask19.Text = gRecvCmdTBL(pNo).mask(18)
        txMask20.Text = gRecvCmdTBL(pNo).mask(19)
        txMask21.Text = gRecvCmdTBL(pNo).mask(20)
        txMask22.Text = gRecvCmdTBL(pNo).mask(21)
        txMask23.Text = gRecvCmdTBL(pNo).mask(22)
        txMask24.Text = gRecvCmdTBL(pNo).mask(23)
        txMask25.Text = gRecvCmdTBL(pNo).mask(24)
        txMask26.Text = gRecvCmdTBL(pNo).mask(25)
        txMask27.Text = gRecvCmdTBL(pNo).mask(26)
        txMask28.Text = gRecvCmdTBL(pNo).mask(27)
        txMask29.Text = gRecvCmdTBL(pNo).mask(28)
        txMask30.Text = gRecvCmdTBL(pNo).mask(29)

    End Sub
    ''' <summary>
    ''' Reverse of LoadMe: writes the controls back into gRecvCmdTBL(pNo) with the same zero-based
    ''' index and slot order, so box N always maps to element N - 1 of dt and mask. Nothing here
    ''' checks the text, so short or empty strings are stored as they are.
    ''' </summary>
    Private Sub SaveMe(pNo As Integer)
        gRecvCmdTBL(pNo).memo = txMemo.Text
        ' A combo with no selection yields SelectedIndex -1, which is stored as given.
        gRecvCmdTBL(pNo).judeg = cmbJudeg.SelectedIndex
        gRecvCmdTBL(pNo).PJLink = cmbPJLink.SelectedIndex
        gRecvCmdTBL(pNo).size = cmbSize.Value

        ' Values come from the box text itself, not from the padded form that txAsciiLostFoucus
        ' uses for lookup, so a box showing "7" is saved as "7".
        gRecvCmdTBL(pNo).dt(0) = txAscii1.Text
        gRecvCmdTBL(pNo).dt(1) = txAscii2.Text
        gRecvCmdTBL(pNo).dt(2) = txAscii3.Text
        gRecvCmdTBL(pNo).dt(3) = txAscii4.Text
        gRecvCmdTBL(pNo).dt(4) = txAscii5.Text
        gRecvCmdTBL(pNo).dt(5) = txAscii6.Text
        gRecvCmdTBL(pNo).dt(6) = txAscii7.Text
        gRecvCmdTBL(pNo).dt(7) = txAscii8.Text
        gRecvCmdTBL(pNo).dt(8) = txAscii9.Text
        gRecvCmdTBL(pNo).dt(9) = txAscii10.Text
        gRecvCmdTBL(pNo).dt(10) = txAscii11.Text
        gRecvCmdTBL(pNo).dt(11) = txAscii12.Text
        gRecvCmdTBL(pNo).dt(12) = txAscii13.Text
        gRecvCmdTBL(pNo).dt(13) = txAscii14.Text
        gRecvCmdTBL(pNo).dt(14) = txAscii15.Text
        gRecvCmdTBL(pNo).dt(15) = txAscii16.Text
        gRecvCmdTBL(pNo).dt(16) = txAscii17.Text
        gRecvCmdTBL(pNo).dt(17) = txAscii18.Text
        gRecvCmdTBL(pNo).dt(18) = txAscii19.Text
        gRecvCmdTBL(pNo).dt(19) = txAscii20.Text
        gRecvCmdTBL(pNo).dt(20) = txAscii21.Text
        gRecvCmdTBL(pNo).dt(21) = txAscii22.Text
        gRecvCmdTBL(pNo).dt(22) = txAscii23.Text
        gRecvCmdTBL(pNo).dt(23) = txAscii24.Text
        gRecvCmdTBL(pNo).dt(24) = txAscii25.Text
        gRecvCmdTBL(pNo).dt(25) = txAscii26.Text
        gRecvCmdTBL(pNo).dt(26) = txAscii27.Text
        gRecvCmdTBL(pNo).dt(27) = txAscii28.Text
        gRecvCmdTBL(pNo).dt(28) = txAscii29.Text
        gRecvCmdTBL(pNo).dt(29) = txAscii30.Text

        gRecvCmdTBL(pNo).mask(0) = txMask1.Text
        gRecvCmdTBL(pNo).mask(1) = txMask2.Text
        gRecvCmdTBL(pNo).mask(2) = txMask3.Text
        gRecvCmdTBL(pNo).mask(3) = txMask4.Text
        gRecvCmdTBL(pNo).mask(4) = txMask5.Text
        gRecvCmdTBL(pNo).mask(5) = txMask6.Text
        gRecvCmdTBL(pNo).mask(6) = txMask7.Text
        gRecvCmdTBL(pNo).mask(7) = txMask8.Text
        gRecvCmdTBL(pNo).mask(8) = txMask9.Text
        gRecvCmdTBL(pNo).mask(9) = txMask10.Text
        gRecvCmdTBL(pNo).mask(10) = txMask11.Text
        gRecvCmdTBL(pNo).mask(11) = txMask12.Text
        gRecvCmdTBL(pNo).mask(12) = txMask13.Text
        gRecvCmdTBL(pNo).mask(13) = txMask14.Text
        gRecvCmdTBL(pNo).mask(14) = txMask15.Text
        gRecvCmdTBL(pNo).mask(15) = txMask16.Text
        gRecvCmdTBL(pNo).mask(16) = txMask17.Text
        gRecvCmdTBL(pNo).mask(17) = txMask18.Text
        gRecvCmdTBL(pNo).mask(18) = txMask19.Text
        gRecvCmdTBL(pNo).mask(19) = txMask20.Text
        gRecvCmdTBL(pNo).mask(20) = txMask21.Text
        gRecvCmdTBL(pNo).mask(21) = txMask22.Text
        gRecvCmdTBL(pNo).mask(22) = txMask23.Text
        gRecvCmdTBL(pNo).mask(23) = txMask24.Text
        gRecvCmdTBL(pNo).mask(24) = txMask25.Text
        gRecvCmdTBL(pNo).mask(25) = txMask26.Text
        gRecvCmdTBL(pNo).mask(26) = txMask27.Text
        gRecvCmdTBL(pNo).mask(27) = txMask28.Text
        gRecvCmdTBL(pNo).mask(28) = txMask29.Text
        gRecvCmdTBL(pNo).mask(29) = txMask30.Text

    End Sub
    ''' <summary>
    ''' Rebuilds grdPJ with one row per gPJRecvCmdTBL entry, indexes 0 through 85, so that array
    ''' needs at least 86 elements. Each row gets a number column and the entry's memo.
    ''' </summary>
    Private Sub DisplayPJ()
        Dim i As Integer
        Dim myRows As DataGridViewRowCollection
        myRows = grdPJ.Rows
        ' Clearing first keeps a repeated call from appending a second set of 86 rows.
        grdPJ.Rows.Clear()

        For i = 0 To 85
            ' Str puts a leading space before non-negative numbers, so the first column reads " 1"
            ' through " 86" rather than "1".
            myRows.Add(Str(i + 1), gPJRecvCmdTBL(i).memo)
        Next

        ' Only drops the local reference; the grid keeps its rows.
        myRows = Nothing

    End Sub

    ''' <summary>
    ''' The order of steps matters. stActiveControl must be set before txAsciiGotFoucus dereferences
    ''' it. LoadMe must run before cmbMask is chosen from the stored masks. mClearDiffFlag must come
    ''' last, so changes raised while loading are not reported as edits.
    ''' </summary>
    Private Sub frmRecvCmd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblBB1.Text = My.Resources.STR_BB1
        lblBB2.Text = My.Resources.STR_BB2

        lblASCBB1.Text = My.Resources.STR_BB1
        lblASCBB2.Text = My.Resources.STR_BB2

        ' LoadFlag stays 0 while the controls are being filled and becomes 2 only at the end of
        ' this handler.
        stMaskEditFlag = False
        LoadFlag = 0

        ' grpKeyboard, and grdPJ below, take the same top-left point as pnlAscii, so the three
        ' share one area of the form.
        grpKeyboard.Location = pnlAscii.Location

        ' Gives txAsciiGotFoucus a non-null previous control to restore if a box gains focus
        ' during the rest of loading.
        stActiveControl = txAscii1

        ' stlblControl slots 0 to 29 hold lbl1 to lbl30, in the same zero-based order as dt and
        ' mask.
        stlblControl(0) = lbl1
        stlblControl(1) = lbl2
        stlblControl(2) = lbl3
        stlblControl(3) = lbl4
        stlblControl(4) = lbl5
        stlblControl(5) = lbl6
        stlblControl(6) = lbl7
        stlblControl(7) = lbl8
        stlblControl(8) = lbl9
        stlblControl(9) = lbl10
        stlblControl(10) = lbl11
        stlblControl(11) = lbl12
        stlblControl(12) = lbl13
        stlblControl(13) = lbl14
        stlblControl(14) = lbl15
        stlblControl(15) = lbl16
        stlblControl(16) = lbl17
        stlblControl(17) = lbl18
        stlblControl(18) = lbl19
        stlblControl(19) = lbl20
        stlblControl(20) = lbl21
        stlblControl(21) = lbl22
        stlblControl(22) = lbl23
        stlblControl(23) = lbl24
        stlblControl(24) = lbl25
        stlblControl(25) = lbl26
        stlblControl(26) = lbl27
        stlblControl(27) = lbl28
        stlblControl(28) = lbl29
        stlblControl(29) = lbl30

        DisplayPJ()

        grdPJ.Location = pnlAscii.Location
        ' Centres the grid across the form: Me.Width 600 and grdPJ.Width 400 give Left = (600 -
        ' 400) / 2 = 100.
        grdPJ.Left = (Me.Width - grdPJ.Width) / 2
        Dim pPojition As Point
        Dim i As Integer

        ' This default is replaced by LoadMe below, which sets cmbPJLink from the stored PJLink
        ' value.
        cmbPJLink.SelectedIndex = 0

        ' btnInsert sits 5 pixels below the grid with its right edge on the grid's right edge: a
        ' grid at X 100, width 400, and a button width of 80 give X = 100 + 400 - 80 = 420.
        pPojition.Y = grdPJ.Location.Y + grdPJ.Height + 5
        pPojition.X = grdPJ.Location.X + grdPJ.Width - btnInsert.Width
        btnInsert.Location = pPojition

        ' gRecvCmdEditNo is one-based; subtracting 1 gives the table index, so an edit number of 1
        ' loads element 0.
        LoadMe(gRecvCmdEditNo - 1)

        ' Index 0 stays only when all 30 stored masks equal "FF". The first slot with any other
        ' text switches to index 1 and stops the scan; for example, if only slot 3 differs, the
        ' loop sets index 1 on its fourth check.
        cmbMask.SelectedIndex = 0
        For i = 0 To 29
            If gRecvCmdTBL(gRecvCmdEditNo - 1).mask(i) <> "FF" Then
                cmbMask.SelectedIndex = 1
                Exit For
            End If
        Next

        ' Resets the highlight to the first box and records its text in previousValue. txAscii1 is
        ' both the old and the new control here, so it ends in the selected colours.
        stActiveControl = txAscii1
        txAsciiGotFoucus(txAscii1)

        LoadFlag = 2

        ' LoadMe's text assignments went through the TextChanged handlers, each of which calls
        ' mSetDiffFlag, so resetting here makes a freshly loaded entry start out unchanged.
        mClearDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' Asks for OK/Cancel, then resets all 30 data boxes to "20" and cmbSize to 0. Only the
    ''' controls change; gRecvCmdTBL keeps its old values until SaveMe copies the form back.
    ''' </summary>
    Private Sub btnClearData_Click(sender As Object, e As EventArgs) Handles btnClearData.Click
        If MsgBox(My.Resources.STR014, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = vbCancel Then Exit Sub


        ' This handler does not call mSetDiffFlag itself. The change mark comes from each box's
        ' TextChanged handler, which fires only for boxes whose text was not already "20".
        txAscii1.Text = "20"
        txAscii2.Text = "20"
        txAscii3.Text = "20"
        txAscii4.Text = "20"
        txAscii5.Text = "20"
        txAscii6.Text = "20"
        txAscii7.Text = "20"
        txAscii8.Text = "20"
        txAscii9.Text = "20"
        txAscii10.Text = "20"
        txAscii11.Text = "20"
        txAscii12.Text = "20"
        txAscii13.Text = "20"
        txAscii14.Text = "20"
        txAscii15.Text = "20"
        txAscii16.Text = "20"
        txAscii17.Text = "20"
        txAscii18.Text = "20"
        txAscii19.Text = "20"
        txAscii20.Text = "20"
        txAscii21.Text = "20"
        txAscii22.Text = "20"
        txAscii23.Text = "20"
        txAscii24.Text = "20"
        txAscii25.Text = "20"
        txAscii26.Text = "20"
        txAscii27.Text = "20"
        txAscii28.Text = "20"
        txAscii29.Text = "20"
        txAscii30.Text = "20"


        cmbSize.Value = 0
        MsgBox(My.Resources.STR015, MsgBoxStyle.Information)

        ' Returns focus to the first box; its GotFocus handler makes it the highlighted active
        ' control.
        txAscii1.Select()

    End Sub

    ''' <summary>
    ''' Follows the same confirm pattern as btnClearData, for the 30 mask boxes. With every mask set
    ''' to "FF", once the entry is saved, the next load leaves cmbMask at index 0.
    ''' </summary>
    Private Sub btnClearMask_Click(sender As Object, e As EventArgs) Handles btnClearMask.Click
        If MsgBox(My.Resources.STR117, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = vbCancel Then Exit Sub

        txMask1.Text = "FF"
        txMask2.Text = "FF"
        txMask3.Text = "FF"
        txMask4.Text = "FF"
        txMask5.Text = "FF"
        txMask6.Text = "FF"
        txMask7.Text = "FF"
        txMask8.Text = "FF"
        txMask9.Text = "FF"
        txMask10.Text = "FF"
        txMask11.Text = "FF"
        txMask12.Text = "FF"
        txMask13.Text = "FF"
        txMask14.Text = "FF"
        txMask15.Text = "FF"
        txMask16.Text = "FF"
        txMask17.Text = "FF"
        txMask18.Text = "FF"
        txMask19.Text = "FF"
        txMask20.Text = "FF"
        txMask21.Text = "FF"
        txMask22.Text = "FF"
        txMask23.Text = "FF"
        txMask24.Text = "FF"
        txMask25.Text = "FF"
        txMask26.Text = "FF"
        txMask27.Text = "FF"
        txMask28.Text = "FF"
        txMask29.Text = "FF"
        txMask30.Text = "FF"

        MsgBox(My.Resources.STR015, MsgBoxStyle.Information)

        ' Called directly here, unlike the data boxes, whose TextChanged handlers raise the flag
        ' themselves.
        mSetDiffFlag(DiffFlag, btnApply)
        txMask1.Select()

    End Sub


    ''' <summary>
    ''' Moves the highlight from the previous active box to pTextBox. The old colours must be
    ''' restored before stActiveControl is reassigned; with the steps swapped, the old box would
    ''' keep the selected colours. previousValue records the text as it was when focus arrived.
    ''' </summary>
    Private Sub txAsciiGotFoucus(pTextBox As TextBox)

        stActiveControl.ForeColor = stNormalForeColor
        stActiveControl.BackColor = stNormalBackColor
        previousValue = pTextBox.Text

        ' Selecting the whole text lets a new entry replace the old one without manual deletion.
        pTextBox.SelectAll()

        stActiveControl = pTextBox

        stActiveControl.ForeColor = stSelectForeColor
        stActiveControl.BackColor = stSelectBackColor

    End Sub
    ''' <summary>
    ''' Fills pLabel with the stAsciiCode entry whose first column equals the box text, or leaves it
    ''' empty when nothing matches, then marks the form changed. pMode 1 (LostFocus) pads the text
    ''' before lookup; pMode 0 (TextChanged) compares the raw text.
    ''' </summary>
    Private Sub txAsciiLostFoucus(pLabel As TextBox, pTextbox As TextBox, pMode As Integer)

        Dim i As Integer
        Dim input As String
        ' Cleared first, so text with no match in the table leaves the label blank instead of
        ' showing the previous result.
        pLabel.Text = ""

        input = pTextbox.Text
        ' Only the local input is padded; the box still shows what was typed. On LostFocus "7" is
        ' looked up as "07", while the TextChanged call looks up "7". Empty text and "0" both
        ' become "00".
        If pMode = 1 Then
            If pTextbox.Text = "" Or pTextbox.Text = "0" Then input = "00"
            If pTextbox.Text = "1" Then input = "01"
            If pTextbox.Text = "2" Then input = "02"
            If pTextbox.Text = "3" Then input = "03"
            If pTextbox.Text = "4" Then input = "04"
            If pTextbox.Text = "5" Then input = "05"
            If pTextbox.Text = "6" Then input = "06"
            If pTextbox.Text = "7" Then input = "07"
            If pTextbox.Text = "8" Then input = "08"
            If pTextbox.Text = "9" Then input = "09"
            ' A lone backslash is replaced by a fixed two-character string before lookup, so it
            ' matches that row of the table rather than a one-character key.
            If pTextbox.Text = "\" Then input = "＼\"
        End If
        ' Scans 128 rows, 0 through &H7F, and stops at the first match, so a duplicate key later
        ' in the table is never shown.
        For i = 0 To &H7F

            If stAsciiCode(i, 0) = input Then
                pLabel.Text = stAsciiCode(i, 1)
                Exit For
            End If
        Next

        ' Runs on every call, including the TextChanged events fired by LoadMe and the clear
        ' buttons, not only after user edits.
        mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    ''' <summary>
    ''' Every txAsciiN box here follows this pattern: GotFocus highlights the box, KeyPress
    ''' upper-cases typed characters, LostFocus looks up the padded text and TextChanged looks up
    ''' the raw text. Box N always pairs with lblAsciiN.
    ''' </summary>
    Private Sub txAscii1_GotFocus(sender As Object, e As EventArgs) Handles txAscii1.GotFocus
        txAsciiGotFoucus(txAscii1)
    End Sub

    Private Sub txAscii1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii1.KeyPress
        ' Only typed keys pass through KeyPress; text that is pasted or set in code keeps its
        ' case.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii1_LostFocus(sender As Object, e As EventArgs) Handles txAscii1.LostFocus
        ' Mode 1 runs the padded lookup once the user leaves the box.
        txAsciiLostFoucus(lblAscii1, txAscii1, 1)

    End Sub

    Private Sub txAscii1_TextChanged(sender As Object, e As EventArgs) Handles txAscii1.TextChanged
        ' Mode 0 refreshes the label on every text change without padding, so a single digit is
        ' looked up as typed until focus leaves and the padded form is used.
        txAsciiLostFoucus(lblAscii1, txAscii1, 0)
    End Sub

    ''' <summary>
    ''' txAscii2 uses the same four handlers as txAscii1, paired with lblAscii2 and slot dt(1).
    ''' </summary>
    Private Sub txAscii2_GotFocus(sender As Object, e As EventArgs) Handles txAscii2.GotFocus
        txAsciiGotFoucus(txAscii2)
    End Sub

    Private Sub txAscii2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii2.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii2_LostFocus(sender As Object, e As EventArgs) Handles txAscii2.LostFocus
        txAsciiLostFoucus(lblAscii2, txAscii2, 1)
    End Sub

    Private Sub txAscii2_TextChanged(sender As Object, e As EventArgs) Handles txAscii2.TextChanged
        txAsciiLostFoucus(lblAscii2, txAscii2, 0)
    End Sub

    Private Sub txAscii3_GotFocus(sender As Object, e As EventArgs) Handles txAscii3.GotFocus
        txAsciiGotFoucus(txAscii3)
    End Sub

    Private Sub txAscii3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii3.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii3_LostFocus(sender As Object, e As EventArgs) Handles txAscii3.LostFocus
        txAsciiLostFoucus(lblAscii3, txAscii3, 1)

    End Sub

    Private Sub txAscii3_TextChanged(sender As Object, e As EventArgs) Handles txAscii3.TextChanged
        txAsciiLostFoucus(lblAscii3, txAscii3, 0)
    End Sub

    Private Sub txAscii4_GotFocus(sender As Object, e As EventArgs) Handles txAscii4.GotFocus
        txAsciiGotFoucus(txAscii4)
    End Sub

    Private Sub txAscii4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii4.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii4_LostFocus(sender As Object, e As EventArgs) Handles txAscii4.LostFocus
        txAsciiLostFoucus(lblAscii4, txAscii4, 1)

    End Sub

    Private Sub txAscii4_TextChanged(sender As Object, e As EventArgs) Handles txAscii4.TextChanged
        txAsciiLostFoucus(lblAscii4, txAscii4, 0)
    End Sub

    Private Sub txAscii5_GotFocus(sender As Object, e As EventArgs) Handles txAscii5.GotFocus
        txAsciiGotFoucus(txAscii5)
    End Sub

    Private Sub txAscii5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii5.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii5_LostFocus(sender As Object, e As EventArgs) Handles txAscii5.LostFocus
        txAsciiLostFoucus(lblAscii5, txAscii5, 1)

    End Sub

    Private Sub txAscii5_TextChanged(sender As Object, e As EventArgs) Handles txAscii5.TextChanged
        txAsciiLostFoucus(lblAscii5, txAscii5, 0)
    End Sub

    Private Sub txAscii6_GotFocus(sender As Object, e As EventArgs) Handles txAscii6.GotFocus
        txAsciiGotFoucus(txAscii6)
    End Sub

    Private Sub txAscii6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii6.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii6_LostFocus(sender As Object, e As EventArgs) Handles txAscii6.LostFocus
        txAsciiLostFoucus(lblAscii6, txAscii6, 1)

    End Sub

    Private Sub txAscii6_TextChanged(sender As Object, e As EventArgs) Handles txAscii6.TextChanged
        txAsciiLostFoucus(lblAscii6, txAscii6, 0)
    End Sub

    Private Sub txAscii7_GotFocus(sender As Object, e As EventArgs) Handles txAscii7.GotFocus
        txAsciiGotFoucus(txAscii7)
    End Sub

    Private Sub txAscii7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii7.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii7_LostFocus(sender As Object, e As EventArgs) Handles txAscii7.LostFocus
        txAsciiLostFoucus(lblAscii7, txAscii7, 1)

    End Sub

    Private Sub txAscii7_TextChanged(sender As Object, e As EventArgs) Handles txAscii7.TextChanged
        txAsciiLostFoucus(lblAscii7, txAscii7, 0)
    End Sub

    Private Sub txAscii8_GotFocus(sender As Object, e As EventArgs) Handles txAscii8.GotFocus
        txAsciiGotFoucus(txAscii8)
    End Sub

    Private Sub txAscii8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii8.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii8_LostFocus(sender As Object, e As EventArgs) Handles txAscii8.LostFocus
        txAsciiLostFoucus(lblAscii8, txAscii8, 1)

    End Sub

    Private Sub txAscii8_TextChanged(sender As Object, e As EventArgs) Handles txAscii8.TextChanged
        txAsciiLostFoucus(lblAscii8, txAscii8, 0)
    End Sub

    Private Sub txAscii9_GotFocus(sender As Object, e As EventArgs) Handles txAscii9.GotFocus
        txAsciiGotFoucus(txAscii9)
    End Sub

    Private Sub txAscii9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii9.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii9_LostFocus(sender As Object, e As EventArgs) Handles txAscii9.LostFocus
        txAsciiLostFoucus(lblAscii9, txAscii9, 1)

    End Sub

    Private Sub txAscii9_TextChanged(sender As Object, e As EventArgs) Handles txAscii9.TextChanged
        txAsciiLostFoucus(lblAscii9, txAscii9, 0)
    End Sub

    ''' <summary>
    ''' From box 10 onward the names have two digits, but the pairing is unchanged: txAscii10 goes
    ''' with lblAscii10 and dt(9).
    ''' </summary>
    Private Sub txAscii10_GotFocus(sender As Object, e As EventArgs) Handles txAscii10.GotFocus
        txAsciiGotFoucus(txAscii10)
    End Sub

    Private Sub txAscii10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii10.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii10_LostFocus(sender As Object, e As EventArgs) Handles txAscii10.LostFocus
        txAsciiLostFoucus(lblAscii10, txAscii10, 1)

    End Sub

    Private Sub txAscii10_TextChanged(sender As Object, e As EventArgs) Handles txAscii10.TextChanged
        txAsciiLostFoucus(lblAscii10, txAscii10, 0)
    End Sub

    Private Sub txAscii11_GotFocus(sender As Object, e As EventArgs) Handles txAscii11.GotFocus
        txAsciiGotFoucus(txAscii11)
    End Sub

    Private Sub txAscii11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii11.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii11_LostFocus(sender As Object, e As EventArgs) Handles txAscii11.LostFocus
        txAsciiLostFoucus(lblAscii11, txAscii11, 1)

    End Sub

    Private Sub txAscii11_TextChanged(sender As Object, e As EventArgs) Handles txAscii11.TextChanged
        txAsciiLostFoucus(lblAscii11, txAscii11, 0)
    End Sub

    Private Sub txAscii12_GotFocus(sender As Object, e As EventArgs) Handles txAscii12.GotFocus
        txAsciiGotFoucus(txAscii12)
    End Sub

    Private Sub txAscii12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii12.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii12_LostFocus(sender As Object, e As EventArgs) Handles txAscii12.LostFocus
        txAsciiLostFoucus(lblAscii12, txAscii12, 1)

    End Sub

    Private Sub txAscii12_TextChanged(sender As Object, e As EventArgs) Handles txAscii12.TextChanged
        txAsciiLostFoucus(lblAscii12, txAscii12, 0)
    End Sub

    Private Sub txAscii13_GotFocus(sender As Object, e As EventArgs) Handles txAscii13.GotFocus
        txAsciiGotFoucus(txAscii13)
    End Sub

    Private Sub txAscii13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii13.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii13_LostFocus(sender As Object, e As EventArgs) Handles txAscii13.LostFocus
        txAsciiLostFoucus(lblAscii13, txAscii13, 1)

    End Sub

    Private Sub txAscii13_TextChanged(sender As Object, e As EventArgs) Handles txAscii13.TextChanged
        txAsciiLostFoucus(lblAscii13, txAscii13, 0)
    End Sub

    Private Sub txAscii14_GotFocus(sender As Object, e As EventArgs) Handles txAscii14.GotFocus
        txAsciiGotFoucus(txAscii14)
    End Sub

    Private Sub txAscii14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii14.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii14_LostFocus(sender As Object, e As EventArgs) Handles txAscii14.LostFocus
        txAsciiLostFoucus(lblAscii14, txAscii14, 1)

    End Sub

    Private Sub txAscii14_TextChanged(sender As Object, e As EventArgs) Handles txAscii14.TextChanged
        txAsciiLostFoucus(lblAscii14, txAscii14, 0)
    End Sub

    Private Sub txAscii15_GotFocus(sender As Object, e As EventArgs) Handles txAscii15.GotFocus
        txAsciiGotFoucus(txAscii15)
    End Sub

    Private Sub txAscii15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii15.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii15_LostFocus(sender As Object, e As EventArgs) Handles txAscii15.LostFocus
        txAsciiLostFoucus(lblAscii15, txAscii15, 1)

    End Sub

    Private Sub txAscii15_TextChanged(sender As Object, e As EventArgs) Handles txAscii15.TextChanged
        txAsciiLostFoucus(lblAscii15, txAscii15, 0)
    End Sub

    Private Sub txAscii16_GotFocus(sender As Object, e As EventArgs) Handles txAscii16.GotFocus
        txAsciiGotFoucus(txAscii16)
    End Sub

    Private Sub txAscii16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii16.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii16_LostFocus(sender As Object, e As EventArgs) Handles txAscii16.LostFocus
        txAsciiLostFoucus(lblAscii16, txAscii16, 1)

    End Sub

    Private Sub txAscii16_TextChanged(sender As Object, e As EventArgs) Handles txAscii16.TextChanged
        txAsciiLostFoucus(lblAscii16, txAscii16, 0)
    End Sub

    Private Sub txAscii17_GotFocus(sender As Object, e As EventArgs) Handles txAscii17.GotFocus
        txAsciiGotFoucus(txAscii17)
    End Sub

    Private Sub txAscii17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii17.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii17_LostFocus(sender As Object, e As EventArgs) Handles txAscii17.LostFocus
        txAsciiLostFoucus(lblAscii17, txAscii17, 1)

    End Sub

    Private Sub txAscii17_TextChanged(sender As Object, e As EventArgs) Handles txAscii17.TextChanged
        txAsciiLostFoucus(lblAscii17, txAscii17, 0)
    End Sub

    Private Sub txAscii18_GotFocus(sender As Object, e As EventArgs) Handles txAscii18.GotFocus
        txAsciiGotFoucus(txAscii18)
    End Sub

    Private Sub txAscii18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txAscii18.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub txAscii18_LostFocus(sender As Object, e As EventArgs) Handles txAscii18.LostFocus
        txAsciiLostFoucus(lblAscii18, txAscii18, 1)

    End Sub

    ''' <summary>
    ''' Like the other boxes, txAscii18 refreshes lblAscii18 in mode 0 on each change; it maps to
    ''' dt(17).
    ''' </summary>
    Private Sub txAscii18_TextChanged(sender As Object, e As EventArgs) Handles txAscii18.TextChanged
        txAsciiLostFoucus(lblAscii18, txAscii18, 0)
    End Sub

End Class
End Namespace
