' Loads the comma-separated parameter messages for the two 32-entry tables gCmdTBL and
' gRecvCmdTBL, and carries the link to the device. The link is either the serial port on
' frmMainPanel or a TCP stream kept in stClient/stns; stConnectFlag chooses which one mOpen opens.
' mSendMessageTCP and mRecvMessageTCP exchange text lines that start at "@" and end at CrLf on the
' shared stream stns. Both reconnect through mClose and mOpen when the stream can no longer be
' written. CheckMsgBitmap turns a bitmap-update reply into a status code and shows a message box
' for it.
Option Strict Off
Option Explicit On

Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.IO

Namespace TordaFen
Partial Module Module1
    'COMMAND LIST

    'コマンドからのRECV取得（その他タブ以外)
    Public Function mGetParamCommandEX32(ByVal pMsg As String) As Integer
        '使い方 : mGetParamCommandEX32(gMsg)
        '機能   : ComndTableからBit毎にCommand内容を作成
        '返り値 : 0

        Dim i As Integer
        Dim k As Integer
        Dim j As Integer
        Dim mTmp As String
        Dim mStr As String
        Dim mRecvSpaceStr(NAME_MEM3_UP - 1) As String
        Dim mAddressNo As Integer
        Dim mRecvCount As Integer
        Dim mRecvWork(31) As Integer
        Dim ii As Integer, sv_adr As Integer
        Dim mCntWork(7) As Integer
        Dim mCntWork2(7) As Integer

        ' Fills one gCmdTBL entry from a message, chosen by the number in its first field. The
        ' result is 0 on every path, because it is set first and never changed.
        Try
            mGetParamCommandEX32 = 0
            k = 0
            mTmp = pMsg
            mStr = ""
            Dim mComma As String = ""

            ' Skips the first five characters and splits the rest at commas into
            ' mRecvSpaceStr(0..k-1), stopping at the first CR or LF. For example, "ABCDE3,10,X" &
            ' vbCr gives the fields "3", "10" and "X", with k = 3.
            For i = 1 To Len(mTmp) - 5
                mComma = Mid(pMsg, 5 + i, 1)

                Select Case mComma
                    Case ","
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""

                    Case vbCr
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For

                    Case vbLf
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For

                    Case ""
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For

                    Case Else
                        mStr = mStr & mComma
                End Select
            Next
            ' Stores a last field that has no delimiter after it. A trailing comma adds no empty
            ' field, so "a,b," gives k = 2.
            If mStr <> "" Then
                mRecvSpaceStr(k) = mStr
                k = k + 1
            End If

            ' Val reads only the leading number, so a non-numeric or missing field gives 0. That
            ' value is outside 1..32, so no entry is touched.
            mAddressNo = Val(mRecvSpaceStr(0))

            If mAddressNo >= 1 And mAddressNo <= 32 Then    'MCMD
                ' The entry is cleared before filling, and again by the Catch on an exception
                ' further down, so it is not left partly filled.
                gCmdTBL(mAddressNo - 1).Clear()
                ' Field 1 goes to dray. drayString is set only when dray is nonzero, so a 0 leaves
                ' drayString as Clear left it.
                gCmdTBL(mAddressNo - 1).dray = Val(mRecvSpaceStr(1))
                If gCmdTBL(mAddressNo - 1).dray <> 0 Then
                    gCmdTBL(mAddressNo - 1).drayString = gCmdTBL(mAddressNo - 1).dray
                End If
                ' mGetPortEX32 gets both the entry index and the text of field 2.
                gCmdTBL(mAddressNo - 1).port = mGetPortEX32((mAddressNo - 1), mRecvSpaceStr(2))

                ' Fields 3 onward are stored only when at least one port flag on the entry is 1
                ' after the call above. Otherwise the entry keeps only dray, drayString and port.
                If gCmdTBL(mAddressNo - 1).portLAN1 = 1 Or gCmdTBL(mAddressNo - 1).portLAN2 = 1 _
                        Or gCmdTBL(mAddressNo - 1).portLAN3 = 1 Or gCmdTBL(mAddressNo - 1).portLAN4 = 1 _
                        Or gCmdTBL(mAddressNo - 1).portLAN5 = 1 Or gCmdTBL(mAddressNo - 1).portLAN6 = 1 _
                        Or gCmdTBL(mAddressNo - 1).portLAN7 = 1 Or gCmdTBL(mAddressNo - 1).portLAN8 = 1 _
                        Or gCmdTBL(mAddressNo - 1).portRS1 = 1 Or gCmdTBL(mAddressNo - 1).portRS3 = 1 _
                        Or gCmdTBL(mAddressNo - 1).portRS4 = 1 Or gCmdTBL(mAddressNo - 1).portLoopBack = 1 Then

                    gCmdTBL(mAddressNo - 1).memo = mMemoSpaceCute(mRecvSpaceStr(3))
                    gCmdTBL(mAddressNo - 1).size = Val(mRecvSpaceStr(4))

                    ' Field 5 is read as two characters per byte. With size 3 and "0A0B0C",
                    ' dt(0..2) become "0A", "0B" and "0C". A shorter string gives short or empty
                    ' pairs.
                    If gCmdTBL(mAddressNo - 1).size > 0 Then
                        For i = 0 To gCmdTBL(mAddressNo - 1).size - 1
                            gCmdTBL(mAddressNo - 1).dt(i) = Mid(mRecvSpaceStr(5), i * 2 + 1, 2)
                        Next
                    End If

                    ' Fields 6 to 9 are read in order as timeout, retry count, interval and the
                    ' over value.
                    gCmdTBL(mAddressNo - 1).timeout = Val(mRecvSpaceStr(6))
                    gCmdTBL(mAddressNo - 1).retrycount = Val(mRecvSpaceStr(7))
                    gCmdTBL(mAddressNo - 1).interval = Val(mRecvSpaceStr(8))
                    gCmdTBL(mAddressNo - 1).over = Val(mRecvSpaceStr(9))

                    ' All 32 receive-command slots are reset here, so slots that a previous
                    ' message set do not carry over.
                    For i = 0 To 31
                        gCmdTBL(mAddressNo - 1).recvcmd(i) = 0
                    Next

                    gCmdTBL(mAddressNo - 1).DisplayFlag = Val(mRecvSpaceStr(10))

                    ' With Option Strict Off, a field-10 value of 0 takes this branch and nonzero
                    ' takes the delimiter branch. Fields 11 onward then mean receive-command
                    ' numbers in the first case and a delimiter in the second.
                    If gCmdTBL(mAddressNo - 1).DisplayFlag = False Then
                        j = 0
                        ' Numbers in fields 11 onward are 1-based and zero or negative ones are
                        ' skipped. For example, fields "0", "3", "5" set recvcmd(2) and recvcmd(4)
                        ' to 1.
                        For i = 11 To k - 1
                            If Val(mRecvSpaceStr(i)) > 0 Then
                                mRecvWork(j) = Val(mRecvSpaceStr(i))
                                j = j + 1
                            End If
                        Next

                        For i = 0 To j - 1
                            gCmdTBL(mAddressNo - 1).recvcmd(mRecvWork(i) - 1) = 1
                        Next
                    Else
                        ' The value 100 in field 11 means no delimiter: DelimiterFlag 0 with
                        ' Delimiter "00". Any other text is stored as the delimiter with
                        ' DelimiterFlag 1.
                        If Val(mRecvSpaceStr(11)) = 100 Then
                            gCmdTBL(mAddressNo - 1).DelimiterFlag = 0
                            gCmdTBL(mAddressNo - 1).Delimiter = "00"
                        Else
                            gCmdTBL(mAddressNo - 1).DelimiterFlag = 1
                            gCmdTBL(mAddressNo - 1).Delimiter = mRecvSpaceStr(11)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            If (mAddressNo >= 1) And (mAddressNo <= 32) Then gCmdTBL(mAddressNo - 1).Clear()
        End Try
    End Function
    'AIN/STSコマンド情報から設定
    Public Function mGetParamRecvCommand(ByVal pMsg As String) As Integer
        '使い方 : mGetParamRecvCommand(gRecvMsg)
        '機能   : RecvComndTableからCommand内容を作成
        '返り値 : index
        '備考   : エラーの場合、 0を返す

        Dim i As Integer
        Dim k As Integer
        Dim mTmp As String
        Dim mStr As String
        Dim mRecvSpaceStr(NAME_MEM3_UP - 1) As String
        Dim mAddressNo As Integer
        Dim mRecvCount As Integer

        ' Fills one gRecvCmdTBL entry. It returns 6 only when an entry numbered 1..32 was filled.
        ' It returns 0 when the message is too short, the number is out of range, or an exception
        ' happens, because the 6 is assigned last.
        Try
            mGetParamRecvCommand = 0
            k = 0
            mTmp = pMsg
            mStr = ""
            Dim mComma As String = ""

            ' A message of four characters or fewer has nothing after its prefix, so it is
            ' rejected before parsing.
            If Len(mTmp) <= 4 Then
                Exit Function
            End If

            ' Uses the same split as mGetParamCommandEX32: skip five characters, split at commas,
            ' and stop at CR or LF.
            For i = 1 To Len(mTmp) - 5
                mComma = Mid(pMsg, 5 + i, 1)

                Select Case mComma
                    Case ","
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                    Case vbCr
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For
                    Case vbLf
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For
                    Case ""
                        mRecvSpaceStr(k) = mStr
                        k = k + 1
                        mStr = ""
                        Exit For
                    Case Else
                        mStr = mStr & mComma
                End Select
            Next
            If mStr <> "" Then
                mRecvSpaceStr(k) = mStr
                k = k + 1
            End If

            mAddressNo = Val(mRecvSpaceStr(0))

            ' Field layout: 0 is the entry number, 1 is judeg, 2 is the byte count, 3 is the data,
            ' 4 is the mask and 5 is the memo.
            If mAddressNo >= 1 And mAddressNo <= 32 Then
                gRecvCmdTBL(mAddressNo - 1).Clear()
                gRecvCmdTBL(mAddressNo - 1).judeg = Val(mRecvSpaceStr(1))
                gRecvCmdTBL(mAddressNo - 1).size = Val(mRecvSpaceStr(2))
                ' The data and the mask are both read two characters per byte with the same index.
                ' With size 2, data "1F20" and mask "FF00" give dt = "1F", "20" and mask = "FF",
                ' "00".
                If gRecvCmdTBL(mAddressNo - 1).size > 0 Then
                    For i = 0 To gRecvCmdTBL(mAddressNo - 1).size - 1
                        gRecvCmdTBL(mAddressNo - 1).dt(i) = Mid(mRecvSpaceStr(3), i * 2 + 1, 2)
                    Next
                    For i = 0 To gRecvCmdTBL(mAddressNo - 1).size - 1
                        gRecvCmdTBL(mAddressNo - 1).mask(i) = Mid(mRecvSpaceStr(4), i * 2 + 1, 2)
                    Next
                End If
                gRecvCmdTBL(mAddressNo - 1).memo = mMemoSpaceCute(mRecvSpaceStr(5))
                mGetParamRecvCommand = 6
            End If

        Catch ex As Exception
            ' Here the entry is not cleared again, so fields set before the exception stay in
            ' place.
            Console.WriteLine("mGetParamRecvCommand(例外処理) " & ex.Message)
        End Try
    End Function
    'ＴＣＰ ＯＰＥＮ
    Public Function mTCPOpen() As Boolean
        '使い方 : mTCPOpen()
        '機能   : ＴＣＰソケットライブラリーをオープンする
        '返り値 : True:成功 False:失敗
        '備考   : なし

        Dim ServerPort As Integer = stPort
        ' Builds the dotted address from the four parts in stIP. The port comes from stPort.
        Dim Address As String = stIP(0) & "." & stIP(1) & "." & stIP(2) & "." & stIP(3)
        Dim i As Integer = 0

        mTCPOpen = False

        Try
            ' Pings with a 500 ms timeout and gives up after three failed replies: i goes 0, then
            ' 1, then 2, and the third failure sees i > 1 and returns False. An address that
            ' cannot be pinged at all throws, and the Catch also returns False.
            Do
                Using ping As New System.Net.NetworkInformation.Ping

                If ping.Send(Address, 500).Status = System.Net.NetworkInformation.IPStatus.Success Then
                    System.Diagnostics.Trace.WriteLine(Address & ":○")
                    Exit Do '応答があった場合、ループを抜ける
                Else
                    System.Diagnostics.Trace.WriteLine(Address & ":×")
                    If i > 1 Then
                        Exit Function '規定回数以上試行してダメならあきらめる
                    End If
                    i += 1
                End If
                End Using
            Loop

            ' The client and its stream go into the module-level stClient and stns, which the send
            ' and receive functions below use.
            stClient = New TcpClient(Address, ServerPort)
            stns = stClient.GetStream

            If stns.CanTimeout Then
                ' 999999999 ms is about 11.6 days, so reads in effect wait until mSendMessageTCP
                ' sets its own ReadTimeout.
                stns.ReadTimeout = 999999999
            End If
            mTCPOpen = True

        Catch ex As Exception
            ' Any connect failure returns False and leaves stClient and stns as they were before
            ' the failure.
            Console.WriteLine("mTCPOpen " & ex.Message)
        End Try
    End Function

    'ボーレートの設定
    Public Sub mSetBaudRate(ByVal pNo As Integer)
        Try
            With frmMainPanel.SerialPort1
                ' pNo runs 0..47 in blocks of 12. pNo \ 12 picks 4800, 9600, 19200 or 38400 baud.
                ' Within a block, 0..5 means 8 data bits and 6..11 means 7. Each pair picks None,
                ' Odd or Even parity, and the even member uses one stop bit. For example, 17 is
                ' 9600, 8 bits, Even, two stop bits. Other values leave the port unchanged.
                Select Case pNo
                    Case 0
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 1
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 2
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 3
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 4
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 5
                        .BaudRate = 4800
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two
                    Case 6
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 7
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 8
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 9
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 10
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 11
                        .BaudRate = 4800
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two

                    Case 12
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 13
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 14
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 15
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 16
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 17
                        .BaudRate = 9600
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two
                    Case 18
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 19
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 20
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 21
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 22
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 23
                        .BaudRate = 9600
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two

                    Case 24
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 25
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 26
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 27
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 28
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 29
                        .BaudRate = 19200
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two
                    Case 30
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 31
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 32
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 33
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 34
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 35
                        .BaudRate = 19200
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two

                    Case 36
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 37
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 38
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 39
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 40
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 41
                        .BaudRate = 38400
                        .DataBits = 8
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two
                    Case 42
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.One
                    Case 43
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.None
                        .StopBits = IO.Ports.StopBits.Two
                    Case 44
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.One
                    Case 45
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Odd
                        .StopBits = IO.Ports.StopBits.Two
                    Case 46
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.One
                    Case 47
                        .BaudRate = 38400
                        .DataBits = 7
                        .Parity = IO.Ports.Parity.Even
                        .StopBits = IO.Ports.StopBits.Two
                End Select
            End With
        Catch ex As Exception
            Console.WriteLine("mSetBaudRate " & ex.Message)
        End Try
    End Sub
    'ＲＳ−２３２ＯＰＥＮ
    Public Function mRSOpen() As Boolean
        '使い方 : mRSOpen()
        '機能   : ＲＳ−２３２ソケットライブラリーをオープンする
        '返り値 : True:成功 False:失敗
        '備考   : なし

        mRSOpen = False

        Try
            ' A COM number of 0 means no serial port: the function reports success without opening
            ' anything.
            If stComPort = 0 Then
                mRSOpen = True
                Exit Function
            End If

            ' The port name is built from the number, so 3 gives "COM3".
            frmMainPanel.SerialPort1.PortName = "COM" & stComPort

            ' The line settings are applied before Open, so the port opens with the chosen baud
            ' rate and framing.
            Call mSetBaudRate(stBaudRate)

            ' Open is called only when the port is not already open.
            If frmMainPanel.SerialPort1.IsOpen = True Then
            Else
                frmMainPanel.SerialPort1.Open()
            End If

            mRSOpen = True
        Catch ex As Exception
            Console.WriteLine("mRSOpen " & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Opens the link chosen by stConnectFlag (True for serial, False for TCP) and returns whether
    ''' it succeeded.
    ''' </summary>
    Public Function mOpen() As Boolean

        mOpen = False

        ' mClose runs first, so a new connection always replaces the old one rather than being
        ' stacked on it.
        Call mClose()

        Try
            If stConnectFlag Then
                mOpen = mRSOpen()
            Else
                mOpen = mTCPOpen()
            End If
        Catch ex As Exception
            Console.WriteLine("mOpen " & ex.Message)
        End Try
    End Function

    'メッセージの送信
    Public Function mSendMessageTCP(ByVal pMsg As String, ByVal pWaitFlag As Boolean, ByVal pTime As Integer, ByVal pChkFlag As Boolean) As String

        Dim rsize As Integer
        Dim rdt As Date
        Dim sTmp As String
        Dim sRest As String
        ' Dim byt(1024) gives 1025 bytes, the most one Read can return.
        Dim byt(1024) As Byte

        mSendMessageTCP = ""
        sTmp = ""

        Try
            ' If the stream can no longer be written, the link is reopened once. If that fails,
            ' the function returns "" without sending.
            If stns.CanWrite = False Then
                Call mClose()
                If mOpen() = False Then Exit Function
            End If

            ' The message is encoded with the system default code page and CrLf is added, matching
            ' the CrLf that ends replies.
            If stns.CanWrite = True Then
                '書き込み
                Dim sendBytes As [Byte]() = System.Text.Encoding.[Default].GetBytes(pMsg + vbCrLf)
                ' Send the message 
                stns.Write(sendBytes, 0, sendBytes.Length)
                Console.WriteLine("SendMessageTCP Send:" & pMsg)
            End If

            ' ストリームの取得 
            stns.ReadTimeout = pTime * 1000

            ' With pWaitFlag False, the function returns "" at once and reads nothing. Otherwise
            ' it waits up to pTime seconds. For example, pTime 3 gives a 3000 ms ReadTimeout and a
            ' deadline three seconds from now.
            If pWaitFlag Then
                rdt = Date.Now
                rdt = rdt.AddSeconds(pTime)

                Do
                    ' DoEvents keeps the window responsive between reads while this loop runs on
                    ' the UI thread.
                    Application.DoEvents()
                    ' The deadline is checked only between reads, so a blocked Read can run past
                    ' it. A Read that hits ReadTimeout throws, which closes the link in the Catch
                    ' and returns "".
                    If Date.Now > rdt Then Exit Do
                    If stns.CanRead = True Then
                        ' Each Read appends up to 1025 bytes to sTmp, so a reply split over
                        ' several packets is joined here.
                        rsize = stns.Read(byt, 0, byt.Length)
                        sTmp = sTmp & System.Text.Encoding.Default.GetString(byt, 0, rsize)
                        ' A Read that returns 0 bytes leaves sTmp empty, and the loop tries again
                        ' until the deadline.
                        If sTmp = "" Then GoTo Recv_OK
Recv_Line:
                        ' A reply counts only once both "@" and a CrLf after it are in the buffer.
                        ' Until then the loop reads again and appends to sTmp.
                        If InStr(sTmp, "@") = 0 OrElse InStr(InStr(sTmp, "@"), sTmp, vbCrLf) = 0 Then GoTo Recv_OK
                        ' This keeps the text from the first "@" up to, but not including, the
                        ' next CrLf. For example, "xx@R01,5" & vbCrLf & "yy" becomes "@R01,5",
                        ' and "yy" is kept in sRest for the check below.
                        sRest = Mid(sTmp, InStr(InStr(sTmp, "@"), sTmp, vbCrLf) + 2)
                        sTmp = Mid(sTmp, InStr(sTmp, "@"), InStr(InStr(sTmp, "@"), sTmp, vbCrLf) - InStr(sTmp, "@"))
                        If pChkFlag = False Then Exit Do
                        ' With pChkFlag set, the reply must contain the sent text. Otherwise
                        ' the reply is discarded and the text after it is looked at next.
                        If InStr(sTmp, pMsg) = 0 Then
                            sTmp = sRest
                            GoTo Recv_Line
                        End If

                        ' The reply is accepted. Any text after it in sRest is dropped and is not
                        ' kept for the next call.
                        Exit Do
                    Else
                        ' When the stream cannot be read, the loop only spins until the deadline.
                        GoTo Recv_OK
                    End If
Recv_OK:
                Loop

                Console.WriteLine("SendMessageTCP recv:" & sTmp)
                ' If the deadline passes before a complete reply, the raw text read so far is
                ' returned as it is, not "".
                mSendMessageTCP = sTmp
            End If

        Catch ae As Exception
            Console.WriteLine("SendMessageTCP" & vbCrLf & ae.Message)
            ' Every exception closes the link, so the next send or receive reconnects. The result
            ' stays "".
            Call mClose()
        End Try
    End Function
    Public Function mRecvMessageTCP() As String

        Dim rsize As Integer
        Dim byt(1024) As Byte
        Dim sTmp As String
        ' Static, so leftover text survives between calls and is shared by every caller of this
        ' function.
        Static sRecvRest As String = ""

        mRecvMessageTCP = ""

        sTmp = ""
        Try
            ' A stream that cannot be written is reopened first. If that fails, "" is returned.
            If stns.CanWrite = False Then
                Call mClose()
                If mOpen() = False Then Exit Function
            End If

            ' ストリームの取得 

            If stns.CanRead = True Then
                ' At most one Read is made, and it blocks up to the ReadTimeout last set on the
                ' stream. An incomplete "@..." line and any text after a complete line are kept in
                ' sRecvRest for the next call, which reads only when that holds no complete line.
                If InStr(sRecvRest, "@") = 0 OrElse InStr(InStr(sRecvRest, "@"), sRecvRest, vbCrLf) = 0 Then rsize = stns.Read(byt, 0, byt.Length)
                ' When no Read was made, rsize is 0 and only the kept text is parsed.
                sTmp = sRecvRest & System.Text.Encoding.Default.GetString(byt, 0, rsize)
                sRecvRest = ""
                If sTmp = "" Then GoTo Recv_OK

                ' Text with no "@" is dropped completely, since sRecvRest was just cleared.
                If InStr(sTmp, "@") = 0 Then GoTo Recv_OK
                ' Everything from "@" is kept first, so an incomplete line survives to the next
                ' call.
                sRecvRest = Mid(sTmp, InStr(sTmp, "@"))
                If InStr(InStr(sTmp, "@"), sTmp, vbCrLf) = 0 Then GoTo Recv_OK
                ' For example, a first call reading "ab@S1" keeps "@S1" and returns "". A second
                ' call reading ",9" & vbCrLf & "@S2" returns "@S1,9" and keeps "@S2".
                sRecvRest = Mid(sTmp, InStr(InStr(sTmp, "@"), sTmp, vbCrLf) + 2)
                sTmp = Mid(sTmp, InStr(sTmp, "@"), InStr(InStr(sTmp, "@"), sTmp, vbCrLf) - InStr(sTmp, "@"))
                mRecvMessageTCP = sTmp
            Else
                GoTo Recv_OK
            End If

Recv_OK:

        Catch ex As Exception
            ' A Read that times out throws before sRecvRest is cleared, so kept text is not lost.
            ' Here the link is not closed.
            Console.WriteLine("mRecvMessageTCP Error = " & ex.Message)
        End Try
    End Function

    Public Function CheckMsgBitmap(ByVal pRecvMsg As String) As Integer

        Dim i As Integer

        ' The result is 0 when none of the known phrases appears in the reply.
        CheckMsgBitmap = 0

        Try

            Console.WriteLine("CheckMsgBitmap =  pRecvMsg=" & pRecvMsg)

            ' Phrases are checked in this order and the first match wins: 1 for success, then -1
            ' to -4 for size, format, memory and timeout errors. Each match shows a modal message
            ' box that blocks until it is dismissed.
            If InStr(pRecvMsg, "Bitmap update complete") Then
                MsgBox(My.Resources.STR024, MsgBoxStyle.Information)
                CheckMsgBitmap = 1
                Exit Function
            End If
            If InStr(pRecvMsg, "File size error") Then
                MsgBox(My.Resources.STR025, MsgBoxStyle.Critical)
                CheckMsgBitmap = -1
                Exit Function
            End If
            If InStr(pRecvMsg, "File format error") Then
                MsgBox(My.Resources.STR026, MsgBoxStyle.Critical)
                CheckMsgBitmap = -2
                Exit Function
            End If
            If InStr(pRecvMsg, "Memory allocate error") Then
                MsgBox(My.Resources.STR027, MsgBoxStyle.Critical)
                CheckMsgBitmap = -3
                Exit Function
            End If
            If InStr(pRecvMsg, "Time out") Then
                MsgBox(My.Resources.STR028, MsgBoxStyle.Critical)
                CheckMsgBitmap = -4
                Exit Function
            End If

        Catch ex As Exception
            ' An exception here keeps whatever code was set before it, and the reply text is
            ' logged.
            Console.WriteLine("CheckMsgBitmap Error !!! = " & " " & ex.Message & " RecvMsg=" & pRecvMsg)
        End Try


    End Function
End Module
End Namespace
