' Sends one text command to a device over a serial port or TCP and waits for a reply framed from
' "@" to a carriage return. The same module loads and saves a Shift-JIS settings file line by
' line, and holds helpers for numeric controls, subnet-mask checks, a CRC-16 check on backup
' replies, and plain configuration structures. mSendMessageBackup is the entry point for sends: it
' waits on gSendFlag, pauses frmMainPanel.Timer1, opens the link, picks serial or TCP by
' stConnectFlag, then closes and restores the timer. mLoadFileMe reads fields in the same order
' mSaveFileMe writes them, so the two must change together.
Imports System.Net.Sockets
Imports System.Security.AccessControl
Imports System.Text
Imports System.IO
Namespace TELVATO
Partial Module Module1

    Public Function mSendMessageBackup(ByVal pMsg As String) As String
        Dim vRet, vCount As String
        Dim vTimeOutFlag As Boolean
        Dim vUpdateFlag As Boolean
        Dim i As Integer

        ' vRet is a String, so this stores "0". Demo mode or a pending gTimeOutFlag therefore
        ' returns "0" rather than an empty string.
        vRet = 0
        Try
            If stDemoFlag = True Then Exit Try

            If gTimeOutFlag = True Then Exit Try

            ' Waits for another send to clear gSendFlag, pumping messages with DoEvents. After
            ' 1000 passes the flag is forced clear and this send goes ahead anyway.
            i = 0
            Do
                If gSendFlag = False Then Exit Do
                i = i + 1
                If i > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop

            ' The timer's enabled state is saved and the timer is stopped so its handler cannot
            ' run during this exchange. The saved state is put back after mClose.
            vUpdateFlag = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False

            vTimeOutFlag = False
            mOpen()
            gSendFlag = True
            ' stConnectFlag comes from the settings file, where a "1" on the second line selects
            ' the serial path.
            If stConnectFlag = True Then
                vRet = mSendMessageRSBackup(pMsg)
            Else
                vRet = mSendMessageTCPBackup(pMsg)
            End If
            gSendFlag = False
            mClose()

            gTimeOutFlag = False
            frmMainPanel.Timer1.Enabled = vUpdateFlag

        Catch ex As Exception
            Console.WriteLine("mSendMessageBackup " & ex.Message)
        End Try

        Return vRet
    End Function
    'Rs232c
    Public Function mSendMessageRSBackup(ByVal pMsg As String) As String
        Dim vRet As String
        Dim vCount As Integer
        Dim vLen As Integer
        Dim vTimeOutFlag As Boolean = False

        ' The outer loop runs again only after an exception. vCount goes 1, 2, 3 across failures,
        ' and the third failure exits, so there are at most three attempts.
        Do
            Dim sjis As Encoding = Encoding.GetEncoding("shift-jis")
            Dim utf16 As Encoding = Encoding.Unicode
            vRet = ""

            ' A port number of 0 means no serial port is set, and the function returns "".
            If stComPort = 0 Then Exit Do
            frmMainPanel.SerialPort1.ReadTimeout = 200000
            ' The driver timeouts of 200000 ms are longer than the 180-second reply wait below, so
            ' that wait normally ends first.
            frmMainPanel.SerialPort1.WriteTimeout = 200000            '200秒

            Dim recvstring As String

            recvstring = ""
            Try
                Dim startTime As DateTime
                Dim slot As DateTime
                Dim recvlength As Integer

                If frmMainPanel.SerialPort1.IsOpen = False Then
                    frmMainPanel.SerialPort1.Open()
                End If

                ' For one second, any bytes already waiting are read and thrown away. This stops a
                ' stale earlier reply from being taken as the answer to this command.
                startTime = DateTime.Now
                slot = startTime.AddSeconds(1)

                Dim utf8_byte() As Byte
                Dim utf16_byte() As Byte
                Dim myByte As Byte()
                Do
                    Application.DoEvents()
                    If DateTime.Now > slot Then
                        Exit Do
                    End If

                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        recvlength = frmMainPanel.SerialPort1.BytesToRead
                        ReDim myByte(recvlength - 1)
                        frmMainPanel.SerialPort1.Read(myByte, 0, recvlength) ' RS232Cポートからデータを読み取る。
                    End If

                Loop

                ' The command is sent with a CR LF ending, encoded in the system default ANSI code
                ' page.
                Dim inputByte As Byte() = System.Text.Encoding.Default.GetBytes(pMsg & vbNewLine)
                frmMainPanel.SerialPort1.Write(inputByte, 0, inputByte.Length)

                ' Waits up to 180 seconds for the reply. The deadline is only checked between
                ' polls, and DoEvents keeps the UI responsive.
                startTime = DateTime.Now
                slot = startTime.AddSeconds(180)

                Do
                    Application.DoEvents()
                    If DateTime.Now > slot Then
                        Exit Do
                    End If

                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        recvlength = frmMainPanel.SerialPort1.BytesToRead
                        ReDim myByte(recvlength - 1)
                        frmMainPanel.SerialPort1.Read(myByte, 0, recvlength) ' RS232Cポートからデータを読み取る。
                        ' Each chunk is decoded from Shift-JIS and appended, so the frame can be
                        ' found across several reads.
                        utf16_byte = Encoding.Convert(sjis, utf16, myByte)
                        recvstring += utf16.GetString(utf16_byte)

                        If recvstring <> "" Then
                            ' recvlength is reused here as the position of "@". Example: for
                            ' "xx@OK,1" & vbCr, "@" is at 3 and the CR is 6 characters into the
                            ' tail, so Mid(recvstring, 3, 5) gives "@OK,1" without the CR.
                            recvlength = InStr(recvstring, "@")
                            If recvlength > 0 Then
                                vLen = InStr(Mid(recvstring, recvlength), vbCr)
                                If vLen <> 0 Then
                                    recvstring = Mid(recvstring, recvlength, vLen - 1)
                                    vRet = recvstring
                                    Exit Do
                                End If
                            End If

                        End If

                    End If
                Loop

                Console.WriteLine("SendMessageRSBackup Recv" & recvstring)

            Catch ex As Exception
                'CatchされたときはAの処理
                mClose()
                vCount = vCount + 1
                If vCount > 2 Then
                    Exit Try                 ' Try .. End Tryの外へ脱出する
                End If
                Continue Do
            End Try
            ' Reached after a normal pass, whether a frame was found or not. If no frame arrived,
            ' vRet stays "".
            Exit Do                        ' Do .. Loopの外へ脱出する
        Loop
        Return vRet

    End Function

    'TCP
    Public Function mSendMessageTCPBackup(ByVal pMsg As String) As String
        Dim vCount As Integer
        Dim vTimeOutFlag As Boolean = False
        Dim vDst As String 'End Point
        Dim vPort As Integer = 1100 'Port No
        Dim sendBytes As Byte() '送信データ
        Dim sendStr As String   '送信文字列
        Dim str As String       '受信文字列, バッファサイズ分だけ配列を用意する。
        Dim vRcv As Integer
        Dim vRet As String 'Recvstring
        Dim starttime As DateTime
        Dim slot As DateTime
        Dim i As Integer

        vDst = stIP(0) & "." & stIP(1) & "." & stIP(2) & "." & stIP(3)
        ' New Byte(1024) gives 1025 bytes, because 1024 is the upper bound.
        sendBytes = New Byte(1024) {}
        vRet = ""
        sendStr = ""
        Try
            ' If the stream stns cannot be written, the link is reopened. If mOpen fails, the
            ' function returns "".
            If stns.CanWrite = False Then
                mClose()
                If mOpen() = False Then
                    Exit Try
                End If
            End If

            If stns.CanWrite = True Then
                Dim inputByte As Byte() = System.Text.Encoding.Default.GetBytes(pMsg & vbNewLine)
                stns.Write(inputByte, 0, inputByte.Length)

            End If

            ' The 120-second deadline is checked only between Read calls, so a single Read that
            ' does not return is not cut short by it.
            starttime = DateTime.Now
            slot = starttime.AddSeconds(120)

            Do
                If DateTime.Now > slot Then
                    Exit Do
                End If

                If stns.CanRead = True Then

                    vRcv = stns.Read(sendBytes, 0, sendBytes.Length)
                    'サーバ　から送られたデータをファイル出力用文字列に追加
                    sendStr = sendStr & System.Text.Encoding.Default.GetString(sendBytes, 0, vRcv)

                    If sendStr <> "" Then

                        ' Example: for "@OK" & vbCr & vbLf, "@" is at 1 and the CR is at 4, so Mid
                        ' takes 4 - 1 = 3 characters and gives "@OK". This is the same framing as
                        ' the serial path.
                        If InStr(sendStr, "@") <> 0 AndAlso InStr(InStr(sendStr, "@"), sendStr, vbCr) <> 0 Then
                            sendStr = Mid(sendStr, InStr(sendStr, "@"), InStr(InStr(sendStr, "@"), sendStr, vbCr) - InStr(sendStr, "@"))
                            Console.WriteLine("SendMessageTCPBackup Recv:" & sendStr & " " & Now)
                            Exit Do
                        End If
                    End If
                End If
            Loop
            ' If the deadline passes with no complete frame, everything accumulated so far is
            ' returned. The serial path returns "" in that case.
            vRet = sendStr

        Catch ex As Exception
            Console.WriteLine("SendMessageTCP" & vbCrLf & ex.Message)
            ' On an exception, vRet has not been set yet, so "" is returned.
            mClose()
        End Try
        Return vRet

    End Function


    ''' <summary>
    ''' Reads settings in a fixed line order into the module globals. It returns True once the file
    ''' has been read through.
    ''' </summary>
    Public Function mLoadFileMe(ByVal pFileName As String) As Boolean
        Dim strBuff As String
        Dim i As Integer
        Dim vTemp As Integer
        Dim buff As StreamReader
        Dim vRet As Boolean = False
        Dim vSecFlag As Boolean
        Dim vValue As String

        ' A missing file is first created from the current globals and then given full control for
        ' the "Users" group. The read below then sees a complete file.
        If Dir(pFileName) = "" Then
            Call mSaveFileMe(pFileName)
            vSecFlag = mAddFileSecurity(pFileName, "Users", FileSystemRights.FullControl, AccessControlType.Allow)
        End If
        ' Code page 932 is Shift-JIS, the same encoding mSaveFileMe writes.
        buff = New StreamReader(pFileName, Encoding.GetEncoding(932))
        Try

        ' The header line is skipped, and its text is not checked.
        strBuff = buff.ReadLine 'ヘッダー

        strBuff = buff.ReadLine()
        ' Val ignores the leading space that Str writes, so " 1" reads as 1. A truncated file does
        ' not throw: a missing line comes back as Nothing, Val turns it into 0, and the "1" tests
        ' treat it as False.
        vTemp = Val(strBuff)
        If vTemp = 1 Then
            stConnectFlag = True
        Else
            stConnectFlag = False
        End If
        strBuff = buff.ReadLine()
        stComPort = Val(strBuff)
        strBuff = buff.ReadLine()
        stBaudRate = Val(strBuff)

        For i = 0 To 3
            strBuff = buff.ReadLine
            stIP(i) = Val(strBuff)
        Next
        strBuff = buff.ReadLine 'Port
        stPort = Val(strBuff)

        ' One name per line, NAME_MEM8_DOWN + 1 lines in all, stored as the raw text.
        For i = 0 To NAME_MEM8_DOWN
            strBuff = buff.ReadLine
            stName(i) = strBuff
        Next

        'Check
        For i = 0 To 81
            ' Only the exact text "1" sets a flag. The saver writes a bare "1" or "0" here,
            ' without Str's leading space.
            vValue = buff.ReadLine
            If vValue = "1" Then
                stCheck(i) = True
            Else
                stCheck(i) = False
            End If
        Next

        For i = 0 To 3
            vValue = buff.ReadLine
            If vValue = "1" Then
                gMasterControl(i) = True
            Else
                gMasterControl(i) = False
            End If
        Next

        Finally
            ' The reader is closed even when a read throws. Having no Catch, the exception then
            ' passes to the caller, so True is returned only after a full read.
            buff.Close()
        End Try
        vRet = True
        Return (vRet)

    End Function

    Public Sub mSaveFileMe(ByVal pFileName As String)
        ' False means an existing file is overwritten, not appended to.
        Dim buff As New StreamWriter(pFileName, False, System.Text.Encoding.GetEncoding(932))
        Dim i As Integer

        buff.Write("IXMETOR-4402-A/4403-A V1.00" & vbNewLine)
        If stConnectFlag = True Then
            buff.Write("1" & vbNewLine)
        Else
            buff.Write("0" & vbNewLine)
        End If

        ' Str puts a space before non-negative numbers, so 9600 is written as " 9600". mLoadFileMe
        ' reads it back with Val.
        buff.Write(Str(stComPort) & vbNewLine)
        buff.Write(Str(stBaudRate) & vbNewLine)

        buff.Write(Str(stIP(0)) & vbNewLine)
        buff.Write(Str(stIP(1)) & vbNewLine)
        buff.Write(Str(stIP(2)) & vbNewLine)
        buff.Write(Str(stIP(3)) & vbNewLine)
        buff.Write(Str(stPort) & vbNewLine)

        For i = 0 To NAME_MEM8_DOWN
            buff.Write(stName(i) & vbNewLine)
        Next

        'Check
        For i = 0 To 81
            If stCheck(i) = True Then
                buff.Write("1" & vbNewLine)  '82個
            Else
                buff.Write("0" & vbNewLine)  '82個
            End If

        Next
        'MasterControl
        For i = 0 To 3
            If gMasterControl(i) = True Then
                buff.Write("1" & vbNewLine)
            Else
                buff.Write("0" & vbNewLine)
            End If

        Next

        ' The machine type is written last. mLoadFileMe stops after the four master-control flags
        ' and does not read this line.
        buff.Write(Str(stMachineType) & vbNewLine)

        buff.Close()

    End Sub
    'Fileにセキュリティをかける
    Public Function mAddFileSecurity(ByVal fileName As String, _
        ByVal account As String, _
        ByVal rights As System.Security.AccessControl.FileSystemRights, _
        ByVal controlType As System.Security.AccessControl.AccessControlType)
        ' The return type is not declared, so the result is an Object holding True on success and
        ' False if getting or setting the ACL throws.
        Dim vRet As Object = False

        Try
            'FileSecurityオブジェクトの作成
            Dim fs As System.Security.AccessControl.FileSecurity = _
                System.IO.File.GetAccessControl(fileName)

            'FileSystemAccessRuleオブジェクトの作成
            Dim rule As New System.Security.AccessControl.FileSystemAccessRule( _
                account, rights, controlType)

            ' AddAccessRule adds to the rules already on the file. The change takes effect only
            ' when SetAccessControl writes the ACL back.
            fs.AddAccessRule(rule)

            System.IO.File.SetAccessControl(fileName, fs)
            vRet = True
        Catch ex As Exception
            Console.Write("mAddFileSecurity Error !!! filename=" & fileName & " " & ex.Message)
        End Try
        Return vRet
    End Function
    Public Sub mTime(ByVal pSec As Integer)
        Dim slot As DateTime
        Dim now As DateTime

        ' Spins on the clock for pSec seconds without DoEvents, so the window is not repainted
        ' during the wait.
        now = System.DateTime.Now
        ' A pSec of 0 or less ends on the first comparison. Otherwise the calling thread is kept
        ' busy for the whole wait.
        slot = now.AddSeconds(pSec)

        Do
            now = System.DateTime.Now
            If now > slot Then
                Exit Do
            End If
        Loop

    End Sub

    Public Sub mInputInit()
        Dim i As Integer = 0
        For i = 0 To 8
            gVideoInput = New tagVideoInput
        Next
    End Sub
    ''' <summary>
    ''' Sends a fixed list of query commands through mSendMessage and stops at the first empty
    ''' reply, returning False. The replies are not examined here beyond being non-empty.
    ''' </summary>
    Public Function mVideoRead() As Boolean
        Dim vRet As Boolean = False
        Dim vRecv As String
        Dim vnum As Integer
        vRecv = mSendMessage("@GOT", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GTD", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GUM", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GAP", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GAR", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GOV", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If
        vRecv = mSendMessage("@GNP", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GNS", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If
        For vnum = 0 To stInputMax - 1
            ' + binds tighter than &, so the command number is 1-based. With stInputMax = 4 it
            ' sends "@GNM,1" through "@GNM,4".
            vRecv = mSendMessage("@GNM," & vnum + 1, True, 10, False)
            If vRecv = "" Then
                Exit Function
            End If

        Next

        vRecv = mSendMessage("@GOP", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRecv = mSendMessage("@GOS", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If
        ' Each output gets two queries in turn, @GOM then @GBC, with the same 1-based number.
        For vnum = 0 To stOutputMax - 1
            vRecv = mSendMessage("@GOM," & vnum + 1, True, 10, False)
            If vRecv = "" Then
                Exit Function
            End If

            vRecv = mSendMessage("@GBC," & vnum + 1, True, 10, False)
            If vRecv = "" Then
                Exit Function
            End If

        Next

        vRecv = mSendMessage("@GTP", True, 10, False)
        If vRecv = "" Then
            Exit Function
        End If

        vRet = True

        Return vRet

    End Function

    ''' <summary>
    ''' An out-of-range value first moves the control to the nearest bound. The final assignment
    ''' then throws, and the exception is caught and logged, so the control stays at that bound.
    ''' </summary>
    Public Sub mSetValue(ByRef pnumValue As NumericUpDown, ByVal pValue As Integer)
        Try
            If pnumValue.Minimum > pValue Then
                pnumValue.Value = pnumValue.Minimum
            End If
            If pnumValue.Maximum < pValue Then
                pnumValue.Value = pnumValue.Maximum
            End If
            pnumValue.Value = pValue
        Catch ex As Exception
            Console.WriteLine("mSetValue Error = " & ex.Message)
        End Try
    End Sub

    Public Sub mSetValueEx(ByRef pNum As NumericUpDown, ByVal pValue As Integer)
        Try
            ' ±9999999999 is wider than the Integer range, so any pValue is accepted. The control
            ' keeps this wide range afterwards.
            pNum.Minimum = -9999999999D
            pNum.Maximum = 9999999999D
            pNum.Value = pValue
        Catch ex As Exception
            Console.WriteLine("mSetValue Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the stComFormat entry matching all four settings, or 12 if none
    ''' matches. 12 is also the default Format in tagPortConfig.Clear.
    ''' </summary>
    Public Function mGetBaudRate(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal StopBit As Integer) As Integer
        Dim i As Integer
        Dim vRet As Integer
        vRet = 12
        For i = 0 To stComFormat.Count - 1
            If pBps = stComFormat(i).Bps Then
                If pDataBit = stComFormat(i).DataBit Then
                    If pParity = stComFormat(i).Parity Then
                        If StopBit = stComFormat(i).StopBit Then
                            vRet = i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        Return vRet
    End Function

    ''' <summary>
    ''' The flag and the button's Enabled state are changed together so they stay in step.
    ''' </summary>
    Public Sub mClearDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As Button)

        pDiffFlag = False
        pButton.Enabled = False
    End Sub

    Public Sub mSetDiffFlag(ByRef pDiffFlag As Boolean, ByVal pButton As Button)

        pDiffFlag = True
        pButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs one byte through a CRC-16 with polynomial &amp;H1021. For each of the 8 bits, the
    ''' register shifts left and is XORed with &amp;H1021 if its top bit was set; then the data bit,
    ''' most significant first, is XORed into bit 0. Example: crc 0 with data &amp;H01 stays 0 for
    ''' seven bits and ends as &amp;H0001. The ByRef arguments are not changed.
    ''' </summary>
    Public Function mCrcCalc(ByRef pCrc As UInt16, ByRef pData As Byte) As UInt16
        Dim crc As UInt16
        Dim data As Byte
        Dim i As Integer
        Dim j As UInt16                          ' ビットカウンタ
        Dim x16_carry As Integer
        Dim x5_x12_carry As Integer

        crc = pCrc                                ' crc:ＣＲＣレジスタ
        data = pData                               ' data:１バイトデータ
        For i = 0 To 7
            ' The top bit is saved before the shift because CUShort(crc << 1) drops it.
            If (crc And &H8000) Then               ' += = 1000 0000 0000 0000
                x16_carry = 1                 ' = x^16
            Else
                x16_carry = 0
            End If
            crc = CUShort(crc << 1)                      ' 左に１ビットシフト
            If (x16_carry) Then
                crc = crc Xor &H1021
            End If
            If (data And &H80) Then            'data=0000000 = 1000 0000
                x5_x12_carry = 1              ' = x^5
            Else
                x5_x12_carry = 0
            End If
            data = CByte(data << 1)                   ' dataを左に１ビットシフト
            If (x5_x12_carry) Then
                crc = crc Xor 1
            End If
        Next
        mCrcCalc = crc
    End Function

    ''' <summary>
    ''' Checks a parsed backup reply. The length in elements 2 to 5 must equal the element count
    ''' minus 8, and a CRC over the body must match the last two elements.
    ''' </summary>
    Public Function mCheckBackupBufferSize(ByVal pRecvMsg) As Boolean
        Dim vSize As Integer
        Dim vRet As Boolean
        Dim vArray(32767) As Integer   ' recv message is assigned
        Dim vCrcData As UInt16
        Dim vData8 As Byte
        Dim vCrcFlag As Boolean
        Dim i As Integer
        Dim highcrc As Integer
        Dim lowcrc As Integer
        Dim vSize2 As Long

        Dim vDataSize As Long = 0
        vRet = False

        vSize = mGetParam(pRecvMsg, vArray)
        vSize2 = vSize - 8
        ' The length is little-endian, with weights 1, NAME_MEM2_UP, 65536 and 16777216 for
        ' elements 2 to 5.
        vDataSize = vArray(2)
        vDataSize = vArray(3) * NAME_MEM2_UP + vDataSize
        vDataSize = vArray(4) * 65536 + vDataSize
        vDataSize = vArray(5) * 16777216 + vDataSize

        If vSize2 <> vDataSize Then
            Exit Function
        End If
        ' The CRC starts at 0 and covers elements 2 through vSize-3. Example: with vSize = 20, the
        ' declared length must be 12, elements 2 to 17 are hashed, and 18 and 19 hold the check
        ' bytes.
        For i = 2 To vSize - 1 - 2
            vData8 = vArray(i)
            vCrcData = mCrcCalc(vCrcData, vData8)
        Next
        ' The names are swapped relative to the values: highcrc holds the low byte and must match
        ' element vSize-2, and lowcrc holds the high byte and must match the last element.
        highcrc = vCrcData And &HFF                  'low
        lowcrc = (vCrcData >> 8) And &HFF            'high
        If vArray(vSize - 2) <> highcrc Or vArray(vSize - 1) <> lowcrc Then
            Exit Function
        End If

        vRet = True
        Return vRet

    End Function
    ''' <summary>
    ''' Returns True as soon as a "." is found. "12.5" gives True at the third character, and an
    ''' empty string gives False.
    ''' </summary>
    Public Function mChkSousuu(ByVal pString As String) As Boolean
        Dim i As Integer
        Dim vRet As Boolean
        Dim vLen As Integer
        Dim vChar As String
        vRet = False
        For i = 0 To Len(pString) - 1
            vChar = Mid(pString, i + 1, 1)
            If vChar = "." Then
                vRet = True
                Exit For
            End If
        Next
        Return vRet

    End Function


    Public Function mCheckSubNetMask(ByVal pSub1 As NumericUpDown, ByVal pSub2 As NumericUpDown, ByVal pSub3 As NumericUpDown, ByVal pSub4 As NumericUpDown) As Boolean
        Dim vTemp As Integer
        Dim vArray(3) As Integer
        Dim vRet As Boolean
        vRet = False

        vArray(0) = pSub1.Value
        vArray(1) = pSub2.Value
        vArray(2) = pSub3.Value
        vArray(3) = pSub4.Value
        If vArray(0) >= 255 Then
            If vArray(1) >= 255 Then
                If vArray(2) >= 255 Then
                    Select Case vArray(3)
                        Case 0, 128, 192, 224, 240, 248, 252, 254
                            vRet = True
                    End Select
                Else
                    Select Case vArray(2)
                        Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                            If vArray(3) = 0 Then
                                vRet = True
                            End If
                    End Select
                End If
            Else
                Select Case vArray(1)
                    Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                        If vArray(2) = 0 And vArray(3) = 0 Then
                            vRet = True
                        End If
                End Select
            End If
        Else
            Select Case vArray(0)
                Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                    If vArray(1) = 0 And vArray(2) = 0 And vArray(3) = 0 Then
                        vRet = True
                    End If
            End Select
        End If

        Return vRet
    End Function

    Public Structure tagBackColorConfig
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
        Public Sub Clear()
            ' -1 marks each channel as cleared, so a cleared value differs from 0,0,0.
            Red = -1
            Green = -1
            Blue = -1
        End Sub
    End Structure

    Public Structure tagBitmapConfig
        Public HZoom As Integer
        Public VZoom As Integer
        Public Position As Integer
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
        Public Status As Integer
        Public PalletNo As Integer
        Public Aspect As Integer
        Public PowerOnBitmap As Integer
        ''' <summary>
        ''' Aspect and PowerOnBitmap are not reset here and keep their earlier values.
        ''' </summary>
        Public Sub Clear()
            HZoom = 0
            VZoom = 0
            Position = 0
            Red = 0
            Green = 0
            Blue = 0
            Status = 0
            PalletNo = 0
        End Sub
    End Structure

    Public Structure tagTallyData
        Public Name As String
        Public No As Integer
        Public Kind As Integer
        Public Node1 As Integer
        Public Node2 As Integer
        Public Node3 As Integer
        Public Sub Clear()
            Name = ""
            No = 0
            Kind = 0
            Node1 = 0
            Node2 = 0
            Node3 = 0
        End Sub
        Public Sub SetData(ByVal pName As String, ByVal pNo As Integer, ByVal pKind As Integer, ByVal pNode1 As Integer, ByVal pNode2 As Integer, ByVal pNode3 As Integer)
            Name = pName
            No = pNo
            Kind = pKind
            Node1 = pNode1
            Node2 = pNode2
            Node3 = pNode3
        End Sub
    End Structure

    Public Structure tagPortConfig
        Public Mode As Integer
        Public Format As Integer
        Public Http As Integer
        Public Port As Integer
        Public SendIP() As Integer
        Public SendPort As Integer
        Public PJLink As Integer
        Public Pass As String
        ''' <summary>
        ''' Initialize must run before Clear. SendIP is Nothing until it is given its four elements
        ''' here, and Clear writes into it.
        ''' </summary>
        Public Sub Initialize()
            ReDim SendIP(3)
        End Sub
        Public Sub Clear()
            Mode = 0
            Format = 12
            Http = 0
            Port = 1100
            SendIP(0) = 192
            SendIP(1) = NAME_SLAVE5_CH6_DOWN
            SendIP(2) = 1
            SendIP(3) = NAME_SLAVE7_CH3_DOWN
            ' The defaults are Format 12, listening port 1100 and send port 4352.
            SendPort = 4352
            PJLink = 1
            Pass = ""
        End Sub
    End Structure

    Public Structure tagPJCommand
        Public memo As String
        Public ascii As String
        Public size As Short
        Public dt() As String
        ''' <summary>
        ''' Gives dt 30 entries, indexes 0 to 29. Clear reads dt.Length, so it needs this to have
        ''' run first.
        ''' </summary>
        Public Sub Initialize()
            ReDim dt(29)
        End Sub
        Public Sub Clear()
            Dim i As Integer
            memo = ""
            ascii = ""
            size = 0
            ' Every data entry is reset to the two-character text "00".
            For i = 0 To dt.Length - 1
                dt(i) = "00"
            Next
        End Sub
    End Structure

    Public Structure tagPJRecvCommand
        Public memo As String
        Public ascii As String
        Public size As Short
        Public dt() As String
        ''' <summary>
        ''' Gives dt 30 entries, the same as tagPJCommand. Clear depends on this array existing.
        ''' </summary>
        Public Sub Initialize()
            ReDim dt(29)
        End Sub
        Public Sub Clear()
            Dim i As Integer
            memo = ""
            ascii = ""
            size = 0
            For i = 0 To dt.Length - 1
                dt(i) = "00"
            Next
        End Sub
    End Structure

End Module
End Namespace
