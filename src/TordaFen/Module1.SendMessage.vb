' Sends text commands and bitmap byte buffers to a device, and collects its replies, over either
' the serial port on frmMainPanel or the TCP stream stns, chosen by stConnectFlag. mSendMessage
' and mSendMessageBitmap are the entry points. Each waits for the shared gSendFlag to clear, holds
' it while the transport routine runs, and stops Timer1 around the exchange. Text replies are
' framed as an "@" followed by text up to CRLF. Bitmap transfers finish when CheckMsgBitmap
' returns nonzero for the reply text gathered so far. A failed command exchange sets gTimeOutFlag,
' after which both entry points return at once; the TCP bitmap and serial text routines call
' mClose on errors, and mClose waits on gSendFlag before closing the active link.
Option Strict On
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Net.Sockets

Namespace TordaFen
Partial Module Module1

    '//スレーブ３ch5up

    '//TCP用
    '//TCP設定用データ


    Public Function mSendMessageTCPBinary(ByVal pbuffer() As Byte, ByVal psize As Integer) As Integer
        ' Writes psize bytes of pbuffer to stns in chunks of TCP_SEND_BUFFER_SIZE, advancing
        ' frmBmp's progress bar once per chunk. It then waits up to 120 seconds for a reply and
        ' returns the nonzero CheckMsgBitmap result for it, or 0 on timeout, failed reopen or
        ' exception.
        Dim bytes As Integer
        Dim rSize As Integer
        Dim strSEND As String
        Dim rMsgBinary() As Byte
        Dim sMsgBinary() As Byte
        Dim i As Integer
        Dim lsize As Integer
        Dim lSendBuffer() As Byte
        Dim lSendCount As Integer
        Dim lCount As Integer
        Dim jj As Integer
        Dim starttime As DateTime

        ' The receive buffer is as large as the data sent, and each Read may fill any part of it.
        ReDim rMsgBinary(psize - 1)

        ReDim lSendBuffer(TCP_SEND_BUFFER_SIZE - 1)
        ' CInt rounds to nearest with halves to even, so the check below adds a chunk only when
        ' rounding went down. If TCP_SEND_BUFFER_SIZE were 1000, psize 2600 gives 2.6, which
        ' rounds to 3, and 3000 is not below 2600, so there are 3 chunks. Psize 2500 gives 2.5,
        ' which rounds to 2, and 2000 < 2500, so again 3.
        lSendCount = CInt(psize / TCP_SEND_BUFFER_SIZE)
        If lSendCount * TCP_SEND_BUFFER_SIZE < psize Then
            lSendCount = lSendCount + 1
        End If


        'Form-Loading
        frmBmp.ProgressBar1.Maximum = lSendCount
        frmBmp.ProgressBar1.Minimum = 0
        frmBmp.ProgressBar1.Value = 0
        frmBmp.PnlStatus.Visible = True


        mSendMessageTCPBinary = 0

        strSEND = ""
        ' The stream's read timeout is raised to 60 seconds for the reply wait and restored only
        ' after a normal finish; the error path closes the link instead.
        Dim stmReadTimeout = stns.ReadTimeout
        stns.ReadTimeout = 60000
        Try
            ' A stream that cannot be written is closed and reopened with mOpen; if reopening
            ' fails, the function returns 0 without sending.
            If stns.CanWrite = False Then
                mClose()
                If mOpen() = False Then
                    Return mSendMessageTCPBinary
                End If
            End If
            lCount = 0

            ' lSize and lsize are one variable, since Visual Basic names ignore case. It counts
            ' the bytes still to send, while i indexes pbuffer.
            lSize = psize
            i = 0

            Do
                ' DoEvents lets the form and its progress bar repaint between chunks.
                Application.DoEvents()
                If stns.CanWrite = True Then
                    ' A psize of 0 leaves here at once with nothing written.
                    If lSize = 0 Then
                        Exit Do
                    End If

                    If lSize >= TCP_SEND_BUFFER_SIZE Then
                        For jj = 0 To TCP_SEND_BUFFER_SIZE - 1
                            lSendBuffer(jj) = pbuffer(i)
                            i = i + 1
                            lSize = lSize - 1
                        Next
                        stns.Write(lSendBuffer, 0, TCP_SEND_BUFFER_SIZE)
                    Else
                        ' The count is copied first because the loop below drops lSize to zero,
                        ' and the Write needs the original remainder length.
                        Dim lTempCount = lSize
                        For jj = 0 To lSize - 1
                            lSendBuffer(jj) = pbuffer(i)
                            i = i + 1
                            lSize = lSize - 1
                        Next
                        stns.Write(lSendBuffer, 0, lTempCount)
                    End If
                    frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Value + 1
                    lCount = lCount + 1
                End If
            Loop

            'Form-Closing
            frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Maximum

            strSEND = ""
            ' The reply deadline is 120 seconds after sending ends. It is checked only between
            ' reads, and each read may block up to the 60-second read timeout.
            starttime = Date.Now
            starttime = starttime.AddSeconds(120) '2019/05/06

            Do
                If Date.Now > starttime Then
                    '2013/12/16ADD-S
                    MsgBox(My.Resources.STR028, vbCritical)   '通信エラー発生2019/05/06

                    '2013/12/16ADD-E
                    mSendMessageTCPBinary = 0
                    Exit Do
                End If
                If stns.CanRead = True Then
                    ' Reply text is accumulated across reads and decoded with the system default
                    ' code page, so CheckMsgBitmap sees everything received so far and a reply
                    ' split over several packets can still be recognised.
                    bytes = stns.Read(rMsgBinary, 0, rMsgBinary.Length)
                    strSEND = strSEND + System.Text.Encoding.Default.GetString( _
                                        rMsgBinary, 0, bytes)
                    mSendMessageTCPBinary = CheckMsgBitmap(strSEND)
                    If mSendMessageTCPBinary <> 0 Then
                        Exit Do
                    End If
                End If

            Loop

            stns.ReadTimeout = stmReadTimeout
        Catch ex As Exception
            ' Any exception, including a read that exceeds the timeout, shows STR028, hides the
            ' status panel, returns 0 and closes the link through mClose.
            Console.WriteLine("SendMessageTCPBynary " + ex.Message)
            '2019/05/06 S
            '2013/12/16ADD-S
            MsgBox(My.Resources.STR028, vbCritical)   '通信エラー発生
            frmBmp.PnlStatus.Visible = False
            '2013/12/16ADD-E
            mSendMessageTCPBinary = 0
            mClose()
        End Try

        'Form-Closing
        frmBmp.PnlStatus.Visible = False
    End Function
    ''' <summary>
    ''' Writes pMsg plus CRLF to the serial port. When pWaitFlag is set, it waits up to pTime
    ''' seconds for a reply line that starts with "@" and returns it without the CRLF. It returns an
    ''' empty string when stComPort is 0, when not waiting, on timeout or on error.
    ''' </summary>
    Public Function mSendMessageRS(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer, ByVal pChkFlag As Boolean) As String
        Dim bytes As Integer
        Dim starttime As DateTime
        Dim nIdx As Integer
        Dim nIdxAdr As Integer
        Dim recvBinary() As Byte
        Dim recvBinary2() As Byte
        Dim bMsg As String
        Dim rSize As Integer

        Dim sjis_enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
        Dim unicode_enc As System.Text.Encoding = System.Text.Encoding.Unicode

        mSendMessageRS = ""
        If stComPort = 0 Then
            Exit Function
        End If

        ' pTime is in seconds and the port timeouts take milliseconds, so each single read or
        ' write is bounded by the same span as the whole wait.
        frmMainPanel.SerialPort1.ReadTimeout = (pTime * 1000)
        frmMainPanel.SerialPort1.WriteTimeout = (pTime * 1000)
        bMsg = ""
        Try
            If frmMainPanel.SerialPort1.IsOpen = False Then
                frmMainPanel.SerialPort1.Open()
            End If
            ' The command goes out in the default code page, while replies are decoded as
            ' Shift-JIS below.
            Dim sMsgBinary() As Byte = System.Text.Encoding.Default.GetBytes((pMsg + vbCrLf))
            frmMainPanel.SerialPort1.Write(sMsgBinary, 0, sMsgBinary.Length)
            Console.WriteLine("SendMessageRS " + pMsg + " Send !!!")

            If pWaitFlag = False Then
                Exit Function
            End If

            starttime = Date.Now
            starttime = starttime.AddSeconds(pTime)

            Do
                Application.DoEvents() '2016/07/08

                If Date.Now > starttime Then
                    Console.WriteLine("mSendNessageRS TimeOut!")
                    Exit Function
                End If

                ' Polls again when nothing is buffered, unless earlier text already holds a CRLF.
                ' That case falls through with zero bytes, so a complete line kept in bMsg can
                ' still be parsed.
                If frmMainPanel.SerialPort1.BytesToRead = 0 AndAlso InStr(bMsg, vbCrLf) = 0 Then
                    Continue Do
                End If
                '-------------------------------------------------------------
                bytes = frmMainPanel.SerialPort1.BytesToRead
                ' With bytes at 0, this makes an empty array and the Read is skipped.
                ReDim recvBinary((bytes - 1))
                If bytes <> 0 Then frmMainPanel.SerialPort1.Read(recvBinary, 0, bytes)

                recvBinary2 = System.Text.Encoding.Convert(sjis_enc, unicode_enc, recvBinary)
                bMsg = bMsg + unicode_enc.GetString(recvBinary2)

                If bMsg = "" Then
                    Continue Do
                End If

                ' Frames start at the first "@". For bMsg "xx@AB" & CRLF & "ZZ", nIdxAdr is 3 and
                ' the CRLF is at 4 within "@AB...". So sRest is the text from position 8, "ZZ",
                ' and the frame is "@AB".
                nIdxAdr = InStr(bMsg, "@")
                If nIdxAdr > 0 Then


                    nIdx = InStr(Mid(bMsg, nIdxAdr), vbCrLf)

                    If nIdx = 0 Then
                        Continue Do
                    End If

                    Dim sRest As String = Mid(bMsg, nIdxAdr + nIdx + 1)
                    bMsg = Mid(bMsg, nIdxAdr, nIdx - 1)

                    ' With pChkFlag, a frame must contain the command text to count as the reply;
                    ' other frames are dropped and parsing resumes on the remainder. Without it,
                    ' the first complete frame is returned.
                    If pChkFlag Then
                        If InStr(bMsg, pMsg) = 0 Then
                            bMsg = sRest
                            Continue Do
                        Else
                            mSendMessageRS = bMsg
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If
                End If
                '-------------------------------------------------------------

            Loop

            ' Reached only after a frame was accepted, so this returns that frame.
            mSendMessageRS = bMsg


        Catch ex As Exception
            ' Errors close the active link through mClose, and the result stays empty.
            Console.WriteLine("SendMessageRS" + vbCrLf + ex.Message)
            mClose()
        End Try
    End Function
    ''' <summary>
    ''' Non-blocking poll of the serial port for one "@" frame, returned without its CRLF, or an
    ''' empty string when no frame is complete.
    ''' </summary>
    Public Function mRecvMessageRS() As String
        Dim bytes As Integer
        Dim recvBinary() As Byte
        Dim recvBinary2() As Byte
        Dim bMsg As String
        Dim nIdx As Integer
        Dim nIdxAdr As Integer
        Dim rSize As Integer

        Dim sjis_enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
        Dim unicode_enc As System.Text.Encoding = System.Text.Encoding.Unicode

        mRecvMessageRS = ""
        ' Static, so leftover text survives between calls and is shared by every caller of this
        ' function.
        Static sRecvRest As String = ""
        'しりあるやふぉると
        If stComPort = 0 Then
            Exit Function
        End If

        frmMainPanel.SerialPort1.ReadTimeout = (3 * 1000)
        frmMainPanel.SerialPort1.WriteTimeout = (3 * 1000)
        bMsg = ""
        Try
            If frmMainPanel.SerialPort1.IsOpen = False Then
                frmMainPanel.SerialPort1.Open()
            End If
            ' Reads only what is already buffered and never waits. An incomplete "@..." line
            ' and any text after a complete line are kept in sRecvRest for the next call.
            If frmMainPanel.SerialPort1.BytesToRead <> 0 OrElse sRecvRest <> "" Then
                bytes = frmMainPanel.SerialPort1.BytesToRead
                ReDim recvBinary(bytes - 1)
                If bytes <> 0 Then frmMainPanel.SerialPort1.Read(recvBinary, 0, bytes)

                recvBinary2 = System.Text.Encoding.Convert(sjis_enc, unicode_enc, recvBinary)
                ' Example: kept text "@X" plus newly read "Y" & CRLF & "@Z" forms "@XY" & CRLF &
                ' "@Z". The CRLF is at 4, so "@XY" is returned and "@Z" is kept.
                bMsg = sRecvRest + unicode_enc.GetString(recvBinary2)
                ' Cleared before parsing, so text with no "@" is dropped, as is anything before
                ' the first "@".
                sRecvRest = ""

                If bMsg <> "" Then
                    nIdxAdr = InStr(bMsg, "@")
                    If nIdxAdr > 0 Then
                        nIdx = InStr(Mid(bMsg, nIdxAdr), vbCrLf)
                        If nIdx <> 0 Then
                            sRecvRest = Mid(bMsg, nIdxAdr + nIdx + 1)
                            bMsg = Mid(bMsg, nIdxAdr, nIdx - 1)

                            mRecvMessageRS = bMsg
                        Else
                            sRecvRest = Mid(bMsg, nIdxAdr)
                        End If
                    End If


                End If
            End If
        Catch ex As Exception
            Console.WriteLine("RecvMessageRS" + vbCrLf + ex.Message)
            mClose()
        End Try


    End Function
    ''' <summary>
    ''' Serial counterpart of mSendMessageTCPBinary. It writes pSize bytes in 6000-byte blocks, then
    ''' waits up to 120 seconds for CheckMsgBitmap to return nonzero on the accumulated Shift-JIS
    ''' reply. It returns that value, or 0 on timeout or error.
    ''' </summary>
    Public Function mSendMessageRSBinary(ByVal pBuffer() As Byte, ByVal pSize As Integer) As Integer
        Dim bytes As Integer
        Dim rSize As Integer
        Dim starttime As DateTime
        Dim rMsgBinary() As Byte
        Dim bMsg As String
        Dim rcvBytes As Integer
        ' A single 6000-byte block buffer, reused for every write; an upper bound of 5999 gives
        ' 6000 elements.
        Dim sMsgBinary(5999) As Byte
        Dim rMsgBinary2() As Byte
        Dim sendSize As Integer
        Dim pCount As Integer
        Dim sIdx As Integer
        Dim rIdx As Integer
        Dim tempMsgBinary() As Byte
        Dim tempMsgBinary2() As Byte
        Dim lCount As Integer
        Dim flowX As Boolean
        Dim temFlg As Boolean

        Dim sjis_enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
        Dim unicode_enc As System.Text.Encoding = System.Text.Encoding.Unicode

        Dim rtmTemp As Integer
        Dim wtmTemp As Integer
        Try

            mSendMessageRSBinary = 0
            If stComPort = 0 Then
                Exit Function
            End If

            'フォーム操作部追加
            Dim lsize As Integer
            ' Chunk count for the progress bar, using the same CInt rounding as the TCP path.
            ' Example: 13000 bytes gives 2.17, then 2; 12000 < 13000, so 3.
            lsize = CInt(pSize / 6000)
            If lsize * 6000 < pSize Then
                lsize = lsize + 1
            End If
            'プログレスバーの初期化
            'Form Show
            'BMP送信中・・・（最大値は送信回数）
            frmBmp.ProgressBar1.Maximum = lsize
            frmBmp.ProgressBar1.Minimum = 0
            frmBmp.ProgressBar1.Value = 0
            frmBmp.PnlStatus.Visible = True

            ' The saved port timeouts are replaced by Int32.MaxValue so block writes and reads do
            ' not time out. They are restored on the normal path and in both Catch blocks.
            rtmTemp = frmMainPanel.SerialPort1.ReadTimeout
            wtmTemp = frmMainPanel.SerialPort1.WriteTimeout
            frmMainPanel.SerialPort1.ReadTimeout = Int32.MaxValue
            frmMainPanel.SerialPort1.WriteTimeout = Int32.MaxValue

            bMsg = ""
            Try
                If frmMainPanel.SerialPort1.IsOpen = False Then
                    frmMainPanel.SerialPort1.Open()
                End If
                ' CTS flow control is honoured only if CTS was asserted when sending began. In
                ' that case each pass re-reads CtsHolding and pauses while it is dropped;
                ' otherwise flowX stays True and CTS is ignored.
                temFlg = frmMainPanel.SerialPort1.CtsHolding 'CTSの状態を一旦保存

                sendSize = pSize
                rIdx = 0: sIdx = 0
                flowX = True

                Do
                    Application.DoEvents()
                    '事前にCTSをチェック
                    If temFlg = True Then
                        flowX = frmMainPanel.SerialPort1.CtsHolding
                    End If

                    If flowX = True Then
                        If sendSize = 0 Then
                            Exit Do
                        End If
                        ' Exactly 6000 remaining bytes go to the Else branch, which still writes
                        ' one block, so the number of writes matches the progress maximum.
                        If sendSize > 6000 Then
                            '20181128
                            For i = 0 To 6000 - 1
                                sMsgBinary(i) = pBuffer(sIdx)
                                sIdx = sIdx + 1
                                rIdx = rIdx + 1
                            Next
                            sendSize = sendSize - 6000
                            frmMainPanel.SerialPort1.Write(sMsgBinary, 0, 6000)

                            frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Value + 1
                        Else
                            For i = 0 To sendSize - 1
                                sMsgBinary(i) = pBuffer(sIdx)
                                sIdx = sIdx + 1
                                rIdx = rIdx + 1
                            Next
                            frmMainPanel.SerialPort1.Write(sMsgBinary, 0, sendSize)

                            frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Value + 1

                            sendSize = 0
                        End If
                    End If
                Loop

                frmMainPanel.SerialPort1.ReadTimeout = rtmTemp
                frmMainPanel.SerialPort1.WriteTimeout = wtmTemp

                'プログレスバー終わりですセットとか
                frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Maximum
                'Form Closse

                bMsg = ""
                starttime = Date.Now
                starttime = starttime.AddSeconds(120) '2019/05/06

                Do
                    ' On timeout, Exit Try skips the final log line but still reaches the panel
                    ' hide after the inner Try.
                    If Date.Now > starttime Then
                        '// 通信エラー発生
                        Console.WriteLine("mSendNessageRSBinary TimeOut!")


                        frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)

                        mSendMessageRSBinary = 0

                        Exit Try
                    End If


                    ' Only bytes already buffered are read, so the loop spins without blocking
                    ' until data arrives or the deadline passes.
                    If frmMainPanel.SerialPort1.BytesToRead = 0 Then
                        Continue Do
                    Else
                        rcvBytes = frmMainPanel.SerialPort1.BytesToRead
                        ReDim rMsgBinary((rcvBytes - 1))
                        frmMainPanel.SerialPort1.Read(rMsgBinary, 0, rcvBytes)
                        rMsgBinary2 = System.Text.Encoding.Convert(sjis_enc, unicode_enc, rMsgBinary)
                        bMsg = bMsg + unicode_enc.GetString(rMsgBinary2)

                        mSendMessageRSBinary = CheckMsgBitmap(bMsg)

                        If mSendMessageRSBinary <> 0 Then
                            Exit Do
                        End If

                    End If
                Loop

                Console.WriteLine("mSendMessageRSBinary=" & mSendMessageRSBinary & " " & Date.Now)

            Catch ex As Exception
                ' Both Catch blocks report STR003 on the status strip, hide the panel and restore
                ' the saved timeouts; the link is not closed here.
                mSendMessageRSBinary = 0
                Console.WriteLine("SendMessageRSBinary " + ex.Message)

                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
                frmBmp.PnlStatus.Visible = False
                ' 2019/05/07 ADD-S
                frmMainPanel.SerialPort1.ReadTimeout = rtmTemp
                frmMainPanel.SerialPort1.WriteTimeout = wtmTemp
                ' 2019/05/07 ADD-E
            End Try

            frmBmp.PnlStatus.Visible = False

        Catch ex As Exception
            Console.WriteLine("mSendMessageRSBinary " + ex.Message)
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
            frmBmp.PnlStatus.Visible = False
            ' 2019/05/07 ADD-S
            frmMainPanel.SerialPort1.ReadTimeout = rtmTemp
            frmMainPanel.SerialPort1.WriteTimeout = wtmTemp
            ' 2019/05/07 ADD-E
        End Try
    End Function

    ''' <summary>
    ''' Sends one text command over the active transport. It returns the reply after
    ''' ConvertReceiveCommand when the reply echoes the command, the raw reply when it does not, or
    ''' an empty string. pMsgFlag decides whether failures show messages and is passed on to
    ''' mCheckMessage.
    ''' </summary>
    Public Function mSendMessage(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer, Optional ByVal pChkFlag As Boolean = False, Optional ByVal pMsgFlag As Boolean = True) As String
        Dim rMsg(NAME_SLAVE3_CH5_UP - 1) As String

        Dim lRcvMsg2 As String

        mSendMessage = ""
        lRcvMsg2 = ""

        Try

            Dim lSendFlag As Boolean
            Dim lCount As Integer
            Dim lTimerEnable As Boolean

            lSendFlag = True
            ' Demo mode sends nothing and shows STR005 only when pMsgFlag is set.
            If stDemoFlag Then
                If pMsgFlag Then
                    MsgBox(My.Resources.STR005, vbCritical)
                End If
                Exit Function
            End If

            ' gTimeOutFlag is set below after a failed exchange; while it stays set, every command
            ' returns empty without touching the link.
            If gTimeOutFlag = True Then
                Exit Function
            End If

            '----------------------------------------------------
            'コマンド送信が終わるまで待つ / 500*4.5
            lCount = 0
            ' gSendFlag marks an exchange in progress. After 500 DoEvents passes the wait gives up
            ' and clears the flag itself, so a flag left set cannot stall this call.
            Do While gSendFlag = True
                lCount = lCount + 1
                If lCount > 500 Then
                    gSendFlag = False
                    Exit Do
                End If
                Application.DoEvents()
            Loop

            ' Timer1 is stopped for the exchange, and its prior Enabled state is restored after
            ' the loop.
            lTimerEnable = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False
            pMsg = ConvertSendCommand(pMsg)
            ' Allows up to two attempts; an empty reply on the first leads to a second send of the
            ' same converted command.
            For ii = 0 To 1
                gSendFlag = True
                If stConnectFlag Then
                    lRcvMsg2 = mSendMessageRS(pMsg, pWaitFlag, pTime, pChkFlag)
                Else
                    Console.WriteLine("mSendMessage Start pMsg=" & pMsg & " " & DateAndTime.Now)
                    lRcvMsg2 = mSendMessageTCP(pMsg, pWaitFlag, pTime, pChkFlag)
                    Console.WriteLine("mSendMessage rMsg=" & lRcvMsg2 & " " & DateAndTime.Now)
                End If
                gSendFlag = False

                ' Without waiting there is no reply to check, so the single send counts as
                ' success.
                If pWaitFlag = False Then
                    lSendFlag = False
                    Exit For
                End If
                '2014/11/07 UPDATE-S True⇒False
                If lRcvMsg2 <> "" Then
                    frmMainPanel.tmExec.Enabled = False 'CommandCancel用に追加(2018/10/04)
                End If


                ' A reply counts as the echo when its first four characters contain the command's
                ' first four. For example, command "@ABC,1" and reply "@ABC,OK" both start with
                ' "@ABC".
                If (InStr(Mid(lRcvMsg2, 1, 4), Mid(pMsg, 1, 4)) > 0) Then
                    lRcvMsg2 = ConvertReceiveCommand(lRcvMsg2)
                    mCheckMessage(lRcvMsg2, pMsgFlag)
                    Console.WriteLine("mSendMessage pMsg=" + pMsg + " rMsg=" + lRcvMsg2)
                    mSendMessage = lRcvMsg2
                    lSendFlag = False
                    Exit For
                Else
                    If lRcvMsg2 <> "" Then
                        Console.WriteLine("mSendMessage pMsg=" + pMsg + " rMsg=" + lRcvMsg2)

                        mCheckMessage(lRcvMsg2, pMsgFlag)
                        mSendMessage = lRcvMsg2
                        lSendFlag = False
                        Exit For
                    End If
                End If

            Next

            ' When both attempts return empty, the status label turns red, STR003 is shown if
            ' pMsgFlag is set, and gTimeOutFlag blocks later sends.
            If lSendFlag = True Then
                If frmMainPanel.ToolStripStatusLabel1.ForeColor <> Color.Red Then
                    frmMainPanel.ToolStripStatusLabel1.ForeColor = Color.Red
                End If
                ''//通信エラー
                If pMsgFlag Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0)
                End If
                gTimeOutFlag = True
            End If

            frmMainPanel.Timer1.Enabled = lTimerEnable

            ' With Debug_Msg at 1, the status label shows the last command and reply.
            If Debug_Msg = 1 Then
                frmMainPanel.ToolStripStatusLabel1.Text = " >>" & pMsg + "|<<" & lRcvMsg2
            End If

        Catch ex As Exception
            Console.WriteLine("mSendMessage " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Polls the active transport once for a message the device sent unasked. A non-empty message
    ''' goes to mCheckMessage with messages shown and stops tmExec. Unlike a matched reply in
    ''' mSendMessage, it is not passed through ConvertReceiveCommand.
    ''' </summary>
    Public Function mRecvMessage() As String
        Dim rMsg As String

        mRecvMessage = ""
        rMsg = ""
        Try
            If stConnectFlag Then
                rMsg = mRecvMessageRS()
            Else
                rMsg = mRecvMessageTCP()
            End If

            If rMsg <> "" Then
                mCheckMessage(rMsg, True)
                mRecvMessage = rMsg
                frmMainPanel.tmExec.Enabled = False
            End If

        Catch ex As Exception
            Console.WriteLine("mRecvMessage Error !!! = " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Entry point for bitmap transfers, with the same guards as mSendMessage. Demo mode returns 0
    ''' silently, the gSendFlag wait allows 1000 passes, there is a single attempt, and gTimeOutFlag
    ''' is cleared afterwards whatever the result.
    ''' </summary>
    Public Function mSendMessageBitmap(ByVal pBuffer() As Byte, ByVal pSize As Integer) As Integer

        mSendMessageBitmap = 0
        Try

            If stDemoFlag Then
                Exit Function
            End If

            If gTimeOutFlag = True Then
                Exit Function
            End If

            Dim lCount As Integer
            Dim lTimerEnable As Boolean
            lCount = 0
            Do While gSendFlag = True
                lCount = lCount + 1
                If lCount > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                Application.DoEvents()
            Loop

            lTimerEnable = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False
            gSendFlag = True

            If stConnectFlag Then
                mSendMessageBitmap = mSendMessageRSBinary(pBuffer, pSize)
            Else
                mSendMessageBitmap = mSendMessageTCPBinary(pBuffer, pSize)
            End If
            gSendFlag = False
            gTimeOutFlag = False
            frmMainPanel.Timer1.Enabled = lTimerEnable

        Catch ex As Exception
            Console.WriteLine("mSendMessageBitmap " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Closes the stream before the client and skips each one that is Nothing.
    ''' </summary>
    Public Sub mCloseTCP()
        Try
            If (stns IsNot Nothing) Then
                stns.Close()
            End If

            If (stClient IsNot Nothing) Then
                stClient.Close()
            End If

        Catch ex As Exception
            Console.WriteLine("mCloseTCP " + ex.Message)
        End Try
    End Sub
    Public Sub mCloseRS()
        Try
            If frmMainPanel.SerialPort1.IsOpen = True Then
                frmMainPanel.SerialPort1.Close()
            End If
        Catch ex As Exception
            Console.WriteLine("mCloseRS " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Waits up to 1001 DoEvents passes for gSendFlag to clear, then closes the link chosen by
    ''' stConnectFlag. When a transport routine's Catch calls it inside an entry point, gSendFlag is
    ''' still True, so the wait runs its full count unless an event handler clears the flag.
    ''' </summary>
    Public Sub mClose()
        Dim rSize As Integer

        Try
            For i = 0 To 1000
                If gSendFlag = False Then
                    Exit For
                End If
                Application.DoEvents()
            Next
            If stConnectFlag Then
                mCloseRS()
            Else
                mCloseTCP()
            End If

        Catch ex As Exception
            Console.WriteLine("mClose " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Busy-waits psec seconds without DoEvents, so the form does not repaint or respond in the
    ''' meantime; a psec of zero or less returns almost at once.
    ''' </summary>
    Public Sub mTime(ByVal psec As Double)
        Dim stime As DateTime

        Try
            stime = Date.Now
            stime = stime.AddSeconds(psec)
            Do

            Loop While Date.Now <= stime
        Catch ex As Exception
            Console.WriteLine("mTime " + ex.Message)
        End Try
    End Sub
End Module
End Namespace
