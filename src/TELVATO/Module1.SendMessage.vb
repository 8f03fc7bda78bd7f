' Sends commands to a device and reads its replies, over either frmMainPanel.SerialPort1 or a TCP
' connection, chosen by stConnectFlag (True means serial). Text commands go out with a CRLF
' appended, and serial replies are decoded from Shift-JIS and cut into "@...CRLF" frames.
' mSendMessage and mSendMessageBitmap wrap the serial and TCP transport routines. They wait for
' gSendFlag to clear, hold it while a transfer runs, and pause Timer1 until it ends. gTimeOutFlag
' is a latch: once set, both wrappers return at once. When a serial routine hits an exception, it
' calls mClose to shut the active transport.
Imports System.Text

Namespace TELVATO
Partial Module Module1

    ''' <summary>
    ''' Sends pMsg over the serial port and, if pWaitFlag is set, polls for a reply frame for up to
    ''' pTime seconds. Returns the frame starting at "@" without its CRLF, or "" on no-wait,
    ''' timeout, error or when stComPort is 0.
    ''' </summary>
    Public Function mSendMessageRS(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer, ByVal pChkFlag As Boolean) As String
        Dim stHenkanMoto As System.Text.Encoding
        Dim stHenkanSaki As System.Text.Encoding
        Dim wPos As Integer
        mSendMessageRS = ""
        If stComPort = 0 Then Exit Function
        stHenkanMoto = System.Text.Encoding.GetEncoding("shift-jis")
        stHenkanSaki = System.Text.Encoding.Unicode
        ' pTime is in seconds. It sets both the port timeouts here and the reply deadline below.
        frmMainPanel.SerialPort1.ReadTimeout = pTime * 1000              'タイムアウト
        frmMainPanel.SerialPort1.WriteTimeout = pTime * 1000              'タイムアウト
        Try
            Dim wMsg As String
            wMsg = ""
            If frmMainPanel.SerialPort1.IsOpen = False Then frmMainPanel.SerialPort1.Open()
            Dim bSendMsg() As Byte
            ' The command is encoded with the system default code page, while replies below are
            ' decoded as Shift-JIS.
            bSendMsg = System.Text.Encoding.Default.GetBytes(pMsg + vbCrLf)
            frmMainPanel.SerialPort1.Write(bSendMsg, 0, bSendMsg.Length)
            Console.WriteLine("SendMessageRS " & pMsg & " Send !!!")
            If pWaitFlag = False Then
                Exit Function
            End If
            Dim wTimer As Date = Date.Now
            wTimer = wTimer.AddSeconds(pTime)
            Do
                ' DoEvents keeps the UI responsive while polling, so other event handlers can run
                ' during the wait.
                Application.DoEvents()
                If Date.Now > wTimer Then
                    Console.WriteLine("mSendNessageRS TimeOut!")
                    Exit Do
                End If
                If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                    Dim rBuffer(frmMainPanel.SerialPort1.BytesToRead - 1) As Byte
                    frmMainPanel.SerialPort1.Read(rBuffer, 0, rBuffer.Length)
                    Dim wRecvFromByte() As Byte
                    ' Each chunk that arrives is converted from Shift-JIS bytes to UTF-16 and
                    ' appended to wMsg, so a frame may span several reads.
                    wRecvFromByte = System.Text.Encoding.Convert(stHenkanMoto, stHenkanSaki, rBuffer)
                    wMsg += stHenkanSaki.GetString(wRecvFromByte)
                    If wMsg <> "" Then
                        wPos = InStr(wMsg, "@")
                        If wPos > 0 Then
                            Dim wPos2 As Integer
                            wPos2 = InStr(Mid(wMsg, wPos), vbCrLf)
                            If wPos2 <> 0 Then
                                ' Worked example: wMsg = "xx@ABC" & vbCrLf gives wPos = 3 and
                                ' wPos2 = 5, so Mid(wMsg, 3, 4) = "@ABC". Text before "@" and
                                ' after the CRLF is dropped.
                                wMsg = Mid(wMsg, wPos, wPos2 - 1)
                                ' With pChkFlag, only a frame containing the whole sent text
                                ' counts. Any other frame is discarded and polling continues until
                                ' the deadline.
                                If pChkFlag = True Then
                                    If InStr(wMsg, pMsg) <> 0 Then
                                        mSendMessageRS = wMsg
                                        Exit Do
                                    End If
                                    wMsg = ""
                                Else
                                    mSendMessageRS = wMsg
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                End If
            Loop
        Catch ex As Exception
            ' On any error, the transport is closed and "" is returned.
            Console.WriteLine("SendMessageRS" & vbCrLf & ex.Message)
            mClose()
        End Try
    End Function

    ''' <summary>
    ''' Non-blocking poll for one reply frame. It returns "@..." without CRLF, or "".
    ''' </summary>
    Public Function mRecvMessageRS() As String
        Dim stHenkanMoto As System.Text.Encoding
        Dim stHenkanSaki As System.Text.Encoding
        Dim wPos As Integer
        ' Static, so the leftover text survives between calls and is shared by every caller.
        Static wRecvRest As String = ""
        mRecvMessageRS = ""
        If stComPort = 0 Then Exit Function
        stHenkanMoto = System.Text.Encoding.GetEncoding("shift-jis")
        stHenkanSaki = System.Text.Encoding.Unicode
        frmMainPanel.SerialPort1.ReadTimeout = 3000               'タイムアウト
        frmMainPanel.SerialPort1.WriteTimeout = 3000              'タイムアウト
        Try
            Dim wMsg As String
            wMsg = ""
            If frmMainPanel.SerialPort1.IsOpen = False Then frmMainPanel.SerialPort1.Open()
            ' This only takes bytes already buffered and never waits. Without a complete
            ' "@...CRLF" frame it returns "". An incomplete "@..." frame and any text after a
            ' complete frame are kept in wRecvRest for the next call.
            If frmMainPanel.SerialPort1.BytesToRead <> 0 OrElse wRecvRest <> "" Then
                ' If nothing is buffered, the array is empty, the read is skipped and only the
                ' leftover text is parsed.
                Dim rBuffer(frmMainPanel.SerialPort1.BytesToRead - 1) As Byte
                If rBuffer.Length <> 0 Then frmMainPanel.SerialPort1.Read(rBuffer, 0, rBuffer.Length)
                Dim wRecvFromByte() As Byte
                wRecvFromByte = System.Text.Encoding.Convert(stHenkanMoto, stHenkanSaki, rBuffer)
                wMsg = wRecvRest + stHenkanSaki.GetString(wRecvFromByte)
                wRecvRest = ""
                If wMsg <> "" Then
                    ' Text with no "@" is discarded entirely, and any text before the first "@" is
                    ' always dropped.
                    wPos = InStr(wMsg, "@")
                    If wPos > 0 Then
                        Dim wPos2 As Integer
                        wPos2 = InStr(Mid(wMsg, wPos), vbCrLf)
                        If wPos2 <> 0 Then
                            ' Worked example: for "@AB" & vbCrLf & "X", wPos = 1 and wPos2 = 4.
                            ' The rest starts at 1 + 4 + 1 = 6, which is "X", and the frame is
                            ' Mid(wMsg, 1, 3) = "@AB".
                            wRecvRest = Mid(wMsg, wPos + wPos2 + 1)
                            wMsg = Mid(wMsg, wPos, wPos2 - 1)
                            mRecvMessageRS = wMsg
                        Else
                            wRecvRest = Mid(wMsg, wPos)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Console.WriteLine("RecvMessageRS" & vbCrLf & ex.Message)
            mClose()
        End Try
    End Function

    ''' <summary>
    ''' Sends pSize bytes of pBuffer in 1024-byte blocks while updating frmBmp's progress bar. It
    ''' then waits up to 60 seconds for a reply accepted by CheckMsgBitmap and returns that
    ''' function's non-zero result, or 0.
    ''' </summary>
    Public Function mSendMessageRSBinary(ByVal pBuffer() As Byte, ByVal pSize As Integer) As Integer
        Dim stHenkanMoto As System.Text.Encoding
        Dim stHenkanSaki As System.Text.Encoding
        Dim wPos As Integer
        Dim SendBuf() As Byte = New Byte(1023) {}

        Try
            mSendMessageRSBinary = 0
            If stComPort = 0 Then Exit Function
            stHenkanMoto = System.Text.Encoding.GetEncoding("shift-jis")
            stHenkanSaki = System.Text.Encoding.Unicode
            Dim wSendBlock As Integer
            Dim wBytes As Integer
            Dim wCnt As Integer
            Dim wStart As Integer
            Dim wMsg As String
            Dim wTimer As Date
            Dim wRecvFromByte() As Byte
            ' Block count for the progress bar. For example, pSize = 2500 gives CInt(2.44) = 2,
            ' and 2048 <> 2500 raises it to 3 (1024 + 1024 + 452).
            wSendBlock = CInt(pSize / 1024)
            If wSendBlock * 1024 <> pSize Then
                wSendBlock += 1
            End If
            frmBmp.ProgressBar1.Maximum = wSendBlock
            frmBmp.ProgressBar1.Minimum = 0
            frmBmp.ProgressBar1.Value = 0
            frmBmp.PnlStatus.Visible = True
            Select Case stMachineType
                Case 4, 5, 6, 7, 8, 9, 10
                    ' The handshake chosen here stays set on the port after this function returns.
                    frmMainPanel.SerialPort1.Handshake = IO.Ports.Handshake.RequestToSend '1kB Send毎でハンドシェーク
                Case Else
                    frmMainPanel.SerialPort1.Handshake = IO.Ports.Handshake.None
            End Select
            frmMainPanel.SerialPort1.ReadTimeout = 1500               'タイムアウト
            frmMainPanel.SerialPort1.WriteTimeout = 1500              'タイムアウト

            Try
                wMsg = ""
                If frmMainPanel.SerialPort1.IsOpen = False Then frmMainPanel.SerialPort1.Open()
                ' pSize must not exceed pBuffer.Length. Otherwise the copy throws and the inner
                ' handler reports failure.
                wBytes = pSize
                wStart = 0
                wCnt = 0
                Do
                    Application.DoEvents()
                    If wBytes <> 0 Then
                        ' Only a remainder of more than 1024 bytes takes this branch, so an exact
                        ' 1024-byte tail is sent by the Else branch as the last block.
                        If wBytes > 1024 Then
                            For ii As Integer = 0 To 1023
                                SendBuf(ii) = pBuffer(wCnt)
                                wCnt += 1
                                wStart += 1
                            Next
                            wBytes -= 1024
                            frmMainPanel.SerialPort1.Write(SendBuf, 0, 1024)
                            frmBmp.ProgressBar1.Value += 1
                        Else
                            For ii As Integer = 0 To wBytes - 1
                                SendBuf(ii) = pBuffer(wCnt)
                                wCnt += 1
                                wStart += 1
                            Next
                            ' The last block reuses SendBuf, and only its first wBytes bytes are
                            ' written.
                            frmMainPanel.SerialPort1.Write(SendBuf, 0, wBytes)
                            frmBmp.ProgressBar1.Value += 1
                            wBytes = 0
                        End If
                    Else
                        Exit Do
                    End If
                Loop
                ' Forces the bar to full, whatever count the loop reached.
                frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Maximum
                wMsg = ""
                wTimer = Date.Now
                wTimer = wTimer.AddSeconds(60)
                Do
                    If Date.Now > wTimer Then
                        Console.WriteLine("mSendNessageRS TimeOut!")
                        MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                        mSendMessageRSBinary = 0
                        Exit Do
                    End If
                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        Dim rBuffer(frmMainPanel.SerialPort1.BytesToRead - 1) As Byte
                        frmMainPanel.SerialPort1.Read(rBuffer, 0, rBuffer.Length)
                        wRecvFromByte = System.Text.Encoding.Convert(stHenkanMoto, stHenkanSaki, rBuffer)
                        wMsg += stHenkanSaki.GetString(wRecvFromByte)
                        ' All text received so far is passed each time, so CheckMsgBitmap sees a
                        ' reply that arrived in pieces. Zero means keep waiting.
                        mSendMessageRSBinary = CheckMsgBitmap(wMsg)
                        If mSendMessageRSBinary <> 0 Then
                            Exit Do
                        End If
                    End If
                Loop
            Catch ex As Exception
                ' Any send or read error reports STR003, hides the status panel, closes the
                ' transport and returns 0.
                mSendMessageRSBinary = 0
                Console.WriteLine("SendMessageRS " & ex.Message)
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                frmBmp.PnlStatus.Visible = False
                mClose()
            End Try
            frmBmp.PnlStatus.Visible = False
        Catch ex As Exception
            ' This outer handler only logs, for example when the encoding or form setup fails
            ' before the transfer.
            Console.WriteLine("mSendMessageRSBinary " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Front end for text commands over serial or TCP. It tries up to two times, passes any reply
    ''' to mCheckMessage and returns it.
    ''' </summary>
    Public Function mSendMessage(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer, ByVal pChkFlag As Boolean) As String
        Dim wCnt As Integer
        Dim wMsg As String
        Dim DataBuf(NAME_SLAVE3_CH5_UP - 1) As String
        Dim stEnabledFlag As Boolean
        mSendMessage = ""
        wMsg = ""
        Dim OkFlag As Boolean
        Try
            OkFlag = True
            ' In demo mode nothing is sent, and the caller gets "" after a message box.
            If stDemoFlag Then
                MsgBox(My.Resources.STR005, MsgBoxStyle.Critical)
                Exit Function
            End If
            ' After a recorded timeout, every call returns "" without sending.
            If gTimeOutFlag = True Then Exit Function

            ' Waits up to 1000 DoEvents passes for another exchange to release gSendFlag, then
            ' takes it over by clearing it.
            wCnt = 0
            Do
                If gSendFlag = False Then Exit Do
                wCnt += 1
                If wCnt > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            ' Timer1 is paused for the exchange and restored to its previous state at the end.
            stEnabledFlag = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False
            ' The second pass runs only when the first returned "".
            For ii As Integer = 0 To 1
                gSendFlag = True
                If stConnectFlag Then
                    wMsg = mSendMessageRS(pMsg, pWaitFlag, pTime, pChkFlag)
                Else
                    wMsg = mSendMessageTCP(pMsg, pWaitFlag, pTime, pChkFlag)
                End If
                gSendFlag = False
                ' A no-wait send leaves after one attempt and returns "" without setting the
                ' timeout latch.
                If pWaitFlag = False Then
                    OkFlag = False
                    Exit For
                End If
                If wMsg <> "" Then
                    frmMainPanel.tmExec.Enabled = False
                End If
                ' Accepts a reply whose first four characters contain pMsg's first four. For
                ' example, "@ABC,1" matches the reply "@ABC,OK". Any other non-empty reply is
                ' still accepted just below.
                If InStr(Mid(wMsg, 1, 4), Mid(pMsg, 1, 4)) <> 0 Then
                    mCheckMessage(wMsg)
                    Console.WriteLine("mSendMessage pMsg=" & pMsg & " rMsg=" & wMsg)
                    mSendMessage = wMsg
                    OkFlag = False
                    Exit For
                End If
                If wMsg <> "" Then
                    Console.WriteLine("mSendMessage pMsg=" & pMsg & " rMsg=" & wMsg)
                    mCheckMessage(wMsg)
                    mSendMessage = wMsg
                    OkFlag = False
                    Exit For
                End If
            Next

            ' Reached only when both attempts returned "".
            If OkFlag Then
                If frmMainPanel.ToolStripStatusLabel1.ForeColor <> Color.Red Then
                    frmMainPanel.ToolStripStatusLabel1.ForeColor = Color.Red
                End If
                frmMainPanel.ToolStripStatusLabel1.Text = My.Resources.STR003
                frmMainPanel.StatusStrip1.Refresh()
                ' Latches the failure, so later mSendMessage and mSendMessageBitmap calls return
                ' at once while it stays set.
                gTimeOutFlag = True
            End If

            frmMainPanel.Timer1.Enabled = stEnabledFlag

        Catch ex As Exception
            Console.WriteLine("mSendMessage " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Polls once, without waiting, for an unsolicited frame from the active transport. A non-empty
    ''' frame goes through mCheckMessage and stops tmExec.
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
                mCheckMessage(rMsg)
                mRecvMessage = rMsg
                frmMainPanel.tmExec.Enabled = False
            End If
        Catch ex As Exception
            Console.WriteLine("mRecvMessage " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Binary counterpart of mSendMessage. It makes a single attempt and returns the transport's
    ''' result, or 0 in demo mode, while latched, or on error.
    ''' </summary>
    Public Function mSendMessageBitmap(ByVal pBuffer() As Byte, ByVal pSize As Integer) As Integer
        Dim wCnt As Integer
        Dim stEnabledFlag As Boolean
        Dim OkFlag As Boolean
        mSendMessageBitmap = 0
        Try
            If stDemoFlag Then
                Exit Function
            End If
            If gTimeOutFlag = True Then Exit Function

            wCnt = 0
            Do
                If gSendFlag = False Then Exit Do
                wCnt += 1
                If wCnt > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            stEnabledFlag = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False
            OkFlag = False
            ' Held during the transfer so that mSendMessage, mClose and other callers of this
            ' function wait for it.
            gSendFlag = True
            If stConnectFlag Then
                mSendMessageBitmap = mSendMessageRSBinary(pBuffer, pSize)
            Else
                mSendMessageBitmap = mSendMessageTCPBinary(pBuffer, pSize)
            End If
            gSendFlag = False
            ' A completed transfer clears the timeout latch, whatever its result.
            gTimeOutFlag = False
            frmMainPanel.Timer1.Enabled = stEnabledFlag
        Catch ex As Exception
            Console.WriteLine("mSendMessageBitmap " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the network stream first, then the client. Each is skipped when Nothing.
    ''' </summary>
    Public Sub mCloseTCP()
        Try
            If stns IsNot Nothing Then
                stns.Close()
            End If
            If stClient IsNot Nothing Then
                stClient.Close()
            End If
        Catch ex As Exception
            Console.WriteLine("mCloseTCP " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the port only if it is open, so repeated calls do nothing.
    ''' </summary>
    Public Sub mCloseRS()
        Try
            If frmMainPanel.SerialPort1.IsOpen Then
                frmMainPanel.SerialPort1.Close()
            End If
        Catch ex As Exception
            Console.WriteLine("mCloseRS " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes whichever transport stConnectFlag selects.
    ''' </summary>
    Public Sub mClose()
        Try
            Dim wCnt As Integer
            wCnt = 0
            Do
                ' Waits up to 1000 DoEvents passes for gSendFlag to clear. When called from a send
                ' routine's error handler under mSendMessage or mSendMessageBitmap, the flag is
                ' still set, so all 1000 passes run before closing.
                If gSendFlag = False Then Exit Do
                Application.DoEvents()
                wCnt += 1
                If wCnt > 1000 Then
                    Exit Do
                End If
            Loop
            If stConnectFlag Then
                mCloseRS()
            Else
                mCloseTCP()
            End If
        Catch ex As Exception
            Console.WriteLine("mClose " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Busy-waits psec seconds without pumping messages, so the UI does not respond meanwhile. Zero
    ''' or a negative value returns almost at once.
    ''' </summary>
    Public Sub mTime(ByVal psec As Double)
        Try
            Dim wTimer As Date
            wTimer = Date.Now
            wTimer = wTimer.AddSeconds(psec)
            Do
                If Date.Now > wTimer Then
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            Console.WriteLine("mTime " & ex.Message)
        End Try
    End Sub


End Module
End Namespace
