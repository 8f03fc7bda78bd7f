' Turns a port bitmask received as text into per-port 0/1 flags, a comma-separated label string
' and a portNone flag, all stored in the shared gCmdTBL entry at index pNo. mGetPort6203,
' mGetPort701AMP and mGetPortMSDS each read the same kind of mask but map bit positions to ports
' and labels differently. Each decoder writes only the fields it handles, so fields it skips keep
' whatever an earlier decode left in that entry. mGetParam separately splits the text after a
' reply's first five characters into integers.
Option Strict Off
Option Explicit On
Imports System.Net.Sockets
Namespace TordaFen
Partial Module Module1

	''' <summary>
	''' &amp;H80 is 128 and &amp;H100 is 256, two adjacent single-bit values.
	''' </summary>
	Public Const NAME_SLAVE3_CH4_DOWN As Integer = &H80 'ｼｽﾃﾑ設定 4ch以降 下限値 []内
	Public Const NAME_MEM2_DOWN As Integer = &H100 'ｼｽﾃﾑ設定 ﾒﾓﾘ 下限値 []内

	'****************************************************************
	'UPD7058 V.PANTHER同じ送信先選択処理
	'****************************************************************
	Public Function mGetPort6203(ByVal pNo As Integer, ByVal pString As String) As Integer
		' Holds the whole mask. Val reads only the leading numeric part, so "1029xyz" gives 1029
		' and "abc" gives 0. CInt then rounds a fraction (banker's rounding) and throws on values
		' beyond Integer range; that happens before the Try, so the exception reaches the caller.
		Dim buffByte As Integer
		' Becomes True once any bit other than CC or CEC is found, and decides portNone at the
		' end.
		Dim wDefault As Boolean

		buffByte = CInt(Val(pString))
		wDefault = False

		' The raw mask is the return value and is set before the Try, so the caller still gets it
		' if a table write fails.
		mGetPort6203 = buffByte
		Try
			' Cleared first so labels from an earlier decode of this entry never carry over. RS1
			' is appended without the comma check because the string is still empty at that point.
			gCmdTBL(pNo).portString = ""
			' Bit 0 (value 1). Bit 1 (value 2) is never tested here, and portRS2 is not written by
			' this decoder.
			If (buffByte And 1) <> 0 Then
				gCmdTBL(pNo).portRS1 = CShort(1)
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS1 = CShort(0)
			End If
			If (buffByte And 4) <> 0 Then 'LAN1
				gCmdTBL(pNo).portLAN1 = CShort(1)
				' The comma goes in only when a label already exists, so the string never starts
				' with a separator. Worked example: "1029" = 1024+4+1 gives "RS1,LAN1,LP".
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN1 = 0
			End If
			If (buffByte And 8) <> 0 Then 'LAN2
				gCmdTBL(pNo).portLAN2 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN2 = CShort(0)
			End If
			If (buffByte And 16) <> 0 Then 'LAN3
				gCmdTBL(pNo).portLAN3 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN3 = CShort(0)
			End If
			If (buffByte And 32) <> 0 Then 'LAN4
				gCmdTBL(pNo).portLAN4 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN4 = CShort(0)
			End If
			If (buffByte And 64) <> 0 Then 'LAN5
				gCmdTBL(pNo).portLAN5 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN5 = CShort(0)
			End If
			If (buffByte And 128) <> 0 Then 'LAN6
				gCmdTBL(pNo).portLAN6 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN6 = CShort(0)
			End If
			If (buffByte And 256) <> 0 Then 'LAN7
				gCmdTBL(pNo).portLAN7 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN7 = CShort(0)
			End If
			If (buffByte And 512) <> 0 Then 'LAN8
				gCmdTBL(pNo).portLAN8 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN8 = CShort(0)
			End If
			' Bit 10 (1024) is loopback and counts as a destination for portNone.
			If (buffByte And 1024) <> 0 Then 'LP
				gCmdTBL(pNo).portLoopBack = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
				wDefault = True
			Else
				gCmdTBL(pNo).portLoopBack = CShort(0)
			End If
			'O:IN5 3B:IN5
			If (buffByte And 8192) <> 0 Then
				' Bits 13 (8192) and 14 (16384) set portRS3 and portRS4 but are labelled IN5 and
				' IN6. Bit 15 (32768) is never tested.
				gCmdTBL(pNo).portRS3 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "IN5"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS3 = 0
			End If
			'O:IN6 3B:IN6
			If (buffByte And 16384) <> 0 Then
				gCmdTBL(pNo).portRS4 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "IN6"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS4 = 0
			End If

			' Bits 16 to 23 (65536 to 8388608) set portLAN9 to portLAN16. Their labels are the
			' STR_OUT resource text plus "1B LAN" through "8B LAN". They are appended after
			' IN5/IN6 and before CC, so the label order follows code order rather than bit order.
			If (buffByte And 65536) <> 0 Then
				gCmdTBL(pNo).portLAN9 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "1B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN9 = 0
			End If
			If (buffByte And 131072) <> 0 Then
				gCmdTBL(pNo).portLAN10 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "2B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN10 = CShort(0)
			End If
			If (buffByte And 262144) <> 0 Then
				gCmdTBL(pNo).portLAN11 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "3B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN11 = CShort(0)
			End If
			If (buffByte And 524288) <> 0 Then
				gCmdTBL(pNo).portLAN12 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "4B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN12 = CShort(0)
			End If
			If (buffByte And 1048576) <> 0 Then
				gCmdTBL(pNo).portLAN13 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "5B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN13 = CShort(0)
			End If
			If (buffByte And 2097152) <> 0 Then
				gCmdTBL(pNo).portLAN14 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "6B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN14 = CShort(0)
			End If

			If (buffByte And 4194304) <> 0 Then
				gCmdTBL(pNo).portLAN15 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "7B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN15 = CShort(0)
			End If
			If (buffByte And 8388608) <> 0 Then
				gCmdTBL(pNo).portLAN16 = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "8B " & "LAN"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN16 = CShort(0)
			End If

			' Bit 11 (2048) adds "CC" to the string but leaves wDefault alone. A mask of exactly
			' 2048 therefore gives portString "CC" together with portNone = 1.
			If (buffByte And 2048) <> 0 Then 'CC
				gCmdTBL(pNo).portCC = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "CC"
			Else
				gCmdTBL(pNo).portCC = CShort(0)
			End If
			' Bit 12 (4096) only sets the flag. It adds no label and does not affect portNone.
			If (buffByte And 4096) <> 0 Then 'CEC
				gCmdTBL(pNo).portCEC = CShort(1)
			Else
				gCmdTBL(pNo).portCEC = CShort(0)
			End If

			' portNone is 1 when no destination bit was set, for example for "0" or non-numeric
			' text; in that case portString is empty.
			If (wDefault = False) Then
				gCmdTBL(pNo).portNone = 1
			Else
				gCmdTBL(pNo).portNone = 0
			End If
		Catch ex As Exception
			' Reached, for example, when pNo is outside gCmdTBL. Fields written before the failure
			' stay updated, the rest keep old values, and the mask is still returned.
			Console.WriteLine("mGetPort801 " & ex.Message)
		End Try
	End Function
	'****************************************************************
	'AMP7101(AMP1:Panther)
	'****************************************************************
	Public Function mGetPort701AMP(ByVal pNo As Integer, ByVal pString As String) As Integer
		' Same decoding scheme as mGetPort6203 with a different bit layout: bits 0 to 3 go to RS1,
		' RS2, RS3 and RS4, bits 4 to 11 to LAN1 to LAN8, bit 12 to loopback, bit 13 to CC and bit
		' 14 to CEC.
		Dim buffByte As Integer
		Dim wDefault As Boolean

		' Same parse as the other decoders: Val reads leading digits, and a CInt overflow here is
		' raised outside the Try.
		buffByte = CInt(Val(pString))
		wDefault = False

		' Returned before any table write, so it survives a failure inside the Try.
		mGetPort701AMP = buffByte
		Try
			' portLAN9 to portLAN16 are not written by this decoder and keep their previous
			' values.
			gCmdTBL(pNo).portString = ""
			If (buffByte And 1) <> 0 Then
				gCmdTBL(pNo).portRS1 = CShort(1)
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS1 = CShort(0)
			End If
			' Bit 1 (2) is used here for RS2, unlike the 6203 layout.
			If (buffByte And 2) <> 0 Then
				gCmdTBL(pNo).portRS2 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS2"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS2 = CShort(0)
			End If
			' Bit 2 (4) sets portRS3, labelled "OUT C".
			If (buffByte And 4) <> 0 Then
				gCmdTBL(pNo).portRS3 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "OUT C"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS3 = CShort(0)
			End If
			' Bit 3 (8) sets portRS4, labelled "IN5".
			If (buffByte And 8) <> 0 Then
				gCmdTBL(pNo).portRS4 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "IN5"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS4 = CShort(0)
			End If

			' LAN1 to LAN8 sit on bits 4 to 11 (16 to 2048), four positions higher than in the
			' 6203 layout.
			If (buffByte And 16) <> 0 Then 'LAN1
				gCmdTBL(pNo).portLAN1 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN1 = 0
			End If
			If (buffByte And 32) <> 0 Then 'LAN2
				gCmdTBL(pNo).portLAN2 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN2 = CShort(0)
			End If
			If (buffByte And 64) <> 0 Then 'LAN3
				gCmdTBL(pNo).portLAN3 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN3 = CShort(0)
			End If
			If (buffByte And 128) <> 0 Then 'LAN4
				gCmdTBL(pNo).portLAN4 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN4 = CShort(0)
			End If
			If (buffByte And 256) <> 0 Then 'LAN5
				gCmdTBL(pNo).portLAN5 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN5 = CShort(0)
			End If
			If (buffByte And 512) <> 0 Then 'LAN6
				gCmdTBL(pNo).portLAN6 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN6 = CShort(0)
			End If
			If (buffByte And 1024) <> 0 Then 'LAN7
				gCmdTBL(pNo).portLAN7 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN7 = CShort(0)
			End If
			If (buffByte And 2048) <> 0 Then 'LAN8
				gCmdTBL(pNo).portLAN8 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN8 = CShort(0)
			End If
			' Bit 12 (4096) is loopback here. In the 6203 layout the same value is CEC, so passing
			' a mask to the wrong decoder changes its meaning.
			If (buffByte And 4096) <> 0 Then 'LP
				gCmdTBL(pNo).portLoopBack = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
				wDefault = True
			Else
				gCmdTBL(pNo).portLoopBack = CShort(0)
			End If
			'O:CC IN4:CC
			If (buffByte And 8192) <> 0 Then
				' Bit 13 (8192) adds "CC" but does not count toward wDefault. Worked example:
				' "8210" = 8192+16+2 gives "RS2,LAN1,CC" and portNone 0.
				gCmdTBL(pNo).portCC = 1
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "CC"
			Else
				gCmdTBL(pNo).portCC = 0
			End If

			'CEC
			If (buffByte And 16384) <> 0 Then
				' Bit 14 (16384) sets the CEC flag only, with no label.
				gCmdTBL(pNo).portCEC = 1
			Else
				gCmdTBL(pNo).portCEC = CShort(0)
			End If

			' 1 only when none of the RS, LAN or loopback bits were set.
			If (wDefault = False) Then
				gCmdTBL(pNo).portNone = 1
			Else
				gCmdTBL(pNo).portNone = 0
			End If
		Catch ex As Exception
			' Same handling as the other decoders: the error is logged, the entry may be partly
			' updated, and the mask is returned.
			Console.WriteLine("mGetPort801 " & ex.Message)
		End Try
	End Function
	'****************************************************************
	'VideoSwitcher
	'****************************************************************
	Public Function mGetPortMSDS(ByVal pNo As Integer, ByVal pString As String) As Integer
		' Same decoding scheme with a third layout: RS1 on bit 0, RS3 and RS4 on bits 1 and 2,
		' LAN1 to LAN8 on bits 3 to 10, loopback on bit 11, CC on bit 12 and CEC on bit 13.
		Dim buffByte As Integer
		Dim wDefault As Boolean

		buffByte = CInt(Val(pString))
		wDefault = False

		' Returned unchanged whatever happens in the Try.
		mGetPortMSDS = buffByte
		Try
			' portRS2 and portLAN9 to portLAN16 are not touched by this decoder.
			gCmdTBL(pNo).portString = ""
			If (buffByte And 1) <> 0 Then
				gCmdTBL(pNo).portRS1 = CShort(1)
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS1 = CShort(0)
			End If
			If (buffByte And 2) <> 0 Then
				' Bit 1 (2) sets portRS3, labelled "1B RS".
				gCmdTBL(pNo).portRS3 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "1B " & "RS"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS3 = CShort(0)
			End If
			If (buffByte And 4) <> 0 Then
				' Bit 2 (4) sets portRS4, labelled "2B RS".
				gCmdTBL(pNo).portRS4 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "2B " & "RS"
				wDefault = True
			Else
				gCmdTBL(pNo).portRS4 = CShort(0)
			End If

			' LAN1 to LAN8 occupy bits 3 to 10 (8 to 1024).
			If (buffByte And 8) <> 0 Then 'LAN1
				gCmdTBL(pNo).portLAN1 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN1 = 0
			End If
			If (buffByte And 16) <> 0 Then 'LAN2
				gCmdTBL(pNo).portLAN2 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN2 = CShort(0)
			End If
			If (buffByte And 32) <> 0 Then 'LAN3
				gCmdTBL(pNo).portLAN3 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN3 = CShort(0)
			End If
			If (buffByte And 64) <> 0 Then 'LAN4
				gCmdTBL(pNo).portLAN4 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN4 = CShort(0)
			End If

			If (buffByte And 128) <> 0 Then 'LAN5
				gCmdTBL(pNo).portLAN5 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN5 = CShort(0)
			End If
			If (buffByte And 256) <> 0 Then 'LAN6
				gCmdTBL(pNo).portLAN6 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN6 = CShort(0)
			End If
			If (buffByte And 512) <> 0 Then 'LAN7
				gCmdTBL(pNo).portLAN7 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN7 = CShort(0)
			End If
			If (buffByte And 1024) <> 0 Then 'LAN8
				gCmdTBL(pNo).portLAN8 = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
				wDefault = True
			Else
				gCmdTBL(pNo).portLAN8 = CShort(0)
			End If
			If (buffByte And 2048) <> 0 Then 'LP
				' Bit 11 (2048) is loopback in this layout.
				gCmdTBL(pNo).portLoopBack = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
				wDefault = True
			Else
				gCmdTBL(pNo).portLoopBack = CShort(0)
			End If

			If (buffByte And 4096) <> 0 Then 'CC
				' Bit 12 (4096) adds "CC" without setting wDefault. Worked example: "4096" gives
				' portString "CC" and portNone 1.
				gCmdTBL(pNo).portCC = CShort(1)
				If (gCmdTBL(pNo).portString <> "") Then
					gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
				End If
				gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "CC"
			Else
				gCmdTBL(pNo).portCC = CShort(0)
			End If
			If (buffByte And 8192) <> 0 Then 'CEC
				' Bit 13 (8192) sets the CEC flag only.
				gCmdTBL(pNo).portCEC = CShort(1)
			Else
				gCmdTBL(pNo).portCEC = CShort(0)
			End If

			' Worked example: "2051" = 2048+2+1 sets RS1, RS3 and loopback, giving "RS1,1B RS,LP"
			' and portNone 0.
			If (wDefault = False) Then
				gCmdTBL(pNo).portNone = 1
			Else
				gCmdTBL(pNo).portNone = 0
			End If
		Catch ex As Exception
			' Logged and swallowed; the caller still receives the parsed mask.
			Console.WriteLine("mGetPort801 " & ex.Message)
		End Try
	End Function
	''' <summary>
	''' Fills pParam from index 0 with integers read from pMsg and returns how many were stored. The
	''' caller must supply an array large enough for every field.
	''' </summary>
	Public Function mGetParam(ByVal pMsg As String, ByRef pParam() As Integer) As Integer
		Dim i As Integer
		Dim work As String
		Dim buff As String
		Dim strBuff As String
		' Index of the next pParam slot to fill, and also the final count.
		Dim cCount As Integer

		Try
			' Set first so every early exit and every caught exception returns 0, even if pParam
			' was already partly filled.
			mGetParam = 0
			work = pMsg
			cCount = 0
			buff = ""

			strBuff = ""
			' Messages of four characters or fewer (a Nothing string also has length 0) return 0
			' and leave pParam untouched.
			If Len(work) <= 4 Then
				Exit Function
			End If
			' Visits characters 6 through the end of pMsg: Mid position 5+i runs from 6 up to Len.
			' The first five characters are always skipped, so a five-character message also
			' yields 0.
			For i = 1 To Len(work) - 5

				strBuff = Mid(pMsg, 5 + i, 1)

				Select Case strBuff
					Case ","
						' Each comma closes a field. An empty field stores Val("") = 0, so "12,,3"
						' gives 12, 0 and 3. Val ignores spaces, and a fractional result is
						' rounded on the implicit conversion to Integer.
						pParam(cCount) = Val(buff)
						cCount = cCount + 1
						buff = ""
					' CR, LF and ";" each store the pending field and stop parsing, so anything
					' after the first terminator is ignored.
					Case vbCr
						pParam(cCount) = Val(buff)
						cCount = cCount + 1
						buff = ""
						Exit For
					Case vbLf
						pParam(cCount) = Val(buff)
						cCount = cCount + 1
						buff = ""
						Exit For
					Case ";"
						pParam(cCount) = Val(buff)
						cCount = cCount + 1
						buff = ""
						Exit For
					Case Else
						' Any other character, digits or not, is collected; Val later reads only
						' its leading numeric part.
						buff = buff & strBuff
				End Select
			Next

			' Stores a final field that had no terminator. After a terminator buff is already
			' empty, so nothing is stored twice. Worked example: "ABCD=12,34;" skips "ABCD=",
			' stores 12 at index 0 and 34 at index 1, and returns 2.
			If buff <> "" Then
				pParam(cCount) = Val(buff)
				cCount = cCount + 1
			End If
			mGetParam = cCount
		Catch ex As Exception
			' Typically reached when pParam is Nothing or there are more fields than array slots.
			' Slots already written stay filled, but the function returns 0.
			Console.WriteLine("mGetParam(例外処理) " & ex.Message)
		End Try
	End Function

End Module
End Namespace
