' Exchanges backup messages with the connected unit over either a serial port or an already-open
' network stream, and persists the program's settings to a line-per-value text file.
' mSendMessageBackup is the entry point for a backup exchange. It serializes callers through
' gSendFlag, pauses frmMainPanel.Timer1, opens the link and hands off to the serial or TCP routine
' according to stConnectFlag. mLoadFileMe and mSaveFileMe read and write the same fixed line
' order, so any field added to one must be added to the other at the same position. The rest are
' helpers for copying output settings, validating input, looking up baud-rate indexes and
' computing a running CRC over backup data.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Text

Namespace TordaFen
Partial Module Module1
    ''' <summary>
    ''' Passed to mVideoRead as the offset 201 for the second output number queried per output.
    ''' </summary>
    Public Const NAME_SLAVE7_CH5_UP As Integer = 201
    Public Const NAME_DISPLAY4_DOWN As Integer = 278
    ''' <summary>
    ''' Last stName index of the first name block in the settings file; later blocks start at the
    ''' next index.
    ''' </summary>
    Public Const NAME_MEM8_DOWN As Integer = 268
    Public Const NAME_MEM2_UP As Integer = 255


    ''' <summary>
    ''' Returns "" whenever demo mode or a pending timeout flag is set, or when the exchange yields
    ''' no reply; otherwise returns the reply text from the first "@" up to the CR.
    ''' </summary>
    Public Function mSendMessageBackup(pMsg As String) As String
        Dim strStr As String
        Dim aFlag As Boolean
        Dim aCnt As Integer

        mSendMessageBackup = ""
        Try

            If stDemoFlag = True Then Exit Function
            If gTimeOutFlag = True Then Exit Function
            ' Waits for any exchange already in progress. After 1000 DoEvents passes the flag is
            ' forcibly cleared, so a stuck flag cannot block forever.
            aCnt = 0
            Do While gSendFlag = True
                aCnt = aCnt + 1
                If aCnt > 1000 Then
                    gSendFlag = False
                    Exit Do
                End If
                Application.DoEvents()
            Loop

            ' The timer's prior state is saved and restored afterwards, so a caller that had it
            ' off still has it off.
            aFlag = frmMainPanel.Timer1.Enabled
            frmMainPanel.Timer1.Enabled = False
            Call mOpen()
            ' The flag is set after opening and cleared before closing, so a concurrent caller's
            ' wait loop above holds until this exchange is done.
            gSendFlag = True
            If stConnectFlag = True Then
                mSendMessageBackup = mSendMessageRSBackup(pMsg)
            Else
                mSendMessageBackup = mSendMessageTCPBackup(pMsg)
            End If
            gSendFlag = False
            Call mClose()
            gTimeOutFlag = False
            frmMainPanel.Timer1.Enabled = aFlag
        Catch ex As Exception
            Console.WriteLine("mSendMessageBackup " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Retries the whole exchange after an exception. cnt reaches 3 on the third failure, so at
    ''' most three attempts are made, each ending with mClose.
    ''' </summary>
    Public Function mSendMessageRSBackup(ByVal pMsg As String) As String
        Dim aData() As Byte
        Dim aUnicodeData() As Byte
        Dim StartP As Integer
        Dim EndP As Integer
        Dim cnt As Integer
        Dim aStr As String
        Dim sjisEnc As Encoding
        Dim unicodeEnc As Encoding
        Dim strStr As String
        Dim aDataCnt As Integer
        Dim MaxTime As Date
        cnt = 0
        Do
            sjisEnc = Encoding.GetEncoding("shift-jis")
            unicodeEnc = Encoding.Unicode

            mSendMessageRSBackup = ""
            ' A COM port number of 0 means none is configured, and the result stays "".
            If stComPort = 0 Then
                Exit Function
            End If
            ' Timeouts are effectively disabled because the loops below poll BytesToRead against
            ' their own deadlines instead of blocking.
            frmMainPanel.SerialPort1.ReadTimeout = Integer.MaxValue
            frmMainPanel.SerialPort1.WriteTimeout = Integer.MaxValue
            aStr = ""
            Try
                If frmMainPanel.SerialPort1.IsOpen = 0 Then
                    frmMainPanel.SerialPort1.Open()
                End If
                ' Spends 3 seconds reading and discarding whatever is already buffered, so stale
                ' bytes cannot be taken as the reply.
                MaxTime = Date.Now
                MaxTime = MaxTime.AddSeconds(3)
                Do
                    Application.DoEvents()
                    If Date.Now > MaxTime Then
                        Exit Do
                    End If
                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        aDataCnt = frmMainPanel.SerialPort1.BytesToRead
                        ReDim aData(0 To aDataCnt - 1)
                        frmMainPanel.SerialPort1.Read(aData, 0, aDataCnt)
                    End If
                Loop

                ' The command goes out in the system default encoding with CR LF appended, while
                ' the reply is decoded as Shift-JIS below.
                Dim sendBytes As Byte() = System.Text.Encoding.Default.GetBytes(pMsg + Chr(13) + Chr(10))
                frmMainPanel.SerialPort1.Write(sendBytes, 0, sendBytes.Length)
                MaxTime = Date.Now
                ' Waits up to 360 seconds for a complete reply, accumulating chunks in aStr until
                ' one holds an "@" followed by a CR.
                MaxTime = MaxTime.AddSeconds(360)
                Do
                    Application.DoEvents()
                    If Date.Now > MaxTime Then
                        Exit Do
                    End If
                    If frmMainPanel.SerialPort1.BytesToRead <> 0 Then
                        aDataCnt = frmMainPanel.SerialPort1.BytesToRead
                        ReDim aData(0 To aDataCnt - 1)
                        frmMainPanel.SerialPort1.Read(aData, 0, aDataCnt)
                        aUnicodeData = Encoding.Convert(sjisEnc, unicodeEnc, aData)
                        aStr = aStr + unicodeEnc.GetString(aUnicodeData)
                        If aStr <> "" Then
                            StartP = InStr(aStr, "@")
                            If StartP > 0 Then
                                ' EndP is counted from the "@". For "xx@ABC,1" & vbCrLf, StartP is
                                ' 3, EndP is 7, and Mid(aStr, 3, 6) gives "@ABC,1".
                                EndP = InStr(Mid(aStr, StartP), vbCr)
                                If EndP <> 0 Then
                                    aStr = Mid(aStr, StartP, EndP - 1)

                                    mSendMessageRSBackup = aStr
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                Loop

                Console.WriteLine("mSendMessageRSBackup Recv" + mSendMessageRSBackup)
            Catch ex As Exception
                ' Any serial error closes the link before the next attempt of the outer loop.
                Call mClose()
                cnt = cnt + 1
                If cnt > 2 Then
                    Exit Do
                End If
                Continue Do
            End Try
            Exit Do
        Loop
    End Function

    ''' <summary>
    ''' Uses the module's shared stream stns, and returns "" on timeout or error.
    ''' </summary>
    Public Function mSendMessageTCPBackup(ByVal pMsg As String) As String
        Dim sIp As String
        sIp = stIP(0) & "." & stIP(1) & "." & stIP(2) & "." & stIP(3)
        Dim aData(1024) As Byte
        Dim aStr As String
        Dim aRecv As String
        Dim aSize As Integer
        Dim strStr As String
        Dim MaxTime As Date

        mSendMessageTCPBackup = ""
        aStr = ""
        aRecv = ""
        Try
            ' Read blocks for at most 180 seconds per call, matching the overall deadline set
            ' below.
            stns.ReadTimeout = 180 * 1000

            ' A stream that cannot be written is reopened once. If mOpen fails, the function
            ' returns "" without sending.
            If stns.CanWrite = False Then
                Call mClose()
                If Not mOpen() Then
                    Exit Function
                End If
            End If
            If stns.CanWrite = True Then
                Dim sendBytes As Byte() = System.Text.Encoding.Default.GetBytes(pMsg + Chr(13) + Chr(10))
                'データを送信する
                stns.Write(sendBytes, 0, sendBytes.Length)
            End If
            MaxTime = Date.Now
            MaxTime = MaxTime.AddSeconds(180)
            Do
                If Date.Now > MaxTime Then
                    Exit Do
                End If
                If stns.CanRead = True Then
                    ' Each chunk is appended to aRecv, so a reply split across several reads is
                    ' still found once its CR arrives.
                    aSize = stns.Read(aData, 0, aData.Length)
                    aRecv = aRecv + System.Text.Encoding.Default.GetString(aData, 0, aSize)
                    If aRecv <> "" Then
                        ' The reply is the text from the first "@" up to the first CR after it. For
                        ' example, "@ABC,1" & vbCrLf gives "@ABC,1".
                        If InStr(aRecv, "@") <> 0 AndAlso InStr(InStr(aRecv, "@"), aRecv, Chr(13)) <> 0 Then
                            aRecv = Mid(aRecv, InStr(aRecv, "@"), InStr(InStr(aRecv, "@"), aRecv, Chr(13)) - InStr(aRecv, "@"))
                            Console.WriteLine("SendMessageTCPBackup Recv:" + aRecv + " " + Now)
                            Exit Do
                        End If
                    End If
                End If
            Loop

            aStr = aRecv
            mSendMessageTCPBackup = aStr
        Catch ex As Exception
            ' On error the connection is closed and the result stays "".
            Console.WriteLine("SendMessageTCP" + vbCrLf + ex.Message)
            Call mClose()
        End Try
    End Function

    ''' <summary>
    ''' Returns True once every value up to the switching mode has been read. Later sections are
    ''' optional, so a shorter file still loads, and its missing lines keep the values already in
    ''' memory.
    ''' </summary>
    Public Function mLoadFileMe(pFileName As String) As Boolean
        Dim aStr As String
        Dim aCnt As Integer
        Dim aAns As String

        mLoadFileMe = False
        Try
            ' A missing file is first created from the current in-memory settings, and the Users
            ' group is given full control of it, so the read below always has a file.
            If Dir(pFileName) = "" Then
                'ファイル書込み
                Call mSaveFileMe(pFileName)
                If mAddFileSecurity(pFileName, "Users", Security.AccessControl.FileSystemRights.FullControl, Security.AccessControl.AccessControlType.Allow) Then
                End If

            End If
            '------------------------------
            '初期設定
            '------------------------------
            Using sr As New System.IO.StreamReader(pFileName, System.Text.Encoding.GetEncoding(932))


            '見出しを読み込む
            aStr = sr.ReadLine()

            '接続状態
            aStr = sr.ReadLine()
            ' Val yields 0 for text that is not numeric, so only a line reading 1 selects the
            ' serial link.
            aCnt = Val(aStr)
            If aCnt = 1 Then
                stConnectFlag = True
            Else
                stConnectFlag = False
            End If

            aStr = sr.ReadLine()
            stComPort = Val(aStr)

            aStr = sr.ReadLine()
            stBaudRate = Val(aStr)

            ' The four address octets are stored separately and joined with dots only when needed.
            For aCnt = 0 To 3
                aStr = sr.ReadLine()
                stIP(aCnt) = Val(aStr)
            Next
            aStr = sr.ReadLine()
            stPort = Val(aStr)

            ' Indexes 0 through NAME_MEM8_DOWN inclusive, which is 269 lines.
            For aCnt = 0 To NAME_MEM8_DOWN
                aStr = sr.ReadLine()
                stName(aCnt) = aStr
            Next

            ' Check lines count as True only when exactly "1", so a blank or missing line reads as
            ' False.
            For aCnt = 0 To 82
                aStr = sr.ReadLine()
                If aStr = "1" Then
                    stCheck(aCnt) = True
                Else
                    stCheck(aCnt) = False
                End If
            Next

            aStr = sr.ReadLine()
            stSwitchingMode = Val(aStr)
            ' Set here, before the extended sections, so the extended sections do not decide
            ' success.
            mLoadFileMe = True

            '269
            For aCnt = NAME_MEM8_DOWN + 1 To NAME_DISPLAY4_DOWN
                ' At end of file ReadLine returns Nothing, which equals vbNullString, so the
                ' existing name is kept. An empty line is skipped the same way.
                aAns = sr.ReadLine()
                If aAns <> vbNullString Then
                    stName(aCnt) = aAns
                End If
            Next

            '83
            For aCnt = 83 To 87
                ' Flags 83 through 87 follow the second name block, in the same order mSaveFileMe
                ' writes them.
                aAns = sr.ReadLine()
                If aAns <> vbNullString Then
                    If aAns = "1" Then
                        stCheck(aCnt) = True
                    Else
                        stCheck(aCnt) = False
                    End If
                End If
            Next
            '279
            For aCnt = NAME_DISPLAY4_DOWN + 1 To NAME_FN2_B_UP
                ' Names from NAME_DISPLAY4_DOWN + 1 through NAME_FN2_B_UP, then flags 88 through
                ' 232, close the file.
                aAns = sr.ReadLine()
                If aAns <> vbNullString Then
                    stName(aCnt) = aAns
                End If
            Next
            '88
            For aCnt = 88 To 232
                aAns = sr.ReadLine()
                If aAns <> vbNullString Then
                    If aAns = "1" Then
                        stCheck(aCnt) = True
                    Else
                        stCheck(aCnt) = False
                    End If
                End If
            Next
            sr.Close()
            End Using
        Catch ex As Exception
            Console.Write("mLoadFileMe Error !!! filename=" + pFileName + " " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes every setting in exactly the order mLoadFileMe reads it, overwriting any existing
    ''' file in code page 932.
    ''' </summary>
    Public Sub mSaveFileMe(pFileName As String)
        Dim aCnt As Integer
        Dim sw As New System.IO.StreamWriter(pFileName, False, System.Text.Encoding.GetEncoding(932))

        '見出しを書き込む
        sw.Write("IXMETOR-4402-A/4403-A V1.00" + vbCrLf)

        '接続状態
        If stConnectFlag = True Then
            sw.Write("1" & vbCrLf)
        Else
            sw.Write("0" & vbCrLf)
        End If

        ' Str puts a leading space before non-negative numbers (Str(3) is " 3"); Val on load
        ' ignores it.
        sw.Write(Str(stComPort) & vbCrLf)
        sw.Write(Str(stBaudRate) & vbCrLf)

        sw.Write(Str(stIP(0)) & vbCrLf)
        sw.Write(Str(stIP(1)) & vbCrLf)
        sw.Write(Str(stIP(2)) & vbCrLf)
        sw.Write(Str(stIP(3)) & vbCrLf)
        sw.Write(Str(stPort) & vbCrLf)
        ' Names are written as stored, one per line, so a name containing a line break would shift
        ' every later line on reload.
        For aCnt = 0 To NAME_MEM8_DOWN
            sw.Write(stName(aCnt) & vbCrLf)
        Next
        For aCnt = 0 To 82
            If stCheck(aCnt) = True Then
                sw.Write("1" & vbCrLf)
            Else
                sw.Write("0" & vbCrLf)
            End If
        Next
        ' The switching mode ends the original layout; the blocks after it were appended so that
        ' older readers still find their fields in place.
        sw.Write(Str(stSwitchingMode) & vbCrLf)
        '名前 269
        For aCnt = NAME_MEM8_DOWN + 1 To NAME_DISPLAY4_DOWN
            sw.Write(stName(aCnt) & vbCrLf)
        Next
        'CRC83
        For aCnt = 83 To 87
            If stCheck(aCnt) = True Then
                sw.Write("1" & vbCrLf)
            Else
                sw.Write("0" & vbCrLf)
            End If
        Next
        '名前　279
        For aCnt = NAME_DISPLAY4_DOWN + 1 To NAME_FN2_B_UP
            sw.Write(stName(aCnt) & vbCrLf)
        Next
        'CRC　88
        For aCnt = 88 To 232
            If stCheck(aCnt) = True Then
                sw.Write("1" & vbCrLf)
            Else
                sw.Write("0" & vbCrLf)
            End If
        Next

        sw.Close()
    End Sub
    ''' <summary>
    ''' Adds one allow or deny rule to the file's existing access list rather than replacing it.
    ''' Returns a boxed True on success and False if reading or applying the list throws.
    ''' </summary>
    Public Function mAddFileSecurity(ByVal fileName As String, ByVal account As String,
    ByVal rights As System.Security.AccessControl.FileSystemRights, ByVal controlType As System.Security.AccessControl.AccessControlType) As Object
        mAddFileSecurity = False
        Try
            '現在のアクセス コントロール リストを取得する
            Dim fs As System.Security.AccessControl.FileSecurity = System.IO.File.GetAccessControl(fileName)
            'FileSystemAccessRuleオブジェクトの作成
            Dim rule As New System.Security.AccessControl.FileSystemAccessRule(account, rights, controlType)

            'FileSecurityオブジェクトにアクセス規則を追加する
            fs.AddAccessRule(rule)

            'ファイルにアクセス コントロール リストを適用する
            System.IO.File.SetAccessControl(fileName, fs)
            mAddFileSecurity = True
        Catch ex As Exception
            Console.Write("mAddFileSecurity Error !!! filename=" + fileName + " " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Busy-waits on the calling thread for pSec seconds without pumping messages, so the UI does
    ''' not respond meanwhile.
    ''' </summary>
    Public Sub mTime(ByVal pSec As Integer)
        Dim aTime As Date = Date.Now

        aTime = aTime.AddSeconds(pSec)
        While Date.Now <= aTime
        End While
    End Sub

    ''' <summary>
    ''' Copies only the brightness and per-channel contrast fields, leaving every other field of
    ''' pDes unchanged.
    ''' </summary>
    Public Sub CopyImageEffect(pSrc As tagOutput, ByRef pDes As tagOutput)
        pDes.Brightness = pSrc.Brightness
        pDes.ContrastR = pSrc.ContrastR
        pDes.ContrastG = pSrc.ContrastG
        pDes.ContrastB = pSrc.ContrastB
    End Sub

    ''' <summary>
    ''' EDID status entries are copied one by one into pDes's existing array, which must have at
    ''' least as many entries as pSrc's.
    ''' </summary>
    Public Sub CopyOutputSetting(pSrc As tagOutput, ByRef pDes As tagOutput)
        pDes.Equalizer = pSrc.Equalizer
        pDes.OutputMode = pSrc.OutputMode
        pDes.SyncOutput = pSrc.SyncOutput
        pDes.VideoOutput = pSrc.VideoOutput
        pDes.VideoSwitching = pSrc.VideoSwitching
        pDes.SwitchingSpeed = pSrc.SwitchingSpeed
        pDes.HDCPOutputMode = pSrc.HDCPOutputMode
        pDes.HDCPRetryCount = pSrc.HDCPRetryCount
        pDes.DeepColorOutput = pSrc.DeepColorOutput
        pDes.CECConnect = pSrc.CECConnect
        For aCnt As Integer = 0 To pSrc.EdidMoniterStatus.Count - 1
            pDes.EdidMoniterStatus(aCnt) = pSrc.EdidMoniterStatus(aCnt)
        Next
        pDes.FrameLock = pSrc.FrameLock
        pDes.OutputConnector = pSrc.OutputConnector

    End Sub

    ''' <summary>
    ''' Copies resolution, position, size, mask, background and test-pattern fields as one group,
    ''' separate from the output settings copied above.
    ''' </summary>
    Public Sub CopyOutputTiming(pSrc As tagOutput, ByRef pDes As tagOutput)
        pDes.Resolution = pSrc.Resolution
        pDes.ResolutionStatus = pSrc.ResolutionStatus
        pDes.CalcResolution = pSrc.CalcResolution
        pDes.MonitorAspect = pSrc.MonitorAspect
        pDes.PosH = pSrc.PosH
        pDes.PosV = pSrc.PosV
        pDes.SizeH = pSrc.SizeH
        pDes.SizeV = pSrc.SizeV
        pDes.MaskTop = pSrc.MaskTop
        pDes.MaskLeft = pSrc.MaskLeft
        pDes.MaskRight = pSrc.MaskRight
        pDes.MaskBottom = pSrc.MaskBottom
        pDes.BackColor = pSrc.BackColor
        pDes.TestPattern = pSrc.TestPattern
        pDes.TestPatternScroll = pSrc.TestPatternScroll
    End Sub

    Public Sub mInputInit()
        For aCnt As Integer = 0 To 31
            gVideoInput = New tagVideoInput()
        Next
    End Sub

    Public Function mVideoRead() As Boolean
        mVideoRead = False
        If mSendMessage("@GOT", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GTD", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GUM", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GAP", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GAR", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GOV", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GNP", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GNS", True, 10, False, True) = "" Then
            Exit Function
        End If
        For aCnt As Integer = 0 To stInputMax - 1
            ' Because + binds tighter than &, this sends "@GNM,1" for aCnt = 0, numbering inputs
            ' from 1.
            If mSendMessage("@GNM," & aCnt + 1, True, 10, False, True) = "" Then
                Exit Function
            End If
        Next

        If mSendMessage("@GOP", True, 10, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GOS", True, 10, False, True) = "" Then
            Exit Function
        End If
        ' The per-output queries differ by unit type in count and in how output numbers are
        ' formed.
        Select Case stMachineType
            Case IXMETOR_701AMP, IsIXMETOR_SSeries
                For aCnt As Integer = 0 To stOutputMax
                    If mSendMessage("@GOM," & aCnt + 1, True, 10, False, True) = "" Then
                        Exit Function
                    End If
                Next
                For aCnt As Integer = 0 To stOutputMax - 1
                    If mSendMessage("@GBC," & aCnt + 1, True, 10, False, True) = "" Then
                        Exit Function
                    End If
                Next
            Case Else
                If IsIXMETOR_SSeries() Then
                    ' Main n and PinP 200+n as the unit numbers them, handed on in the program's numbering
                    ' that ConvertSendCommand maps to the unit's.
                    For aCnt As Integer = 0 To stOutputMax - 1
                        If (mSendMessage("@GOM," & ConvertSwitchingParameter(aCnt + 1), True, 10, False, True) = "" OrElse
                            mSendMessage("@GBC," & aCnt + 1, True, 10, False, True) = "" OrElse
                            mSendMessage("@GOM," & ConvertSwitchingParameter(aCnt + NAME_SLAVE7_CH5_UP), True, 10, False, True) = "") Then
                            Exit Function
                        End If
                    Next
                Else
                    ' Each output n gets an @GOM and an @GBC query with n counted from 1.
                    For aCnt As Integer = 0 To stOutputMax - 1
                        If (mSendMessage("@GOM," & aCnt + 1, True, 10, False, True) = "" OrElse
                            mSendMessage("@GBC," & aCnt + 1, True, 10, False, True) = "") Then
                            Exit Function
                        End If
                    Next
                End If
        End Select
        If mSendMessage("@GTP", True, 10, False, True) = "" Then
            Exit Function
        End If
        '-----------------------------------------
        '全部読んだ
        '-----------------------------------------
        mVideoRead = True
    End Function

    ''' <summary>
    ''' When pValue is outside the range, Value is first moved to the nearest bound. The final
    ''' assignment then throws and is logged, so the control ends at that bound; for example, Max
    ''' 100 and pValue 150 leaves 100.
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
            Console.WriteLine("mSetValue Error = " + ex.Message + " pnumValue.Name=" + pnumValue.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Widens the range to plus or minus 9999999999 before assigning, so any Integer value is
    ''' accepted.
    ''' </summary>
    Public Sub mSetValueEx(ByRef pNum As NumericUpDown, ByVal pValue As Integer)
        Try
            pNum.Minimum = -9999999999D
            pNum.Maximum = 9999999999D
            pNum.Value = pValue
        Catch ex As Exception
            Console.WriteLine("mSetValue Error = " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 701AMP and S-series units compute the index arithmetically; other units look it up in
    ''' stComFormat.
    ''' </summary>
    Public Function mGetBaudRate(pBps As Integer, pDataBit As Integer, pParity As Integer, StopBit As Integer) As Integer
        Dim aCnt As Integer
        If stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
            Return mGetBaudRateInIXMETOR701AMP(pBps, pDataBit, pParity, StopBit)
        End If
        Return mGetBaudRateInIXMETOR54Series(pBps, pDataBit, pParity, StopBit)
    End Function

    Public Function mGetBaudRateInIXMETOR54Series(pBps As Integer, pDataBit As Integer, pParity As Integer, StopBit As Integer) As Integer
        Dim aCnt As Integer
        ' 12 is returned when no stComFormat entry matches all four fields; otherwise the first
        ' matching index is returned.
        mGetBaudRateInIXMETOR54Series = 12
        For aCnt = 0 To stComFormat.Count - 1
            If pBps = stComFormat(aCnt).Bps Then
                If pDataBit = stComFormat(aCnt).DataBit Then
                    If pParity = stComFormat(aCnt).Parity Then
                        If StopBit = stComFormat(aCnt).StopBit Then
                            mGetBaudRateInIXMETOR54Series = aCnt
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
    End Function

    Public Function mGetBaudRateInIXMETOR701AMP(pBps As Integer, pDataBit As Integer, pParity As Integer, StopBit As Integer) As Integer
        Dim aCnt As Integer
        ' Mixed-radix index: for example, pBps 1, pDataBit 1, pParity 2 and StopBit 1 give 12 + 6
        ' + 4 + 1 = 23.
        aCnt = pBps * 12 + pDataBit * 6 + pParity * 2 + StopBit
        Return aCnt

    End Function
    ''' <summary>
    ''' Keeps the flag and the button's enabled state in step, together with mSetDiffFlag below.
    ''' </summary>
    Public Sub mClearDiffFlag(ByRef pDiffFlag As Boolean, pButton As Button)
        pDiffFlag = False
        pButton.Enabled = False
    End Sub
    Public Sub mSetDiffFlag(ByRef pDiffFlag As Boolean, pButton As Button)
        pDiffFlag = True
        pButton.Enabled = True

    End Sub

    ''' <summary>
    ''' Feeds one byte into a running 16-bit CRC and returns the new value; the caller carries the
    ''' value from byte to byte.
    ''' </summary>
    Public Function mCrcCalc(ByRef pCrc As UInt16, ByRef pData As Byte) As UInt16
        Dim crc As UInt16
        Dim i As Integer
        Dim dt As Integer
        Dim aData As Byte

        'CRC計算処理
        crc = pCrc
        aData = pData
        For i = 0 To 7
            ' The top bit is tested before the shift, because the shift below discards it.
            If crc And 32768 Then
                dt = 1
            Else
                dt = 0
            End If
            crc = crc << 1
            If dt Then
                crc = crc Xor &H1021
            End If
            ' Data bits enter most significant first, each XORed into the low bit of the shifted
            ' register.
            If aData And 128 Then
                dt = 1
            Else
                dt = 0
            End If
            aData = aData << 1
            If dt Then
                crc = crc Xor 1
            End If
        Next i
        Return crc
    End Function

    ''' <summary>
    ''' Checks a received backup frame in two ways: the declared data length must equal the element
    ''' count minus the header count, and the last two elements must be the CRC low and high bytes.
    ''' </summary>
    Public Function mCheckBackupBufferSize(ByVal pRecvMsg As Object) As Boolean
        Dim aParam(348620) As Integer
        Dim aSize As Integer
        Dim aDataSize As Long
        Dim aLongParam As Long
        Dim aCrc As UInt16
        Dim aData As Byte
        Dim aCrcL As Integer
        Dim aCrcH As Integer
        Dim aCnt2 As Integer
        Dim aHeaderCnt As Integer

        mCheckBackupBufferSize = False
        ' 701AMP and S-series frames have a header count of 9; all others use 8.
        aHeaderCnt = IIf(stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries, 9, 8)

        aSize = mGetParam(pRecvMsg, aParam)
        'データ長のチェック
        aDataSize = aSize - aHeaderCnt
        ' The length field is little-endian in elements 2 through 5. For example, 12, 0, 0, 0
        ' gives 12, which matches a 20-element frame with 8 header elements.
        aLongParam = aParam(2)
        aLongParam = aParam(3) * &H100 + aLongParam
        aLongParam = aParam(4) * &H10000 + aLongParam
        aLongParam = aParam(5) * &H1000000 + aLongParam
        If aDataSize <> aLongParam Then
            Exit Function
        End If
        ' The CRC starts from the UInt16 default of 0 and covers element 2 through the element
        ' before the two CRC elements.
        For aCnt2 = 2 To aSize - 1 - 2
            aData = aParam(aCnt2)
            aCrc = mCrcCalc(aCrc, aData)
        Next
        aCrcL = aCrc And &HFF
        aCrcH = (aCrc >> 8) And &HFF
        If aParam(aSize - 2) <> aCrcL Then
            Exit Function
        End If
        If aParam(aSize - 1) <> aCrcH Then
            Exit Function
        End If
        mCheckBackupBufferSize = True
    End Function

    'Decimalでの小数点をチェック
    Public Function mChkSousuu(ByVal pString As String) As Boolean
        ' Returns True when pString contains at least one ".", and False for an empty string.
        Dim aCnt As Integer

        mChkSousuu = False
        For aCnt = 0 To Len(pString) - 1
            If Mid(pString, aCnt + 1, 1) = "." Then
                mChkSousuu = True
                Exit For
            End If
        Next

    End Function
    Public Function mCheckSubNetMask(pSub1 As NumericUpDown, pSub2 As NumericUpDown, pSub3 As NumericUpDown, pSub4 As NumericUpDown) As Boolean
        Dim aMask(3) As Integer
        Dim aCnt As Integer

        mCheckSubNetMask = False
        ' The first control whose text is not numeric gets focus, and the check returns False.
        If IsNumeric(pSub1.Text) = False Then
            pSub1.Select()
            Exit Function
        End If
        If IsNumeric(pSub2.Text) = False Then
            pSub2.Select()
            Exit Function
        End If
        If IsNumeric(pSub3.Text) = False Then
            pSub3.Select()
            Exit Function
        End If
        If IsNumeric(pSub4.Text) = False Then
            pSub4.Select()
            Exit Function
        End If
        aMask(0) = Convert.ToInt32(pSub1.Value)
        aMask(1) = Convert.ToInt32(pSub2.Value)
        aMask(2) = Convert.ToInt32(pSub3.Value)
        aMask(3) = Convert.ToInt32(pSub4.Value)
        If aMask(0) >= 255 Then
            If aMask(1) >= 255 Then
                If aMask(2) >= 255 Then
                    Select Case aMask(3)
                        Case 0, 128, 192, 224, 240, 248, 252, 254
                            mCheckSubNetMask = True
                    End Select
                Else
                    Select Case aMask(2)
                        Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                            If aMask(3) = 0 Then
                                mCheckSubNetMask = True
                            End If
                    End Select
                End If

            Else
                Select Case aMask(1)
                    Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                        If aMask(2) = 0 And aMask(3) = 0 Then
                            mCheckSubNetMask = True
                        End If
                End Select
            End If
        Else
            ' Covers a first octet below 255, where the value must come from the set and every
            ' later octet must be 0.
            Select Case aMask(0)
                Case 0, 128, 192, 224, 240, 248, 252, 254, 255
                    If aMask(1) = 0 And aMask(2) = 0 And aMask(3) = 0 Then
                        mCheckSubNetMask = True
                    End If
            End Select
        End If
    End Function


End Module
End Namespace
