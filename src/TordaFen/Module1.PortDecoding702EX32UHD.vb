' Turns a numeric port setting into per-port 0/1 flags and a comma-separated label string stored
' in gCmdTBL(pNo), with one decoder for each of three device bit layouts. Each function parses
' pString with Val, clears portString, and tests its masks from the lowest bit up. For each port
' it sets the field to 1 or 0 and appends a label when the port is present. It then sets portNone
' and returns the parsed integer. Each function writes only its own fields, so any other gCmdTBL
' fields keep whatever an earlier call left there.
Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Decodes the layout with RS1 at bit 1, RS3 and RS4 at 2 and 4, LAN1 to LAN8 on the next
    ''' masks, LP at &amp;H800 and CEC at &amp;H1000. For example, "9" is 1 Or 8, which sets portRS1
    ''' and portLAN1, gives portString "RS1,LAN1" and sets portNone to 0.
    ''' </summary>
    Public Function mGetPort702(ByVal pNo As Integer, ByVal pString As String) As Integer
        Dim sVal As Integer
        Dim flg As Boolean

        ' Val reads the leading number and gives 0 for empty or non-numeric text, so "abc" decodes
        ' as no ports. The Double result is converted to Integer before the Try, so a value
        ' outside Integer range throws to the caller instead of being logged. A negative value
        ' such as "-1" has every bit set, so every tested flag becomes 1.
        sVal = Val(pString)
        flg = False
        ' The return value is set before decoding, so the caller still gets the parsed number when
        ' the Try block catches an exception.
        mGetPort702 = sVal

        Try
            ' Labels are only ever appended, so the string must be cleared first or labels from
            ' the previous call on the same entry would pile up.
            gCmdTBL(pNo).portString = ""
            ' The masked Integer converts to True when it is nonzero, so each test checks a single
            ' bit.
            If (sVal And 1) Then       'Bit0 - "RS1"
                gCmdTBL(pNo).portRS1 = 1
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
                flg = True
            Else
                gCmdTBL(pNo).portRS1 = 0
            End If

            If (sVal And 2) Then        'Bit1 - "RS3"
                gCmdTBL(pNo).portRS3 = 1
                ' A comma is added only after an earlier label, so the list never starts with one.
                ' For example, "2" alone gives My.Resources.STR_OUT & "1B RS", and "3" gives
                ' "RS1," followed by that same text.
                If Len(gCmdTBL(pNo).portString) <> 0 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "1B RS"
                flg = True
            Else
                gCmdTBL(pNo).portRS3 = 0
            End If

            If (sVal And 4) Then        'Bit2 - "RS4"
                gCmdTBL(pNo).portRS4 = 1
                If Len(gCmdTBL(pNo).portString) <> 0 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "2B RS"
                flg = True
            Else
                gCmdTBL(pNo).portRS4 = 0
            End If

            If (sVal And 8) Then       'Bit3 - "LAN1"
                gCmdTBL(pNo).portLAN1 = 1
                ' From here on, the emptiness check uses <> "" instead of Len; both give the same
                ' result for a string.
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
                flg = True
            Else
                gCmdTBL(pNo).portLAN1 = 0
            End If

            If (sVal And 16) Then       'Bit4 - "LAN2"
                gCmdTBL(pNo).portLAN2 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
                flg = True
            Else
                gCmdTBL(pNo).portLAN2 = 0
            End If

            If (sVal And 32) Then       'Bit5 - "LAN3"
                gCmdTBL(pNo).portLAN3 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
                flg = True
            Else
                gCmdTBL(pNo).portLAN3 = 0
            End If

            If (sVal And 64) Then        ' Bit6 - "LAN4" 600も
                gCmdTBL(pNo).portLAN4 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
                flg = True
            Else
                gCmdTBL(pNo).portLAN4 = 0
            End If

            ' LAN5 and LAN6 are tested with the named constants rather than literals, so changing
            ' NAME_SLAVE3_CH4_DOWN or NAME_MEM2_DOWN also changes this decoding.
            If (sVal And NAME_SLAVE3_CH4_DOWN) Then   'Bit7 - "LAN5"
                gCmdTBL(pNo).portLAN5 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
                flg = True
            Else
                gCmdTBL(pNo).portLAN5 = 0
            End If

            If (sVal And NAME_MEM2_DOWN) Then       'Bit8 - "LAN6"
                gCmdTBL(pNo).portLAN6 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
                flg = True
            Else
                gCmdTBL(pNo).portLAN6 = 0
            End If

            ' The literal masks continue at &H200 for LAN7 and &H400 for LAN8.
            If (sVal And &H200) Then       'Bit9 - "LAN7"
                gCmdTBL(pNo).portLAN7 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
                flg = True
            Else
                gCmdTBL(pNo).portLAN7 = 0
            End If

            If (sVal And &H400) Then       'Bit10 - "LAN8"
                gCmdTBL(pNo).portLAN8 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
                flg = True
            Else
                gCmdTBL(pNo).portLAN8 = 0
            End If

            If (sVal And &H800) Then        ' Bit11 - "LP"
                gCmdTBL(pNo).portLoopBack = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
                flg = True
            Else
                gCmdTBL(pNo).portLoopBack = 0
            End If

            ' CEC only sets its field. It adds no label and leaves flg alone, so "4096" gives an
            ' empty portString with portNone = 1 and portCEC = 1.
            If (sVal And &H1000) Then        'Bit12 - CEC
                gCmdTBL(pNo).portCEC = 1
            Else
                gCmdTBL(pNo).portCEC = 0
            End If

            ' When portNone is 1, portString is empty, because every labelled branch also sets
            ' flg.
            If flg = False Then
                gCmdTBL(pNo).portNone = 1
            Else
                gCmdTBL(pNo).portNone = 0
            End If

        Catch ex As Exception
            ' The error goes only to the console. Fields written before the failure keep their new
            ' values, the rest keep their old ones, and the return value is unaffected.
            Console.WriteLine("mGetPort702 " & ex.Message)
        End Try
        Return mGetPort702
    End Function


    '---------------------------------------------------------------------
    '   関数名   ：mGetPortEX32
    '   機能     ：入力端子をRS232C/LAN/Loop Back"で表示
    '   備考     ：なし
    '   戻り値   ：ポート設定値
    '   備考     ：AVC-EX32K、V-F200/N510/N210
    '---------------------------------------------------------------------
    Public Function mGetPortEX32(ByVal pNo As Integer, ByVal pString As String) As Integer
        Dim sVal As Integer
        Dim flg As Boolean

        ' Uses the same parsing and the same out-of-range behaviour as mGetPort702.
        sVal = Val(pString)
        flg = False
        mGetPortEX32 = sVal
        Try
            ' The string must be reset here too, because the shortened LAN entries are appended
            ' directly onto whatever text is already there.
            gCmdTBL(pNo).portString = ""
            If (sVal And &H1) Then       'Bit0 - RS232C(無ければエラー)
                gCmdTBL(pNo).portRS1 = 1
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
                flg = True
            Else
                gCmdTBL(pNo).portRS1 = 0
            End If

            ' LAN1 is the first LAN, so it always gets its full label. For example, "3" gives
            ' "RS1,LAN1".
            If (sVal And &H2) Then       'Bit1 - "LAN1"
                gCmdTBL(pNo).portLAN1 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
                flg = True
            Else
                gCmdTBL(pNo).portLAN1 = 0
            End If

            If (sVal And &H4) Then       'Bit2 - "LAN2"
                gCmdTBL(pNo).portLAN2 = 1
                ' If LAN1 has already been written, only ",2" is appended. For example, "6" (&H2
                ' Or &H4) gives "LAN1,2", and "5" (&H1 Or &H4) gives "RS1,LAN2".
                If gCmdTBL(pNo).portLAN1 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",2"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN2 = 0
            End If

            If (sVal And &H8) Then       'Bit3 - "LAN3"
                gCmdTBL(pNo).portLAN3 = 1
                ' This test reads LAN fields that earlier blocks of this same call have just set
                ' to 0 or 1, so the blocks must stay in ascending order. If they were reordered,
                ' the test would read stale values from the previous decode. For example, "20"
                ' (&H4 Or &H10) gives "LAN2,4".
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",3"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN3 = 0
            End If

            If (sVal And &H10) Then       'Bit4 - "LAN4"
                gCmdTBL(pNo).portLAN4 = 1
                ' Each later LAN check ORs together every lower LAN field, so one earlier LAN in
                ' any position is enough to select the short form. For example, "26" (&H2 Or &H8
                ' Or &H10) gives "LAN1,3,4".
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",4"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN4 = 0
            End If

            If (sVal And &H20) Then       'Bit5 - "LAN5"
                gCmdTBL(pNo).portLAN5 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",5"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN5 = 0
            End If

            If (sVal And &H40) Then       'Bit6 - "LAN6"
                gCmdTBL(pNo).portLAN6 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 _
                        Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",6"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN6 = 0
            End If

            ' LAN7 and LAN8 use the same named constants as mGetPort702, here in the next two LAN
            ' positions.
            If (sVal And NAME_SLAVE3_CH4_DOWN) Then       'Bit7 - "LAN7"
                gCmdTBL(pNo).portLAN7 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 _
                        Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",7"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN7 = 0
            End If

            If (sVal And NAME_MEM2_DOWN) Then       'Bit8 - "LAN8"
                gCmdTBL(pNo).portLAN8 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 _
                        Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 _
                        Or gCmdTBL(pNo).portLAN7 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",8"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
                End If
                flg = True
            Else
                gCmdTBL(pNo).portLAN8 = 0
            End If

            ' LP is checked after the LAN list, so it always comes last and is never shortened.
            ' For example, "1030" (&H2 Or &H4 Or &H400) gives "LAN1,2,LP". Bits that no block
            ' tests leave no trace in gCmdTBL but stay in the returned value.
            If (sVal And &H400) Then        'Bit10 - "LP"
                gCmdTBL(pNo).portLoopBack = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
                flg = True
            Else
                gCmdTBL(pNo).portLoopBack = 0
            End If

            ' portNone is 1 only when RS1, all eight LAN bits and LP are all clear, which is also
            ' the case where portString stays empty.
            If flg = False Then
                gCmdTBL(pNo).portNone = 1
            Else
                gCmdTBL(pNo).portNone = 0
            End If

        Catch ex As Exception
            Console.WriteLine("mGetPort " & ex.Message)
        End Try
        Return mGetPortEX32
    End Function

    '---------------------------------------------------------------------
    '   関数名   ：mGetPort801UHD
    '   機能     ：入力端子をRS232C/LAN"で表示
    '   備考     ：なし
    '   戻り値   ：ポート設定値
    '   備考     ：V-801UHD
    '---------------------------------------------------------------------
    Public Function mGetPort801UHD(ByVal pNo As Integer, ByVal pString As String) As Integer
        Dim sVal As Integer
        Dim flg As Boolean

        sVal = Val(pString)
        flg = False
        mGetPort801UHD = sVal

        Try
            gCmdTBL(pNo).portString = ""
            If (sVal And 1) Then       'Bit0 - "RS1"
                gCmdTBL(pNo).portRS1 = 1
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
                flg = True
            Else
                gCmdTBL(pNo).portRS1 = 0
            End If

            ' RS3 and RS4 build the same STR_OUT-prefixed labels as in mGetPort702, so changing
            ' that resource string changes both functions' output.
            If (sVal And 2) Then        'Bit1 - "RS3"
                gCmdTBL(pNo).portRS3 = 1
                If Len(gCmdTBL(pNo).portString) <> 0 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "1B RS"
                flg = True
            Else
                gCmdTBL(pNo).portRS3 = 0
            End If

            If (sVal And 4) Then        'Bit2 - "RS4"
                gCmdTBL(pNo).portRS4 = 1
                If Len(gCmdTBL(pNo).portString) <> 0 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "2B RS"
                flg = True
            Else
                gCmdTBL(pNo).portRS4 = 0
            End If

            ' Its field is portRS5, but its label is "IN8 RS". For example, "9" gives "RS1,IN8
            ' RS".
            If (sVal And &H8) Then        'Bit3 - "INP8 RS232C"
                gCmdTBL(pNo).portRS5 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "IN8 RS"
                flg = True
            Else
                gCmdTBL(pNo).portRS5 = 0
            End If

            ' In this layout each LAN sits one bit higher than in mGetPort702, so the same value
            ' decodes differently. For example, "16" is LAN1 here but LAN2 for mGetPort702.
            If (sVal And &H10) Then       'Bit4 - "LAN1"
                gCmdTBL(pNo).portLAN1 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"
                flg = True
            Else
                gCmdTBL(pNo).portLAN1 = 0
            End If

            If (sVal And &H20) Then       'Bit5 - "LAN2"
                gCmdTBL(pNo).portLAN2 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"
                flg = True
            Else
                gCmdTBL(pNo).portLAN2 = 0
            End If

            If (sVal And &H40) Then       'Bit6 - "LAN3"
                gCmdTBL(pNo).portLAN3 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"
                flg = True
            Else
                gCmdTBL(pNo).portLAN3 = 0
            End If

            If (sVal And &H80) Then       'Bit7 - "LAN4"
                gCmdTBL(pNo).portLAN4 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"
                flg = True
            Else
                gCmdTBL(pNo).portLAN4 = 0
            End If

            If (sVal And &H100) Then       'Bit8 - "LAN5"
                gCmdTBL(pNo).portLAN5 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"
                flg = True
            Else
                gCmdTBL(pNo).portLAN5 = 0
            End If

            If (sVal And &H200) Then       'Bit9 - "LAN6"
                gCmdTBL(pNo).portLAN6 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"
                flg = True
            Else
                gCmdTBL(pNo).portLAN6 = 0
            End If

            If (sVal And &H400) Then       'Bit10 - "LAN7"
                gCmdTBL(pNo).portLAN7 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"
                flg = True
            Else
                gCmdTBL(pNo).portLAN7 = 0
            End If

            If (sVal And &H800) Then       'Bit11 - "LAN8"
                gCmdTBL(pNo).portLAN8 = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"
                flg = True
            Else
                gCmdTBL(pNo).portLAN8 = 0
            End If

            ' LP uses &H1000 here, which mGetPort702 treats as CEC.
            If (sVal And &H1000) Then        ' Bit12 - "LP"
                gCmdTBL(pNo).portLoopBack = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"
                flg = True
            Else
                gCmdTBL(pNo).portLoopBack = 0
            End If

            ' CC is appended after LP. For example, "12288" (&H1000 Or &H2000) gives "LP,CC".
            If (sVal And &H2000) Then        ' Bit13 - "CC"
                gCmdTBL(pNo).portCC = 1
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "CC"
            Else
                gCmdTBL(pNo).portCC = 0
            End If

            ' As in mGetPort702, CEC sets only its field and never adds text to portString.
            If (sVal And &H4000) Then        'Bit14 - CEC
                gCmdTBL(pNo).portCEC = 1
            Else
                gCmdTBL(pNo).portCEC = 0
            End If

            If flg = False Then
                gCmdTBL(pNo).portNone = 1
            Else
                gCmdTBL(pNo).portNone = 0
            End If

        Catch ex As Exception
            ' Exceptions are handled the same way as in the other two decoders: the error is
            ' logged and the parsed value is still returned.
            Console.WriteLine("mGetPort801 " & ex.Message)
        End Try
        Return mGetPort801UHD
    End Function


    ''' <summary>
    ''' The constant is Private, so only code in Module1's partial parts can use the 8192 value.
    ''' </summary>
    Private Const TCP_SEND_BUFFER_SIZE As Integer = 8192

End Module
End Namespace
