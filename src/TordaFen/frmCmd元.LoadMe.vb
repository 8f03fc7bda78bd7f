' Copies one command slot from the shared table gCmdTBL into the controls of the command editing
' form. LoadMe reads entry pNo and uses that entry's port flags to choose a port layout: CEC, CC,
' or the RS/LAN check boxes. Inside the chosen layout it branches on stMachineType to decide which
' combo boxes and check boxes receive values. The fields every layout shares come next: the PJLink
' selection, memo, timing values, ASCII data, delimiter, CC selections with their pulse boxes, and
' the receive-command grid. gCmdTBL, gPortConfigTBL and the form's controls must already be
' populated, because each value is assigned straight into a control without range checks.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from gCmdTBL(pNo), where pNo is a zero-based slot index. Controls that the
    ''' chosen branch does not touch keep whatever state they already had, so the form reflects only
    ''' the fields that apply to this slot's port type and machine model.
    ''' </summary>
    Private Sub LoadMe(pNo As Integer)
        ' Shared loop counter, used first for the extra LAN check box keys and then for the 32
        ' receive-command rows.
        Dim j As Integer

        ' Called before any control is filled, so whatever it sets up is in place while the rest
        ' of the method runs.
        Call mGetOutputChannelFlag(wDisplayFlag)
        ' The label is one-based while the table is zero-based, so pNo = 0 displays "CMD1".
        lblNo.Text = "CMD" & (pNo + 1).ToString()
        ' The CEC flag takes priority over the others: when portCEC is 1, portCC, portNone and the
        ' RS/LAN flags are not consulted for the port controls.
        If gCmdTBL(pNo).portCEC = 1 Then
            ' The same CEC flag selects port index 1 for the five listed models and index 2 for
            ' every other model.
            Select Case stMachineType
                Case IXMETOR_804FD, IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    cmbPort.SelectedIndex = 1       'SDI
                Case Else
                    cmbPort.SelectedIndex = 2       'CEC
            End Select
            ' The two radio buttons are always set as a pair, so exactly one of them ends up
            ' checked.
            If gCmdTBL(pNo).CECStop = 1 Then
                rdoStay.Checked = True
                rdoStop.Checked = False
            Else
                rdoStay.Checked = False
                rdoStop.Checked = True
            End If
            ' Runs after the stop/stay choice is set and before the model-specific CEC combos are
            ' filled.
            MSDSSeriesCommandFormLoader.LoadMe(Me, pNo)

            Select Case stMachineType
                ' These models receive commands 1, 2, 5 and 6, into the first two main combos and
                ' the first two B combos.
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501,
                     IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    ' Assigning a SelectedIndex outside the combo's item range throws, so each
                    ' stored CEC command must be a valid index for its combo box.
                    cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
                    cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2
                    cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
                    cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6

                ' These four models use all eight CEC commands: commands 1 to 4 go to the main
                ' combos and 5 to 8 go to the B combos, in order.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
                    cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2
                    cmbCEC3.SelectedIndex = gCmdTBL(pNo).CECCommand3
                    cmbCEC4.SelectedIndex = gCmdTBL(pNo).CECCommand4
                    cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
                    cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6
                    cmbCEC3B.SelectedIndex = gCmdTBL(pNo).CECCommand7
                    cmbCEC4B.SelectedIndex = gCmdTBL(pNo).CECCommand8

                ' This model uses a different mapping: command 2 goes to cmbCEC1B and command 3
                ' goes to cmbCEC2, while cmbCEC2B and combos 3 and 4 are left alone.
                Case IXMETOR_701AMP
                    cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
                    cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand2
                    cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand3

                Case Else
                    ' IsIXMETOR_SSeries is only consulted for models not listed above. The S series
                    ' then uses the same 1, 2, 5, 6 mapping as models 12 to 15.
                    If IsIXMETOR_SSeries() Then
                        cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
                        cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2
                        cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
                        cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6
                    Else
                        ' Models that are neither listed above nor S series always get commands 1
                        ' to 4 in the main combos, whatever else applies.
                        cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
                        cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2
                        cmbCEC3.SelectedIndex = gCmdTBL(pNo).CECCommand3
                        cmbCEC4.SelectedIndex = gCmdTBL(pNo).CECCommand4
                        If stMachineType = IXMETOR_804FD Then '2020/02/10 –¢ŽÀŒ±
                            ' For model 10 the B combos depend on stIXMETOR804FDOpt. With 2 only 1B
                            ' and 2B are filled, and with 4 all four are filled. With 0, 1 or any
                            ' other value the B combos are not touched.
                            Select Case stIXMETOR804FDOpt

                                Case 0, 1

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

                    End If
            End Select

        Else
            ' Checked only when portCEC is not 1. A CC port selects index 1 and leaves every port
            ' check box unchanged.
            If gCmdTBL(pNo).portCC = 1 Then
                cmbPort.SelectedIndex = 1       'C€³Þ­°
            Else
                ' portNone selects index 0 but skips the check boxes, so they keep the state left
                ' from earlier use of the form.
                If gCmdTBL(pNo).portNone = 1 Then
                    cmbPort.SelectedIndex = 0       'Ž¸o³Þ
                Else
                    ' Uses the same index 0 as the portNone case; the only difference is that the
                    ' RS, LAN and loopback check boxes are refreshed from the table below.
                    cmbPort.SelectedIndex = 0       'ŠÔÚ°Ý
                    ' chkPort1 mirrors portRS1 for every model. chkPort2 to chkPort6 depend on the
                    ' model and are handled in the Select below.
                    If gCmdTBL(pNo).portRS1 = 1 Then
                        chkPort1.Checked = True
                    Else
                        chkPort1.Checked = False
                    End If

                    ' Chooses which of portRS2 to portRS6 reach their check boxes. Models not
                    ' listed here leave chkPort2 to chkPort6 unchanged, except for the S series
                    ' handling that follows.
                    Select Case stMachineType
                        ' These models refresh all five of chkPort2 to chkPort6.
                        Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD
                            If gCmdTBL(pNo).portRS2 = 1 Then
                                chkPort2.Checked = True
                            Else
                                chkPort2.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS3 = 1 Then
                                chkPort3.Checked = True
                            Else
                                chkPort3.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS4 = 1 Then
                                chkPort4.Checked = True
                            Else
                                chkPort4.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS5 = 1 Then
                                chkPort5.Checked = True
                            Else
                                chkPort5.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS6 = 1 Then
                                chkPort6.Checked = True
                            Else
                                chkPort6.Checked = False
                            End If

                        ' Only RS3 and RS4 apply to these models.
                        Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                            If gCmdTBL(pNo).portRS3 = 1 Then
                                chkPort3.Checked = True
                            Else
                                chkPort3.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS4 = 1 Then
                                chkPort4.Checked = True
                            Else
                                chkPort4.Checked = False
                            End If

                        ' RS3 to RS5 apply to these models.
                        Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                            If gCmdTBL(pNo).portRS3 = 1 Then
                                chkPort3.Checked = True
                            Else
                                chkPort3.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS4 = 1 Then
                                chkPort4.Checked = True
                            Else
                                chkPort4.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS5 = 1 Then
                                chkPort5.Checked = True
                            Else
                                chkPort5.Checked = False
                            End If

                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                            If gCmdTBL(pNo).portRS3 = 1 Then
                                chkPort3.Checked = True
                            Else
                                chkPort3.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS4 = 1 Then
                                chkPort4.Checked = True
                            Else
                                chkPort4.Checked = False
                            End If

                        ' RS2 to RS4 apply to this model.
                        Case IXMETOR_701AMP
                            If gCmdTBL(pNo).portRS2 = 1 Then
                                chkPort2.Checked = True
                            Else
                                chkPort2.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS3 = 1 Then
                                chkPort3.Checked = True
                            Else
                                chkPort3.Checked = False
                            End If

                            If gCmdTBL(pNo).portRS4 = 1 Then
                                chkPort4.Checked = True
                            Else
                                chkPort4.Checked = False
                            End If

                    End Select

                    ' Runs after the model Select, so for the S series chkPort3 and chkPort4 are
                    ' always refreshed from portRS3 and portRS4. If a model also matched a case
                    ' above, the same values are assigned again.
                    If IsIXMETOR_SSeries() Then
                        If gCmdTBL(pNo).portRS3 = 1 Then
                            chkPort3.Checked = True
                        Else
                            chkPort3.Checked = False
                        End If

                        If gCmdTBL(pNo).portRS4 = 1 Then
                            chkPort4.Checked = True
                        Else
                            chkPort4.Checked = False
                        End If

                    End If

                    ' LAN flags map to check boxes offset by six. For example, portLAN5 drives
                    ' chkPort11 and portLAN12 drives chkPort18.
                    If gCmdTBL(pNo).portLAN1 = 1 Then
                        chkPort7.Checked = True
                    Else
                        chkPort7.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN2 = 1 Then
                        chkPort8.Checked = True
                    Else
                        chkPort8.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN3 = 1 Then
                        chkPort9.Checked = True
                    Else
                        chkPort9.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN4 = 1 Then
                        chkPort10.Checked = True
                    Else
                        chkPort10.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN5 = 1 Then
                        chkPort11.Checked = True
                    Else
                        chkPort11.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN6 = 1 Then
                        chkPort12.Checked = True
                    Else
                        chkPort12.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN7 = 1 Then
                        chkPort13.Checked = True
                    Else
                        chkPort13.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN8 = 1 Then
                        chkPort14.Checked = True
                    Else
                        chkPort14.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN9 = 1 Then
                        chkPort15.Checked = True
                    Else
                        chkPort15.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN10 = 1 Then
                        chkPort16.Checked = True
                    Else
                        chkPort16.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN11 = 1 Then
                        chkPort17.Checked = True
                    Else
                        chkPort17.Checked = False
                    End If

                    If gCmdTBL(pNo).portLAN12 = 1 Then
                        chkPort18.Checked = True
                    Else
                        chkPort18.Checked = False
                    End If

                    ' The loopback flag has its own box, chkPort19, right after the twelve LAN
                    ' boxes.
                    If gCmdTBL(pNo).portLoopBack = 1 Then
                        chkPort19.Checked = True
                    Else
                        chkPort19.Checked = False
                    End If

                    ' Only these four models have LAN13 to LAN16. They reach those boxes through a
                    ' lookup table instead of named fields.
                    Select Case stMachineType
                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                            Dim wLANNo(3) As Integer
                            wLANNo(0) = gCmdTBL(pNo).portLAN13
                            wLANNo(1) = gCmdTBL(pNo).portLAN14
                            wLANNo(2) = gCmdTBL(pNo).portLAN15
                            wLANNo(3) = gCmdTBL(pNo).portLAN16
                            ' Keys 20 to 23 map to wLANNo(j - 20). For example, j = 22 reads
                            ' wLANNo(2), which holds portLAN15.
                            For j = 20 To 20 + 3
                                ' A key missing from the table is skipped, so a form without that
                                ' box raises no error.
                                If CommunicationPortCheckBoxTable.ContainsKey(j) Then
                                    ' Any nonzero value checks the box, unlike the other port
                                    ' flags, which must equal exactly 1.
                                    CommunicationPortCheckBoxTable(j).Checked = IIf(wLANNo(j - 20) <> 0, 1, 0)
                                End If
                            Next
                    End Select
                End If
            End If
        End If

        ' Evaluated for every port branch, CEC included, using the stored LAN flags. LANn is
        ' paired with gPortConfigTBL(n + 4): for example, portLAN3 = 1 with gPortConfigTBL(7).Mode
        ' = 1 selects index 1. VB's And and Or evaluate every operand, so entries 5 to 12 of
        ' gPortConfigTBL must exist.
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

        ' The memo passes through mMemoSpaceCute before display, not shown raw.
        txMemo.Text = mMemoSpaceCute(gCmdTBL(pNo).memo)
        ' Str reserves a leading blank for the sign of non-negative numbers, so a delay of 5 shows
        ' as " 5". The timeout and interval boxes are not trimmed either.
        txDary.Text = Str(gCmdTBL(pNo).dray)
        'Žüƒf”Cx“³Þ­°’Ç‰ÁC‚Ð‚Ñ
        txTimeout.Text = Str(gCmdTBL(pNo).timeout)
        ' A negative retry count leaves the combo's text as it was, not showing the stored value.
        If (gCmdTBL(pNo).retrycount >= 0) Then
            cmbRetryCount.Text = gCmdTBL(pNo).retrycount
        End If
        txInterval.Text = Str(gCmdTBL(pNo).interval)
        ' The stored over value is used directly as the list index, so it must fall within
        ' cmbNext's item count.
        cmbNext.SelectedIndex = gCmdTBL(pNo).over
        cmbSize.Value = gCmdTBL(pNo).size

        ' Data elements dt(0) to dt(29) fill txAscii1 to txAscii30, one-to-one with a one-based
        ' offset.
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

        'ê•\Ž¦‚Æ‹æØ‚è•¶Žš‚Ì’Ç‰Á
        cmbDisplay.SelectedIndex = gCmdTBL(pNo).DisplayFlag
        ' The delimiter has a flag for the combo and text for a 31st ASCII box, so the two are
        ' loaded separately.
        cmbDelimiter.SelectedIndex = gCmdTBL(pNo).DelimiterFlag
        txAscii31.Text = gCmdTBL(pNo).Delimiter

        ' These calls come after every ASCII box, including txAscii31, has received its stored
        ' text, so each label is paired with its loaded value.
        Call SetLabelAscii(lblAscii1, txAscii1)
        Call SetLabelAscii(lblAscii2, txAscii2)
        Call SetLabelAscii(lblAscii3, txAscii3)
        Call SetLabelAscii(lblAscii4, txAscii4)
        Call SetLabelAscii(lblAscii5, txAscii5)
        Call SetLabelAscii(lblAscii6, txAscii6)
        Call SetLabelAscii(lblAscii7, txAscii7)
        Call SetLabelAscii(lblAscii8, txAscii8)
        Call SetLabelAscii(lblAscii9, txAscii9)
        Call SetLabelAscii(lblAscii10, txAscii10)
        Call SetLabelAscii(lblAscii11, txAscii11)
        Call SetLabelAscii(lblAscii12, txAscii12)
        Call SetLabelAscii(lblAscii13, txAscii13)
        Call SetLabelAscii(lblAscii14, txAscii14)
        Call SetLabelAscii(lblAscii15, txAscii15)
        Call SetLabelAscii(lblAscii16, txAscii16)
        Call SetLabelAscii(lblAscii17, txAscii17)
        Call SetLabelAscii(lblAscii18, txAscii18)
        Call SetLabelAscii(lblAscii19, txAscii19)
        Call SetLabelAscii(lblAscii20, txAscii20)
        Call SetLabelAscii(lblAscii21, txAscii21)
        Call SetLabelAscii(lblAscii22, txAscii22)
        Call SetLabelAscii(lblAscii23, txAscii23)
        Call SetLabelAscii(lblAscii24, txAscii24)
        Call SetLabelAscii(lblAscii25, txAscii25)
        Call SetLabelAscii(lblAscii26, txAscii26)
        Call SetLabelAscii(lblAscii27, txAscii27)
        Call SetLabelAscii(lblAscii28, txAscii28)
        Call SetLabelAscii(lblAscii29, txAscii29)
        Call SetLabelAscii(lblAscii30, txAscii30)
        '’Ç‰Á
        Call SetLabelAscii(lblAscii31, txAscii31)
        ' CC selections cc(0) to cc(8) become list indexes for cmbCC1 to cmbCC9. They must be set
        ' before the pulse checks below, which read these indexes.
        cmbCC1.SelectedIndex = gCmdTBL(pNo).cc(0)
        cmbCC2.SelectedIndex = gCmdTBL(pNo).cc(1)
        cmbCC3.SelectedIndex = gCmdTBL(pNo).cc(2)
        cmbCC4.SelectedIndex = gCmdTBL(pNo).cc(3)
        cmbCC5.SelectedIndex = gCmdTBL(pNo).cc(4)
        cmbCC6.SelectedIndex = gCmdTBL(pNo).cc(5)
        cmbCC7.SelectedIndex = gCmdTBL(pNo).cc(6)
        cmbCC8.SelectedIndex = gCmdTBL(pNo).cc(7)
        cmbCC9.SelectedIndex = gCmdTBL(pNo).cc(8)

        'Žüƒf”Œ^‚ð’Ç‰Á
        txPalse1.Text = Str(gCmdTBL(pNo).palse(0)).Trim()
        ' Trim strips the leading blank that Str adds, so pulse boxes show, for example, "12"
        ' rather than " 12".
        txPalse2.Text = Str(gCmdTBL(pNo).palse(1)).Trim()
        txPalse3.Text = Str(gCmdTBL(pNo).palse(2)).Trim()
        txPalse4.Text = Str(gCmdTBL(pNo).palse(3)).Trim()
        txPalse5.Text = Str(gCmdTBL(pNo).palse(4)).Trim()
        txPalse6.Text = Str(gCmdTBL(pNo).palse(5)).Trim()
        txPalse7.Text = Str(gCmdTBL(pNo).palse(6)).Trim()
        txPalse8.Text = Str(gCmdTBL(pNo).palse(7)).Trim()
        txPalse9.Text = Str(gCmdTBL(pNo).palse(8)).Trim()


        ' CC index 2 or 3 disables the matching pulse box and shows 0 in place of the stored
        ' pulse. For example, cc(4) = 3 greys out txPalse5 and shows 0 whatever palse(4) holds.
        ' Other indexes re-enable the box, keeping the trimmed stored value.
        If (cmbCC1.SelectedIndex = 2 Or cmbCC1.SelectedIndex = 3) Then
            txPalse1.Enabled = False
            txPalse1.Text = 0
        Else
            txPalse1.Enabled = True
        End If
        If (cmbCC2.SelectedIndex = 2 Or cmbCC2.SelectedIndex = 3) Then
            txPalse2.Enabled = False
            txPalse2.Text = 0
        Else
            txPalse2.Enabled = True
        End If
        If (cmbCC3.SelectedIndex = 2 Or cmbCC3.SelectedIndex = 3) Then
            txPalse3.Enabled = False
            txPalse3.Text = 0
        Else
            txPalse3.Enabled = True
        End If
        If (cmbCC4.SelectedIndex = 2 Or cmbCC4.SelectedIndex = 3) Then
            txPalse4.Enabled = False
            txPalse4.Text = 0
        Else
            txPalse4.Enabled = True
        End If
        If (cmbCC5.SelectedIndex = 2 Or cmbCC5.SelectedIndex = 3) Then
            txPalse5.Enabled = False
            txPalse5.Text = 0
        Else
            txPalse5.Enabled = True
        End If
        If (cmbCC6.SelectedIndex = 2 Or cmbCC6.SelectedIndex = 3) Then
            txPalse6.Enabled = False
            txPalse6.Text = 0
        Else
            txPalse6.Enabled = True
        End If
        If (cmbCC7.SelectedIndex = 2 Or cmbCC7.SelectedIndex = 3) Then
            txPalse7.Enabled = False
            txPalse7.Text = 0
        Else
            txPalse7.Enabled = True
        End If
        If (cmbCC8.SelectedIndex = 2 Or cmbCC8.SelectedIndex = 3) Then
            txPalse8.Enabled = False
            txPalse8.Text = 0
        Else
            txPalse8.Enabled = True
        End If
        If (cmbCC9.SelectedIndex = 2 Or cmbCC9.SelectedIndex = 3) Then
            txPalse9.Enabled = False
            txPalse9.Text = 0
        Else
            txPalse9.Enabled = True
        End If
        ' Covers receive-command slots 0 to 31, so grdRecvCmd must already have at least 32 rows.
        ' Only a stored value of exactly 1 ticks column 2; any other value clears it.
        For j = 0 To 31
            If gCmdTBL(pNo).recvcmd(j) = 1 Then
                grdRecvCmd.Rows(j).Cells(2).Value = True
            Else
                grdRecvCmd.Rows(j).Cells(2).Value = False
            End If
        Next
    End Sub

End Class
End Namespace
