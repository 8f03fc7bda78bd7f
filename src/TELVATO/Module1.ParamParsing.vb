' Parses comma-separated fields that follow a five-character prefix, either into arrays the caller
' supplies or into the shared gCmdTBL command table. mGetParam, mGetParamString and
' mGetParamStringMsg fill the caller's array and return how many fields they wrote.
' mGetParamCommand and mGetParamCommand804FD split the text into a local array and read field 0 as
' a command number from 1 to 32. They then rebuild that gCmdTBL entry, choosing a field layout
' from the entry's port flags once mGetPort or mGetPort804FD has handled field 2. Every function
' catches exceptions, logs them to the console and returns 0. Option Strict Off is needed because
' the CEC branches assign text fields to Integer arrays by implicit conversion.
Option Strict Off
Option Explicit On

Namespace TELVATO
Partial Module Module1

	''' <summary>
	''' Splits the text after the first five characters at commas and converts each field with Val,
	''' writing from pParam(0) upward. A CR or LF ends parsing. The caller must size pParam large
	''' enough: an index past its end throws, is logged, and leaves 0 as the result, with earlier
	''' slots already overwritten. Example: "xxxxx12,34" gives 12 and 34 and returns 2.
	''' </summary>
	Public Function mGetParam(ByVal pMsg As String, ByRef pParam() As Integer) As Integer
		Dim maxParam As Integer
		Dim nParam As Integer
		Dim msg As String
		Dim buf, s As String
		Dim c As Integer

		Try
			mGetParam = 0
			nParam = 0
			msg = pMsg
			buf = ""
			s = ""
			
			'パラメ−タが設定されていない場合
			If Len(msg) <= 4 Then GoTo ErrorCatch
			
			' Scanning starts at character 6. A five-character message gives maxParam 0, so the
			' loop is skipped and 0 is returned.
			maxParam = Len(msg) - 5
			For c = 1 To maxParam
				'バッファに文字を格納
				s = Mid(pMsg, 5 + c, 1)
				Select Case s
					'パラメ−タの終わり
					Case ","
						' An empty field between commas is still counted and stored as 0, so
						' "xxxxx1,,3" yields 1, 0 and 3.
						pParam(nParam) = Val(buf)
						nParam = nParam + 1
						buf = ""
					' CR stores the pending field even when it is empty, so "xxxxx12," followed by
					' CR returns 2 with a trailing 0.
					Case vbCr
						pParam(nParam) = Val(buf)
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Chr(10)
						pParam(nParam) = Val(buf)
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case ""
						pParam(nParam) = Val(buf)
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Else
						'該当の型にバッファを加算
						buf = buf & s
				End Select
			Next c
			
			' Flushes the last field when the text ends without CR or LF. A comma at the very end
			' adds no extra field here.
			If buf <> "" Then
				pParam(nParam) = Val(buf)
				nParam = nParam + 1
			End If
			
			' The count is assigned only after the loop completes, so an exception leaves the
			' initial 0 as the result.
			mGetParam = nParam
		Catch ex As Exception
			Console.WriteLine("mGetParam(例外処理) " & ex.Message)
		End Try
		
