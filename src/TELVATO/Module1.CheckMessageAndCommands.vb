' Handles text replies from a connected device and builds requests to it, all inside the shared
' Module1. Three check routines pick a reply type by substring match on its tag (@SDS, @EXC, @ERR)
' and update frmMainPanel's status bar, display states and its tmExec timer. mCommandRead walks a
' fixed series of read requests through mSendMessage and stops at the first empty reply. The two
' set functions build @SEC and @SRC strings from one entry of gCmdTBL or gRecvCmdTBL, pass them to
' mCheckMessage, send them and return the reply.
Namespace TELVATO
Partial Module Module1

    Public Sub mCheckSDSMessage(ByVal pMsg As String)
        Dim rptCount As Integer
        Dim dt(16) As String
        Dim i, ln, r, ch(16), cmd(16), disp(16) As Integer

        ' Clears the slots so that fields the parser does not fill read as empty strings rather
        ' than Nothing.
        For i = 0 To 15
            dt(i) = ""
        Next

        ' tmExec is stopped on any @SDS message, before either form is parsed.
        If InStr(pMsg, "@SDS,") <> 0 Then
            frmMainPanel.tmExec.Enabled = False

            If InStr(pMsg, "RECV:") <> 0 Then
                ' mGetParamStringMsg fills dt with the text fields and returns how many it found.
                ln = mGetParamStringMsg(pMsg, dt)

                If ln = 2 Then
                    frmMainPanel.ToolStripStatusLabel1.Text = My.Resources.STR_DISPLAY & " " & dt(0) & My.Resources.STR_POWER & " " & dt(1)
                    frmMainPanel.StatusStrip1.Refresh()
                End If

            Else
                ' mGetParam fills cmd with integers and returns their count; cmd has 17 slots.
                rptCount = mGetParam(pMsg, cmd)

                ' Even positions are channels and odd ones are display values. r counts only
                ' complete pairs, so a trailing channel with no value is dropped. For cmd =
                ' 2,5,3,7 this gives ch = 2,3, disp = 5,7 and r = 2.
                r = 0
                For i = 0 To rptCount - 1
                    If (i Mod 2 = 0) Then
                        ch(r) = cmd(i)
                    Else
                        disp(r) = cmd(i)
                        r += 1
                    End If
                Next

                ' Channels outside 1 to 4 are skipped. Channel n writes stDisplay(n - 1), so the
                ' example sets stDisplay(1) = 5 and stDisplay(2) = 7.
                For i = 0 To r - 1
                    If (ch(i) >= 1 And ch(i) <= 4) Then
                        stDisplay(ch(i) - 1) = disp(i)
                    End If
                Next
                ' All stOutputMax outputs are redrawn, not just the changed ones, and they are
                ' passed as 1-based output numbers.
                If r >= 1 Then
                    For i = 0 To stOutputMax - 1
                        frmMainPanel.DisplayDisplay(i + 1, stDisplay(i))
                    Next
                End If
            End If
            frmMainPanel.tmExec.Enabled = False
        End If

    End Sub

    Public Sub mCheckExcMessage(ByVal pMsg As String)
        Dim ln As Integer
        Dim dt(32) As String
        Dim i As Integer

        ' Only slots 0 to 31 are cleared; the array has 33.
        For i = 0 To 31
            dt(i) = ""
        Next

        If InStr(pMsg, "@EXC,A") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False


        ElseIf InStr(pMsg, "@EXC,B") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False


        ElseIf InStr(pMsg, "@EXC,C") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,D") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,E") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,F") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,G") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,H") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,I") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.tmExec.Enabled = False
        End If

    End Sub

    Public Sub mCheckErrorMessage(ByVal pMsg As String)
        Dim dt(NAME_SLAVE3_CH5_UP - 1) As String
        Dim ln As Integer


        ' The two-digit codes must be tested before @ERR,1 because InStr matches a substring.
        ' "@ERR,12" also contains "@ERR,1" and would show STR048 if that test came first.
        If InStr(pMsg, "@ERR,10") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR057, 3000)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@ERR,11") <> 0 Then
            ln = mGetParamStringMsg(pMsg, dt)
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR058, 3000)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@ERR,12") <> 0 Then
            ' Unlike code 11, this code parses with mGetParamString instead of mGetParamStringMsg.
            ln = mGetParamString(pMsg, dt)
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR059, 3000)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@ERR,13") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR177, 3000)

        ElseIf InStr(pMsg, "@ERR,14") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR178, 3000)

        ElseIf InStr(pMsg, "@ERR,15") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR179, 3000)


        ElseIf InStr(pMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR048, 3000)

        ElseIf InStr(pMsg, "@ERR,2") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR049, 3000)

        ElseIf InStr(pMsg, "@ERR,3") <> 0 Then
            ' The message for code 3 is suppressed while gTaskFlag(7) is set.
            If gTaskFlag(7) = False Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
            End If

        ElseIf InStr(pMsg, "@ERR,4") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR051, 3000)

        ElseIf InStr(pMsg, "@ERR,5") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR052, 3000)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@ERR,6") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR053, 3000)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@ERR,9") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR056, 3000)

        End If

    End Sub

    ''' <summary>
    ''' Reads the device settings through a fixed chain of requests, and an empty reply to any
    ''' request stops the read. Before the link loops this is an Exit Sub, which leaves the last
    ''' status text in place. Inside the link and command loops it is Exit Try, which clears the
    ''' status text. Neither path sets gReadFlag. An exception is written to the console and does
    ''' not set gReadFlag either.
    ''' </summary>
    Public Sub mCommandRead()
        Dim msg As String
        Dim GCCFlag As Boolean
        Dim ret As String
        Dim i, r As Integer
        Dim tempFlag As Boolean

        Try
            ' Nothing is read unless gGIVFlag is set.
            If gGIVFlag = False Then
                Exit Sub
            End If

            GCCFlag = mVideoRead()

            ' gGIVFlag is tested again after mVideoRead. If that call cleared it, the
            ' machine-specific setup below is skipped and the reads still go on.
            If gGIVFlag = True Then

                Select Case stMachineType
                    ' Type TELVATO + 1 also needs an @OPT reply before the read continues. Other
                    ' types load their link names and tally table without a request.
                    Case TELVATO + 1
                        mSetCommandlinkName804FD()
                        ret = mSendMessage("@OPT", True, 10, False)
                        If ret = "" Then Exit Sub
                    Case Else
                        mSetCommandlinkName5404()
                        mSetTallyTBL5404()
                End Select


            End If

            ' The status text turns blue while the read runs.
            msg = My.Resources.STR001
            frmMainPanel.ToolStripStatusLabel1.ForeColor = Color.Blue
            frmMainPanel.ToolStripStatusLabel1.Text = msg
            frmMainPanel.StatusStrip1.Refresh()


            ret = mSendMessage("@GIP", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GSB", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GGW", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GLP", True, 10, False)
            If ret = "" Then Exit Sub

            ' Sends @GLF,1 through @GLF,8.
            For i = 0 To 7
                ret = mSendMessage("@GLF," & (i + 1), True, 10, False)
                If ret = "" Then Exit Sub
            Next

            ret = mSendMessage("@GCF", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GCT", True, 10, False)
            If ret = "" Then Exit Sub


            ' Both conditions must hold, so the extra requests go only to type TELVATO + 1 with at
            ' least one option.
            If stMachineType = TELVATO + 1 And stIXMETOR804FDOpt > 0 Then

                ret = mSendMessage("@GBI", True, 10, False)
                If ret = "" Then Exit Sub

                ret = mSendMessage("@GBS", True, 10, False)
                If ret = "" Then Exit Sub

                ret = mSendMessage("@GBG", True, 10, False)
                If ret = "" Then Exit Sub

                ' One extra @GLF is sent per option unit, numbered from 9. With stIXMETOR804FDOpt = 2
                ' this sends @GLF,9 and @GLF,10.
                For i = 0 To stIXMETOR804FDOpt - 1
                    ret = mSendMessage("@GLF," & (9 + i), True, 10, False)
                    If ret = "" Then Exit Sub
                Next

            End If

            ret = mSendMessage("@GTG,0", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GTS,0", True, 10, False)
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GUP,0", True, 10, False)
            If ret = "" Then Exit Sub

            ' The bound is inclusive, so slots 0 through 239 are visited and gCmdLinkTBL needs at
            ' least 240 entries. Each machine type reads only link ids in its own range. For type
            ' TELVATO - 1 that means ids up to 87, except 26 and 27. A type not listed reads no
            ' links.
            For i = 0 To NAME_VIDEO_OUT2_UP
                Select Case stMachineType
                    Case TELVATO
                        tempFlag = True
                        If gCmdLinkTBL(i).id > NAME_SLAVE2_CH3_UP Then
                            tempFlag = False
                        End If
                    Case TELVATO - 1
                        tempFlag = True
                        If gCmdLinkTBL(i).id >= 26 And gCmdLinkTBL(i).id <= 27 Then
                            tempFlag = False
                        End If
                        If gCmdLinkTBL(i).id > NAME_SLAVE1_CH2_UP Then
                            tempFlag = False
                        End If
                    Case TELVATO - 3, TELVATO - 2
                        tempFlag = True
                        If gCmdLinkTBL(i).id >= 24 And gCmdLinkTBL(i).id <= 27 Then
                            tempFlag = False
                        End If
                        If gCmdLinkTBL(i).id > 67 Then
                            tempFlag = False
                        End If
                    Case TELVATO - 5, TELVATO - 4
                        tempFlag = True
                        If gCmdLinkTBL(i).id >= 22 And gCmdLinkTBL(i).id <= 27 Then
                            tempFlag = False
                        End If
                        If gCmdLinkTBL(i).id > 47 Then
                            tempFlag = False
                        End If
                    Case TELVATO + 1
                        tempFlag = True
                        If gCmdLinkTBL(i).id > NAME_SLAVE1_CH8_UP Then
                            tempFlag = False
                        End If
                    Case Else
                        tempFlag = False
                End Select
                ' A link id of 0 is never read, whatever the machine type.
                If gCmdLinkTBL(i).id = 0 Then tempFlag = False
                If tempFlag = True Then
                    ' After each reply, the status text names the link id just read.
                    ret = mSendMessage("@GCC," & gCmdLinkTBL(i).id, True, 10, False)
                    If ret = "" Then Exit Try

                    msg = My.Resources.STR_CMD_LNK & " " & gCmdLinkTBL(i).id & " " & My.Resources.STR006
                    frmMainPanel.ToolStripStatusLabel1.Text = msg
                    frmMainPanel.StatusStrip1.Refresh()
                End If
            Next


            ' Reads the 32 long-command entries, numbered 1 to 32 in the request.
            For i = 0 To 31
                ret = mSendMessage("@GEC," & (i + 1), True, 10, False)
                If ret = "" Then Exit Try

                msg = My.Resources.STR_CMD_LONG & " " & (i + 1) & " " & My.Resources.STR006
                frmMainPanel.ToolStripStatusLabel1.Text = msg
                frmMainPanel.StatusStrip1.Refresh()
            Next


            ' Reads the 32 receive-command entries in the same way; gReadFlag is set only after
            ' the last reply.
            For i = 0 To 31
                ret = mSendMessage("@GRC," & (i + 1), True, 10, False)
                If ret = "" Then Exit Try

                msg = My.Resources.STR_RECV_CMD & " " & (i + 1) & " " & My.Resources.STR006
                frmMainPanel.ToolStripStatusLabel1.Text = msg
                frmMainPanel.StatusStrip1.Refresh()
            Next

            gReadFlag = True

        Catch ex As Exception
            Console.WriteLine("mCommandRead " & ex.Message)
        End Try

        ' Runs after a full read, after Exit Try and after an exception, but not after an Exit
        ' Sub.
        frmMainPanel.ToolStripStatusLabel1.Text = ""
    End Sub

    Public Function mSetCommandMessage(ByVal pNo As Integer) As String
        Dim cmdMsg, ret, msg As String
        Dim i As Integer
        Dim CECTBL(7) As Boolean
        cmdMsg = ""

        Try

            ' Fills CECTBL with one flag for each of outputs 1 to 8, which the CEC layout below
            ' reads.
            mGetOutputChannelFlag(CECTBL)

            msg = "@SEC," & (pNo + 1) & ","
            msg = msg & gCmdTBL(pNo).dray & "," & gCmdTBL(pNo).port & "," & gCmdTBL(pNo).memo

            ' Sends six triplets of a fixed code, cc(i) and palse(i). The codes are 22, 23, 24,
            ' 47, 48 and 49 in that order, so the first triplet is ",22," followed by cc(0) and
            ' palse(0).
            If gCmdTBL(pNo).portCC = 1 Then
                For i = 0 To 5
                    Select Case i
                        Case 0
                            msg = msg & "," & 22
                        Case 1
                            msg = msg & "," & 23
                        Case 2
                            msg = msg & "," & 24
                        Case 3
                            msg = msg & "," & 47
                        Case 4
                            msg = msg & "," & 48
                        Case 5
                            msg = msg & "," & 49
                    End Select
                    msg = msg & "," & gCmdTBL(pNo).cc(i)
                    msg = msg & "," & gCmdTBL(pNo).palse(i)
                Next

            ElseIf gCmdTBL(pNo).portCEC = 1 Then

                ' CECStop comes first, followed by one pair of output number and command for each
                ' flagged output.
                msg = msg & "," & gCmdTBL(pNo).CECStop

                If CECTBL(0) = True Then
                    msg = msg & ",1," & gCmdTBL(pNo).CECCommand1
                End If

                If CECTBL(1) = True Then
                    msg = msg & ",2," & gCmdTBL(pNo).CECCommand2
                End If

                If CECTBL(2) = True Then
                    msg = msg & ",3," & gCmdTBL(pNo).CECCommand3
                End If

                If CECTBL(3) = True Then
                    msg = msg & ",4," & gCmdTBL(pNo).CECCommand4
                End If


                ' Outputs 1 to 4 are always candidates. Outputs 5 and 6 need machine type TELVATO
                ' + 1 with at least one option, and 7 and 8 need more than two. Each one is sent
                ' only when mGetOutputChannelFlag marked it.
                If stMachineType = TELVATO + 1 And stIXMETOR804FDOpt > 0 Then
                    If CECTBL(4) = True Then
                        msg = msg & ",5," & gCmdTBL(pNo).CECCommand5
                    End If

                    If CECTBL(5) = True Then
                        msg = msg & ",6," & gCmdTBL(pNo).CECCommand6
                    End If
                End If

                If stMachineType = TELVATO + 1 And stIXMETOR804FDOpt > 2 Then
                    If CECTBL(6) = True Then
                        msg = msg & ",7," & gCmdTBL(pNo).CECCommand7
                    End If

                    If CECTBL(7) = True Then
                        msg = msg & ",8," & gCmdTBL(pNo).CECCommand8
                    End If
                End If

            Else
                ' The default layout sends size, then size data elements joined with no separator,
                ' then the timing fields.
                msg = msg & "," & gCmdTBL(pNo).size & ","

                For i = 0 To gCmdTBL(pNo).size - 1
                    msg = msg & gCmdTBL(pNo).dt(i)
                Next

                msg = msg & "," & gCmdTBL(pNo).timeout
                msg = msg & "," & gCmdTBL(pNo).retrycount
                msg = msg & "," & gCmdTBL(pNo).interval
                msg = msg & "," & gCmdTBL(pNo).over
                msg = msg & "," & gCmdTBL(pNo).DisplayFlag
                ' With DisplayFlag set, the delimiter is sent, or 100 when DelimiterFlag is 0.
                ' Otherwise the 1-based numbers of the linked receive commands follow: if
                ' recvcmd(0) and recvcmd(4) are nonzero, the string ends ",1,5".
                If gCmdTBL(pNo).DisplayFlag <> 0 Then
                    If gCmdTBL(pNo).DelimiterFlag <> 0 Then
                        msg = msg & "," & gCmdTBL(pNo).Delimiter
                    Else
                        msg = msg & ",100"
                    End If
                Else
                    For i = 0 To 31
                        If gCmdTBL(pNo).recvcmd(i) <> 0 Then
                            msg = msg & "," & i + 1
                        End If
                    Next
                End If

            End If

            ' mCheckMessage sees the finished string before it is sent. Unlike the reads in
            ' mCommandRead, this send passes True as the last argument.
            mCheckMessage(msg)
            ret = mSendMessage(msg, True, 10, True)
            cmdMsg = ret

        Catch ex As Exception
            Console.WriteLine("mSetCommandMessage Error !!! " & ex.Message)
        End Try

        Return (cmdMsg)

    End Function

    Public Function mSetRecvCommandMessage(ByVal pNo As Integer) As String
        Dim rtc, msg, cmd As String
        Dim i As Integer

        Try
            rtc = ""
            cmd = "@SRC," & (pNo + 1) & "," & gRecvCmdTBL(pNo).judeg & "," & gRecvCmdTBL(pNo).size
            ' With size 0 the data and mask fields are left out entirely, so memo follows size
            ' directly, as in "@SRC,1,<judeg>,0,<memo>".
            If gRecvCmdTBL(pNo).size <> 0 Then
                cmd = cmd & ","
                For i = 0 To gRecvCmdTBL(pNo).size - 1
                    cmd = cmd & gRecvCmdTBL(pNo).dt(i)
                Next
                cmd = cmd & ","
                For i = 0 To gRecvCmdTBL(pNo).size - 1
                    cmd = cmd & gRecvCmdTBL(pNo).mask(i)
                Next
            End If

            cmd = cmd & "," & gRecvCmdTBL(pNo).memo

            mCheckMessage(cmd)
            msg = mSendMessage(cmd, True, 10, True)
            rtc = msg

        Catch ex As Exception
            Console.WriteLine("mSetRecvCommandMessage " & ex.Message)
        End Try

        Return (rtc)
    End Function

End Module

End Namespace
