' Switches the form between three layouts (serial, parallel and CEC, as the code's own comments
' name them) and checks some input values. cmbPortSelectedIndex reshapes the form for index 0, 1
' or 2 by showing and hiding controls, resizing the form from stSize and, for index 1, choosing
' from stMachineType how many pulse rows to show. It and the grid's CellBeginEdit handler do
' nothing unless LoadFlag is 2, and otherwise call mSetDiffFlag. CheckPalse checks one text box's
' range. CheckPJLinkCommand and CheckSizeData both copy txAscii1 to txAscii30 into a 30-entry
' array, then compare it with gPJCmdTBL or with "00".
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These labels and numeric boxes are shown only by the index 0 layout of cmbPortSelectedIndex;
    ''' indexes 1 and 2 hide them.
    ''' </summary>
    Friend WithEvents lblIntervalMS As Label
    Friend WithEvents lblTimeOutMS As Label
    Friend WithEvents txInterval As NumericUpDown
    Friend WithEvents cmbRetryCount As NumericUpDown
    Friend WithEvents txTimeout As NumericUpDown
    ''' <summary>
    ''' The four B combo boxes are shown as part of pnlCEC. When index 2 is chosen they are moved
    ''' from SelectedIndex -1 to 0, so each must hold at least one item.
    ''' </summary>
    Friend WithEvents cmbCEC4B As ComboBox
    Friend WithEvents cmbCEC3B As ComboBox
    Friend WithEvents cmbCEC2B As ComboBox
    Friend WithEvents cmbCEC1B As ComboBox

    ''' <summary>
    ''' Applies the layout for pIndex: 0 serial, 1 parallel, 2 CEC. Any other index only calls
    ''' mSetDiffFlag and leaves the controls unchanged. Nothing happens unless LoadFlag is exactly
    ''' 2, so calls made while LoadFlag holds another value neither call mSetDiffFlag nor change the
    ''' layout.
    ''' </summary>
    Private Sub cmbPortSelectedIndex(pIndex As Integer, sender As Object, e As EventArgs)

        If LoadFlag <> 2 Then Exit Sub

        ' Runs before the Select Case, so mSetDiffFlag is called for every index that gets past
        ' the LoadFlag guard, including one that has no layout branch.
        Call mSetDiffFlag(DiffFlag, btnApply)
        Select Case pIndex
            Case 0
                'シリアルは、選択無し
                pnlCEC.Visible = False
                grpPort.Visible = True
                lblDelay.Visible = True
                txDary.Visible = True
                lblDaryComment.Visible = True
                lblTimeOut.Visible = True
                lblTimeOutMS.Visible = True
                txTimeout.Visible = True
                ' Enabled is reset together with Visible for the timeout, interval, retry and next
                ' controls, so an earlier disabled state does not carry into this layout.
                txTimeout.Enabled = True
                lblInterval.Visible = True
                lblIntervalMS.Visible = True
                txInterval.Visible = True
                txInterval.Enabled = True
                lblRetryCount.Visible = True
                cmbRetryCount.Visible = True

                cmbRetryCount.Enabled = True
                lblNext.Visible = True
                cmbNext.Visible = True
                cmbNext.Enabled = True
                pnlCommand.Visible = True

                pnlCC.Visible = False
                pnlRecv.Visible = True
                pnlPJLink.Visible = True
                grpKeyboad.Visible = True
                pnlMaker.Visible = True
                ' Called after the defaults above, so any visibility or enabled state that handler
                ' sets overrides them. pnlAscii, grdPJ and btnInsert, which indexes 1 and 2 hide,
                ' are not reset in this branch; their state after switching back depends on that
                ' handler.
                Call cmbPJLink_SelectedIndexChanged(sender, e)

                ' Each layout uses its own stSize entry: 1 for serial, 3 for parallel and 4 for
                ' CEC.
                Me.Size = stSize(1)

            Case 1
                'パラレル
                pnlCEC.Visible = False
                grpPort.Visible = False
                pnlPJLink.Visible = False
                grpKeyboad.Visible = False
                pnlMaker.Visible = False
                lblDelay.Visible = True
                txDary.Visible = True
                lblDaryComment.Visible = True
                lblTimeOut.Visible = False
                lblTimeOutMS.Visible = False
                txTimeout.Visible = False
                lblInterval.Visible = False
                lblIntervalMS.Visible = False
                txInterval.Visible = False
                ' pnlCC is moved onto pnlCEC's location, so the parallel panel takes the spot the
                ' hidden CEC panel would use.
                pnlCC.Location = pnlCEC.Location
                pnlCC.Visible = True

                pnlAscii.Visible = False


                pnlCommand.Visible = False
                pnlRecv.Visible = False

                lblRetryCount.Visible = False
                cmbRetryCount.Visible = False
                lblNext.Visible = False
                cmbNext.Visible = False
                pnlAscii.Visible = False
                grdPJ.Visible = False
                btnInsert.Visible = False
                Me.Size = stSize(3)
                lblCC1.Visible = True
                ' Default caption for the single pin label. The SNH820 group below overwrites it,
                ' and the other branches keep it.
                lblCC1.Text = My.Resources.STR_PINNO
                lblCC2.Visible = False
                lblCC3.Visible = False


                ' The machine type picks how many pulse rows (cmbCC, txPalse, lblms and lblComment
                ' sets) stay visible. SFD215 group: 3; SNH820 group: 9; SNH82F: 6;
                ' IsIXMETOR_SSeries: 3; any other type: 6. lblPalse1 and txPalse1 are always left
                ' visible.
                Select Case stMachineType
                    Case FixModel.SFD215, FixModel.SFD220, FixModel.SFD222V, FixModel.SFD222W
                        lblCC2CH1.Visible = False
                        lblCC2CH2.Visible = False
                        lblCC2CH3.Visible = False

                        lblCC3CH1.Visible = False
                        lblCC3CH2.Visible = False
                        lblCC3CH3.Visible = False

                        cmbCC1.Visible = True
                        cmbCC2.Visible = True
                        cmbCC3.Visible = True
                        cmbCC4.Visible = False
                        cmbCC5.Visible = False
                        cmbCC6.Visible = False
                        cmbCC7.Visible = False
                        cmbCC8.Visible = False
                        cmbCC9.Visible = False

                        lblPalse2.Visible = True
                        lblPalse3.Visible = True
                        lblPalse4.Visible = False
                        lblPalse5.Visible = False
                        lblPalse6.Visible = False
                        lblPalse7.Visible = False
                        lblPalse8.Visible = False
                        lblPalse9.Visible = False

                        txPalse1.Visible = True
                        txPalse2.Visible = True
                        txPalse3.Visible = True
                        txPalse4.Visible = False
                        txPalse5.Visible = False
                        txPalse6.Visible = False
                        txPalse7.Visible = False
                        txPalse8.Visible = False
                        txPalse9.Visible = False

                        lblms1.Visible = True
                        lblms2.Visible = True
                        lblms3.Visible = True
                        lblms4.Visible = False
                        lblms5.Visible = False
                        lblms6.Visible = False
                        lblms7.Visible = False
                        lblms8.Visible = False
                        lblms9.Visible = False
                        lblComment1.Visible = True
                        lblComment2.Visible = True
                        lblComment3.Visible = True
                        lblComment4.Visible = False
                        lblComment5.Visible = False
                        lblComment6.Visible = False
                        lblComment7.Visible = False
                        lblComment8.Visible = False
                        lblComment9.Visible = False

                        ' Moves lblComments up to the second channel-label row, which is hidden
                        ' here, so the comment caption sits next to the three visible rows.
                        lblComments.Top = lblCC2CH1.Top
                    Case FixModel.SNH820A, FixModel.SNH820B, FixModel.SNH822, FixModel.SNH870
                        ' Substring(1) drops the first character of the resource text and appends
                        ' a digit, so the three labels differ only by their trailing 1, 2 or 3.
                        ' The resource text must not be empty, or Substring(1) throws.
                        lblCC1.Text = My.Resources.STR_PINNO.Substring(1) & "1"
                        lblCC2.Text = My.Resources.STR_PINNO.Substring(1) & "2"
                        lblCC3.Text = My.Resources.STR_PINNO.Substring(1) & "3"

                        lblCC1.Visible = True
                        lblCC2.Visible = True
                        lblCC3.Visible = True

                        lblCC2CH1.Visible = True
                        lblCC2CH2.Visible = True
                        lblCC2CH3.Visible = True

                        lblCC3CH1.Visible = True
                        lblCC3CH2.Visible = True
                        lblCC3CH3.Visible = True

                        cmbCC1.Visible = True
                        cmbCC2.Visible = True
                        cmbCC3.Visible = True
                        cmbCC4.Visible = True
                        cmbCC5.Visible = True
                        cmbCC6.Visible = True
                        cmbCC7.Visible = True
                        cmbCC8.Visible = True
                        cmbCC9.Visible = True

                        ' All nine rows are shown in this branch, and lblComments.Top is not set,
                        ' so the caption keeps whatever position an earlier layout left it at.
                        lblPalse2.Visible = True
                        lblPalse3.Visible = True
                        lblPalse4.Visible = True
                        lblPalse5.Visible = True
                        lblPalse6.Visible = True
                        lblPalse7.Visible = True
                        lblPalse8.Visible = True
                        lblPalse9.Visible = True
                        txPalse1.Visible = True
                        txPalse2.Visible = True
                        txPalse3.Visible = True
                        txPalse4.Visible = True
                        txPalse5.Visible = True
                        txPalse6.Visible = True
                        txPalse7.Visible = True
                        txPalse8.Visible = True
                        txPalse9.Visible = True

                        lblms1.Visible = True
                        lblms2.Visible = True
                        lblms3.Visible = True
                        lblms4.Visible = True
                        lblms5.Visible = True
                        lblms6.Visible = True
                        lblms7.Visible = True
                        lblms8.Visible = True
                        lblms9.Visible = True

                        lblComment1.Visible = True
                        lblComment2.Visible = True
                        lblComment3.Visible = True
                        lblComment4.Visible = True
                        lblComment5.Visible = True
                        lblComment6.Visible = True
                        lblComment7.Visible = True
                        lblComment8.Visible = True
                        lblComment9.Visible = True

                    Case FixModel.SNH82F
                        lblCC2CH1.Visible = True
                        lblCC2CH2.Visible = True
                        lblCC2CH3.Visible = True

                        lblCC3CH1.Visible = False
                        lblCC3CH2.Visible = False
                        lblCC3CH3.Visible = False

                        cmbCC1.Visible = True
                        cmbCC2.Visible = True
                        cmbCC3.Visible = True
                        cmbCC4.Visible = True
                        cmbCC5.Visible = True
                        cmbCC6.Visible = True
                        cmbCC7.Visible = False
                        cmbCC8.Visible = False
                        cmbCC9.Visible = False

                        lblPalse2.Visible = True
                        lblPalse3.Visible = True
                        lblPalse4.Visible = True
                        lblPalse5.Visible = True
                        lblPalse6.Visible = True
                        lblPalse7.Visible = False
                        lblPalse8.Visible = False
                        lblPalse9.Visible = False

                        txPalse1.Visible = True
                        txPalse2.Visible = True
                        txPalse3.Visible = True
                        txPalse4.Visible = True
                        txPalse5.Visible = True
                        txPalse6.Visible = True
                        txPalse7.Visible = False
                        txPalse8.Visible = False
                        txPalse9.Visible = False

                        lblms1.Visible = True
                        lblms2.Visible = True
                        lblms3.Visible = True
                        lblms4.Visible = True
                        lblms5.Visible = True
                        lblms6.Visible = True
                        lblms7.Visible = False
                        lblms8.Visible = False
                        lblms9.Visible = False


                        lblComment1.Visible = True
                        lblComment2.Visible = True
                        lblComment3.Visible = True
                        lblComment4.Visible = True
                        lblComment5.Visible = True
                        lblComment6.Visible = True
                        lblComment7.Visible = False
                        lblComment8.Visible = False
                        lblComment9.Visible = False


                        ' Aligns lblComments with the third channel-label row, which is hidden
                        ' here, placing it just below the six visible rows.
                        lblComments.Top = lblCC3CH1.Top
                    Case Else
                        ' IsIXMETOR_SSeries models get the same three-row layout as the SFD215
                        ' group, including the lblComments position.
                        If IsIXMETOR_SSeries() = True Then
                            lblCC2CH1.Visible = False
                            lblCC2CH2.Visible = False
                            lblCC2CH3.Visible = False

                            lblCC3CH1.Visible = False
                            lblCC3CH2.Visible = False
                            lblCC3CH3.Visible = False

                            cmbCC1.Visible = True
                            cmbCC2.Visible = True
                            cmbCC3.Visible = True
                            cmbCC4.Visible = False
                            cmbCC5.Visible = False
                            cmbCC6.Visible = False
                            cmbCC7.Visible = False
                            cmbCC8.Visible = False
                            cmbCC9.Visible = False

                            lblPalse2.Visible = True
                            lblPalse3.Visible = True
                            lblPalse4.Visible = False
                            lblPalse5.Visible = False
                            lblPalse6.Visible = False
                            lblPalse7.Visible = False
                            lblPalse8.Visible = False
                            lblPalse9.Visible = False

                            txPalse1.Visible = True
                            txPalse2.Visible = True
                            txPalse3.Visible = True
                            txPalse4.Visible = False
                            txPalse5.Visible = False
                            txPalse6.Visible = False
                            txPalse7.Visible = False
                            txPalse8.Visible = False
                            txPalse9.Visible = False

                            lblms1.Visible = True
                            lblms2.Visible = True
                            lblms3.Visible = True
                            lblms4.Visible = False
                            lblms5.Visible = False
                            lblms6.Visible = False
                            lblms7.Visible = False
                            lblms8.Visible = False
                            lblms9.Visible = False

                            lblComment1.Visible = True
                            lblComment2.Visible = True
                            lblComment3.Visible = True
                            lblComment4.Visible = False
                            lblComment5.Visible = False
                            lblComment6.Visible = False
                            lblComment7.Visible = False
                            lblComment8.Visible = False
                            lblComment9.Visible = False

                            lblComments.Top = lblCC2CH1.Top

                        Else

                            ' Only this fallback branch writes fixed captions into the six channel
                            ' labels of the first two rows. Other branches leave those texts, and
                            ' lblCC1CH visibility, as they were.
                            lblCC1CH1.Visible = True
                            lblCC1CH1.Text = "22"
                            lblCC1CH2.Visible = True
                            lblCC1CH2.Text = "23"
                            lblCC1CH3.Visible = True
                            lblCC1CH3.Text = "24"

                            lblCC2CH1.Visible = True
                            lblCC2CH1.Text = "47"
                            lblCC2CH2.Visible = True
                            lblCC2CH2.Text = "48"
                            lblCC2CH3.Visible = True
                            lblCC2CH3.Text = "49"

                            lblCC3CH1.Visible = False
                            lblCC3CH2.Visible = False
                            lblCC3CH3.Visible = False

                            cmbCC1.Visible = True
                            cmbCC2.Visible = True
                            cmbCC3.Visible = True
                            cmbCC4.Visible = True
                            cmbCC5.Visible = True
                            cmbCC6.Visible = True
                            cmbCC7.Visible = False
                            cmbCC8.Visible = False
                            cmbCC9.Visible = False

                            lblPalse2.Visible = True
                            lblPalse3.Visible = True
                            lblPalse4.Visible = True
                            lblPalse5.Visible = True
                            lblPalse6.Visible = True
                            lblPalse7.Visible = False
                            lblPalse8.Visible = False
                            lblPalse9.Visible = False

                            txPalse1.Visible = True
                            txPalse2.Visible = True
                            txPalse3.Visible = True
                            txPalse4.Visible = True
                            txPalse5.Visible = True
                            txPalse6.Visible = True
                            txPalse7.Visible = False
                            txPalse8.Visible = False
                            txPalse9.Visible = False

                            lblms1.Visible = True
                            lblms2.Visible = True
                            lblms3.Visible = True
                            lblms4.Visible = True
                            lblms5.Visible = True
                            lblms6.Visible = True
                            lblms7.Visible = False
                            lblms8.Visible = False
                            lblms9.Visible = False

                            lblComment1.Visible = True
                            lblComment2.Visible = True
                            lblComment3.Visible = True
                            lblComment4.Visible = True
                            lblComment5.Visible = True
                            lblComment6.Visible = True
                            lblComment7.Visible = False
                            lblComment8.Visible = False
                            lblComment9.Visible = False


                            ' Same six-row layout and comment position as the SNH82F branch, with
                            ' fixed channel captions added.
                            lblComments.Top = lblCC3CH1.Top
                        End If
                End Select

            Case 2
                'CEC選択
                pnlCEC.Visible = True

                ' Each output group's Enabled state comes from its wDisplayFlag entry, indexes 0
                ' to 3. The array must hold at least four entries.
                grpOut1.Enabled = wDisplayFlag(0)
                grpOut2.Enabled = wDisplayFlag(1)
                grpOut3.Enabled = wDisplayFlag(2)
                grpOut4.Enabled = wDisplayFlag(3)

                grpPort.Visible = False
                pnlPJLink.Visible = False
                grpKeyboad.Visible = False
                pnlMaker.Visible = False
                lblDelay.Visible = True
                txDary.Visible = True
                lblDaryComment.Visible = True
                lblTimeOut.Visible = False
                lblTimeOutMS.Visible = False
                txTimeout.Visible = False
                lblInterval.Visible = False
                lblIntervalMS.Visible = False
                txInterval.Visible = False
                pnlCC.Visible = False
                pnlAscii.Visible = False

                pnlCommand.Visible = False
                pnlRecv.Visible = False

                lblRetryCount.Visible = False
                cmbRetryCount.Visible = False
                lblNext.Visible = False
                cmbNext.Visible = False
                pnlAscii.Visible = False
                grdPJ.Visible = False
                btnInsert.Visible = False
                ' A combo box with no selection (-1) is set to its first item, so each CEC setting
                ' has a value when shown. Setting SelectedIndex raises that combo's
                ' SelectedIndexChanged, and it throws if the combo has no items.
                If cmbCEC1.SelectedIndex = -1 Then cmbCEC1.SelectedIndex = 0
                If cmbCEC2.SelectedIndex = -1 Then cmbCEC2.SelectedIndex = 0
                If cmbCEC3.SelectedIndex = -1 Then cmbCEC3.SelectedIndex = 0
                If cmbCEC4.SelectedIndex = -1 Then cmbCEC4.SelectedIndex = 0

                If cmbCEC1B.SelectedIndex = -1 Then cmbCEC1B.SelectedIndex = 0
                If cmbCEC2B.SelectedIndex = -1 Then cmbCEC2B.SelectedIndex = 0
                If cmbCEC3B.SelectedIndex = -1 Then cmbCEC3B.SelectedIndex = 0
                If cmbCEC4B.SelectedIndex = -1 Then cmbCEC4B.SelectedIndex = 0
                Me.Size = stSize(4)
        End Select
    End Sub
    ''' <summary>
    ''' mSetDiffFlag is called as soon as a cell edit begins, before any value is committed, so an
    ''' edit that is later cancelled still triggers it. Like the port handler, this does nothing
    ''' unless LoadFlag is 2.
    ''' </summary>
    Private Sub grdRecvCmd_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdRecvCmd.CellBeginEdit

        If LoadFlag <> 2 Then Exit Sub

        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Reuses the btnRecvCmd Click handler instead of repeating its logic. There is no LoadFlag
    ''' check. Double-clicking a header cell, where RowIndex is -1, also reaches it, and
    ''' PerformClick raises Click only when the button can be selected.
    ''' </summary>
    Private Sub grdRecvCmd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdRecvCmd.CellDoubleClick
        btnRecvCmd.PerformClick()
    End Sub
    ''' <summary>
    ''' Accepts 0, or a whole value from 100 to 9990. On any failure it shows STR004, moves focus to
    ''' pTextBox and returns False, because bRet is still False at each Exit Function.
    ''' </summary>
    Private Function CheckPalse(ByVal pTextBox As TextBox) As Boolean
        Dim bRet As Boolean
        Dim wNo As Integer

        bRet = False

        If IsNumeric(pTextBox.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            pTextBox.Select()
            Exit Function
        End If
        ' Val parses the text and CInt rounds it with banker's rounding. For example, "99.6"
        ' becomes 100 and passes, while "99.4" becomes 99 and is rejected by the range check
        ' below.
        wNo = CInt(Val(pTextBox.Text))

        If wNo < 0 Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            pTextBox.Select()
            Exit Function
        End If

        ' Zero is allowed as a separate case outside the range. For example, "50" gives wNo = 50,
        ' which is non-zero and below 100, so it fails; "0" skips this block and returns True.
        If wNo <> 0 Then
            If Not (wNo >= 100 And wNo <= 9990) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                pTextBox.Select()
                Exit Function
            End If
        End If

        bRet = True
        Return bRet
    End Function
    ''' <summary>
    ''' Returns True only when the first cmbSize.Value ASCII boxes match, entry by entry, some
    ''' gPJCmdTBL row whose size equals cmbSize.Value. A size of 0 or less returns False without
    ''' searching.
    ''' </summary>
    Private Function CheckPJLinkCommand() As Boolean
        Dim bRet As Boolean
        Dim pWork(29) As String

        Dim wRet As Boolean
        Dim wCnt As Integer

        bRet = False

        pWork(0) = txAscii1.Text
        pWork(1) = txAscii2.Text
        pWork(2) = txAscii3.Text
        pWork(3) = txAscii4.Text
        pWork(4) = txAscii5.Text
        pWork(5) = txAscii6.Text
        pWork(6) = txAscii7.Text
        pWork(7) = txAscii8.Text
        pWork(8) = txAscii9.Text
        pWork(9) = txAscii10.Text
        pWork(10) = txAscii11.Text
        pWork(11) = txAscii12.Text
        pWork(12) = txAscii13.Text
        pWork(13) = txAscii14.Text
        pWork(14) = txAscii15.Text
        pWork(15) = txAscii16.Text
        pWork(16) = txAscii17.Text
        pWork(17) = txAscii18.Text
        pWork(18) = txAscii19.Text
        pWork(19) = txAscii20.Text
        pWork(20) = txAscii21.Text
        pWork(21) = txAscii22.Text
        pWork(22) = txAscii23.Text
        pWork(23) = txAscii24.Text
        pWork(24) = txAscii25.Text
        pWork(25) = txAscii26.Text
        pWork(26) = txAscii27.Text
        pWork(27) = txAscii28.Text
        pWork(28) = txAscii29.Text
        pWork(29) = txAscii30.Text

        If cmbSize.Value > 0 Then
            ' Scans at most 63 table rows (0 to 62). A row with size 0 or less ends the search, so
            ' rows after the first empty one are never checked.
            For wCnt = 0 To 62

                If gPJCmdTBL(wCnt).size <= 0 Then Exit For

                If gPJCmdTBL(wCnt).size = cmbSize.Value Then

                    wRet = True

                    ' Compares only the first size entries. With size 3, only txAscii1 to txAscii3
                    ' are compared to dt(0) to dt(2), and later boxes are ignored. pWork holds 30
                    ' entries, so a matching row's size must not exceed 30.
                    For ii As Integer = 0 To gPJCmdTBL(wCnt).size - 1
                        If pWork(ii) <> gPJCmdTBL(wCnt).dt(ii) Then
                            wRet = False
                            Exit For
                        End If
                    Next
                    ' The first fully matching row ends the outer loop with True. A mismatch moves
                    ' on to the next row of the same size.
                    If wRet = True Then
                        bRet = True
                        Exit For
                    End If
                End If
            Next

        End If

        Return bRet
    End Function
    ''' <summary>
    ''' Returns True if any ASCII box from zero-based index pNo to 29 holds text other than "00".
    ''' For example, with pNo = 5, boxes txAscii6 to txAscii30 all holding "00" give False, and one
    ''' holding "0A" or left blank gives True.
    ''' </summary>
    Private Function CheckSizeData(ByVal pNo As Integer) As Boolean
        Dim bRet As Boolean
        Dim pWork(29) As String

        Dim ii As Integer

        bRet = False

        pWork(0) = txAscii1.Text
        pWork(1) = txAscii2.Text
        pWork(2) = txAscii3.Text
        pWork(3) = txAscii4.Text
        pWork(4) = txAscii5.Text
        pWork(5) = txAscii6.Text
        pWork(6) = txAscii7.Text
        pWork(7) = txAscii8.Text
        pWork(8) = txAscii9.Text
        pWork(9) = txAscii10.Text
        pWork(10) = txAscii11.Text
        pWork(11) = txAscii12.Text
        pWork(12) = txAscii13.Text
        pWork(13) = txAscii14.Text
        pWork(14) = txAscii15.Text
        pWork(15) = txAscii16.Text
        pWork(16) = txAscii17.Text
        pWork(17) = txAscii18.Text
        pWork(18) = txAscii19.Text
        pWork(19) = txAscii20.Text
        pWork(20) = txAscii21.Text
        pWork(21) = txAscii22.Text
        pWork(22) = txAscii23.Text
        pWork(23) = txAscii24.Text
        pWork(24) = txAscii25.Text
        pWork(25) = txAscii26.Text
        pWork(26) = txAscii27.Text
        pWork(27) = txAscii28.Text
        pWork(28) = txAscii29.Text
        pWork(29) = txAscii30.Text

        ' There is no early exit, so all remaining entries are read even after a match. A pNo
        ' above 29 skips the loop and returns False, and a negative pNo throws on pWork.
        For ii = pNo To 29
            If pWork(ii) <> "00" Then
                bRet = True
            End If
        Next

        Return bRet
    End Function
End Class
End Namespace
