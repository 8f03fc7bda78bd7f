' Copies one entry of the shared gCmdTBL command table into this form's controls and back again.
' LoadMe reads entry pNo and sets the port selector, the port check boxes, the CEC selections, the
' timing fields, thirty data boxes, nine cc/palse pairs, the 32-row receive grid and the
' display/delimiter settings. SaveMe calls Clear on the same entry and rebuilds it from those
' controls. Both branch on the shared stMachineType and stIXMETOR804FDOpt values, so the meaning
' of cmbPort index 2 and the set of secondary CEC combos depend on that state. SaveMe also packs
' the chosen ports into one integer in port, using a different bit layout for machine type 10 than
' for other machines.
Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pNo is the zero-based table index. Controls outside the port branch that applies are not
    ''' touched, so the port check boxes keep their earlier state when the entry is CEC, CC or none.
    ''' </summary>
    Private Sub LoadMe(ByVal pNo As Integer)

        ' Fills wDisplayFlag. Its first four entries decide below whether each primary CEC combo
        ' gets its stored value or is disabled.
        Call mGetOutputChannelFlag(wDisplayFlag)

        ' The label shows the entry one-based, so pNo 0 displays as 1.
        lblNo.Text = pNo + 1
        Dim i As Integer
        Dim wCEC As Long = 0

        ' CEC is tested before CC, none and RS/LAN, so an entry with portCEC set shows as CEC
        ' whatever other flags it has. The index used matches SaveMe: index 2 means CEC on machine
        ' type 10, and index 3 means CEC on other machines.
        If gCmdTBL(pNo).portCEC = 1 Then
            If stMachineType = 10 Then
                cmbPort.SelectedIndex = 2
            Else
                cmbPort.SelectedIndex = 3
            End If
            ' CECStop 1 selects rdoStay, and any other value selects rdoStop. SaveMe maps these
            ' back as Stay to 1 and Stop to 0.
            If gCmdTBL(pNo).CECStop = 1 Then
                rdoStay.Checked = True
                rdoStop.Checked = False
            Else
                rdoStay.Checked = False
                rdoStop.Checked = True
            End If
            ' A disabled combo keeps whatever index it already had. SaveMe still reads
            ' SelectedIndex from all four combos.
            If wDisplayFlag(0) = True Then cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1 Else cmbCEC1.Enabled = False
            If wDisplayFlag(1) = True Then cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2 Else cmbCEC2.Enabled = False
            If wDisplayFlag(2) = True Then cmbCEC3.SelectedIndex = gCmdTBL(pNo).CECCommand3 Else cmbCEC3.Enabled = False
            If wDisplayFlag(3) = True Then cmbCEC4.SelectedIndex = gCmdTBL(pNo).CECCommand4 Else cmbCEC4.Enabled = False

            ' Option 0 loads no secondary combos, 2 loads the first two, and 4 loads all four. Any
            ' other value also loads none, and SaveMe uses the same switch.
            If stMachineType = 10 Then
                Select Case stIXMETOR804FDOpt
                    Case 0
                    Case 2
                        cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
                        cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6
                    Case 4
                        cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
                        cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6
                        cmbCEC3B.SelectedIndex = gCmdTBL(pNo).CECCommand7
                        cmbCEC4B.SelectedIndex = gCmdTBL(pNo).CECCommand8
                End Select

            End If
        Else
            ' The check boxes are set only in the RS/LAN branch. chkPort1 to 6 follow RS1 to 6,
            ' chkPort7 to 18 follow LAN1 to 12, and chkPort19 follows loopback.
            If gCmdTBL(pNo).portCC = 1 Then
                cmbPort.SelectedIndex = 2
            ElseIf gCmdTBL(pNo).portNone = 1 Then
                cmbPort.SelectedIndex = 0
            Else
                cmbPort.SelectedIndex = 1
                If gCmdTBL(pNo).portRS1 = 1 Then chkPort1.Checked = True Else chkPort1.Checked = False
                If gCmdTBL(pNo).portRS2 = 1 Then chkPort2.Checked = True Else chkPort2.Checked = False
                If gCmdTBL(pNo).portRS3 = 1 Then chkPort3.Checked = True Else chkPort3.Checked = False
                If gCmdTBL(pNo).portRS4 = 1 Then chkPort4.Checked = True Else chkPort4.Checked = False
                If gCmdTBL(pNo).portRS5 = 1 Then chkPort5.Checked = True Else chkPort5.Checked = False
                If gCmdTBL(pNo).portRS6 = 1 Then chkPort6.Checked = True Else chkPort6.Checked = False
                If gCmdTBL(pNo).portLAN1 = 1 Then chkPort7.Checked = True Else chkPort7.Checked = False
                If gCmdTBL(pNo).portLAN2 = 1 Then chkPort8.Checked = True Else chkPort8.Checked = False
                If gCmdTBL(pNo).portLAN3 = 1 Then chkPort9.Checked = True Else chkPort9.Checked = False
                If gCmdTBL(pNo).portLAN4 = 1 Then chkPort10.Checked = True Else chkPort10.Checked = False
                If gCmdTBL(pNo).portLAN5 = 1 Then chkPort11.Checked = True Else chkPort11.Checked = False
                If gCmdTBL(pNo).portLAN6 = 1 Then chkPort12.Checked = True Else chkPort12.Checked = False
                If gCmdTBL(pNo).portLAN7 = 1 Then chkPort13.Checked = True Else chkPort13.Checked = False
                If gCmdTBL(pNo).portLAN8 = 1 Then chkPort14.Checked = True Else chkPort14.Checked = False
                If gCmdTBL(pNo).portLAN9 = 1 Then chkPort15.Checked = True Else chkPort15.Checked = False
                If gCmdTBL(pNo).portLAN10 = 1 Then chkPort16.Checked = True Else chkPort16.Checked = False
                If gCmdTBL(pNo).portLAN11 = 1 Then chkPort17.Checked = True Else chkPort17.Checked = False
                If gCmdTBL(pNo).portLAN12 = 1 Then chkPort18.Checked = True Else chkPort18.Checked = False
                If gCmdTBL(pNo).portLoopBack = 1 Then chkPort19.Checked = True Else chkPort19.Checked = False
            End If
        End If

        ' LAN n is paired with gPortConfigTBL(n + 4), so LAN3 checks entry 7. The test runs
        ' whichever port branch was taken above. VB's And/Or evaluate every term, so entries 5 to
        ' 12 of gPortConfigTBL are always read. SaveMe does not write cmbPJLink back.
        If (gCmdTBL(pNo).portLAN1 = 1 And gPortConfigTBL(5).Mode = 1) Or
            (gCmdTBL(pNo).portLAN2 = 1 And gPortConfigTBL(6).Mode = 1) Or
            (gCmdTBL(pNo).portLAN3 = 1 And gPortConfigTBL(7).Mode = 1) Or
            (gCmdTBL(pNo).portLAN4 = 1 And gPortConfigTBL(8).Mode = 1) Or
            (gCmdTBL(pNo).portLAN5 = 1 And gPortConfigTBL(9).Mode = 1) Or
            (gCmdTBL(pNo).portLAN6 = 1 And gPortConfigTBL(10).Mode = 1) Or
            (gCmdTBL(pNo).portLAN7 = 1 And gPortConfigTBL(11).Mode = 1) Or
            (gCmdTBL(pNo).portLAN8 = 1 And gPortConfigTBL(12).Mode = 1) Then
            cmbPJLink.SelectedIndex = 1
        Else
            cmbPJLink.SelectedIndex = 0
        End If

        ' The memo passes through mMemoSpaceCute for display. SaveMe stores txMemo.Text as it
        ' stands.
        txMemo.Text = mMemoSpaceCute(gCmdTBL(pNo).memo)
        ' Str puts a leading space before non-negative numbers, so 250 shows as " 250". SaveMe
        ' reads the box back with Val, which ignores that space.
        txDary.Text = Str(gCmdTBL(pNo).dray)
        txTimeout.Text = Str(gCmdTBL(pNo).timeout)
        ' A negative retry count leaves the combo text as it was, and SaveMe then saves whatever
        ' that text parses to.
        If gCmdTBL(pNo).retrycount >= 0 Then cmbRetryCount.Text = gCmdTBL(pNo).retrycount
        txInterval.Text = Str(gCmdTBL(pNo).interval)
        cmbNext.SelectedIndex = gCmdTBL(pNo).over
        cmbSize.Value = gCmdTBL(pNo).size
        ' Box txAsciiN holds dt(N - 1), and SaveMe uses the same mapping.
        txAscii1.Text = gCmdTBL(pNo).dt(0)
        txAscii2.Text = gCmdTBL(pNo).dt(1)
        txAscii3.Text = gCmdTBL(pNo).dt(2)
        txAscii4.Text = gCmdTBL(pNo).dt(3)
        txAscii5.Text = gCmdTBL(pNo).dt(4)
        txAscii6.Text = gCmdTBL(pNo).dt(5)
        txAscii7.Text = gCmdTBL(pNo).dt(6)
        txAscii8.Text = gCmdTBL(pNo).dt(7)
        txAscii9.Text = gCmdTBL(pNo).dt(8)
        txAscii10.Text = gCmdTBL(pNo).dt(9)
        txAscii11.Text = gCmdTBL(pNo).dt(10)
        txAscii12.Text = gCmdTBL(pNo).dt(11)
        txAscii13.Text = gCmdTBL(pNo).dt(12)
        txAscii14.Text = gCmdTBL(pNo).dt(13)
        txAscii15.Text = gCmdTBL(pNo).dt(14)
        txAscii16.Text = gCmdTBL(pNo).dt(15)
        txAscii17.Text = gCmdTBL(pNo).dt(16)
        txAscii18.Text = gCmdTBL(pNo).dt(17)
        txAscii19.Text = gCmdTBL(pNo).dt(18)
        txAscii20.Text = gCmdTBL(pNo).dt(19)
        txAscii21.Text = gCmdTBL(pNo).dt(20)
        txAscii22.Text = gCmdTBL(pNo).dt(21)
        txAscii23.Text = gCmdTBL(pNo).dt(22)
        txAscii24.Text = gCmdTBL(pNo).dt(23)
        txAscii25.Text = gCmdTBL(pNo).dt(24)
        txAscii26.Text = gCmdTBL(pNo).dt(25)
        txAscii27.Text = gCmdTBL(pNo).dt(26)
        txAscii28.Text = gCmdTBL(pNo).dt(27)
        txAscii29.Text = gCmdTBL(pNo).dt(28)
        txAscii30.Text = gCmdTBL(pNo).dt(29)
        ' Each label is refreshed only after its box holds the loaded value, so the labels follow
        ' the entry just loaded rather than the previous one.
        SetLabelAscii(lblAscii1, txAscii1)
        SetLabelAscii(lblAscii2, txAscii2)
        SetLabelAscii(lblAscii3, txAscii3)
        SetLabelAscii(lblAscii4, txAscii4)
        SetLabelAscii(lblAscii5, txAscii5)
        SetLabelAscii(lblAscii6, txAscii6)
        SetLabelAscii(lblAscii7, txAscii7)
        SetLabelAscii(lblAscii8, txAscii8)
        SetLabelAscii(lblAscii9, txAscii9)
        SetLabelAscii(lblAscii10, txAscii10)
        SetLabelAscii(lblAscii11, txAscii11)
        SetLabelAscii(lblAscii12, txAscii12)
        SetLabelAscii(lblAscii13, txAscii13)
        SetLabelAscii(lblAscii14, txAscii14)
        SetLabelAscii(lblAscii15, txAscii15)
        SetLabelAscii(lblAscii16, txAscii16)
        SetLabelAscii(lblAscii17, txAscii17)
        SetLabelAscii(lblAscii18, txAscii18)
        SetLabelAscii(lblAscii19, txAscii19)
        SetLabelAscii(lblAscii20, txAscii20)
        SetLabelAscii(lblAscii21, txAscii21)
        SetLabelAscii(lblAscii22, txAscii22)
        SetLabelAscii(lblAscii23, txAscii23)
        SetLabelAscii(lblAscii24, txAscii24)
        SetLabelAscii(lblAscii25, txAscii25)
        SetLabelAscii(lblAscii26, txAscii26)
        SetLabelAscii(lblAscii27, txAscii27)
        SetLabelAscii(lblAscii28, txAscii28)
        SetLabelAscii(lblAscii29, txAscii29)
        SetLabelAscii(lblAscii30, txAscii30)
        ' cmbCCN takes cc(N - 1). The palse boxes are filled next and may then be overridden by
        ' the selection checks that follow.
        cmbCC1.SelectedIndex = gCmdTBL(pNo).cc(0)
        cmbCC2.SelectedIndex = gCmdTBL(pNo).cc(1)
        cmbCC3.SelectedIndex = gCmdTBL(pNo).cc(2)
        cmbCC4.SelectedIndex = gCmdTBL(pNo).cc(3)
        cmbCC5.SelectedIndex = gCmdTBL(pNo).cc(4)
        cmbCC6.SelectedIndex = gCmdTBL(pNo).cc(5)
        cmbCC7.SelectedIndex = gCmdTBL(pNo).cc(6)
        cmbCC8.SelectedIndex = gCmdTBL(pNo).cc(7)
        cmbCC9.SelectedIndex = gCmdTBL(pNo).cc(8)
        txPalse1.Text = Str(gCmdTBL(pNo).palse(0))
        txPalse2.Text = Str(gCmdTBL(pNo).palse(1))
        txPalse3.Text = Str(gCmdTBL(pNo).palse(2))
        txPalse4.Text = Str(gCmdTBL(pNo).palse(3))
        txPalse5.Text = Str(gCmdTBL(pNo).palse(4))
        txPalse6.Text = Str(gCmdTBL(pNo).palse(5))
        txPalse7.Text = Str(gCmdTBL(pNo).palse(6))
        txPalse8.Text = Str(gCmdTBL(pNo).palse(7))
        txPalse9.Text = Str(gCmdTBL(pNo).palse(8))

        ' Selection 2 or 3 disables the paired palse box and forces it to 0, hiding the stored
        ' value. For example, cc(0) = 3 with palse(0) = 500 shows 0 in txPalse1, and SaveMe then
        ' writes 0 into palse(0). Any other selection re-enables the box.
        If cmbCC1.SelectedIndex = 2 Or cmbCC1.SelectedIndex = 3 Then
            txPalse1.Enabled = False
            txPalse1.Text = 0
        Else
            txPalse1.Enabled = True
        End If
        If cmbCC2.SelectedIndex = 2 Or cmbCC2.SelectedIndex = 3 Then
            txPalse2.Enabled = False
            txPalse2.Text = 0
        Else
            txPalse2.Enabled = True
        End If
        If cmbCC3.SelectedIndex = 2 Or cmbCC3.SelectedIndex = 3 Then
            txPalse3.Enabled = False
            txPalse3.Text = 0
        Else
            txPalse3.Enabled = True
        End If
        If cmbCC4.SelectedIndex = 2 Or cmbCC4.SelectedIndex = 3 Then
            txPalse4.Enabled = False
            txPalse4.Text = 0
        Else
            txPalse4.Enabled = True
        End If
        If cmbCC5.SelectedIndex = 2 Or cmbCC5.SelectedIndex = 3 Then
            txPalse5.Enabled = False
            txPalse5.Text = 0
        Else
            txPalse5.Enabled = True
        End If
        If cmbCC6.SelectedIndex = 2 Or cmbCC6.SelectedIndex = 3 Then
            txPalse6.Enabled = False
            txPalse6.Text = 0
        Else
            txPalse6.Enabled = True
        End If
        If cmbCC7.SelectedIndex = 2 Or cmbCC7.SelectedIndex = 3 Then
            txPalse7.Enabled = False
            txPalse7.Text = 0
        Else
            txPalse7.Enabled = True
        End If
        If cmbCC8.SelectedIndex = 2 Or cmbCC8.SelectedIndex = 3 Then
            txPalse8.Enabled = False
            txPalse8.Text = 0
        Else
            txPalse8.Enabled = True
        End If
        If cmbCC9.SelectedIndex = 2 Or cmbCC9.SelectedIndex = 3 Then
            txPalse9.Enabled = False
            txPalse9.Text = 0
        Else
            txPalse9.Enabled = True
        End If
        ' The grid must hold at least 32 rows. Column 2 is True only where recvcmd is 1, and any
        ' other value shows False.
        For i = 0 To 31
            If gCmdTBL(pNo).recvcmd(i) = 1 Then
                grdRecvCmd.Rows(i).Cells(2).Value = True
            Else
                grdRecvCmd.Rows(i).Cells(2).Value = False
            End If
        Next
        ' txAscii31 receives the delimiter text even when DisplayFlag or DelimiterFlag is 0.
        ' SaveMe ignores that box in those cases.
        cmbDisplay.SelectedIndex = gCmdTBL(pNo).DisplayFlag
        cmbDelimiter.SelectedIndex = gCmdTBL(pNo).DelimiterFlag
        txAscii31.Text = gCmdTBL(pNo).Delimiter
        ' This label pairs with txAscii31, which holds the reply delimiter rather than command
        ' data, so it is set once that box is filled.
        SetLabelAscii(lblAscii31, txAscii31)

    End Sub

    ''' <summary>
    ''' Rebuilds gCmdTBL(pNo) from the controls. It calls Clear first and then sets only the port
    ''' flags the current selection turns on, so every other port flag keeps what Clear leaves.
    ''' </summary>
    Public Sub SaveMe(ByVal pNo As Integer)
        Dim i, j As Integer
        Dim wCEC As Integer
        ' Sum of bit values for the chosen ports. It is stored in port beside the separate
        ' per-port flags.
        Dim wFlag As Integer = 0

        gCmdTBL(pNo).Clear()
        ' Index 0 means no port, 1 means the RS/LAN check boxes, and 2 means CEC on machine type
        ' 10 but CC on other machines. Index 3 sets CEC. With index 0 the sum stays 0.
        Select Case cmbPort.SelectedIndex
            Case 0
                gCmdTBL(pNo).portNone = 1
            Case 1
                ' On machine type 10, chkPort1 to 19 take bits 0 to 18 in order. For example, RS1,
                ' LAN1 and loopback give 1 + 64 + 262144 = 262209.
                If stMachineType = 10 Then
                    If chkPort1.Checked = True Then
                        gCmdTBL(pNo).portRS1 = 1
                        wFlag = wFlag + 1
                    End If
                    If chkPort2.Checked = True Then
                        gCmdTBL(pNo).portRS2 = 1
                        wFlag = wFlag + 2
                    End If
                    If chkPort3.Checked = True Then
                        gCmdTBL(pNo).portRS3 = 1
                        wFlag = wFlag + 4
                    End If
                    If chkPort4.Checked = True Then
                        gCmdTBL(pNo).portRS4 = 1
                        wFlag = wFlag + 8
                    End If
                    If chkPort5.Checked = True Then
                        gCmdTBL(pNo).portRS5 = 1
                        wFlag = wFlag + 16
                    End If
                    If chkPort6.Checked = True Then
                        gCmdTBL(pNo).portRS6 = 1
                        wFlag = wFlag + 32
                    End If
                    If chkPort7.Checked = True Then
                        gCmdTBL(pNo).portLAN1 = 1
                        wFlag = wFlag + 64
                    End If
                    If chkPort8.Checked = True Then
                        gCmdTBL(pNo).portLAN2 = 1
                        wFlag = wFlag + 128
                    End If
                    If chkPort9.Checked = True Then
                        gCmdTBL(pNo).portLAN3 = 1
                        wFlag = wFlag + 256
                    End If
                    If chkPort10.Checked = True Then
                        gCmdTBL(pNo).portLAN4 = 1
                        wFlag = wFlag + 512
                    End If
                    If chkPort11.Checked = True Then
                        gCmdTBL(pNo).portLAN5 = 1
                        wFlag = wFlag + 1024
                    End If
                    If chkPort12.Checked = True Then
                        gCmdTBL(pNo).portLAN6 = 1
                        wFlag = wFlag + 2048
                    End If
                    If chkPort13.Checked = True Then
                        gCmdTBL(pNo).portLAN7 = 1
                        wFlag = wFlag + 4096
                    End If
                    If chkPort14.Checked = True Then
                        gCmdTBL(pNo).portLAN8 = 1
                        wFlag = wFlag + 8192
                    End If
                    If chkPort15.Checked = True Then
                        gCmdTBL(pNo).portLAN9 = 1
                        wFlag = wFlag + 16384
                    End If
                    If chkPort16.Checked = True Then
                        gCmdTBL(pNo).portLAN10 = 1
                        wFlag = wFlag + 32768
                    End If
                    If chkPort17.Checked = True Then
                        gCmdTBL(pNo).portLAN11 = 1
                        wFlag = wFlag + 65536
                    End If
                    If chkPort18.Checked = True Then
                        gCmdTBL(pNo).portLAN12 = 1
                        wFlag = wFlag + 131072
                    End If
                    If chkPort19.Checked = True Then
                        gCmdTBL(pNo).portLoopBack = 1
                        wFlag = wFlag + 262144
                    End If
                Else
                    ' On other machines only RS1, RS2, LAN1 to 8 and loopback count, packed into
                    ' bits 0 to 10. RS3 to 6 and LAN9 to 12 are ignored even if checked. For
                    ' example, RS2 and LAN3 give 2 + 16 = 18.
                    If chkPort1.Checked = True Then
                        gCmdTBL(pNo).portRS1 = 1
                        wFlag = wFlag + 1
                    End If
                    If chkPort2.Checked = True Then
                        gCmdTBL(pNo).portRS2 = 1
                        wFlag = wFlag + 2
                    End If
                    If chkPort7.Checked = True Then
                        gCmdTBL(pNo).portLAN1 = 1
                        wFlag = wFlag + 4
                    End If
                    If chkPort8.Checked = True Then
                        gCmdTBL(pNo).portLAN2 = 1
                        wFlag = wFlag + 8
                    End If
                    If chkPort9.Checked = True Then
                        gCmdTBL(pNo).portLAN3 = 1
                        wFlag = wFlag + 16
                    End If
                    If chkPort10.Checked = True Then
                        gCmdTBL(pNo).portLAN4 = 1
                        wFlag = wFlag + 32
                    End If
                    If chkPort11.Checked = True Then
                        gCmdTBL(pNo).portLAN5 = 1
                        wFlag = wFlag + 64
                    End If
                    If chkPort12.Checked = True Then
                        gCmdTBL(pNo).portLAN6 = 1
                        wFlag = wFlag + 128
                    End If
                    If chkPort13.Checked = True Then
                        gCmdTBL(pNo).portLAN7 = 1
                        wFlag = wFlag + 256
                    End If
                    If chkPort14.Checked = True Then
                        gCmdTBL(pNo).portLAN8 = 1
                        wFlag = wFlag + 512
                    End If
                    If chkPort19.Checked = True Then
                        gCmdTBL(pNo).portLoopBack = 1
                        wFlag = wFlag + 1024
                    End If
                End If
            ' On type 10, CEC uses bit 19 (524288), just above the 19 port bits. On other
            ' machines, CC uses bit 11 (2048), just above loopback at 1024.
            Case 2
                If stMachineType = 10 Then
                    gCmdTBL(pNo).portCEC = 1
                    wFlag = wFlag + 524288
                Else
                    gCmdTBL(pNo).portCC = 1
                    wFlag = wFlag + 2048
                End If
            ' LoadMe chooses this index only when stMachineType is not 10. This branch itself sets
            ' CEC with bit 12 (4096) and does not check the machine type.
            Case 3
                gCmdTBL(pNo).portCEC = 1
                wFlag = wFlag + 4096
        End Select

        gCmdTBL(pNo).port = wFlag
        gCmdTBL(pNo).memo = txMemo.Text
        ' Val reads the leading number and gives 0 for text with no number. For example, "250ms"
        ' gives 250 and an empty box gives 0.
        gCmdTBL(pNo).dray = Val(txDary.Text)
        gCmdTBL(pNo).timeout = Val(txTimeout.Text)
        gCmdTBL(pNo).retrycount = Val(cmbRetryCount.Text)
        gCmdTBL(pNo).interval = Val(txInterval.Text)
        gCmdTBL(pNo).over = cmbNext.SelectedIndex
        ' CShort throws OverflowException for values outside the Int16 range.
        gCmdTBL(pNo).size = CShort(cmbSize.Value)

        ' A DisplayFlag of 0 forces DelimiterFlag to 0 and Delimiter to "00", whatever the
        ' controls show. A DelimiterFlag of 0 also forces "00". For example, DisplayFlag 1,
        ' DelimiterFlag 0 and a box holding "0D" save "00".
        gCmdTBL(pNo).DisplayFlag = cmbDisplay.SelectedIndex
        If gCmdTBL(pNo).DisplayFlag <> 0 Then
            gCmdTBL(pNo).DelimiterFlag = cmbDelimiter.SelectedIndex
            If gCmdTBL(pNo).DelimiterFlag <> 0 Then
                gCmdTBL(pNo).Delimiter = txAscii31.Text
            Else
                gCmdTBL(pNo).Delimiter = "00"
            End If
        Else
            gCmdTBL(pNo).DelimiterFlag = 0
            gCmdTBL(pNo).Delimiter = "00"
        End If
        ' The thirty boxes are stored as raw text with no checks here, using the same box-to-index
        ' mapping as LoadMe.
        gCmdTBL(pNo).dt(0) = txAscii1.Text
        gCmdTBL(pNo).dt(1) = txAscii2.Text
        gCmdTBL(pNo).dt(2) = txAscii3.Text
        gCmdTBL(pNo).dt(3) = txAscii4.Text
        gCmdTBL(pNo).dt(4) = txAscii5.Text
        gCmdTBL(pNo).dt(5) = txAscii6.Text
        gCmdTBL(pNo).dt(6) = txAscii7.Text
        gCmdTBL(pNo).dt(7) = txAscii8.Text
        gCmdTBL(pNo).dt(8) = txAscii9.Text
        gCmdTBL(pNo).dt(9) = txAscii10.Text
        gCmdTBL(pNo).dt(10) = txAscii11.Text
        gCmdTBL(pNo).dt(11) = txAscii12.Text
        gCmdTBL(pNo).dt(12) = txAscii13.Text
        gCmdTBL(pNo).dt(13) = txAscii14.Text
        gCmdTBL(pNo).dt(14) = txAscii15.Text
        gCmdTBL(pNo).dt(15) = txAscii16.Text
        gCmdTBL(pNo).dt(16) = txAscii17.Text
        gCmdTBL(pNo).dt(17) = txAscii18.Text
        gCmdTBL(pNo).dt(18) = txAscii19.Text
        gCmdTBL(pNo).dt(19) = txAscii20.Text
        gCmdTBL(pNo).dt(20) = txAscii21.Text
        gCmdTBL(pNo).dt(21) = txAscii22.Text
        gCmdTBL(pNo).dt(22) = txAscii23.Text
        gCmdTBL(pNo).dt(23) = txAscii24.Text
        gCmdTBL(pNo).dt(24) = txAscii25.Text
        gCmdTBL(pNo).dt(25) = txAscii26.Text
        gCmdTBL(pNo).dt(26) = txAscii27.Text
        gCmdTBL(pNo).dt(27) = txAscii28.Text
        gCmdTBL(pNo).dt(28) = txAscii29.Text
        gCmdTBL(pNo).dt(29) = txAscii30.Text
        gCmdTBL(pNo).cc(0) = cmbCC1.SelectedIndex
        gCmdTBL(pNo).cc(1) = cmbCC2.SelectedIndex
        gCmdTBL(pNo).cc(2) = cmbCC3.SelectedIndex
        gCmdTBL(pNo).cc(3) = cmbCC4.SelectedIndex
        gCmdTBL(pNo).cc(4) = cmbCC5.SelectedIndex
        gCmdTBL(pNo).cc(5) = cmbCC6.SelectedIndex
        gCmdTBL(pNo).cc(6) = cmbCC7.SelectedIndex
        gCmdTBL(pNo).cc(7) = cmbCC8.SelectedIndex
        gCmdTBL(pNo).cc(8) = cmbCC9.SelectedIndex
        ' palse takes the raw box text, not the Val result used for the timing fields. Boxes that
        ' LoadMe disabled for cc selection 2 or 3 hold 0 here.
        gCmdTBL(pNo).palse(0) = txPalse1.Text
        gCmdTBL(pNo).palse(1) = txPalse2.Text
        gCmdTBL(pNo).palse(2) = txPalse3.Text
        gCmdTBL(pNo).palse(3) = txPalse4.Text
        gCmdTBL(pNo).palse(4) = txPalse5.Text
        gCmdTBL(pNo).palse(5) = txPalse6.Text
        gCmdTBL(pNo).palse(6) = txPalse7.Text
        gCmdTBL(pNo).palse(7) = txPalse8.Text
        gCmdTBL(pNo).palse(8) = txPalse9.Text
        ' All four primary CEC selections are saved whatever port was chosen, including from
        ' combos that LoadMe disabled.
        gCmdTBL(pNo).CECCommand1 = cmbCEC1.SelectedIndex
        gCmdTBL(pNo).CECCommand2 = cmbCEC2.SelectedIndex
        gCmdTBL(pNo).CECCommand3 = cmbCEC3.SelectedIndex
        gCmdTBL(pNo).CECCommand4 = cmbCEC4.SelectedIndex

        ' This mirrors LoadMe's option switch, so secondary combos that were not loaded are not
        ' saved.
        If stMachineType = 10 Then
            Select Case stIXMETOR804FDOpt
                Case 0
                Case 2
                    gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                    gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                Case 4
                    gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                    gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                    gCmdTBL(pNo).CECCommand7 = cmbCEC3B.SelectedIndex
                    gCmdTBL(pNo).CECCommand8 = cmbCEC4B.SelectedIndex
            End Select
        End If
        ' If neither radio button is checked, wCEC stays 0, the same value as Stop.
        If rdoStay.Checked = True Then
            wCEC = 1
        ElseIf rdoStop.Checked = True Then
            wCEC = 0
        End If
        gCmdTBL(pNo).CECStop = wCEC

        ' A checked cell holds True, which compares as non-zero and stores 1. False stores 0.
        ' These are the 1 and 0 values that LoadMe turns back into True and False.
        For j = 0 To 31
            If grdRecvCmd.Rows(j).Cells(2).Value() <> 0 Then
                gCmdTBL(pNo).recvcmd(j) = 1
            Else
                gCmdTBL(pNo).recvcmd(j) = 0
            End If
        Next
    End Sub

End Class
End Namespace