ErrorCatch: 
	End Function

	''' <summary>
	''' Splits the same way as mGetParam but keeps each field as raw text, with no numeric
	''' conversion, so spaces and non-digits survive. Sizing, return value and failure behaviour
	''' match mGetParam.
	''' </summary>
	Public Function mGetParamString(ByVal pMsg As String, ByRef pParamString() As String) As Integer
		Dim maxParam As Integer
		Dim nParam As Integer
		Dim msg As String
		Dim buf, s As String
		Dim c As Integer

		Try
			mGetParamString = 0
			nParam = 0
			msg = pMsg
			buf = ""
			s = ""
			
			'パラメ−タが設定されていない場合
			If Len(msg) <= 4 Then GoTo ErrorCatch
			
			maxParam = Len(msg) - 5
			For c = 1 To maxParam
				'バッファに文字を格納
				s = Mid(pMsg, 5 + c, 1)
				Select Case s
					'パラメ−タの終わり
					Case ","
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
					Case vbCr
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Chr(10)
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case ""
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Else
						'該当の型にバッファを加算
						buf = buf & s
				End Select
			Next c
			If buf <> "" Then
				pParamString(nParam) = buf
				nParam = nParam + 1
			End If
			
			mGetParamString = nParam
		Catch ex As Exception
			Console.WriteLine("mGetParamString(例外処理) " & ex.Message)
		End Try
		
ErrorCatch: 
	End Function

	''' <summary>
	''' Splits like mGetParamString, except that once the first field is stored every later comma
	''' stays inside the second field. That field is returned whole up to CR, LF or the end.
	''' Example: "xxxxxA,B,C,D" gives "A" and "B,C,D" and returns 2.
	''' </summary>
	Public Function mGetParamStringMsg(ByVal pMsg As String, ByRef pParamString() As String) As Integer
		Dim maxParam As Integer
		Dim nParam As Integer
		Dim msg As String
		Dim buf, s As String
		Dim c As Integer

		Try
			mGetParamStringMsg = 0
			nParam = 0
			msg = pMsg
			buf = ""
			s = ""
			
			'パラメ−タが設定されていない場合
			If Len(msg) <= 4 Then GoTo ErrorCatch
			
			maxParam = Len(msg) - 5
			For c = 1 To maxParam
				'バッファに文字を格納
				s = Mid(pMsg, 5 + c, 1)
				Select Case s
					'パラメ−タの終わり
					Case ","
						pParamString(nParam) = buf
						' pParamString(1) is overwritten with partial text at each comma. Its
						' final value comes from the CR/LF case or the flush after the loop.
						' nParam stops at 1 in this branch, so the result is never more than 2.
						If nParam = 1 Then
							buf = buf & s
						Else
							nParam = nParam + 1
							buf = ""
						End If
					Case vbCr
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Chr(10)
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case ""
						pParamString(nParam) = buf
						nParam = nParam + 1
						buf = ""
						'For文を抜ける
						Exit For
					Case Else
						'該当の型にバッファを加算
						buf = buf & s
				End Select
			Next c
			If buf <> "" Then
				pParamString(nParam) = buf
				nParam = nParam + 1
			End If
			
			mGetParamStringMsg = nParam
		Catch ex As Exception
			Console.WriteLine("mGetParamMsg(例外処理) " & ex.Message)
		End Try
		
