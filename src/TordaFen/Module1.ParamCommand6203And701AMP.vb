' Two parsers turn one comma-separated command-definition message into an entry of the shared
' gCmdTBL table, and they differ only in the port lookup, the port flags tested and the CEC label
' text. Each one skips a five-character header and splits the rest into fields until CR, LF or the
' end of the text. Field 0 picks slot 1 to 32. The slot is cleared, then given dray and port, and
' the port flags the lookup sets choose one of three layouts for the remaining fields. The result
' is the field count, or 0 when the slot number is out of range or an exception cleared the slot.
Imports System.Drawing.Drawing2D



Namespace TordaFen
Partial Module Module1

    '-----------------------------------------------------------------------
    ' 8.Function1.vb
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    ' init
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------
    'Structure tagCommand


    '-----------------------------------------------------------------------
    ' mGetParamCommand
    '-----------------------------------------------------------------------
    'パラメータを設定

    Public Function mGetParamCommand6203(ByVal pMsg As String) As Integer

        Dim i As Integer, p As Integer, ix As Integer
        Dim A As String, Atmp As String
        ' Holds the split fields in order. A message with more than NAME_MEM3_UP fields indexes
        ' past the end and lands in the Catch.
        Dim [ParamArray](NAME_MEM3_UP - 1) As String
        ' Scratch arrays for CC triples and CEC pairs. With 10 entries each, an eleventh triple or
        ' pair raises an exception that the Catch handles.
        Dim CC(9) As Integer
        Dim cc_2(9) As Integer
        Dim cc_3(9) As Integer
        Dim l, m As Integer
        ' Collects the receive numbers for the DisplayFlag = 0 layout. More than 32 positive
        ' fields overrun it.
        Dim Recv36() As Integer = New Integer(31) {}

        Try
            ' Stays 0 when the function leaves early because the slot number is invalid.
            mGetParamCommand6203 = 0

            '行数を取得
            '区切りコード(,)＋改行(0x0D,0x0A)

            ' Field配列をクリア


            For i = 0 To 8
                CC(i) = 0
                cc_2(i) = 0
                cc_3(i) = 0
            Next

            ' p is both the count of fields so far and the index of the next free entry.
            p = 0

            With pMsg
                'ParamArray配列にデータを設定する。（コラムを区切って設定）
                A = ""
                Atmp = ""
                ' Reading starts at character 6, so the first five characters never reach a field.
                ' For header + "5,0,2" CR LF, the fields are "5", "0", "2" and p = 3.
                For ix = 1 To Len(pMsg) - 5
                    Atmp = Mid(pMsg, 5 + ix, 1)
                    If Atmp = "," Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                    ElseIf Atmp = vbCr Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        ' Parsing stops at the first CR, so the LF after it is never read. A CR
                        ' right after a comma still stores an empty final field.
                        Exit For
                    ElseIf Atmp = vbLf Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        Exit For
                    ElseIf Atmp = "" Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        Exit For
                    Else
                        '文字の連結
                        A = A & Atmp
                    End If
                Next

                ' Keeps a last field that has no terminator. A trailing comma with nothing after
                ' it adds no empty field, so "5,0," gives p = 2.
                If A <> "" Then
                    'ParamArray配列に値を設定する。
                    [ParamArray](p) = A
                    p = p + 1
                End If

            End With

            'コマンド設定
            i = Val([ParamArray](0))

            ' Val returns 0 for non-numeric text, so a bad slot number is rejected here and the
            ' table is left untouched.
            If i < 1 Or i > 32 Then '1<=i<=32
                Exit Function
            End If

            'コマンドテーブルの初期設定
            gCmdTBL(i - 1).Clear()
            ' The slot is cleared first, so fields not given keep their cleared value. An
            ' exception after this point clears the slot again and returns 0.
            gCmdTBL(i - 1).dray = Val([ParamArray](1))
            ' drayString is set only for a nonzero value, so a zero keeps whatever Clear left in
            ' it.
            If gCmdTBL(i - 1).dray Then
                gCmdTBL(i - 1).drayString = gCmdTBL(i - 1).dray
            End If

            ' Receives the zero-based slot and the raw port text. The portXxx flags tested next
            ' are read back from the slot, so the branch chosen depends on what this call sets.
            gCmdTBL(i - 1).port = mGetPort6203(i - 1, [ParamArray](2))

            ' The branches are tested in this order and only the first match runs. If no flag is
            ' 1, the slot keeps only dray and port, and p is still returned.
            If gCmdTBL(i - 1).portLAN1 = 1 Or gCmdTBL(i - 1).portLAN2 = 1 Or
                    gCmdTBL(i - 1).portLAN3 = 1 Or gCmdTBL(i - 1).portLAN4 = 1 Or
                    gCmdTBL(i - 1).portLAN5 = 1 Or gCmdTBL(i - 1).portLAN6 = 1 Or
                    gCmdTBL(i - 1).portLAN7 = 1 Or gCmdTBL(i - 1).portLAN8 = 1 Or
                    gCmdTBL(i - 1).portLAN9 = 1 Or gCmdTBL(i - 1).portLAN10 = 1 Or
                    gCmdTBL(i - 1).portLAN11 = 1 Or gCmdTBL(i - 1).portLAN12 = 1 Or
                    gCmdTBL(i - 1).portLAN13 = 1 Or gCmdTBL(i - 1).portLAN14 = 1 Or
                    gCmdTBL(i - 1).portLAN15 = 1 Or gCmdTBL(i - 1).portLAN16 = 1 Or
                    gCmdTBL(i - 1).portRS1 = 1 Or
                    gCmdTBL(i - 1).portRS3 = 1 Or gCmdTBL(i - 1).portRS4 = 1 Or
                    gCmdTBL(i - 1).portLoopBack = 1 Then
                'YnetとGK-KMは、CC制御できないので
                'GK-QVも
                'LoopBACKも

                'コメント設定
                gCmdTBL(i - 1).memo = mMemoSpaceCute([ParamArray](3))

                'コマンドサイズ
                gCmdTBL(i - 1).size = Val([ParamArray](4))

                'コマンドデータ
                If gCmdTBL(i - 1).size > 0 Then
                    For m = 0 To gCmdTBL(i - 1).size - 1
                        ' Each byte is two characters of field 5. For size 3 and "0A1B2C", dt gets
                        ' "0A", "1B" and "2C". A short field gives shorter or empty entries.
                        gCmdTBL(i - 1).dt(m) = Mid([ParamArray](5), (m * 2) + 1, 2)
                    Next
                End If

                'コマンドタイムアウト

                gCmdTBL(i - 1).timeout = Val([ParamArray](6))

                'コマンドリトライ回数
                gCmdTBL(i - 1).retrycount = Val([ParamArray](7))

                'コマンド確認コードまでの時間

                gCmdTBL(i - 1).interval = Val([ParamArray](8))

                'コマンドオーバー時間

                gCmdTBL(i - 1).over = Val([ParamArray](9))


                ' All 32 receive flags start at 0, so only the numbers listed below are switched
                ' on.
                For m = 0 To 31
                    gCmdTBL(i - 1).recvcmd(m) = 0

                Next m

                'DisplayFlag
                gCmdTBL(i - 1).DisplayFlag = Val([ParamArray](10))
                ' With DisplayFlag 0, every field from 11 on is a 1-based receive number and
                ' non-positive values are skipped. Fields "3", "0", "5" set recvcmd(2) and
                ' recvcmd(4).
                If gCmdTBL(i - 1).DisplayFlag = 0 Then  '0:表示あり
                    l = 0
                    For m = 11 To p - 1
                        If Val([ParamArray](m)) > 0 Then
                            Recv36(l) = Val([ParamArray](m))
                            l = l + 1
                        End If
                    Next m

                    For m = 0 To l - 1
                        gCmdTBL(i - 1).recvcmd(Recv36(m) - 1) = 1
                    Next m

                Else '1:表示なし
                    ' 100 means no delimiter. It is stored as flag 0 with the text "00".
                    If Val([ParamArray](11)) = 100 Then  '区切り設定なし（ver.0.1.3.4) 2007.07.30
                        gCmdTBL(i - 1).DelimiterFlag = 0
                        gCmdTBL(i - 1).Delimiter = "00"
                    Else
                        gCmdTBL(i - 1).DelimiterFlag = 1
                        ' Any other value is kept as the raw field text, not the Val result.
                        gCmdTBL(i - 1).Delimiter = [ParamArray](11)
                    End If
                End If

            ElseIf gCmdTBL(i - 1).portCC = 1 Then 'CC制御
                ' Unlike the first branch, the memo is stored as given, without mMemoSpaceCute.
                gCmdTBL(i - 1).memo = [ParamArray](3)
                ix = p - 3
                l = 3
                ' Fields from 4 on are read as triples of connector, input address and output
                ' address. The bound converts to the Integer loop variable, so p = 7 gives one
                ' triple (fields 4 to 6) and p = 10 gives two.
                For m = 0 To (ix / 3 - 1)
                    l = l + 1
                    cc_2(m) = Val([ParamArray](l))    '制御コマンドのコネクター指定
                    l = l + 1
                    cc_3(m) = Val([ParamArray](l))    'コマンドのアドレス（入力）
                    l = l + 1
                    CC(m) = Val([ParamArray](l))  'コマンドのアドレス（出力）
                    ' Connector numbers are 1-based. For the triple "2,5,7", cc(1) = 5 and
                    ' palse(1) = 7. A connector of 0 indexes -1 and goes to the Catch.
                    gCmdTBL(i - 1).cc(cc_2(m) - 1) = cc_3(m)
                    gCmdTBL(i - 1).palse(cc_2(m) - 1) = CC(m)
                Next m

            ElseIf gCmdTBL(i - 1).portCEC = 1 Then 'CEC

                gCmdTBL(i - 1).memo = [ParamArray](3)
                ' CInt throws on non-numeric text where Val would give 0, so a bad value here
                ' clears the slot through the Catch.
                gCmdTBL(i - 1).CECStop = CInt([ParamArray](4))
                m = 0
                For ix = 5 To p - 1
                    ' From field 5 on, odd indices hold an output number and even indices its
                    ' value, and m counts the complete pairs. Fields 5 to 8 = "2", "1", "4", "0"
                    ' give CECCommand2 = 1 and CECCommand4 = 0.
                    If ix Mod 2 = 1 Then
                        cc_2(m) = CInt([ParamArray](ix))
                    Else
                        CC(m) = CInt([ParamArray](ix))
                        m = m + 1
                    End If
                Next
                For ix = 0 To m - 1
                    ' Output numbers outside 1 to 8 are ignored. A later pair for the same output
                    ' overwrites an earlier one.
                    Select Case cc_2(ix)
                        Case 1
                            gCmdTBL(i - 1).CECCommand1 = CC(ix)
                        Case 2
                            gCmdTBL(i - 1).CECCommand2 = CC(ix)
                        Case 3
                            gCmdTBL(i - 1).CECCommand3 = CC(ix)
                        Case 4
                            gCmdTBL(i - 1).CECCommand4 = CC(ix)
                        Case 5
                            gCmdTBL(i - 1).CECCommand5 = CC(ix)
                        Case 6
                            gCmdTBL(i - 1).CECCommand6 = CC(ix)
                        Case 7
                            gCmdTBL(i - 1).CECCommand7 = CC(ix)
                        Case 8
                            gCmdTBL(i - 1).CECCommand8 = CC(ix)
                    End Select
                Next
                'ラベルを作る Add cec
                gCmdTBL(i - 1).portString = ""
                ' Builds a comma-separated label from the outputs whose command is nonzero.
                ' Commands 1 and 3 give STR_OUT & "1," & STR_OUT & "3".
                A = ""
                If gCmdTBL(i - 1).CECCommand1 Then
                    A = A & My.Resources.STR_OUT & "1"
                End If

                If gCmdTBL(i - 1).CECCommand2 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "2"
                End If
                If gCmdTBL(i - 1).CECCommand3 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "3"
                End If
                If gCmdTBL(i - 1).CECCommand4 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "4"
                End If
                ' This intermediate value is replaced below whenever any of outputs 5 to 8 adds to
                ' the label. Otherwise it already equals the final label.
                If Len(A) Then
                    gCmdTBL(i - 1).portString = A
                End If

                If gCmdTBL(i - 1).CECCommand5 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "5"
                End If

                If gCmdTBL(i - 1).CECCommand6 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "6"
                End If
                If gCmdTBL(i - 1).CECCommand7 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "7"
                End If
                If gCmdTBL(i - 1).CECCommand8 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "8"
                End If
                ' A becomes empty only when all eight commands are 0. In that case portString
                ' stays the empty string set above.
                If Len(A) Then
                    gCmdTBL(i - 1).portString = A
                End If
            End If

            ' The count includes the slot, dray and port fields, not only the command data.
            mGetParamCommand6203 = p  '行数

        Catch ex As Exception
            ' Any exception ends here with the return value still 0.
            Console.WriteLine("mGetParamCommand(例外処理) " + ex.Message)
            ' The slot is cleared only when i holds a valid slot number, so a partly filled entry
            ' is not left behind.
            If (i >= 1) And (i <= 32) Then gCmdTBL(i - 1).Clear()
        End Try

    End Function

    ''' <summary>
    ''' Same parsing and field layout as mGetParamCommand6203. It uses mGetPort701AMP, also tests
    ''' portRS2 in the first branch, and labels only CEC outputs 1 to 3.
    ''' </summary>
    Public Function mGetParamCommand701AMP(ByVal pMsg As String) As Integer

        Dim i As Integer, p As Integer, ix As Integer
        Dim A As String, Atmp As String
        Dim [ParamArray](NAME_MEM3_UP - 1) As String
        Dim CC(9) As Integer
        Dim cc_2(9) As Integer
        Dim cc_3(9) As Integer
        Dim l, m As Integer
        Dim Recv36() As Integer = New Integer(31) {}

        Try
            mGetParamCommand701AMP = 0

            '行数を取得
            '区切りコード(,)＋改行(0x0D,0x0A)

            ' Field配列をクリア


            For i = 0 To 8
                CC(i) = 0
                cc_2(i) = 0
                cc_3(i) = 0
            Next

            p = 0

            With pMsg
                'ParamArray配列にデータを設定する。（コラムを区切って設定）
                A = ""
                Atmp = ""
                ' Same tokenizing: characters from position 6 up to the first CR or LF become the
                ' fields.
                For ix = 1 To Len(pMsg) - 5
                    Atmp = Mid(pMsg, 5 + ix, 1)
                    If Atmp = "," Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                    ElseIf Atmp = vbCr Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        Exit For
                    ElseIf Atmp = vbLf Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        Exit For
                    ElseIf Atmp = "" Then
                        'ParamArray配列に値を設定する。
                        [ParamArray](p) = A
                        p = p + 1
                        A = ""
                        Exit For
                    Else
                        '文字の連結
                        A = A & Atmp
                    End If
                Next

                If A <> "" Then
                    'ParamArray配列に値を設定する。
                    [ParamArray](p) = A
                    p = p + 1
                End If

            End With

            'コマンド設定
            i = Val([ParamArray](0))

            ' A slot number outside 1 to 32, including non-numeric text, returns 0 and leaves
            ' gCmdTBL unchanged.
            If i < 1 Or i > 32 Then '1<=i<=32
                Exit Function
            End If

            'コマンドテーブルの初期設定
            gCmdTBL(i - 1).Clear()
            ' Clear runs before any field is set, so fields this message does not supply keep
            ' their cleared values.
            gCmdTBL(i - 1).dray = Val([ParamArray](1))
            If gCmdTBL(i - 1).dray Then
                gCmdTBL(i - 1).drayString = gCmdTBL(i - 1).dray
            End If

            ' The 701AMP port lookup sets the flags that the branch below reads.
            gCmdTBL(i - 1).port = mGetPort701AMP(i - 1, [ParamArray](2))

            ' Here portRS2 is tested along with the other serial ports.
            If gCmdTBL(i - 1).portLAN1 = 1 Or gCmdTBL(i - 1).portLAN2 = 1 Or
                    gCmdTBL(i - 1).portLAN3 = 1 Or gCmdTBL(i - 1).portLAN4 = 1 Or
                    gCmdTBL(i - 1).portLAN5 = 1 Or gCmdTBL(i - 1).portLAN6 = 1 Or
                    gCmdTBL(i - 1).portLAN7 = 1 Or gCmdTBL(i - 1).portLAN8 = 1 Or
                    gCmdTBL(i - 1).portLAN9 = 1 Or gCmdTBL(i - 1).portLAN10 = 1 Or
                    gCmdTBL(i - 1).portLAN11 = 1 Or gCmdTBL(i - 1).portLAN12 = 1 Or
                    gCmdTBL(i - 1).portLAN13 = 1 Or gCmdTBL(i - 1).portLAN14 = 1 Or
                    gCmdTBL(i - 1).portLAN15 = 1 Or gCmdTBL(i - 1).portLAN16 = 1 Or
                    gCmdTBL(i - 1).portRS1 = 1 Or gCmdTBL(i - 1).portRS2 = 1 Or
                    gCmdTBL(i - 1).portRS3 = 1 Or gCmdTBL(i - 1).portRS4 = 1 Or
                    gCmdTBL(i - 1).portLoopBack = 1 Then
                'YnetとGK-KMは、CC制御できないので
                'GK-QVも
                'LoopBACKも

                'コメント設定
                gCmdTBL(i - 1).memo = mMemoSpaceCute([ParamArray](3))

                'コマンドサイズ
                gCmdTBL(i - 1).size = Val([ParamArray](4))

                'コマンドデータ
                If gCmdTBL(i - 1).size > 0 Then
                    For m = 0 To gCmdTBL(i - 1).size - 1
                        ' Two characters per byte, taken from the start of field 5.
                        gCmdTBL(i - 1).dt(m) = Mid([ParamArray](5), (m * 2) + 1, 2)
                    Next
                End If

                'コマンドタイムアウト

                gCmdTBL(i - 1).timeout = Val([ParamArray](6))

                'コマンドリトライ回数
                gCmdTBL(i - 1).retrycount = Val([ParamArray](7))

                'コマンド確認コードまでの時間

                gCmdTBL(i - 1).interval = Val([ParamArray](8))

                'コマンドオーバー時間

                gCmdTBL(i - 1).over = Val([ParamArray](9))


                For m = 0 To 31
                    gCmdTBL(i - 1).recvcmd(m) = 0

                Next m

                'DisplayFlag
                gCmdTBL(i - 1).DisplayFlag = Val([ParamArray](10))
                ' Positive values from field 11 on switch on recvcmd at index value - 1. Zero or
                ' negative values are skipped.
                If gCmdTBL(i - 1).DisplayFlag = 0 Then  '0:表示あり
                    l = 0
                    For m = 11 To p - 1
                        If Val([ParamArray](m)) > 0 Then
                            Recv36(l) = Val([ParamArray](m))
                            l = l + 1
                        End If
                    Next m

                    For m = 0 To l - 1
                        gCmdTBL(i - 1).recvcmd(Recv36(m) - 1) = 1
                    Next m

                Else '1:表示なし
                    ' The sentinel 100 stores flag 0 and "00". Any other value stores flag 1 and
                    ' the raw text.
                    If Val([ParamArray](11)) = 100 Then  '区切り設定なし（ver.0.1.3.4) 2007.07.30
                        gCmdTBL(i - 1).DelimiterFlag = 0
                        gCmdTBL(i - 1).Delimiter = "00"
                    Else
                        gCmdTBL(i - 1).DelimiterFlag = 1
                        gCmdTBL(i - 1).Delimiter = [ParamArray](11)
                    End If
                End If

            ElseIf gCmdTBL(i - 1).portCC = 1 Then 'CC制御
                gCmdTBL(i - 1).memo = [ParamArray](3)
                ix = p - 3
                l = 3
                ' One triple per pass, read from fields 4, 5 and 6 onward, with 1-based connector
                ' numbers used as cc and palse indices.
                For m = 0 To (ix / 3 - 1)
                    l = l + 1
                    cc_2(m) = Val([ParamArray](l))    '制御コマンドのコネクター指定
                    l = l + 1
                    cc_3(m) = Val([ParamArray](l))    'コマンドのアドレス（入力）
                    l = l + 1
                    CC(m) = Val([ParamArray](l))  'コマンドのアドレス（出力）
                    gCmdTBL(i - 1).cc(cc_2(m) - 1) = cc_3(m)
                    gCmdTBL(i - 1).palse(cc_2(m) - 1) = CC(m)
                Next m

            ElseIf gCmdTBL(i - 1).portCEC = 1 Then 'CEC

                gCmdTBL(i - 1).memo = [ParamArray](3)
                ' CInt failures on this stop value or on the pairs below go to the Catch and clear
                ' the slot.
                gCmdTBL(i - 1).CECStop = CInt([ParamArray](4))
                m = 0
                For ix = 5 To p - 1
                    If ix Mod 2 = 1 Then
                        cc_2(m) = CInt([ParamArray](ix))
                    Else
                        CC(m) = CInt([ParamArray](ix))
                        m = m + 1
                    End If
                Next
                For ix = 0 To m - 1
                    Select Case cc_2(ix)
                        Case 1
                            gCmdTBL(i - 1).CECCommand1 = CC(ix)
                        Case 2
                            gCmdTBL(i - 1).CECCommand2 = CC(ix)
                        Case 3
                            gCmdTBL(i - 1).CECCommand3 = CC(ix)
                        Case 4
                            gCmdTBL(i - 1).CECCommand4 = CC(ix)
                        Case 5
                            gCmdTBL(i - 1).CECCommand5 = CC(ix)
                        Case 6
                            gCmdTBL(i - 1).CECCommand6 = CC(ix)
                        Case 7
                            gCmdTBL(i - 1).CECCommand7 = CC(ix)
                        Case 8
                            gCmdTBL(i - 1).CECCommand8 = CC(ix)
                    End Select
                Next
                'ラベルを作る Add cec
                gCmdTBL(i - 1).portString = ""
                A = ""
                ' Outputs 1 to 3 are labelled "1A", "1B" and "1C". Commands 4 to 8 are still
                ' stored above but never appear in the label.
                If gCmdTBL(i - 1).CECCommand1 Then
                    A = A & My.Resources.STR_OUT & "1A"
                End If

                If gCmdTBL(i - 1).CECCommand2 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "1B"
                End If
                If gCmdTBL(i - 1).CECCommand3 Then
                    If Len(A) Then
                        A = A & ","
                    End If
                    A = A & My.Resources.STR_OUT & "1C"
                End If

                ' portString stays empty when none of the first three commands is nonzero.
                If Len(A) Then
                    gCmdTBL(i - 1).portString = A
                End If

            End If

            ' Returns the number of parsed fields. 0 means an invalid slot or an exception.
            mGetParamCommand701AMP = p  '行数

        Catch ex As Exception
            Console.WriteLine("mGetParamCommand(例外処理) " + ex.Message)
            ' Clears only a valid slot, so a failed message leaves no partly filled entry.
            If (i >= 1) And (i <= 32) Then gCmdTBL(i - 1).Clear()
        End Try

    End Function

End Module
End Namespace
