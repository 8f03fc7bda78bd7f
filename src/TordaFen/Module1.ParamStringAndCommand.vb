' Splits one comma-separated text line into fields. The command variants then write those fields
' into one entry of the shared gCmdTBL table. Each routine skips the first five characters, splits
' on commas and stops at CR, LF or NUL. The two string routines return the fields through the
' caller's array, and the two command routines keep them in a local buffer. In the command
' routines, field 0 selects the table entry (1 to 32) and field 2 is passed to a port routine. The
' port flags left on the entry after that call decide which layout the remaining fields follow.
Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Size of the local field buffer in both command routines, so a line may hold at most 257
    ''' fields (indexes 0 to 256); a 258th field throws during splitting and the Catch leaves the
    ''' result at 0.
    ''' </summary>
    Public Const NAME_MEM3_UP As Integer = 257

    '---------------------------------------------------------------------------------
    '   関数     : mGetParamString
    '   機能     : 1行の文字列をコマンド分割する（文字列データ専用）
    '   返り値   : 文字数
    '   備考     : -
    '---------------------------------------------------------------------------------
    Public Function mGetParamString(pMsg As String, ByRef pParamString() As String) As Integer
        ' Fills pParamString from index 0 and returns the field count. The caller's array must
        ' have room for every field: an index past its end throws, the Catch only logs, and the
        ' function returns 0 while the fields already written stay in the array.
        Dim I As Integer
        Dim mCount As Integer
        Dim lWork As String
        Dim lstr As String
        Dim lstrWork As String

        Try
            ' The result stays 0 unless the Exit Function below is reached, so callers see 0 both
            ' for a line with no fields and after an exception.
            mGetParamString = 0

            'パラメータカウントクリア
            mCount = 0

            lWork = pMsg
            lstr = ""

            '* カンマとスペースを区切りに見る
            '* 単独スペースは無視
            lstrWork = ""
            ' Lines of four characters or fewer, including an empty or Nothing message, skip the
            ' scan and return 0.
            If Len(lWork) > 4 Then
                ' The first five characters are skipped, so scanning starts at position 6. A line
                ' of exactly five characters yields no fields. Only commas split, and spaces stay
                ' inside a field. CR, LF or NUL ends the scan, and the rest of the line is ignored.
                For I = 1 To (Len(lWork) - 5)
                    ' Mid is 1-based, so I = 1 reads character 6. Example: "ABCDEx,yz" has length
                    ' 9, the loop runs I = 1 to 4 over "x,yz" and yields "x" and "yz", returning
                    ' 2.
                    lstrWork = Mid(pMsg, (5 + I), 1)
                    Select Case lstrWork
                        Case ","
                            '* カンマ発見
                            pParamString(mCount) = lstr
                            ' Every comma closes the current field even when it is empty, so two
                            ' commas in a row store an empty entry between them.
                            mCount = mCount + 1
                            lstr = ""
                        ' The terminator stores the current field even when it is empty. Example:
                        ' "ABCDEa,<CR>" stores "a" at the comma and "" at the CR, returning 2.
                        Case vbCr, vbLf, vbNullChar
                            '* 改行、NULL発見
                            '* NULL文字の場合でも、とりあえず格納
                            pParamString(mCount) = lstr
                            mCount = mCount + 1
                            lstr = ""
                            Exit For
                        Case Else
                            '* 一般文字の組み込み
                            lstr = lstr & lstrWork
                    End Select
                Next I
            End If

            '* 行末の場合、文字が残っていると取り込む
            '* 但し、NULLは排除
            If lstr = vbNullString Then
            Else
                ' Only a non-empty tail is added. Example: "ABCDEa," returns 1 because the empty
                ' text after the final comma is dropped, whereas a CR in that place would have
                ' stored it.
                pParamString(mCount) = lstr
                mCount = mCount + 1
            End If

            '* データ数返し
            mGetParamString = mCount
            Exit Function
        Catch ex As Exception
            '* ｴﾗｰした場合の処理
            Console.WriteLine("mGetParamString(例外処理) " & ex.Message)
        End Try
    End Function
    '---------------------------------------------------------------------------------
    '   関数     : mGetParamStringMsg
    '   機能     : 1行の文字列をコマンド分割する（文字列データ専用）
    '   返り値   : 文字数
    '   備考     : -
    '---------------------------------------------------------------------------------
    Public Function mGetParamStringMsg(pMsg As String, ByRef pParamString() As String) As Integer
        ' Same scan as mGetParamString, except that once the second field (index 1) is reached its
        ' commas are kept as text. Index 1 therefore takes the rest of the line up to CR, LF, NUL
        ' or the end.
        Dim I As Integer
        Dim mCount As Integer
        Dim lWork As String
        Dim lstr As String
        Dim lstrWork As String

        Try
            mGetParamStringMsg = 0

            'パラメータカウントクリア
            mCount = 0

            lWork = pMsg
            lstr = ""

            '* カンマとスペースを区切りに見る
            '* 単独スペースは無視
            lstrWork = ""
            If Len(lWork) > 4 Then
                For I = 1 To (Len(lWork) - 5)
                    lstrWork = Mid(pMsg, (5 + I), 1)
                    Select Case lstrWork
                        Case ","
                            '* カンマ発見
                            pParamString(mCount) = lstr
                            ' At index 1 the field is written but the count stays at 1 and the
                            ' comma joins lstr, so slot 1 is rewritten with the longer text at the
                            ' next comma or at the end. Example: "ABCDEcmd,a,b" gives "cmd" and
                            ' "a,b" and returns 2; "ABCDEcmd,a," keeps the trailing comma as "a,".
                            If mCount = 1 Then
                                lstr = lstr & lstrWork
                            Else
                                mCount = mCount + 1
                                lstr = ""
                            End If
                        ' A terminator ends the second field too and counts it, so text after CR
                        ' or LF is never joined into it.
                        Case vbCr, vbLf, vbNullChar
                            '* 改行、NULL発見
                            '* NULL文字の場合でも、とりあえず格納
                            pParamString(mCount) = lstr
                            mCount = mCount + 1
                            lstr = ""
                            Exit For
                        Case Else
                            '* 一般文字の組み込み
                            lstr = lstr & lstrWork
                    End Select
                Next I
            End If

            '* 行末の場合、文字が残っていると取り込む
            '* 但し、NULLは排除
            If lstr = vbNullString Then
            Else
                pParamString(mCount) = lstr
                mCount = mCount + 1
            End If

            '* データ数返し
            mGetParamStringMsg = mCount
            Exit Function
        Catch ex As Exception
            '* ｴﾗｰした場合の処理
            Console.WriteLine("mGetParamMsg(例外処理) " & ex.Message)
        End Try
    End Function

    '---------------------------------------------------------------------------------
    '   関数     : mGetParamCommand
    '   機能     : 1行の文字列をコマンド分割する
    '   返り値   : 文字数
    '   備考     : -
    '---------------------------------------------------------------------------------
    Public Function mGetParamCommand(pMsg As String) As Integer
        ' Returns the field count after storing the line into gCmdTBL(ival - 1). It returns 0 when
        ' field 0 is not a command number from 1 to 32 or when an exception occurs.
        Dim I As Integer
        Dim J As Integer
        Dim mCmd As Integer
        Dim mMaxParam As Integer
        Dim mParamCount As Integer
        Dim lWork As String
        Dim lstr As String
        Dim lstrWork As String
        Dim rCount As Integer
        ' Holds the split fields; slots past rCount stay Nothing, so a field the line did not
        ' supply is read as Nothing.
        Dim ReadBuff(NAME_MEM3_UP - 1) As String
        Dim ival As Integer
        ' outlevel, low and high hold up to 10 entries each. The CC branch uses them as
        ' level/low/high triples, and the CEC branch reuses low and high as selector/value pairs.
        Dim outlevel(9) As Integer
        Dim low(9) As Integer
        Dim high(9) As Integer
        Dim recvcnt As Integer
        Dim sendcnt As Integer
        ' Collects up to 32 receive positions before they are marked in recvcmd.
        Dim recvpos(31) As Integer
        Dim outstr As String
        Try
            mGetParamCommand = 0

            For I = 0 To 8
                outlevel(I) = 0
                low(I) = 0
                high(I) = 0
            Next I

            'パラメータカウントクリア
            rCount = 0

            lWork = pMsg
            lstr = ""

            '* カンマとスペースを区切りに見る
            '* 単独スペースは無視
            lstrWork = ""
            ' Same splitting as mGetParamString, but into the local ReadBuff instead of a caller
            ' array.
            If Len(lWork) > 4 Then
                For I = 1 To (Len(lWork) - 5)
                    lstrWork = Mid(pMsg, (5 + I), 1)
                    Select Case lstrWork
                        Case ","
                            '* カンマ発見
                            ReadBuff(rCount) = lstr
                            rCount = rCount + 1
                            lstr = ""
                        Case vbCr, vbLf, vbNullChar
                            '* 改行、NULL発見
                            '* NULL文字の場合でも、とりあえず格納
                            ReadBuff(rCount) = lstr
                            rCount = rCount + 1
                            lstr = ""
                            Exit For
                        Case Else
                            '* 一般文字の組み込み
                            lstr = lstr & lstrWork
                    End Select
                Next I
            End If

            '* 行末の場合、文字が残っていると取り込む
            '* 但し、NULLは排除
            If lstr = vbNullString Then
            Else
                ReadBuff(rCount) = lstr
                rCount = rCount + 1
            End If

            ' Val reads the leading number of field 0, so "5x" gives 5 and empty or non-numeric
            ' text gives 0, which is rejected below without touching the table.
            ival = Val(ReadBuff(0))
            ' The command number is 1-based and the entry index is ival - 1, so 1 maps to
            ' gCmdTBL(0) and 32 to gCmdTBL(31).
            If ival < 1 Or ival > 32 Then
                Exit Function
            End If

            ' Clear runs before any field is stored. An exception after this point clears the slot
            ' again in the Catch, so it is not left partly filled.
            gCmdTBL(ival - 1).Clear()
            ' drayString is assigned only for a nonzero value, so a zero in field 1 leaves
            ' whatever Clear set.
            gCmdTBL(ival - 1).dray = Val(ReadBuff(1))
            If gCmdTBL(ival - 1).dray <> 0 Then
                gCmdTBL(ival - 1).drayString = gCmdTBL(ival - 1).dray

            End If

            ' The port flags are tested only after this call, so whatever the entry holds after
            ' mGetPort selects the branch. If no tested flag is 1 and neither portCC nor portCEC
            ' is 1, only dray and port are stored and rCount is still returned.
            gCmdTBL(ival - 1).port = mGetPort(ival - 1, ReadBuff(2))
            If gCmdTBL(ival - 1).portLAN1 = 1 Or _
                gCmdTBL(ival - 1).portLAN2 = 1 Or _
                gCmdTBL(ival - 1).portLAN3 = 1 Or _
                gCmdTBL(ival - 1).portLAN4 = 1 Or _
                gCmdTBL(ival - 1).portLAN5 = 1 Or _
                gCmdTBL(ival - 1).portLAN6 = 1 Or _
                gCmdTBL(ival - 1).portLAN7 = 1 Or _
                gCmdTBL(ival - 1).portLAN8 = 1 Or _
                gCmdTBL(ival - 1).portRS1 = 1 Or _
                gCmdTBL(ival - 1).portRS2 = 1 Or _
                gCmdTBL(ival - 1).portLoopBack = 1 Then

                ' Field layout for LAN, RS and loop-back: 3 memo, 4 byte count, 5 hex data, 6
                ' timeout, 7 retry count, 8 interval, 9 over, 10 display flag, and 11 onward
                ' receive positions or a delimiter.
                gCmdTBL(ival - 1).memo = mMemoSpaceCute(ReadBuff(3))
                gCmdTBL(ival - 1).size = Val(ReadBuff(4))
                If gCmdTBL(ival - 1).size > 0 Then
                    For I = 0 To (gCmdTBL(ival - 1).size - 1)
                        ' Field 5 is cut into two-character pieces, one per byte. Example: size 3
                        ' and "0A1B2C" give dt(0) to dt(2) = "0A", "1B", "2C"; Mid returns empty
                        ' strings for pieces past the end of a shorter field.
                        gCmdTBL(ival - 1).dt(I) = Mid(ReadBuff(5), (I * 2) + 1, 2)
                    Next I
                End If
                gCmdTBL(ival - 1).timeout = Val(ReadBuff(6))
                gCmdTBL(ival - 1).retrycount = Val(ReadBuff(7))
                gCmdTBL(ival - 1).interval = Val(ReadBuff(8))
                gCmdTBL(ival - 1).over = Val(ReadBuff(9))
                For I = 0 To 31
                    gCmdTBL(ival - 1).recvcmd(I) = 0
                Next I
                gCmdTBL(ival - 1).DisplayFlag = Val(ReadBuff(10))
                ' With DisplayFlag 0 the remaining fields are 1-based receive positions, and only
                ' values above 0 count. Example: "3", "0", "5" in fields 11 to 13 set recvcmd(2)
                ' and recvcmd(4) to 1. A 33rd positive position overflows recvpos and the Catch
                ' clears the entry.
                If gCmdTBL(ival - 1).DisplayFlag = 0 Then
                    recvcnt = 0
                    For I = 11 To rCount - 1
                        If Val(ReadBuff(I)) > 0 Then
                            recvpos(recvcnt) = Val(ReadBuff(I))
                            recvcnt = recvcnt + 1
                        End If
                    Next I
                    For I = 0 To (recvcnt - 1)
                        gCmdTBL(ival - 1).recvcmd(recvpos(I) - 1) = 1
                    Next I
                Else
                    ' Otherwise field 11 is a delimiter. The value 100 means flag 0 with text
                    ' "00", and any other value is kept as the raw field text with flag 1.
                    If Val(ReadBuff(11)) = 100 Then
                        gCmdTBL(ival - 1).DelimiterFlag = 0
                        gCmdTBL(ival - 1).Delimiter = "00"
                    Else
                        gCmdTBL(ival - 1).DelimiterFlag = 1
                        gCmdTBL(ival - 1).Delimiter = ReadBuff(11)
                    End If
                End If
            ElseIf gCmdTBL(ival - 1).portCC = 1 Then
                ' The memo is stored raw here, without mMemoSpaceCute. Fields from 4 onward are
                ' read as triples of level code, low and high.
                gCmdTBL(ival - 1).memo = ReadBuff(3)
                mParamCount = rCount - 3
                J = 3
                For I = 0 To (mParamCount / 3 - 1)
                    J += 1
                    outlevel(I) = Val(ReadBuff(J))
                    J += 1
                    low(I) = Val(ReadBuff(J))
                    J += 1
                    high(I) = Val(ReadBuff(J))
                    ' Codes 22, 23, 24, 47, 48 and 49 map to indexes 0 to 5. Any other code is
                    ' used directly as the cc and palse index.
                    Select Case outlevel(I)
                        Case 22
                            outlevel(I) = 0
                        Case 23
                            outlevel(I) = 1
                        Case 24
                            outlevel(I) = 2
                        Case 47
                            outlevel(I) = 3
                        Case 48
                            outlevel(I) = 4
                        Case 49
                            outlevel(I) = 5
                    End Select
                    ' low goes into cc and high into palse at that index, so a later triple with
                    ' the same code overwrites an earlier one.
                    gCmdTBL(ival - 1).cc(outlevel(I)) = low(I)
                    gCmdTBL(ival - 1).palse(outlevel(I)) = high(I)
                Next I
            ElseIf gCmdTBL(ival - 1).portCEC = 1 Then
                ' Field 4 uses CInt, so non-numeric or empty text there throws and the Catch
                ' clears the entry, unlike the Val fields, which read such text as 0.
                gCmdTBL(ival - 1).memo = ReadBuff(3)
                gCmdTBL(ival - 1).CECStop = CInt(ReadBuff(4))
                sendcnt = 0
                ' From field 5 the fields pair up as selector (odd index) and value (even index).
                ' sendcnt advances only on the value, so an unpaired last selector is ignored.
                ' Example: "1", "7", "3", "9" in fields 5 to 8 set CECCommand1 = 7 and CECCommand3
                ' = 9.
                For I = 5 To (rCount - 1)
                    If I Mod 2 = 1 Then
                        low(sendcnt) = CInt(ReadBuff(I))
                    Else
                        high(sendcnt) = CInt(ReadBuff(I))
                        sendcnt = sendcnt + 1
                    End If
                Next I
                For I = 0 To (sendcnt - 1)
                    ' Selectors outside 1 to 4 are ignored, and a repeated selector keeps its last
                    ' value.
                    Select Case low(I)
                        Case 1
                            gCmdTBL(ival - 1).CECCommand1 = high(I)
                        Case 2
                            gCmdTBL(ival - 1).CECCommand2 = high(I)
                        Case 3
                            gCmdTBL(ival - 1).CECCommand3 = high(I)
                        Case 4
                            gCmdTBL(ival - 1).CECCommand4 = high(I)
                    End Select
                Next
                gCmdTBL(ival - 1).portString = ""
                ' A length of 3 means only "CEC" is present, which decides whether a comma is
                ' needed. Example: commands 1 and 3 nonzero give "CEC1,3"; with none nonzero,
                ' portString stays empty.
                outstr = "CEC"
                If gCmdTBL(ival - 1).CECCommand1 <> 0 Then
                    If Len(outstr) = 3 Then
                        outstr &= "1"
                    Else
                        outstr &= ",1"
                    End If
                End If
                If gCmdTBL(ival - 1).CECCommand2 <> 0 Then
                    If Len(outstr) = 3 Then
                        outstr &= "2"
                    Else
                        outstr &= ",2"
                    End If
                End If
                If gCmdTBL(ival - 1).CECCommand3 <> 0 Then
                    If Len(outstr) = 3 Then
                        outstr &= "3"
                    Else
                        outstr &= ",3"
                    End If
                End If
                If gCmdTBL(ival - 1).CECCommand4 <> 0 Then
                    If Len(outstr) = 3 Then
                        outstr &= "4"
                    Else
                        outstr &= ",4"
                    End If
                End If
                If Len(outstr) <> 3 Then
                    gCmdTBL(ival - 1).portString = outstr
                End If
            End If
            '* データ数返し
            mGetParamCommand = rCount
            Exit Function
        Catch ex As Exception
            '* ｴﾗｰした場合の処理
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            ' ival is still 0 if the exception came during splitting, so only an entry already
            ' chosen is cleared. The function then returns the initial 0.
            If (ival >= 1) And (ival <= 32) Then gCmdTBL(ival - 1).Clear()
        End Try
    End Function

    '---------------------------------------------------------------------------------
    '   関数     : mGetParamCommand801UHD
    '   機能     : 1行の文字列をコマンド分割する
    '   返り値   : 文字数
    '   備考     : -
    '---------------------------------------------------------------------------------
    Public Function mGetParamCommand801UHD(pMsg As String) As Integer
        ' Same flow as mGetParamCommand, but the port text goes through mGetPort801UHD and the
        ' LAN/RS test includes portRS3 to portRS5 instead of portRS2. CC level codes and CEC
        ' selectors and labels also differ, as noted below.
        Dim I As Integer
        Dim J As Integer
        Dim mCmd As Integer
        Dim mMaxParam As Integer
        Dim mParamCount As Integer
        Dim lWork As String
        Dim lstr As String
        Dim lstrWork As String
        Dim rCount As Integer
        Dim ReadBuff(NAME_MEM3_UP - 1) As String
        Dim ival As Integer
        Dim outlevel(9) As Integer
        Dim low(9) As Integer
        Dim high(9) As Integer
        Dim recvcnt As Integer
        Dim sendcnt As Integer
        Dim recvpos(31) As Integer
        Dim outstr As String
        Try
            mGetParamCommand801UHD = 0

            For I = 0 To 8
                outlevel(I) = 0
                low(I) = 0
                high(I) = 0
            Next I

            'パラメータカウントクリア
            rCount = 0

            lWork = pMsg
            lstr = ""

            '* カンマとスペースを区切りに見る
            '* 単独スペースは無視
            lstrWork = ""
            If Len(lWork) > 4 Then
                For I = 1 To (Len(lWork) - 5)
                    lstrWork = Mid(pMsg, (5 + I), 1)
                    Select Case lstrWork
                        Case ","
                            '* カンマ発見
                            ReadBuff(rCount) = lstr
                            rCount = rCount + 1
                            lstr = ""
                        Case vbCr, vbLf, vbNullChar
                            '* 改行、NULL発見
                            '* NULL文字の場合でも、とりあえず格納
                            ReadBuff(rCount) = lstr
                            rCount = rCount + 1
                            lstr = ""
                            Exit For
                        Case Else
                            '* 一般文字の組み込み
                            lstr = lstr & lstrWork
                    End Select
                Next I
            End If

            '* 行末の場合、文字が残っていると取り込む
            '* 但し、NULLは排除
            If lstr = vbNullString Then
            Else
                ReadBuff(rCount) = lstr
                rCount = rCount + 1
            End If

            ival = Val(ReadBuff(0))
            If ival < 1 Or ival > 32 Then
                Exit Function
            End If

            ' The entry is chosen and cleared before any field is stored, exactly as in
            ' mGetParamCommand.
            gCmdTBL(ival - 1).Clear()
            gCmdTBL(ival - 1).dray = Val(ReadBuff(1))
            If gCmdTBL(ival - 1).dray <> 0 Then
                gCmdTBL(ival - 1).drayString = gCmdTBL(ival - 1).dray

            End If

            gCmdTBL(ival - 1).port = mGetPort801UHD(ival - 1, ReadBuff(2))
            If gCmdTBL(ival - 1).portLAN1 = 1 Or _
                gCmdTBL(ival - 1).portLAN2 = 1 Or _
                gCmdTBL(ival - 1).portLAN3 = 1 Or _
                gCmdTBL(ival - 1).portLAN4 = 1 Or _
                gCmdTBL(ival - 1).portLAN5 = 1 Or _
                gCmdTBL(ival - 1).portLAN6 = 1 Or _
                gCmdTBL(ival - 1).portLAN7 = 1 Or _
                gCmdTBL(ival - 1).portLAN8 = 1 Or _
                gCmdTBL(ival - 1).portRS1 = 1 Or _
                gCmdTBL(ival - 1).portRS3 = 1 Or _
                gCmdTBL(ival - 1).portRS4 = 1 Or _
                gCmdTBL(ival - 1).portRS5 = 1 Or _
                gCmdTBL(ival - 1).portLoopBack = 1 Then

                gCmdTBL(ival - 1).memo = mMemoSpaceCute(ReadBuff(3))
                gCmdTBL(ival - 1).size = Val(ReadBuff(4))
                If gCmdTBL(ival - 1).size > 0 Then
                    For I = 0 To (gCmdTBL(ival - 1).size - 1)
                        gCmdTBL(ival - 1).dt(I) = Mid(ReadBuff(5), (I * 2) + 1, 2)
                    Next I
                End If
                gCmdTBL(ival - 1).timeout = Val(ReadBuff(6))
                gCmdTBL(ival - 1).retrycount = Val(ReadBuff(7))
                gCmdTBL(ival - 1).interval = Val(ReadBuff(8))
                gCmdTBL(ival - 1).over = Val(ReadBuff(9))
                For I = 0 To 31
                    gCmdTBL(ival - 1).recvcmd(I) = 0
                Next I
                gCmdTBL(ival - 1).DisplayFlag = Val(ReadBuff(10))
                If gCmdTBL(ival - 1).DisplayFlag = 0 Then
                    recvcnt = 0
                    For I = 11 To rCount - 1
                        If Val(ReadBuff(I)) > 0 Then
                            recvpos(recvcnt) = Val(ReadBuff(I))
                            recvcnt = recvcnt + 1
                        End If
                    Next I
                    For I = 0 To (recvcnt - 1)
                        gCmdTBL(ival - 1).recvcmd(recvpos(I) - 1) = 1
                    Next I
                Else
                    If Val(ReadBuff(11)) = 100 Then
                        gCmdTBL(ival - 1).DelimiterFlag = 0
                        gCmdTBL(ival - 1).Delimiter = "00"
                    Else
                        gCmdTBL(ival - 1).DelimiterFlag = 1
                        gCmdTBL(ival - 1).Delimiter = ReadBuff(11)
                    End If
                End If
            ElseIf gCmdTBL(ival - 1).portCC = 1 Then
                gCmdTBL(ival - 1).memo = ReadBuff(3)
                mParamCount = rCount - 3
                J = 3
                For I = 0 To (mParamCount / 3 - 1)
                    J += 1
                    outlevel(I) = Val(ReadBuff(J))
                    J += 1
                    low(I) = Val(ReadBuff(J))
                    J += 1
                    high(I) = Val(ReadBuff(J))
                    ' Codes 1, 2 and 3 map to indexes 0, 1 and 2. Other codes, including 0, are
                    ' used directly as the index.
                    Select Case outlevel(I)
                        Case 1
                            outlevel(I) = 0
                        Case 2
                            outlevel(I) = 1
                        Case 3
                            outlevel(I) = 2
                    End Select
                    gCmdTBL(ival - 1).cc(outlevel(I)) = low(I)
                    gCmdTBL(ival - 1).palse(outlevel(I)) = high(I)
                Next I
            ElseIf gCmdTBL(ival - 1).portCEC = 1 Then
                gCmdTBL(ival - 1).memo = ReadBuff(3)
                gCmdTBL(ival - 1).CECStop = CInt(ReadBuff(4))
                sendcnt = 0
                For I = 5 To (rCount - 1)
                    If I Mod 2 = 1 Then
                        low(sendcnt) = CInt(ReadBuff(I))
                    Else
                        high(sendcnt) = CInt(ReadBuff(I))
                        sendcnt = sendcnt + 1
                    End If
                Next I
                For I = 0 To (sendcnt - 1)
                    ' Selectors do not follow field order: 1 sets CECCommand1, 2 sets CECCommand5,
                    ' 3 sets CECCommand2 and 4 sets CECCommand6.
                    Select Case low(I)
                        Case 1
                            gCmdTBL(ival - 1).CECCommand1 = high(I)
                        Case 2
                            gCmdTBL(ival - 1).CECCommand5 = high(I)
                        Case 3
                            gCmdTBL(ival - 1).CECCommand2 = high(I)
                        Case 4
                            gCmdTBL(ival - 1).CECCommand6 = high(I)
                    End Select
                Next
                gCmdTBL(ival - 1).portString = ""
                ' The label lists, comma-separated, STR_OUT followed by "1A CEC", "2A CEC", "1B
                ' CEC" and "2B CEC" for CECCommand1, 2, 5 and 6 in that order. Example: selectors
                ' 1 and 2 with nonzero values give STR_OUT & "1A CEC," & STR_OUT & "1B CEC".
                outstr = ""
                If gCmdTBL(ival - 1).CECCommand1 <> 0 Then
                    outstr &= My.Resources.STR_OUT & "1A CEC"
                End If
                If gCmdTBL(ival - 1).CECCommand2 <> 0 Then
                    If Len(outstr) <> 0 Then
                        outstr &= ","
                    End If
                    outstr &= My.Resources.STR_OUT & "2A CEC"
                End If
                If gCmdTBL(ival - 1).CECCommand5 <> 0 Then
                    If Len(outstr) <> 0 Then
                        outstr &= ","
                    End If
                    outstr &= My.Resources.STR_OUT & "1B CEC"
                End If
                If gCmdTBL(ival - 1).CECCommand6 <> 0 Then
                    If Len(outstr) <> 0 Then
                        outstr &= ","
                    End If
                    outstr &= My.Resources.STR_OUT & "2B CEC"
                End If
                If Len(outstr) <> 0 Then
                    gCmdTBL(ival - 1).portString = outstr
                End If
            End If
            '* データ数返し
            mGetParamCommand801UHD = rCount
            Exit Function
        Catch ex As Exception
            '* ｴﾗｰした場合の処理
            Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
            ' Same cleanup as mGetParamCommand: only an entry already chosen is cleared, and 0 is
            ' returned.
            If (ival >= 1) And (ival <= 32) Then gCmdTBL(ival - 1).Clear()
        End Try
    End Function

End Module
End Namespace
