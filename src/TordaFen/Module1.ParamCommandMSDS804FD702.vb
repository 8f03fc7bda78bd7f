' Parses a comma-separated command-setting message into one entry of the shared gCmdTBL table.
' There are three variants, which differ in which port flags select the data branch, whether a
' contact branch exists, and how many CEC outputs are mapped. Each function skips the first five
' characters and splits the rest into fields. It takes the 1-based command number from field 0,
' clears that entry, then fills delay, port, memo and branch-specific fields. The port call runs
' before the branch test, which reads the port flags left on the entry. Each returns the field
' count, or 0 when the command number is rejected or parsing fails.
Imports System.Net.Sockets

Namespace TordaFen
Partial Module Module1

#Region "コマンド設定"
    ''' <summary>
    ''' コマンド設定取得(旧タイプ)
    ''' </summary>
    ''' <param name="pMsg"></param>
    ''' <returns></returns>
    Public Function mGetParamCommandMSDS(pMsg As String) As Integer
        Dim i As Integer
        Dim cnt As Integer
        Dim UpCnt As Integer
        Dim data As String
        Dim lastdata As String
        ' buf holds the split fields in order: index 0 is the command number, 1 the delay, 2 the
        ' port and 3 the memo. What later indexes mean depends on the branch taken.
        Dim buf(256) As String
        Dim cmdnum As Integer
        ' These three arrays are shared by two branches: per-triplet terminal, setting and clear
        ' values in the contact branch, and selector/value pairs (setup and recv only) in the CEC
        ' branch.
        Dim CecALLCmd(9) As Integer
        Dim CecSetupCmd(9) As Integer
        Dim CecRecvCmd(9) As Integer
        Dim sndMsg As String
        Dim UpCntR As Integer
        Dim UpCntS As Integer
        ' Delimiterbuf collects the positive response numbers from the DisplayFlag 0 list before
        ' they are marked in recvcmd.
        Dim Delimiterbuf(31) As Integer
        Dim portbuf As String


        Try
            ' Returns 0 when the command number is out of range or an exception is caught,
            ' otherwise the number of fields parsed. After an exception the entry is cleared, not
            ' left partly filled.
            mGetParamCommandMSDS = 0

            '配列初期化
            For i = 0 To 8
                CecALLCmd(i) = 0
                CecSetupCmd(i) = 0
                CecRecvCmd(i) = 0
            Next

            UpCnt = 0


            '元データチェック
            sndMsg = pMsg
            data = ""
            lastdata = ""
            ' Scanning starts at character 6, so the first five characters never reach buf, and a
            ' message of five characters or fewer yields no fields.
            For i = 1 To Len(sndMsg) - 5
                lastdata = Mid$(pMsg, 5 + i, 1)

                ' A comma ends a field, while CR or LF ends both the field and the scan, so
                ' anything after the first line break is ignored. Example: "ABCDE5,0,1" & vbCr
                ' gives buf "5", "0", "1" and UpCnt 3.
                Select Case lastdata
                    Case ","
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                    Case vbCr
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case vbLf
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case ""
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case Else
                        data = data & lastdata
                End Select
            Next
            ' A final field with no terminator is kept only if non-empty. So "…5,0," adds two
            ' fields, while "…5,0," & vbCr adds three, the last being "".
            If data <> "" Then
                buf(UpCnt) = data
                UpCnt = UpCnt + 1
            End If
            ' Command numbers are 1-based: 1 to 32 map to gCmdTBL indexes 0 to 31, and anything
            ' else returns 0 before the table is touched.
            cmdnum = Val(buf(0))
            If (cmdnum < 1 Or cmdnum > 32) Then Exit Function

            'コマンド情報をクリアする
            gCmdTBL(cmdnum - 1).Clear()

            'ドライ
            gCmdTBL(cmdnum - 1).dray = Val(buf(1))
            ' drayString is filled only for a non-zero delay, so a zero delay keeps whatever Clear
            ' left there.
            If gCmdTBL(cmdnum - 1).dray <> 0 Then gCmdTBL(cmdnum - 1).drayString = gCmdTBL(cmdnum - 1).dray

            'ポート
            gCmdTBL(cmdnum - 1).port = mGetPortMSDS(cmdnum - 1, buf(2))
            ' The data branch is taken when any of these LAN, RS or loopback flags is 1. They are
            ' read straight after mGetPortMSDS, so that call decides the branch; contact and CEC
            ' are tested only when none of these is set.
            If (gCmdTBL(cmdnum - 1).portLAN1 = 1) Or (gCmdTBL(cmdnum - 1).portLAN2 = 1) Or (gCmdTBL(cmdnum - 1).portLAN3 = 1) Or (gCmdTBL(cmdnum - 1).portLAN4 = 1) Or (gCmdTBL(cmdnum - 1).portLAN5 = 1) Or (gCmdTBL(cmdnum - 1).portLAN6 = 1) Or (gCmdTBL(cmdnum - 1).portLAN7 = 1) Or (gCmdTBL(cmdnum - 1).portLAN8 = 1) Or (gCmdTBL(cmdnum - 1).portLAN9 = 1) Or (gCmdTBL(cmdnum - 1).portLAN10 = 1) Or (gCmdTBL(cmdnum - 1).portLAN11 = 1) Or (gCmdTBL(cmdnum - 1).portLAN12 = 1) Or (gCmdTBL(cmdnum - 1).portLAN13 = 1) Or (gCmdTBL(cmdnum - 1).portLAN14 = 1) Or (gCmdTBL(cmdnum - 1).portLAN15 = 1) Or (gCmdTBL(cmdnum - 1).portLAN16 = 1) Or (gCmdTBL(cmdnum - 1).portRS1 = 1) Or (gCmdTBL(cmdnum - 1).portRS3 = 1) Or (gCmdTBL(cmdnum - 1).portRS4 = 1) Or (gCmdTBL(cmdnum - 1).portLoopBack = 1) Then
                'メモ
                gCmdTBL(cmdnum - 1).memo = mMemoSpaceCute(buf(3))

                'データ長
                gCmdTBL(cmdnum - 1).size = Val(buf(4))
                ' Each payload byte is two characters of field 5, taken left to right. Example:
                ' size 3 and buf(5) = "0A1B2C" give dt "0A", "1B", "2C"; a shorter field yields
                ' short or empty pieces.
                If gCmdTBL(cmdnum - 1).size > 0 Then
                    For i = 0 To gCmdTBL(cmdnum - 1).size - 1
                        gCmdTBL(cmdnum - 1).dt(i) = Mid$(buf(5), i * 2 + 1, 2)
                    Next i
                End If

                'タイムアウト
                gCmdTBL(cmdnum - 1).timeout = Val(buf(6))
                'リトライ回数
                gCmdTBL(cmdnum - 1).retrycount = Val(buf(7))
                'インターバル
                gCmdTBL(cmdnum - 1).interval = Val(buf(8))
                'オーバー時のジャンプ先
                gCmdTBL(cmdnum - 1).over = Val(buf(9))
                'レスポンス情報
                For i = 0 To 31
                    ' Flags 0 to 31 are reset so that only the numbers listed from field 11 on end
                    ' up marked.
                    gCmdTBL(cmdnum - 1).recvcmd(i) = 0
                Next i

                ' DisplayFlag picks how fields from 11 on are read: 0 means a list of response
                ' numbers, and any other value means field 11 is a delimiter.
                gCmdTBL(cmdnum - 1).DisplayFlag = Val(buf(10))
                If (gCmdTBL(cmdnum - 1).DisplayFlag = 0) Then
                    UpCntR = 0

                    ' Val gives 0 for empty or non-numeric text, so such entries are skipped.
                    ' Example: fields 11 onward "2", "", "5" set recvcmd(1) and recvcmd(4) to 1.
                    For i = 11 To UpCnt - 1
                        If Val(buf(i)) > 0 Then
                            Delimiterbuf(UpCntR) = Val(buf(i))
                            UpCntR = UpCntR + 1
                        End If
                    Next i

                    For i = 0 To UpCntR - 1
                        gCmdTBL(cmdnum - 1).recvcmd(Delimiterbuf(i) - 1) = 1
                    Next i
                Else
                    ' The value 100 marks "no delimiter" (DelimiterFlag 0, Delimiter "00").
                    ' Otherwise the raw text of field 11 is kept as the delimiter with
                    ' DelimiterFlag 1.
                    If (Val(buf(11)) = 100) Then
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 0
                        gCmdTBL(cmdnum - 1).Delimiter = "00"
                    Else
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 1
                        gCmdTBL(cmdnum - 1).Delimiter = buf(11)
                    End If
                End If

            ElseIf gCmdTBL(cmdnum - 1).portCC = 1 Then  'contact
                'メモ
                gCmdTBL(cmdnum - 1).memo = buf(3)
                ' The memo is stored raw here, not through mMemoSpaceCute. Fields after it come in
                ' triplets from buf(4), and the Double bound is rounded to Integer. Example: UpCnt
                ' 10 gives (10 - 3) / 3 - 1 = 1.33, rounded to 1, so i runs 0 and 1 and reads
                ' buf(4) to buf(9).
                UpCntS = 3
                For i = 0 To (UpCnt - 3) / 3 - 1
                    UpCntS = UpCntS + 1
                    CecALLCmd(i) = Val(buf(UpCntS))                  'ON・OFF・PALSE

                    UpCntS = UpCntS + 1
                    CecSetupCmd(i) = Val(buf(UpCntS))                'a・b端子

                    UpCntS = UpCntS + 1
                    CecRecvCmd(i) = Val(buf(UpCntS))                 'クリア端子番号

                    ' The first value of a triplet is a 1-based terminal number indexing both cc
                    ' and palse. Example: triplet 2,1,0 sets cc(1) = 1 and palse(1) = 0.
                    gCmdTBL(cmdnum - 1).cc(CecALLCmd(i) - 1) = CecSetupCmd(i)
                    gCmdTBL(cmdnum - 1).palse(CecALLCmd(i) - 1) = CecRecvCmd(i)
                Next i

            ElseIf gCmdTBL(cmdnum - 1).portCEC = 1 Then    'CEC

                'メモ
                gCmdTBL(cmdnum - 1).memo = buf(3)

                'CECモード
                gCmdTBL(cmdnum - 1).CECStop = buf(4)

                ' From buf(5) on, fields alternate selector then value, and cnt rises only when a
                ' value arrives, so an unpaired trailing selector is dropped. These assignments
                ' convert strings implicitly rather than through Val, so non-numeric or empty text
                ' throws and the Catch clears the entry.
                cnt = 0

                For i = 5 To UpCnt - 1
                    If (i Mod 2) = 1 Then
                        CecSetupCmd(cnt) = buf(i)
                    Else
                        CecRecvCmd(cnt) = buf(i)
                        cnt = cnt + 1
                    End If
                Next i

                ' Selectors map out of order: 1 and 3 fill CECCommand1 and CECCommand2 (labels 1A,
                ' 2A), while 2 and 4 fill CECCommand5 and CECCommand6 (1B, 2B). Other selectors
                ' are ignored. Example: pairs 1,20 and 3,30 set CECCommand1 = 20 and CECCommand2 =
                ' 30.
                For i = 0 To cnt - 1
                    Select Case (CecSetupCmd(i))
                        Case 1
                            gCmdTBL(cmdnum - 1).CECCommand1 = CecRecvCmd(i)
                        Case 2
                            gCmdTBL(cmdnum - 1).CECCommand5 = CecRecvCmd(i)
                        Case 3
                            gCmdTBL(cmdnum - 1).CECCommand2 = CecRecvCmd(i)
                        Case 4
                            gCmdTBL(cmdnum - 1).CECCommand6 = CecRecvCmd(i)
                    End Select
                Next i

                ' portString stays empty unless some command is non-zero. Labels are prefixed with
                ' the STR_OUT resource and joined by commas in the order 1A, 2A, 1B, 2B, since Len
                ' is true only after the first label. Example: commands 1 and 6 give STR_OUT & "1A
                ' CEC," & STR_OUT & "2B CEC".
                gCmdTBL(cmdnum - 1).portString = ""
                '表示
                portbuf = ""
                If (gCmdTBL(cmdnum - 1).CECCommand1 <> 0) Then
                    portbuf = portbuf & My.Resources.STR_OUT & "1A CEC"
                End If
                If (gCmdTBL(cmdnum - 1).CECCommand2 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2A CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand5 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "1B CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand6 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2B CEC"
                End If

                If (Len(portbuf)) Then gCmdTBL(cmdnum - 1).portString = portbuf
            End If

            ' Reached whenever no exception occurs, including when no branch matched the port
            ' flags and only delay and port were stored.
            mGetParamCommandMSDS = UpCnt

        Catch ex As Exception
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            ' cmdnum starts at 0, so an exception raised before it is parsed fails this check and
            ' no entry is cleared.
            If (cmdnum >= 1) And (cmdnum <= 32) Then gCmdTBL(cmdnum - 1).Clear()
        End Try

    End Function
#End Region

#Region "コマンド設定(804-FD)"
    ''' <summary>
    ''' コマンド設定(804-FD)
    ''' </summary>
    ''' <param name="pMsg"></param>
    ''' <returns></returns>
    Public Function mGetParamCommand804FD(pMsg As String) As Integer
        Dim i As Integer
        Dim UpCnt As Integer
        Dim data As String
        Dim lastdata As String
        Dim buf(256) As String
        Dim cmdnum As Integer
        Dim Cnt As Integer
        ' retry collects the positive response numbers of the DisplayFlag 0 list. Cec1Cmd and
        ' Cec2Cmd hold the values and selectors of up to eight CEC pairs.
        Dim retry(31) As Integer
        Dim OutCount As Integer
        Dim portbuf As String
        Dim Cec1Cmd(7) As Integer
        Dim Cec2Cmd(7) As Integer
        Try

            ' Follows the same return contract as mGetParamCommandMSDS: 0 until the very end, then
            ' the field count.
            mGetParamCommand804FD = 0

            UpCnt = 0

            '元データチェック
            data = ""
            lastdata = ""
            ' Splits fields exactly as mGetParamCommandMSDS does: the first five characters are
            ' skipped, and CR or LF stops the scan.
            For i = 1 To Len(pMsg) - 5
                lastdata = Mid$(pMsg, 5 + i, 1)

                Select Case lastdata
                    Case ","
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                    Case vbCr
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case vbLf
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case ""
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case Else
                        data = data & lastdata
                End Select
            Next
            If data <> "" Then
                buf(UpCnt) = data
                UpCnt = UpCnt + 1
            End If

            cmdnum = Val(buf(0))
            ' Only 1 to 32 are accepted; other values return 0 and leave gCmdTBL untouched.
            If cmdnum < 1 Or cmdnum > 32 Then Exit Function

            'コマンド情報をクリアする
            gCmdTBL(cmdnum - 1).Clear()

            'ドライ
            gCmdTBL(cmdnum - 1).dray = Val(buf(1))
            If gCmdTBL(cmdnum - 1).dray <> 0 Then gCmdTBL(cmdnum - 1).drayString = gCmdTBL(cmdnum - 1).dray

            'ポート
            gCmdTBL(cmdnum - 1).port = mGetPort804FD(cmdnum - 1, buf(2))
            ' This variant's data branch accepts LAN1 to LAN12, RS1 to RS6 and loopback. There is
            ' no contact branch, so an entry with only portCC set gets only delay and port filled.
            If (gCmdTBL(cmdnum - 1).portLAN1 = 1) Or (gCmdTBL(cmdnum - 1).portLAN2 = 1) Or (gCmdTBL(cmdnum - 1).portLAN3 = 1) Or (gCmdTBL(cmdnum - 1).portLAN4 = 1) Or (gCmdTBL(cmdnum - 1).portLAN5 = 1) Or (gCmdTBL(cmdnum - 1).portLAN6 = 1) Or (gCmdTBL(cmdnum - 1).portLAN7 = 1) Or (gCmdTBL(cmdnum - 1).portLAN8 = 1) Or (gCmdTBL(cmdnum - 1).portLAN9 = 1) Or (gCmdTBL(cmdnum - 1).portLAN10 = 1) Or (gCmdTBL(cmdnum - 1).portLAN11 = 1) Or (gCmdTBL(cmdnum - 1).portLAN12 = 1) Or (gCmdTBL(cmdnum - 1).portRS1 = 1) Or (gCmdTBL(cmdnum - 1).portRS2 = 1) Or (gCmdTBL(cmdnum - 1).portRS3 = 1) Or (gCmdTBL(cmdnum - 1).portRS4 = 1) Or (gCmdTBL(cmdnum - 1).portRS5 = 1) Or (gCmdTBL(cmdnum - 1).portRS6 = 1) Or (gCmdTBL(cmdnum - 1).portLoopBack = 1) Then
                'メモ
                gCmdTBL(cmdnum - 1).memo = mMemoSpaceCute(buf(3))

                'データ長
                gCmdTBL(cmdnum - 1).size = Val(buf(4))
                ' Two characters of field 5 per byte, e.g. size 2 with "FF01" gives "FF" and "01".
                If gCmdTBL(cmdnum - 1).size > 0 Then
                    For i = 0 To gCmdTBL(cmdnum - 1).size - 1
                        gCmdTBL(cmdnum - 1).dt(i) = Mid$(buf(5), i * 2 + 1, 2)
                    Next i
                End If

                'タイムアウト
                gCmdTBL(cmdnum - 1).timeout = Val(buf(6))
                'リトライ回数
                gCmdTBL(cmdnum - 1).retrycount = Val(buf(7))
                'インターバル
                gCmdTBL(cmdnum - 1).interval = Val(buf(8))
                'オーバー時のジャンプ先
                gCmdTBL(cmdnum - 1).over = Val(buf(9))
                'レスポンス情報
                For i = 0 To 31
                    gCmdTBL(cmdnum - 1).recvcmd(i) = 0
                Next i

                gCmdTBL(cmdnum - 1).DisplayFlag = Val(buf(10))
                If (gCmdTBL(cmdnum - 1).DisplayFlag = 0) Then
                    Cnt = 0
                    ' Positive entries from field 11 on are 1-based response numbers, and each
                    ' marks recvcmd at its number minus 1.
                    For i = 11 To UpCnt - 1
                        If Val(buf(i)) > 0 Then
                            retry(Cnt) = Val(buf(i))
                            Cnt = Cnt + 1
                        End If
                    Next i

                    For i = 0 To Cnt - 1
                        gCmdTBL(cmdnum - 1).recvcmd(retry(i) - 1) = 1
                    Next i
                Else
                    ' 100 again means no delimiter; any other text becomes the delimiter verbatim.
                    If (Val(buf(11)) = 100) Then
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 0
                        gCmdTBL(cmdnum - 1).Delimiter = "00"
                    Else
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 1
                        gCmdTBL(cmdnum - 1).Delimiter = buf(11)
                    End If
                End If

            ElseIf gCmdTBL(cmdnum - 1).portCEC = 1 Then    'CEC

                'メモ
                gCmdTBL(cmdnum - 1).memo = buf(3)

                'CECモード
                gCmdTBL(cmdnum - 1).CECStop = buf(4)
                ' Pairs start at buf(5): the odd index is the selector (Cec2Cmd) and the even
                ' index the value (Cec1Cmd). Implicit conversion throws on non-numeric text, and
                ' the Catch then clears the entry.
                OutCount = 0
                For i = 5 To UpCnt - 1
                    If (i Mod 2) = 1 Then
                        Cec2Cmd(OutCount) = buf(i)
                    Else
                        Cec1Cmd(OutCount) = buf(i)
                        OutCount = OutCount + 1
                    End If
                Next i

                For i = 0 To OutCount - 1
                    ' Selectors 1 to 8 map straight to CECCommand1 to CECCommand8. In the label
                    ' text, 1 to 4 are outputs 1A to 4A and 5 to 8 are 1B to 4B. Example: pair
                    ' 6,15 sets CECCommand6 = 15 and yields label 2B CEC.
                    Select Case (Cec2Cmd(i))
                        Case 1
                            gCmdTBL(cmdnum - 1).CECCommand1 = Cec1Cmd(i)
                        Case 2
                            gCmdTBL(cmdnum - 1).CECCommand2 = Cec1Cmd(i)
                        Case 3
                            gCmdTBL(cmdnum - 1).CECCommand3 = Cec1Cmd(i)
                        Case 4
                            gCmdTBL(cmdnum - 1).CECCommand4 = Cec1Cmd(i)
                        Case 5
                            gCmdTBL(cmdnum - 1).CECCommand5 = Cec1Cmd(i)
                        Case 6
                            gCmdTBL(cmdnum - 1).CECCommand6 = Cec1Cmd(i)
                        Case 7
                            gCmdTBL(cmdnum - 1).CECCommand7 = Cec1Cmd(i)
                        Case 8
                            gCmdTBL(cmdnum - 1).CECCommand8 = Cec1Cmd(i)
                    End Select
                Next i

                ' Labels are appended 1A to 4A and then 1B to 4B, with commas only between
                ' entries. portString is set only if at least one label was added.
                gCmdTBL(cmdnum - 1).portString = ""
                '表示
                portbuf = ""
                If (gCmdTBL(cmdnum - 1).CECCommand1 <> 0) Then
                    portbuf = portbuf & My.Resources.STR_OUT & "1A CEC"
                End If
                If (gCmdTBL(cmdnum - 1).CECCommand2 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2A CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand3 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "3A CEC"
                End If
                If (gCmdTBL(cmdnum - 1).CECCommand4 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "4A CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand5 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "1B CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand6 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2B CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand7 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "3B CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand8 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "4B CEC"
                End If

                If (Len(portbuf)) Then gCmdTBL(cmdnum - 1).portString = portbuf
            End If

            ' Returned even when neither branch matched the port flags.
            mGetParamCommand804FD = UpCnt

        Catch ex As Exception
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            ' Clears only when a valid command number was parsed before the failure.
            If (cmdnum >= 1) And (cmdnum <= 32) Then gCmdTBL(cmdnum - 1).Clear()
        End Try

    End Function
#End Region

#Region "コマンド設定(702)"
    ''' <summary>
    ''' コマンド設定取得(702)
    ''' </summary>
    ''' <param name="pMsg"></param>
    ''' <returns></returns>
    Public Function mGetParamCommand702(pMsg As String) As Integer
        Dim i As Integer
        Dim UpCnt As Integer
        Dim data As String
        Dim lastdata As String
        Dim buf(256) As String
        Dim cmdnum As Integer
        Dim Cnt As Integer
        Dim retry(31) As Integer
        Dim OutCount As Integer
        Dim portbuf As String
        Dim Cec1Cmd(7) As Integer
        Dim Cec2Cmd(7) As Integer

        Try

            ' Follows the same return contract: 0 unless every step completes, then the field
            ' count.
            mGetParamCommand702 = 0

            UpCnt = 0

            '元データチェック
            data = ""
            lastdata = ""
            ' The first five characters are skipped, and fields are split on commas up to the
            ' first CR or LF.
            For i = 1 To Len(pMsg) - 5
                lastdata = Mid$(pMsg, 5 + i, 1)

                Select Case lastdata
                    Case ","
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                    Case vbCr
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case vbLf
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case ""
                        buf(UpCnt) = data
                        UpCnt = UpCnt + 1
                        data = ""
                        Exit For
                    Case Else
                        data = data & lastdata
                End Select
            Next
            If data <> "" Then
                buf(UpCnt) = data
                UpCnt = UpCnt + 1
            End If

            cmdnum = Val(buf(0))
            ' Numbers outside 1 to 32 return 0 before any entry is cleared.
            If cmdnum < 1 Or cmdnum > 32 Then Exit Function

            'コマンド情報をクリアする
            gCmdTBL(cmdnum - 1).Clear()

            'ドライ
            gCmdTBL(cmdnum - 1).dray = Val(buf(1))
            If gCmdTBL(cmdnum - 1).dray <> 0 Then gCmdTBL(cmdnum - 1).drayString = gCmdTBL(cmdnum - 1).dray

            'ポート
            gCmdTBL(cmdnum - 1).port = mGetPort702(cmdnum - 1, buf(2))
            ' LAN1 to LAN8, RS1, RS3, RS4 and loopback select the data branch here. There is no
            ' contact branch in this variant.
            If (gCmdTBL(cmdnum - 1).portLAN1 = 1) Or (gCmdTBL(cmdnum - 1).portLAN2 = 1) Or (gCmdTBL(cmdnum - 1).portLAN3 = 1) Or (gCmdTBL(cmdnum - 1).portLAN4 = 1) Or (gCmdTBL(cmdnum - 1).portLAN5 = 1) Or (gCmdTBL(cmdnum - 1).portLAN6 = 1) Or (gCmdTBL(cmdnum - 1).portLAN7 = 1) Or (gCmdTBL(cmdnum - 1).portLAN8 = 1) Or (gCmdTBL(cmdnum - 1).portRS1 = 1) Or (gCmdTBL(cmdnum - 1).portRS3 = 1) Or (gCmdTBL(cmdnum - 1).portRS4 = 1) Or (gCmdTBL(cmdnum - 1).portLoopBack = 1) Then
                'メモ
                gCmdTBL(cmdnum - 1).memo = mMemoSpaceCute(buf(3))

                'データ長
                gCmdTBL(cmdnum - 1).size = Val(buf(4))
                If gCmdTBL(cmdnum - 1).size > 0 Then
                    For i = 0 To gCmdTBL(cmdnum - 1).size - 1
                        ' Two characters of field 5 form each payload byte, left to right.
                        gCmdTBL(cmdnum - 1).dt(i) = Mid$(buf(5), i * 2 + 1, 2)
                    Next i
                End If

                'タイムアウト
                gCmdTBL(cmdnum - 1).timeout = Val(buf(6))
                'リトライ回数
                gCmdTBL(cmdnum - 1).retrycount = Val(buf(7))
                'インターバル
                gCmdTBL(cmdnum - 1).interval = Val(buf(8))
                'オーバー時のジャンプ先
                gCmdTBL(cmdnum - 1).over = Val(buf(9))
                'レスポンス情報
                For i = 0 To 31
                    gCmdTBL(cmdnum - 1).recvcmd(i) = 0
                Next i

                gCmdTBL(cmdnum - 1).DisplayFlag = Val(buf(10))
                If (gCmdTBL(cmdnum - 1).DisplayFlag = 0) Then
                    Cnt = 0
                    ' The response numbers are 1-based; zero and non-numeric entries are skipped.
                    For i = 11 To UpCnt - 1
                        If Val(buf(i)) > 0 Then
                            retry(Cnt) = Val(buf(i))
                            Cnt = Cnt + 1
                        End If
                    Next i

                    For i = 0 To Cnt - 1
                        gCmdTBL(cmdnum - 1).recvcmd(retry(i) - 1) = 1
                    Next i
                Else
                    ' 100 selects DelimiterFlag 0 with "00"; anything else is stored as the
                    ' delimiter text.
                    If (Val(buf(11)) = 100) Then
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 0
                        gCmdTBL(cmdnum - 1).Delimiter = "00"
                    Else
                        gCmdTBL(cmdnum - 1).DelimiterFlag = 1
                        gCmdTBL(cmdnum - 1).Delimiter = buf(11)
                    End If
                End If

            ElseIf gCmdTBL(cmdnum - 1).portCEC = 1 Then    'CEC

                'メモ
                gCmdTBL(cmdnum - 1).memo = buf(3)

                'CECモード
                gCmdTBL(cmdnum - 1).CECStop = buf(4)
                ' Fields from buf(5) alternate selector and value, and an unpaired final selector
                ' is not counted.
                OutCount = 0
                For i = 5 To UpCnt - 1
                    If (i Mod 2) = 1 Then
                        Cec2Cmd(OutCount) = buf(i)
                    Else
                        Cec1Cmd(OutCount) = buf(i)
                        OutCount = OutCount + 1
                    End If
                Next i

                For i = 0 To OutCount - 1
                    ' Mapping matches mGetParamCommandMSDS: 1 and 3 go to CECCommand1 and
                    ' CECCommand2 (1A, 2A), 2 and 4 to CECCommand5 and CECCommand6 (1B, 2B).
                    Select Case (Cec2Cmd(i))
                        Case 1
                            gCmdTBL(cmdnum - 1).CECCommand1 = Cec1Cmd(i)
                        Case 2
                            gCmdTBL(cmdnum - 1).CECCommand5 = Cec1Cmd(i)
                        Case 3
                            gCmdTBL(cmdnum - 1).CECCommand2 = Cec1Cmd(i)
                        Case 4
                            gCmdTBL(cmdnum - 1).CECCommand6 = Cec1Cmd(i)
                    End Select
                Next i

                ' Labels are built in the order 1A, 2A, 1B, 2B, and portString stays empty if all
                ' four commands are 0.
                gCmdTBL(cmdnum - 1).portString = ""
                '表示
                portbuf = ""
                If (gCmdTBL(cmdnum - 1).CECCommand1 <> 0) Then
                    portbuf = portbuf & My.Resources.STR_OUT & "1A CEC"
                End If
                If (gCmdTBL(cmdnum - 1).CECCommand2 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2A CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand5 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "1B CEC"
                End If

                If (gCmdTBL(cmdnum - 1).CECCommand6 <> 0) Then
                    If Len(portbuf) Then portbuf = portbuf & ","
                    portbuf = portbuf & My.Resources.STR_OUT & "2B CEC"
                End If

                If (Len(portbuf)) Then gCmdTBL(cmdnum - 1).portString = portbuf
            End If

            ' Returned whenever no exception occurs, even if no branch matched.
            mGetParamCommand702 = UpCnt

        Catch ex As Exception
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            ' An exception raised before cmdnum is parsed leaves it 0, so nothing is cleared.
            If (cmdnum >= 1) And (cmdnum <= 32) Then gCmdTBL(cmdnum - 1).Clear()
        End Try

    End Function

#End Region
End Module
End Namespace