ErrorCatch: 
	End Function

	' ■ 機能: コマンド入力からパラメーターの抽出を行う
	' ■ 戻値: コマンドの種類
	Public Function mGetParamCommand(ByVal pMsg As String) As Integer
		' Splits fields like mGetParamString into intParam, then rebuilds gCmdTBL(field 0 - 1)
		' from the remaining fields using the layout that matches its port flags. Returns the
		' field count, or 0 when the command number is outside 1 to 32 or anything throws.
		Dim strMsg As String
		Dim maxParam As Integer
		Dim i, j, k As Integer

		Dim CommandNo As Integer
		Dim intParam() As String
		' intParam holds NAME_MEM2_DOWN fields. A message with more fields throws during the
		' split, before CommandNo is set, so the handler leaves gCmdTBL alone.
		ReDim intParam(NAME_MEM2_DOWN - 1)

		Dim ii, jj, kk As Integer
		Dim cnt, num As Integer
		Dim dd() As Integer
		Dim dd2() As Integer
		Dim pp() As Integer
		Dim intNum As Integer
		Dim recvdata(31) As Integer

		Dim buf, s As String
		Dim c As Integer
		Dim A As Integer

		' dd, dd2 and pp hold at most ten CC triples or CEC pairs. One more throws and ends in the
		' catch.
		ReDim dd(9)
		ReDim dd2(9)
		ReDim pp(9)

		Try
			mGetParamCommand = 0
			num = 0
			For ii = 0 To 8
				dd(ii) = 0
				dd2(ii) = 0
				pp(ii) = 0
			Next ii
			
			cnt = 0
			strMsg = pMsg
			buf = ""
			s = ""
			
			maxParam = Len(strMsg) - 5
			For i = 1 To maxParam
				'バッファに文字を格納
				s = Mid(pMsg, 5 + i, 1)
				Select Case s
					'バッファに文字を格納
					Case ","
						intParam(cnt) = buf
						cnt = cnt + 1
						buf = ""
					Case vbCr
						intParam(cnt) = buf
						cnt = cnt + 1
						buf = ""
						Exit For
					Case Chr(10)
						intParam(cnt) = buf
						cnt = cnt + 1
						buf = ""
						Exit For
					Case ""
						intParam(cnt) = buf
						cnt = cnt + 1
						buf = ""
						Exit For
					Case Else
						buf = buf & s
				End Select
			Next i
			If buf <> "" Then
				intParam(cnt) = buf
				cnt = cnt + 1
			End If
			
			CommandNo = Val(intParam(0))
			' Commands 1 to 32 map to gCmdTBL slots 0 to 31. Anything else, including a
			' non-numeric field 0 (Val gives 0), returns 0 without touching the table.
			If (CommandNo < 1) Or (CommandNo > 32) Then GoTo ErrorCatch
			
			' The entry is cleared before any field is written, so values from an earlier
			' definition of this command never survive.
			gCmdTBL(CommandNo - 1).Clear()
			gCmdTBL(CommandNo - 1).dray = Val(intParam(1))
			If gCmdTBL(CommandNo - 1).dray <> 0 Then gCmdTBL(CommandNo - 1).drayString = gCmdTBL(CommandNo - 1).dray
			' The branch below is chosen from the entry's port flags as they stand after this
			' call.
			gCmdTBL(CommandNo - 1).port = mGetPort(CommandNo - 1, intParam(2))
			
			'端子のポート数の取得
			If (gCmdTBL(CommandNo - 1).portLAN1 = 1) Or (gCmdTBL(CommandNo - 1).portLAN2 = 1) Or (gCmdTBL(CommandNo - 1).portLAN3 = 1) Or (gCmdTBL(CommandNo - 1).portLAN4 = 1) Or (gCmdTBL(CommandNo - 1).portLAN5 = 1) Or (gCmdTBL(CommandNo - 1).portLAN6 = 1) Or (gCmdTBL(CommandNo - 1).portLAN7 = 1) Or (gCmdTBL(CommandNo - 1).portLAN8 = 1) Or (gCmdTBL(CommandNo - 1).portRS1 = 1) Or (gCmdTBL(CommandNo - 1).portRS2 = 1) Or (gCmdTBL(CommandNo - 1).portLoopBack = 1) Then
				' LAN/RS/loopback layout: field 3 memo, 4 byte count, 5 byte text, 6 to 9 timeout,
				' retry count, interval and over, 10 display flag, 11 onward receive commands or
				' delimiter.
				gCmdTBL(CommandNo - 1).memo = mMemoSpaceCute(intParam(3))
				gCmdTBL(CommandNo - 1).size = Val(intParam(4))
				If gCmdTBL(CommandNo - 1).size > 0 Then
					For j = 0 To gCmdTBL(CommandNo - 1).size - 1
						' Field 5 is cut into two-character pieces: size 3 with "0A1B2C" gives
						' "0A", "1B" and "2C". Text shorter than the size leaves the later pieces
						' empty.
						gCmdTBL(CommandNo - 1).dt(j) = Mid(intParam(5), (2 * j) + 1, 2)
					Next j
				End If
				
				gCmdTBL(CommandNo - 1).timeout = Val(intParam(6))
				gCmdTBL(CommandNo - 1).retrycount = Val(intParam(7))
				gCmdTBL(CommandNo - 1).interval = Val(intParam(8))
				gCmdTBL(CommandNo - 1).over = Val(intParam(9))
				
				For j = 0 To 31
					gCmdTBL(CommandNo - 1).recvcmd(j) = 0
				Next j
				
				gCmdTBL(CommandNo - 1).DisplayFlag = Val(intParam(10))
				' With DisplayFlag 0, fields 11 onward are command numbers whose recvcmd flag is
				' set, and values of 0 or below are skipped. Fields "3,5" set recvcmd(2) and
				' recvcmd(4). A number must be 1 to 32 to land in the slots cleared above, and
				' more than 32 positive values overflow recvdata.
				If gCmdTBL(CommandNo - 1).DisplayFlag = 0 Then
					intNum = 0
					For j = 11 To cnt - 1
						If Val(intParam(j)) > 0 Then
							recvdata(intNum) = Val(intParam(j))
							intNum = intNum + 1
						End If
					Next 
					For j = 0 To intNum - 1
						gCmdTBL(CommandNo - 1).recvcmd(recvdata(j) - 1) = 1
					Next j
				Else
					' Otherwise field 11 is the delimiter: 100 means none and is stored as flag 0
					' with "00". Any other value is kept as its raw text with flag 1.
					If Val(intParam(11)) = 100 Then
						gCmdTBL(CommandNo - 1).DelimiterFlag = 0
						gCmdTBL(CommandNo - 1).Delimiter = "00"
					Else
						gCmdTBL(CommandNo - 1).DelimiterFlag = 1
						gCmdTBL(CommandNo - 1).Delimiter = intParam(11)
					End If
				End If
			ElseIf gCmdTBL(CommandNo - 1).portCC = 1 Then 'CC
				' CC layout: field 3 memo (taken as is, unlike the branch above), then triples of
				' code, value and pulse starting at field 4.
				gCmdTBL(CommandNo - 1).memo = intParam(3)
				i = cnt - 3
				j = 3
				' i / 3 is floating division converted to the Integer loop bound. With cnt = 4 +
				' 3n the bound rounds to n - 1, so exactly n triples are read. For example, cnt 10
				' gives 7/3 - 1 ≈ 1.33, so k runs 0 and 1.
				For k = 0 To ((i / 3) - 1)
					j = j + 1
					dd(k) = Val(intParam(j))
					j = j + 1
					dd2(k) = Val(intParam(j))
					j = j + 1
					pp(k) = Val(intParam(j))
					' Codes 22 to 24 and 47 to 49 map to cc/palse slots 0 to 5. Any other code is
					' used directly as the slot index.
					Select Case dd(k)
						Case 22
							dd(k) = 0
						Case 23
							dd(k) = 1
						Case 24
							dd(k) = 2
						Case 47
							dd(k) = 3
						Case 48
							dd(k) = 4
						Case 49
							dd(k) = 5
					End Select
					gCmdTBL(CommandNo - 1).cc(dd(k)) = dd2(k)
					gCmdTBL(CommandNo - 1).palse(dd(k)) = pp(k)
				Next k
			ElseIf gCmdTBL(CommandNo - 1).portCEC = 1 Then 'CEC
				gCmdTBL(CommandNo - 1).memo = intParam(3)
				' CEC layout: field 3 memo, field 4 CECStop, then pairs from field 5 of output
				' number (odd index) and command value (even index).
				gCmdTBL(CommandNo - 1).CECStop = intParam(4)
				jj = 0
				For ii = 5 To cnt - 1
					
					' Text fields go into Integer arrays by implicit conversion, so a non-numeric
					' value throws and the catch clears the entry.
					If ii Mod 2 = 1 Then
						dd2(jj) = intParam(ii)
					Else
						pp(jj) = intParam(ii)
						jj = jj + 1
					End If
				Next 
				For kk = 0 To jj - 1
					' Only output numbers 1 to 4 are used; pairs with other numbers are ignored.
					Select Case dd2(kk)
						Case 1
							gCmdTBL(CommandNo - 1).CECCommand1 = pp(kk)
						Case 2
							gCmdTBL(CommandNo - 1).CECCommand2 = pp(kk)
						Case 3
							gCmdTBL(CommandNo - 1).CECCommand3 = pp(kk)
						Case 4
							gCmdTBL(CommandNo - 1).CECCommand4 = pp(kk)
					End Select
				Next kk
				gCmdTBL(CommandNo - 1).portString = ""
				' strTemp still being exactly "CEC" means nothing has been appended yet, so the
				' first number goes in without a comma. Commands 1 and 3 set give "CEC1,3".
				Dim strTemp As String = "CEC"
				If gCmdTBL(CommandNo - 1).CECCommand1 <> 0 Then
					If Len(strTemp) = 3 Then
						strTemp = strTemp & "1"
					Else
						strTemp = strTemp & ",1"
					End If
				End If
				If gCmdTBL(CommandNo - 1).CECCommand2 <> 0 Then
					If Len(strTemp) = 3 Then
						strTemp = strTemp & "2"
					Else
						strTemp = strTemp & ",2"
					End If
				End If
				If gCmdTBL(CommandNo - 1).CECCommand3 <> 0 Then
					If Len(strTemp) = 3 Then
						strTemp = strTemp & "3"
					Else
						strTemp = strTemp & ",3"
					End If
				End If
				If gCmdTBL(CommandNo - 1).CECCommand4 <> 0 Then
					If Len(strTemp) = 3 Then
						strTemp = strTemp & "4"
					Else
						strTemp = strTemp & ",4"
					End If
				End If
				' With no CEC command set, portString stays empty rather than holding a bare
				' "CEC".
				If Len(strTemp) <> 3 Then
					gCmdTBL(CommandNo - 1).portString = strTemp
				End If
				
			End If
			
			' cnt is returned only on success; the catch leaves 0.
			mGetParamCommand = cnt
		Catch ex As Exception
			Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
			' A failure after the entry was cleared and partly written clears it again, so no
			' half-parsed command stays in the table. A failure before a valid CommandNo leaves
			' the table alone.
			If (CommandNo >= 1) And (CommandNo <= 32) Then gCmdTBL(CommandNo - 1).Clear()
		End Try
		
