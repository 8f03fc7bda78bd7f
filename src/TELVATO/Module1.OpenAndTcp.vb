' Connects to a device either through a serial port or over TCP, exchanges text commands whose
' replies are lines that begin with "@" and end in CR LF, pushes binary data to the device in
' fixed-size chunks, and splits a received parameter line into one slot of gRecvCmdTBL. mOpen
' first calls mClose and then, depending on stConnectFlag, uses mRSOpen (which formats the serial
' port through mSetBaudRate) or mTCPOpen (which pings the host and keeps the connection in
' stClient and its stream in stns). The send and receive functions all work on stns and reopen
' through mOpen when it cannot be written. Failures are caught and printed to the console, and the
' functions then return False, an empty string or 0 instead of throwing.
Namespace TELVATO
Partial Module Module1



    '---------------------------------------------------------------------
    '機　  能  受信コマンドをパラメータに分解してセット
    '※ 処理の都合上、格納領域(gRecvCmdTBL)にデータが存在していること
    '
    '---------------------------------------------------------------------
    Public Function mGetParamRecvCommand(ByVal pMsg As String) As Integer
        ' Splits pMsg into comma-separated fields and stores them in the gRecvCmdTBL slot named by
        ' the first field: field 0 is the slot number 1 to 32, field 1 the type, field 2 the byte
        ' count, field 3 the data, field 4 the mask and field 5 the memo. Returns 6 on success,
        ' and 0 when the message is too short, the slot number is out of range or an exception
        ' occurs.
        Dim i As Integer
        Dim k As Integer
        Dim w As String
        Dim wcmd As String

        Dim param() As String
        ' Holds NAME_MEM2_DOWN fields; a message with more fields than that raises an index
        ' exception, which the Catch turns into a return of 0.
        ReDim param(NAME_MEM2_DOWN - 1)
        Dim msg2 As String
        Dim id As Integer

        Try
            ' Preset so that every early exit reports 0.
            mGetParamRecvCommand = 0
            k = 0

            msg2 = pMsg
            w = ""
            wcmd = ""

            If Len(msg2) <= 4 Then
                Exit Function
            End If
            ' Skips the first five characters and scans from position 6 to the end: i runs from 1
            ' to Len-5 and Mid reads position 5+i, so for a 12-character message positions 6 to 12
            ' are read. A message of exactly five characters yields no fields.
            For i = 1 To Len(msg2) - 4 - 1
                wcmd = Mid(pMsg, 4 + 1 + i, 1)
                Select Case wcmd
                    ' A comma closes a field; CR, LF or NUL close the last field and stop the
                    ' scan, so anything after the first line end is ignored. Two adjacent commas
                    ' store an empty field.
                    Case ",", Chr(13), Chr(10), Chr(0) ',chr(13)CR,chr(10)LF,chr(0)NULL
                        param(k) = w
                        k = k + 1
                        w = ""
                        If wcmd = Chr(13) Or wcmd = Chr(10) Or _
                           wcmd = Chr(0) Then          'CR or LF or NULL
                            Exit For
                        End If
                    Case Else
                        w = w + wcmd
                End Select
            Next i
            ' Text after the last comma with no line end is kept as a final field; a trailing
            ' comma adds no extra field.
            If w <> "" Then
                param(k) = w
                k = k + 1
            End If

            'パラメータテーブル数(FIELD ID)
            id = Val(param(0))
            ' Val reads the leading number, so "3" selects index 2. Slot numbers outside 1 to 32,
            ' including a non-numeric field that Val turns into 0, leave the table untouched.
            If id < 1 Or id > 32 Then
                Exit Function
            End If
            'パラメータを編集
            gRecvCmdTBL(id - 1).Clear()
            'タイプ
            gRecvCmdTBL(id - 1).judeg = Val(param(1))

            'データバイト数をセット
            gRecvCmdTBL(id - 1).size = Val(param(2))

            'データセット
            If gRecvCmdTBL(id - 1).size > 0 Then
                ' Each data byte takes two characters of field 3, so with size 2 and data "0A0B"
                ' dt(0) is "0A" and dt(1) is "0B". If the field is shorter than size*2 characters,
                ' the later entries get empty strings from Mid; dt must have at least size
                ' entries, or the index exception makes the function return 0.
                For i = 0 To gRecvCmdTBL(id - 1).size - 1
                    'param3=データ
                    gRecvCmdTBL(id - 1).dt(i) = Mid(param(3), i * 2 + 1, 2)
                Next i
                ' The mask is cut from field 4 in the same two-character steps, so it lines up
                ' entry by entry with the data.
                For i = 0 To gRecvCmdTBL(id - 1).size - 1
                    'param4=MASK
                    gRecvCmdTBL(id - 1).mask(i) = Mid(param(4), i * 2 + 1, 2)
                Next i
            End If
            'メモセット
            gRecvCmdTBL(id - 1).memo = mMemoSpaceCute(param(5))

            ' 6 is returned regardless of how many fields were actually found.
            mGetParamRecvCommand = 6
        Catch ex As Exception
            Console.WriteLine("mGetParamRecvCommand(例外処理) " & ex.Message)
        End Try

    End Function

    '---------------------------------------------------------------------------
    '機　  能  指定TCP/IP通信モードでオープンする
    '---------------------------------------------------------------------------

    Public Function mTCPOpen() As Boolean
        ' Builds a dotted address from the four stIP parts, checks with a ping that the host
        ' answers, then opens a TcpClient to stPort and keeps it in stClient with its stream in
        ' stns. Returns True only when the connection was made.
        Dim IPAddress As String
        Dim iPort As Integer
        Dim ping As System.Net.NetworkInformation.Ping
        Dim pr As System.Net.NetworkInformation.PingReply
        Dim retry As Integer

        IPAddress = stIP(0) & "." & stIP(1) & "." & stIP(2) & "." & stIP(3)
        iPort = stPort

        'デフォルトは失敗とする
        retry = 0
        mTCPOpen = False

        Try
            Do
                '生存確認
                ping = New System.Net.NetworkInformation.Ping()
                ' 1000 / 2 gives a 500 ms ping timeout. On failures retry goes 0, 1, 2 and the
                ' third failure leaves with False, so at most three pings are sent and no
                ' connection is tried to a host that does not answer.
                pr = ping.Send(IPAddress, 1000 / 2)
                ping.Dispose()
                If pr.Status = System.Net.NetworkInformation.IPStatus.Success Then
                    Trace.WriteLine(IPAddress & ":○")
                    Exit Do
                Else
                    Trace.WriteLine(IPAddress & ":×")
                    If retry > 1 Then
                        Exit Function
                    End If
                    retry = retry + 1
                End If
            Loop
            ' The TcpClient constructor connects at once; a refused or failed connection throws,
            ' and the Catch leaves the result False.
            stClient = New System.Net.Sockets.TcpClient(IPAddress, iPort)
            stns = stClient.GetStream()
            If stns.CanTimeout Then
                ' 999999999 ms is about 11.6 days, so reads on a fresh connection effectively wait
                ' without limit until mSendMessageTCP sets its own ReadTimeout.
                stns.ReadTimeout = 999999999
            End If

            mTCPOpen = True
        Catch ex As Exception
            Console.WriteLine("mTCPOpen " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies one of 48 serial formats selected by pNo 0 to 47. pNo \ 12 picks the baud rate 4800,
    ''' 9600, 19200 or 38400; within each group of 12 the first six use 8 data bits and the last six
    ''' use 7; (pNo Mod 6) \ 2 picks parity None, Odd or Even; an even pNo gives one stop bit and an
    ''' odd one two. For example, pNo 17 is 9600 baud, 8 bits, Even parity and two stop bits. Any
    ''' other value leaves the port settings unchanged.
    ''' </summary>
    Public Sub mSetBaudRate(ByVal pNo As Integer)
        Try
            With frmMainPanel.SerialPort1

                Select Case pNo
                    Case 0
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 1
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 2
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 3
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 4
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 5
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 6
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 7
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 8
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 9
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 10
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 11
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 12
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 13
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 14
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 15
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 16
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 17
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 18
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 19
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 20
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 21
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 22
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 23
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 24
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 25
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 26
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 27
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 28
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 29
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 30
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 31
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 32
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 33
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 34
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 35
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 36
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 37
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 38
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 39
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 40
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 41
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 42
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 43
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.None
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 44
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 45
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Odd
                        .StopBits = System.IO.Ports.StopBits.Two
                    Case 46
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.One
                    Case 47
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = System.IO.Ports.Parity.Even
                        .StopBits = System.IO.Ports.StopBits.Two
                End Select
            End With
        Catch ex As Exception
            Console.WriteLine("mSetBaudRate " & ex.Message)
        End Try

    End Sub

    '---------------------------------------------------------------------------
    '機　  能  RSモードでオープンする
    ' COMポートオープン、パラメータ設定
    '---------------------------------------------------------------------------
    Public Function mRSOpen() As Boolean
        ' Opens frmMainPanel.SerialPort1 on COM port stComPort with the format chosen by
        ' stBaudRate. A port number of 0 returns True without touching the port, so callers see it
        ' as success.
        mRSOpen = False

        Try
            If stComPort = 0 Then
                mRSOpen = True
                Exit Function
            End If
            'COMポート番号はパラメータで指定されたものをセットする
            frmMainPanel.SerialPort1.PortName = "COM" & stComPort
            'ボーレートを設定
            mSetBaudRate(stBaudRate)

            ' A port that is already open is left open and still reported as True. Open can throw
            ' for a missing or busy port, and the Catch then returns False.
            If frmMainPanel.SerialPort1.IsOpen = False Then
                frmMainPanel.SerialPort1.Open()
            End If
            mRSOpen = True
        Catch ex As Exception
            Console.WriteLine("mRSOpen " & ex.Message)      'モニタリング用
        End Try
    End Function

    '---------------------------------------------------------------------------
    '機　  能  COMポート、もしくはTCPポートをオープンする
    ' IN 通信接続区分(True:RS232C False:TCP/IP)
    'OUT　戻り値 オープンエラー情報
    '      False 通信ポート異常です＜通信を中止します
    '      True:オープンOK
    '---------------------------------------------------------------------------
    Public Function mOpen() As Boolean

        ' The result stays False unless the chosen open function reports success.
        mOpen = False
        ' mClose is called before either path, even when nothing has been opened yet.
        mClose()
        Try
            ' stConnectFlag True selects the serial port; False selects TCP.
            If stConnectFlag Then
                mOpen = mRSOpen()
            Else
                mOpen = mTCPOpen()
            End If
        Catch ex As Exception
            Console.WriteLine("mOpen " & ex.Message)        'モニタリング用
        End Try
    End Function


    ''' <summary>
    ''' Writes pMsg followed by CR LF to stns and, when pWaitFlag is set, collects replies for up to
    ''' pTime seconds until a complete line from "@" to CR LF is found. With pChkFlag set, only a
    ''' line containing the whole of pMsg is accepted and other lines are dropped. Returns that line
    ''' without its CR LF, an empty string when not waiting or on an exception, and on timeout
    ''' whatever text has been collected so far.
    ''' </summary>
    Public Function mSendMessageTCP(ByVal pMsg As String, _
                                    ByVal pWaitFlag As Boolean, _
                                    ByVal pTime As Integer, _
                                    ByVal pChkFlag As Boolean) As String
        ' A VB array declared with upper bound 1024 holds 1025 bytes.
        Dim recv_data(1024) As Byte
        Dim recvSize As Integer
        Dim Exitime As DateTime
        Dim RecvMessageTCP As String = ""
        Dim CurrentTimeDate As Date
        Dim sbuf() As Byte
        Dim atPos As Integer
        Dim crlfPos As Integer
        Dim lineMsg As String = ""
        mSendMessageTCP = ""
        Try

            '送信処理
            If Not (stns.CanWrite) Then
                Call mClose()
                If Not (mOpen()) Then                   'エラー=False
                    Exit Function                   'オープンエラー
                End If
            End If

            '送信
            If stns.CanWrite Then

                ' Encoding.Default is used both for sending and for decoding replies, so the
                ' device text must match that code page.
                sbuf = System.Text.Encoding.Default.GetBytes(pMsg & vbCrLf)
                stns.Write(sbuf, 0, sbuf.Length)          '送信
            End If
            '受信不要
            If pWaitFlag = False Then Exit Function

            '受信処理
            stns.ReadTimeout = NAME_SLAVE1_CH8_DOWN

            'タイムアウト時間を設定をセット
            Exitime = Date.Now
            ' For pTime 3 the loop gives up three seconds after this point.
            Exitime = Exitime.AddSeconds(pTime)

            Do 'タイムアウトチェックループ
                'ESCキー押下判定
                Application.DoEvents()

                '時間内に全データの受信が終わらない場合は終了
                CurrentTimeDate = Date.Now
                If CurrentTimeDate > Exitime Then Exit Do

                If stns.CanRead Then

                    ' Read returns whatever has arrived, up to 1025 bytes, and may split a line
                    ' across calls; the text is appended so that a line completes on a later pass.
                    ' A zero-byte read adds nothing, and the loop continues until the deadline.
                    recvSize = stns.Read(recv_data, 0, recv_data.Length) '受信
                    RecvMessageTCP = RecvMessageTCP & System.Text.Encoding.Default.GetString(recv_data, 0, recvSize)

                    If RecvMessageTCP <> "" Then    ''プロンプト「," 」を受信した時
                        ''コマンドが複数の時、一番最後まで受信している事を確認
                        ''RS232Cのエコーバックは先頭に改行があるため以下のように対応
                        While InStr(RecvMessageTCP, "@") <> 0 AndAlso _
                            InStr(InStr(RecvMessageTCP, "@"), RecvMessageTCP, vbCrLf) <> 0

                            ''エコーバックが先頭にあるため後半のみ抽出
                            atPos = InStr(RecvMessageTCP, "@")
                            ' Each pass takes the first "@" and the first CR LF after it; text
                            ' before the "@", such as an echo or a leading line break, is
                            ' discarded together with the line.
                            crlfPos = InStr(atPos, RecvMessageTCP, vbCrLf)
                            lineMsg = Mid(RecvMessageTCP, atPos, crlfPos - atPos)

                            '受信チェックが必要な時
                            If pChkFlag = True Then
                                'パラメータメモリへは送信したメッセージと一致した時のみ受信する
                                If InStr(lineMsg, pMsg) = 0 Then
                                    ' A non-matching line is removed together with its CR LF, and
                                    ' the loop tries the next one. For example, after sending
                                    ' "@RD", the buffer "@WR,1<CR><LF>@RD,5<CR><LF>" drops "@WR,1"
                                    ' and returns "@RD,5". An unfinished line stays in the buffer
                                    ' for the next Read.
                                    RecvMessageTCP = Mid(RecvMessageTCP, crlfPos + 2)
                                Else
                                    RecvMessageTCP = lineMsg
                                    Console.WriteLine("SendMessageTCP Recv:" & RecvMessageTCP & " " & Now)
                                    Exit Do
                                End If
                            Else    '受信チェック不要コマンドの時
                                ' Without the check, the first complete line is taken even if it
                                ' answers a different command.
                                RecvMessageTCP = lineMsg
                                Console.WriteLine("SendMessageTCP Recv:" & RecvMessageTCP & " " & Now)  '受信する
                                Exit Do
                            End If
                        End While

                    End If

                End If
            Loop

            ' Reached on the deadline or after a match; on the deadline this is the raw collected
            ' text, which may hold partial or unmatched lines.
            mSendMessageTCP = RecvMessageTCP
        Catch ex As Exception
            Console.WriteLine("SendMessageTCP" & vbCrLf & ex.Message)           '例外プリント
            mClose()
        End Try
    End Function

    ''' <summary>
    ''' Returns one reply line from "@" up to, but not including, CR LF, or an empty string when no
    ''' line is complete yet. Unlike mSendMessageTCP, it sends nothing and reads at most once per
    ''' call, so callers poll it repeatedly. RecvRest is Static, so the carried text is shared by
    ''' every caller and lasts for the life of the program.
    ''' </summary>
    Public Function mRecvMessageTCP() As String
        Dim recv_data(1024) As Byte
        Dim recvSize As Integer
        Dim RecvMessageTCP As String = ""
        Dim RecvData As String = ""
        Static RecvRest As String = ""
        mRecvMessageTCP = ""
        Try
            '送信処理
            If Not (stns.CanWrite) Then
                Call mClose()
                If Not (mOpen()) Then                   'エラー=False
                    Exit Function                   'オープンエラー
                End If
            End If

            '受信処理
            If stns.CanRead Then

                ' An incomplete "@..." line and any text after a complete line are kept in RecvRest
                ' for the next call, which reads only when that holds no complete line.
                If InStr(RecvRest, "@") = 0 OrElse InStr(InStr(RecvRest, "@"), RecvRest, vbCrLf) = 0 Then recvSize = stns.Read(recv_data, 0, recv_data.Length) '受信
                ' When the Read was skipped, recvSize is still 0, and only the carried text is
                ' examined.
                RecvData = RecvRest & System.Text.Encoding.Default.GetString(recv_data, 0, recvSize)
                ' Cleared so that only what the branches below store again is carried over.
                RecvRest = ""

                If RecvData <> "" Then    ''プロンプト「," 」を受信した時
                    ''コマンドが複数の時、一番最後まで受信している事を確認
                    ''RS232Cのエコーバックは先頭に改行があるため以下のように対応
                    If InStr(RecvData, "@") <> 0 AndAlso _
                                InStr(InStr(RecvData, "@"), RecvData, vbCrLf) <> 0 Then
                        ''エコーバックが先頭にあるため後半のみ抽出
                        RecvRest = Mid(RecvData, InStr(InStr(RecvData, "@"), RecvData, vbCrLf) + 2)
                        ' Text before the first "@" is dropped; for "x@A,1<CR><LF>@B" this returns
                        ' "@A,1" and carries "@B" in RecvRest.
                        RecvData = Mid(RecvData, InStr(RecvData, "@"), InStr(InStr(RecvData, "@"), RecvData, vbCrLf) - InStr(RecvData, "@"))
                        RecvMessageTCP = RecvData
                    ElseIf InStr(RecvData, "@") <> 0 Then
                        ' With no complete line yet, the text from the "@" on is kept. Received
                        ' text with no "@" at all is discarded.
                        RecvRest = Mid(RecvData, InStr(RecvData, "@"))
                    End If

                End If

            End If

            mRecvMessageTCP = RecvMessageTCP
        Catch ex As Exception
            Console.WriteLine("mRecvMessageTCP" & vbCrLf & ex.Message)           '例外プリント
            mClose()
        End Try
    End Function

    ''' <summary>
    ''' Looks for the device's result phrases in a fixed order and shows the matching resource
    ''' message: 1 for "Bitmap update complete", -1 for a file size error, -2 for a file format
    ''' error, -3 for a memory allocate error and -4 for a time out. The first phrase found wins, so
    ''' a text holding both the completion phrase and an error returns 1. Returns 0 without a
    ''' message when none is present, which tells mSendMessageTCPBinary to keep reading.
    ''' </summary>
    Public Function CheckMsgBitmap(ByVal pRecvMsg As String) As Integer
        CheckMsgBitmap = 0

        Try

            'Recv Msg かくにん
            If Not (InStr(pRecvMsg, "Bitmap update complete") = 0) Then
                MsgBox(My.Resources.STR024, MsgBoxStyle.Information)
                CheckMsgBitmap = 1
                Exit Function
            End If

            If Not (InStr(pRecvMsg, "File size error") = 0) Then
                MsgBox(My.Resources.STR025, MsgBoxStyle.Critical)
                CheckMsgBitmap = -1
                Exit Function
            End If

            If Not (InStr(pRecvMsg, "File format error") = 0) Then
                MsgBox(My.Resources.STR026, MsgBoxStyle.Critical)
                CheckMsgBitmap = -2
                Exit Function
            End If

            If Not (InStr(pRecvMsg, "Memory allocate error") = 0) Then
                MsgBox(My.Resources.STR027, MsgBoxStyle.Critical)
                CheckMsgBitmap = -3
                Exit Function
            End If

            If Not (InStr(pRecvMsg, "Time out") = 0) Then
                MsgBox(My.Resources.STR028, MsgBoxStyle.Critical)
                CheckMsgBitmap = -4
                Exit Function
            End If

        Catch ex As Exception
            Console.WriteLine("CheckMsgBitmap Error !!! =  " & ex.Message & " RecvMsg=" & pRecvMsg)
        End Try
    End Function


    '---------------------------------------------------------------------------
    '機　  能  送受信(BINARY)
    ' IN pbuffer 送信データ
    ' IN psize 送信データサイズ
    ' OUT 戻り値 受信メッセージの判定結果(1=正常) (0以下=異常)
    '---------------------------------------------------------------------------
    Public Function mSendMessageTCPBinary(ByVal pbuffer() As Byte, _
                                        ByVal psize As Integer) As Integer
        ' The receive buffer holds psize bytes, so each Read asks for at most the size of the data
        ' being sent.
        Dim recv_data(psize - 1) As Byte
        Dim recvSize As Integer
        Dim Exitime As DateTime
        Dim i As Integer
        Dim cnt As Integer
        Dim k As Integer
        Dim RecvData As String
        Dim block As Integer
        Dim sbuf(TCP_SEND_BUFFER_SIZE - 1) As Byte
        Dim CurrentTimeDate As Date
        Dim result As Integer
        Dim sendlen As Integer

        ' The / gives a Double that is rounded to the nearest Integer, and the check below raises
        ' it when it rounded down, so block is the number of chunks rounded up. If
        ' TCP_SEND_BUFFER_SIZE were 1024, psize 2500 gives 2.44, which rounds to 2, and 2048 <
        ' 2500 makes it 3; psize 2600 rounds straight to 3.
        block = psize / TCP_SEND_BUFFER_SIZE
        If (block * TCP_SEND_BUFFER_SIZE) < psize Then
            block = block + 1
        End If
        ' The bar advances once per chunk written, so it reaches block exactly when the data is
        ' used up.
        frmBmp.ProgressBar1.Maximum = block
        frmBmp.ProgressBar1.Minimum = 0
        frmBmp.ProgressBar1.Value = 0
        ' The status panel is hidden again at the end and in the Catch.
        frmBmp.PnlStatus.Visible = True

        result = 0
        RecvData = ""

        Try

            '送信処理
            If Not (stns.CanWrite) Then
                Call mClose()
                If Not (mOpen()) Then                   'エラー=False
                    Exit Function                   'オープンエラー
                End If
            End If

            cnt = 0
            k = 0
            sendlen = psize
            ' Sends the first psize bytes of pbuffer in order, copying each chunk into sbuf first,
            ' so pbuffer must hold at least psize bytes. With psize 0 the loop ends before writing
            ' anything.
            Do
                '送信
                Application.DoEvents()

                If stns.CanWrite = True Then
                    If sendlen = 0 Then
                        frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Maximum
                        Exit Do
                    End If
                    If sendlen >= TCP_SEND_BUFFER_SIZE Then

                        For i = 0 To TCP_SEND_BUFFER_SIZE - 1
                            sbuf(i) = pbuffer(k)
                            k = k + 1
                            sendlen = sendlen - 1
                        Next i
                        stns.Write(sbuf, 0, TCP_SEND_BUFFER_SIZE)

                    Else
                        ' The last chunk is shorter than the buffer; len keeps its size because
                        ' the copy loop counts sendlen down to 0.
                        Dim len As Integer
                        len = sendlen
                        For i = 0 To sendlen - 1
                            sbuf(i) = pbuffer(k)
                            k = k + 1
                            sendlen = sendlen - 1
                        Next i
                        stns.Write(sbuf, 0, len)
                    End If

                    frmBmp.ProgressBar1.Value = frmBmp.ProgressBar1.Value + 1
                    cnt = cnt + 1
                End If
            Loop

            RecvData = ""
            '受信処理
            'タイムアウト時間を設定をセット
            Exitime = Date.Now
            ' Replies are awaited for at most 120 seconds after the last chunk.
            Exitime = Exitime.AddSeconds(120)

            Do 'タイムアウトチェックループ

                '時間内に全データの受信が終わらない場合は終了
                CurrentTimeDate = Date.Now
                If CurrentTimeDate > Exitime Then
                    MsgBox(My.Resources.STR028, MsgBoxStyle.Critical)
                    result = 0
                    Exit Do
                End If

                If stns.CanRead Then
                    ' Each Read can block for up to the stream's ReadTimeout, and a timeout
                    ' exception ends in the Catch with result 0.
                    recvSize = stns.Read(recv_data, 0, recv_data.Length) '受信
                    RecvData = RecvData & System.Text.Encoding.Default.GetString(recv_data, 0, recvSize)
                    ' The whole collected text is rechecked after each read, so a phrase split
                    ' across reads is still found once it is complete. CheckMsgBitmap already
                    ' shows its own message box for any non-zero result.
                    result = CheckMsgBitmap(RecvData)
                    If result <> 0 Then Exit Do
                End If
            Loop
        Catch ex As Exception
            Console.WriteLine("SendMessageTCPBynary " & ex.Message)           '例外プリント
            MsgBox(My.Resources.STR028, MsgBoxStyle.Critical)
            frmBmp.PnlStatus.Visible = False
            result = 0
            Call mClose()
        End Try

        frmBmp.PnlStatus.Visible = False

        ' 1 means the device reported success, a negative value means it reported an error, and 0
        ' means a timeout, a failure to reopen or an exception.
        Return result
    End Function


End Module
End Namespace