ErrorCatch: 
	End Function
	
	' ■ 機能: コマンド入力からパラメーターの抽出を行う
	' ■ 戻値: コマンドの種類
	Public Function mGetParamCommand804FD(ByVal pMsg As String) As Integer
		' Same split and 1-to-32 check as mGetParamCommand, but port flags come from
		' mGetPort804FD. Twelve LAN flags, six RS flags and loopback share the LAN/RS field
		' layout, CEC has eight outputs, and there is no CC branch. Returns nParam, or 0 on a bad
		' command number or any exception.
		Dim strMsg As String
		Dim maxParam, nParam As Integer
		Dim i, j As Integer
		
		Dim CommandNo As Integer
		Dim intParam(NAME_MEM2_DOWN - 1) As String
		Dim ii, jj, kk As Integer

		'マトリックス
		Dim intNum As Integer
		Dim recvdata(31) As Integer

		Dim buf, s As String
		Dim c As Integer
		Dim A As Integer
		' dd2 and ddd hold at most eight CEC pairs; a ninth pair indexes past them and throws.
		Dim dd2(7) As Integer
		Dim ddd(7) As Integer
		Dim strTemp As String

		Try
			mGetParamCommand804FD = 0
			nParam = 0
			j = 0

			strMsg = pMsg
			strTemp = ""
			s = ""

			maxParam = Len(strMsg) - 5
			For i = 1 To maxParam
				'バッファに文字を格納
				s = Mid(pMsg, 5 + i, 1)
				Select Case s
					'バッファに文字を格納
					Case ","
						intParam(nParam) = strTemp
						nParam = nParam + 1
						strTemp = ""
					Case vbCr
						intParam(nParam) = strTemp
						nParam = nParam + 1
						strTemp = ""
						Exit For
					Case Chr(10)
						intParam(nParam) = strTemp
						nParam = nParam + 1
						strTemp = ""
						Exit For
					Case ""
						intParam(nParam) = strTemp
						nParam = nParam + 1
						strTemp = ""
						Exit For
					Case Else
						strTemp = strTemp & s
				End Select
			Next i

			If strTemp <> "" Then
				intParam(nParam) = strTemp
				nParam = nParam + 1
			End If

			CommandNo = Val(intParam(0))
			If (CommandNo < 1) Or (CommandNo > 32) Then GoTo ErrorCatch

			gCmdTBL(CommandNo - 1).Clear()
			gCmdTBL(CommandNo - 1).dray = Val(intParam(1))
			If gCmdTBL(CommandNo - 1).dray <> 0 Then gCmdTBL(CommandNo - 1).drayString = gCmdTBL(CommandNo - 1).dray
			' The flags tested below reflect the entry after this call.
			gCmdTBL(CommandNo - 1).port = mGetPort804FD(CommandNo - 1, intParam(2))


			If gCmdTBL(CommandNo - 1).portLAN1 = 1 Or _
			gCmdTBL(CommandNo - 1).portLAN2 = 1 Or _
			gCmdTBL(CommandNo - 1).portLAN3 = 1 Or _
			gCmdTBL(CommandNo - 1).portLAN4 = 1 Or _
			gCmdTBL(CommandNo - 1).portLAN5 = 1 Or (gCmdTBL(CommandNo - 1).portLAN6 = 1) Or (gCmdTBL(CommandNo - 1).portLAN7 = 1) Or _
			gCmdTBL(CommandNo - 1).portLAN8 = 1 Or (gCmdTBL(CommandNo - 1).portLAN9 = 1) Or (gCmdTBL(CommandNo - 1).portLAN10 = 1) Or _
			gCmdTBL(CommandNo - 1).portLAN11 = 1 Or (gCmdTBL(CommandNo - 1).portLAN12 = 1) Or (gCmdTBL(CommandNo - 1).portRS1 = 1) Or _
			gCmdTBL(CommandNo - 1).portRS2 = 1 Or (gCmdTBL(CommandNo - 1).portRS3 = 1) Or (gCmdTBL(CommandNo - 1).portRS4 = 1) Or _
			gCmdTBL(CommandNo - 1).portRS5 = 1 Or (gCmdTBL(CommandNo - 1).portRS6 = 1) Or _
			gCmdTBL(CommandNo - 1).portLoopBack = 1 Then
				gCmdTBL(CommandNo - 1).memo = mMemoSpaceCute(intParam(3))
				gCmdTBL(CommandNo - 1).size = Val(intParam(4))
				If gCmdTBL(CommandNo - 1).size > 0 Then
					For i = 0 To gCmdTBL(CommandNo - 1).size - 1
						gCmdTBL(CommandNo - 1).dt(i) = Mid(intParam(5), (2 * i) + 1, 2)
					Next i
				End If

				gCmdTBL(CommandNo - 1).timeout = Val(intParam(6))
				gCmdTBL(CommandNo - 1).retrycount = Val(intParam(7))
				gCmdTBL(CommandNo - 1).interval = Val(intParam(8))
				gCmdTBL(CommandNo - 1).over = Val(intParam(9))

				For i = 0 To 31
					gCmdTBL(CommandNo - 1).recvcmd(i) = 0
				Next i

				gCmdTBL(CommandNo - 1).DisplayFlag = Val(intParam(10))
				If gCmdTBL(CommandNo - 1).DisplayFlag = 0 Then
					intNum = 0
					For i = 11 To nParam - 1
						If Val(intParam(i)) > 0 Then
							recvdata(intNum) = Val(intParam(i))
							intNum = intNum + 1
						End If
					Next
					For i = 0 To intNum - 1
						' As in mGetParamCommand, each receive command number must be 1 to 32.
						gCmdTBL(CommandNo - 1).recvcmd(recvdata(i) - 1) = 1
					Next i
				Else
					If Val(intParam(11)) = 100 Then
						gCmdTBL(CommandNo - 1).DelimiterFlag = 0
						gCmdTBL(CommandNo - 1).Delimiter = "00"
					Else
						gCmdTBL(CommandNo - 1).DelimiterFlag = 1
						gCmdTBL(CommandNo - 1).Delimiter = intParam(11)
					End If
				End If
			ElseIf gCmdTBL(CommandNo - 1).portCEC = 1 Then 'CEC
				gCmdTBL(CommandNo - 1).memo = intParam(3)
				gCmdTBL(CommandNo - 1).CECStop = intParam(4)

				'コマンド値を得る
				jj = 0

				' An odd field index carries the output number 1 to 8 into ddd, and the following
				' even index carries its value into dd2.
				For ii = 5 To nParam - 1
					If ii Mod 2 = 1 Then
						ddd(jj) = intParam(ii)
					Else
						dd2(jj) = intParam(ii)
						jj = jj + 1
					End If
				Next

				'構造体へセット
				For kk = 0 To jj - 1
					' Output numbers 1 to 8 land in CECCommand1 to CECCommand8; any other number
					' is dropped.
					Select Case ddd(kk)
						Case 1
							gCmdTBL(CommandNo - 1).CECCommand1 = dd2(kk)
						Case 2
							gCmdTBL(CommandNo - 1).CECCommand2 = dd2(kk)
						Case 3
							gCmdTBL(CommandNo - 1).CECCommand3 = dd2(kk)
						Case 4
							gCmdTBL(CommandNo - 1).CECCommand4 = dd2(kk)
						Case 5
							gCmdTBL(CommandNo - 1).CECCommand5 = dd2(kk)
						Case 6
							gCmdTBL(CommandNo - 1).CECCommand6 = dd2(kk)
						Case 7
							gCmdTBL(CommandNo - 1).CECCommand7 = dd2(kk)
						Case 8
							gCmdTBL(CommandNo - 1).CECCommand8 = dd2(kk)
					End Select
				Next kk


				gCmdTBL(CommandNo - 1).portString = ""

				Dim strString As String = ""
				' Outputs 1 to 4 are labelled OUT1A to OUT4A and outputs 5 to 8 OUT1B to OUT4B.
				' With commands 2 and 5 set, portString becomes "OUT2A CEC,OUT1B CEC".
				If gCmdTBL(CommandNo - 1).CECCommand1 <> 0 Then
					strString &= "OUT1A CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand2 <> 0 Then
					' A comma is added only when the list already has an entry.
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT2A CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand3 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT3A CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand4 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT4A CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand5 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT1B CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand6 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT2B CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand7 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT3B CEC"
				End If
				If gCmdTBL(CommandNo - 1).CECCommand8 <> 0 Then
					If Len(strString) <> 0 Then
						strString &= ","
					End If
					strString &= "OUT4B CEC"
				End If

				' With no CEC command set, portString stays empty.
				If Len(strString) <> 0 Then
					gCmdTBL(CommandNo - 1).portString = strString
				End If

			End If

			' nParam is returned only when parsing finishes.
			mGetParamCommand804FD = nParam
		Catch ex As Exception
			' This handler only logs. The entry keeps whatever was written before the failure, and
			' the result stays 0.
			Console.WriteLine("mGetParamCommand(例外処理) " & ex.Message)
		End Try

ErrorCatch:
	End Function

End Module
End Namespace
