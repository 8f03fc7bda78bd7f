' Declares the module-wide tables and arrays that the program shares: command and receive tables,
' port configuration, audio and video state, tally data and names. It also provides routines that
' fill and query some of these tables. mSetComFormat fills the 48-entry communication format
' table, and mGetComFormat then searches it linearly, so the fill must run first.
' mGetOutputChannelFlag turns the global stMachineType into a run of enabled channel flags.
' mGetPort and mGetPort804FD each parse a numeric string into per-port flags and a comma-separated
' label in one gCmdTBL entry, and they use two different bit layouts.
Option Strict Off
Option Explicit On

Namespace TELVATO
Partial Module Module1
    ''' <summary>
    ''' An array declared with (n) holds n + 1 elements indexed 0 to n, so stCheck holds 83 flags;
    ''' every array below follows the same rule.
    ''' </summary>
    Public stCheck(82) As Boolean
    ''' <summary>
    ''' Sizes stComFormat once, when the module initializes, and bounds the search loop in
    ''' mGetComFormat; changing it at run time moves that loop bound but leaves the array length as
    ''' it was.
    ''' </summary>
    Public COMFORMAT_MAX As Integer = 48

    ''' <summary>
    ''' Holds 48 entries, indexed 0 to 47, which mSetComFormat fills.
    ''' </summary>
    Public stComFormat(COMFORMAT_MAX - 1) As tagComFormat

    Public gToggleStartupStatus(8) As Integer
    ''' <summary>
    ''' The single As clause covers all three names, so each of them is an Integer array.
    ''' </summary>
    Public gToggleBlink(21), gToggleLight(21), GBVSecter(3) As Integer
    Public gBitmapInputNo(3) As Integer
    ''' <summary>
    ''' Two-dimensional, with 4 rows of 9 elements each.
    ''' </summary>
    Public gBitmapInputNo5403(3, 8) As Integer
    Public gMasterControl(3) As Boolean
    Public gParallel(45) As Integer
    Public gTally(45) As Integer
    Public gPinID(50) As Integer
    Public stIXMETOR804FDOpt As Integer = 0

    Public gPJCmdTBL(62) As tagPJCommand
    Public gPJRecvCmdTBL(85) As tagPJRecvCommand

    ''' <summary>
    ''' Has 32 entries; the pNo argument of mGetPort and mGetPort804FD indexes this table, and an
    ''' index above 31 raises an exception that those functions catch and log.
    ''' </summary>
    Public gCmdTBL(31) As tagCommand
    Public gRecvCmdTBL(31) As tagRecvCommand
    Public gCmdLinkTBL(239) As tagCommandLink

    Public gSlaveTBL(7) As tagSlave
    Public stIP(4) As Integer
    Public stSub(4) As Integer
    Public stGwa(4) As Integer

    Public stIPOpt(4) As Integer
    Public stSubOpt(4) As Integer
    Public stGwaOpt(4) As Integer


    Public stAudioLevel(14) As Integer
    Public stAudioMixFlag(11) As Integer
    Public stVideoCh(3) As Integer
    Public stAudioCh(3) As Integer
    Public stSlaveVideoCh(7) As Integer
    Public stSlaveAudioCh(7) As Integer
    Public stMute(3) As Integer
    Public stDisplay(3) As Integer

    ''' <summary>
    ''' Holds 129 rows by 3 columns of strings.
    ''' </summary>
    Public stAsciiCode(128, 2) As String
    Public gLinkCmd(10) As Integer

    Public gAudioInput(9) As tagAudioInput

    Public gAudioOutput(7) As tagAudioOutput

    Public gCrossPoint(8) As tagCrossPoint

    Public gEtc As tagEtc

    Public Output(7) As tagOutput
    Public PortConfig As tagPortConfig
    Public gPortConfigTBL(20) As tagPortConfig

    Public stName(270) As String

    Public stAspect(29) As tagHV
    Public stAspectString(29) As String

    Public gBusyFlag As Boolean = False
    Public gTaskFlag(49) As Boolean
    ''' <summary>
    ''' As with the line of toggle arrays above, one As clause makes both names Integer arrays of 9
    ''' elements.
    ''' </summary>
    Public gToggle(8), gToggleStatus(8) As Integer
    Public gBackColorConfig(3) As tagBackColorConfig
    ''' <summary>
    ''' Two-dimensional, 4 by 4.
    ''' </summary>
    Public gBitmapConfig(3, 3) As tagBitmapConfig

    Public GBDCount As Integer = 1
    Public GBDSecter(3) As Integer
    Public stFleaze(3) As Integer
    ''' <summary>
    ''' Holds 574 entries, indexed 0 to 573.
    ''' </summary>
    Public stTallyDataTBL(573) As tagTallyData

    ''' <summary>
    ''' Fills all 48 entries in a fixed pattern. The first argument rises from 0 to 3 every 12
    ''' entries. The second is 1 for the first six of each twelve and 0 for the next six. The third
    ''' cycles 0, 2, 1 over successive pairs, and the fourth alternates 0 and 1. The index is
    ''' therefore first*12 + (1 - second)*6 + p*2 + fourth, where p is 0, 1 or 2 for third values 0,
    ''' 2 or 1. For DataSet(2, 0, 1, 1) that gives 24 + 6 + 4 + 1 = 35.
    ''' </summary>
    Sub mSetComFormat()
        Try
            stComFormat(0).DataSet(0, 1, 0, 0)
            stComFormat(1).DataSet(0, 1, 0, 1)
            stComFormat(2).DataSet(0, 1, 2, 0)
            stComFormat(3).DataSet(0, 1, 2, 1)
            stComFormat(4).DataSet(0, 1, 1, 0)
            stComFormat(5).DataSet(0, 1, 1, 1)

            stComFormat(6).DataSet(0, 0, 0, 0)
            stComFormat(7).DataSet(0, 0, 0, 1)
            stComFormat(8).DataSet(0, 0, 2, 0)
            stComFormat(9).DataSet(0, 0, 2, 1)
            stComFormat(10).DataSet(0, 0, 1, 0)
            stComFormat(11).DataSet(0, 0, 1, 1)

            stComFormat(12).DataSet(1, 1, 0, 0)
            stComFormat(13).DataSet(1, 1, 0, 1)
            stComFormat(14).DataSet(1, 1, 2, 0)
            stComFormat(15).DataSet(1, 1, 2, 1)
            stComFormat(16).DataSet(1, 1, 1, 0)
            stComFormat(17).DataSet(1, 1, 1, 1)

            stComFormat(18).DataSet(1, 0, 0, 0)
            stComFormat(19).DataSet(1, 0, 0, 1)
            stComFormat(20).DataSet(1, 0, 2, 0)
            stComFormat(21).DataSet(1, 0, 2, 1)
            stComFormat(22).DataSet(1, 0, 1, 0)
            stComFormat(23).DataSet(1, 0, 1, 1)

            stComFormat(24).DataSet(2, 1, 0, 0)
            stComFormat(25).DataSet(2, 1, 0, 1)
            stComFormat(26).DataSet(2, 1, 2, 0)
            stComFormat(27).DataSet(2, 1, 2, 1)
            stComFormat(28).DataSet(2, 1, 1, 0)
            stComFormat(29).DataSet(2, 1, 1, 1)

            stComFormat(30).DataSet(2, 0, 0, 0)
            stComFormat(31).DataSet(2, 0, 0, 1)
            stComFormat(32).DataSet(2, 0, 2, 0)
            stComFormat(33).DataSet(2, 0, 2, 1)
            stComFormat(34).DataSet(2, 0, 1, 0)
            stComFormat(35).DataSet(2, 0, 1, 1)

            stComFormat(36).DataSet(3, 1, 0, 0)
            stComFormat(37).DataSet(3, 1, 0, 1)
            stComFormat(38).DataSet(3, 1, 2, 0)
            stComFormat(39).DataSet(3, 1, 2, 1)
            stComFormat(40).DataSet(3, 1, 1, 0)
            stComFormat(41).DataSet(3, 1, 1, 1)

            stComFormat(42).DataSet(3, 0, 0, 0)
            stComFormat(43).DataSet(3, 0, 0, 1)
            stComFormat(44).DataSet(3, 0, 2, 0)
            stComFormat(45).DataSet(3, 0, 2, 1)
            stComFormat(46).DataSet(3, 0, 1, 0)
            stComFormat(47).DataSet(3, 0, 1, 1)


        Catch ex As Exception
            ' An exception stops the filling at the entry that raised it, and the remaining
            ' entries keep their prior values; the error is only written to the console.
            Console.WriteLine("mSetComFormat Error = " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Performs a linear search over stComFormat, comparing the Bps, DataBit, Parity and StopBit
    ''' fields, and returns the index of the first entry that matches all four. Its result is only
    ''' meaningful after mSetComFormat has filled the table.
    ''' </summary>
    Function mGetComFormat(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal pStopBit As Integer) As Integer
        '------------------------------------------------------------------------------- 
        '      機能 : 通信規約番号取得                                                           '
        '      引数 : pBps = ボーレートデータ 
        '             pDataBit = データビットデータ
        '             pParity = パリティデータ
        '             pStopBit = ストップバットデータ
        '      戻値 : NG :  12
        '-------------------------------------------------------------------------------
        Dim i As Integer

        Try
            ' Assigned before the loop, so this value is what comes back when no entry matches or
            ' when the search throws.
            mGetComFormat = 12
            For i = 0 To COMFORMAT_MAX - 1
                If stComFormat(i).Bps = pBps Then
                    If stComFormat(i).DataBit = pDataBit Then
                        If stComFormat(i).Parity = pParity Then
                            If stComFormat(i).StopBit = pStopBit Then
                                ' The CType does nothing here because i is already an Integer;
                                ' Exit For keeps the lowest matching index.
                                mGetComFormat = CType(i, Integer)
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Console.WriteLine("mGetComFormat " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears every element of the caller's array, then sets a leading run of elements to True
    ''' based on stMachineType. The run is one element for 4, 5 or 11, two for 6 or 7, three for 8,
    ''' four for 9 and eight for 10; any other value leaves all elements False. There is no Try
    ''' here, so an array shorter than the run throws to the caller, for example one with fewer than
    ''' 8 elements when the type is 10.
    ''' </summary>
    Sub mGetOutputChannelFlag(ByRef pDisplayFlag() As Boolean)

        Dim i As Integer

        ' Count is the LINQ extension on the array and equals its Length; clearing first means no
        ' element keeps a True from an earlier call.
        For i = 0 To pDisplayFlag.Count - 1
            pDisplayFlag(i) = False
        Next

        Select Case stMachineType
            Case 4, 5, 11
                pDisplayFlag(0) = True

            Case 6, 7
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True


            Case 8
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True


            Case 9
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True
                pDisplayFlag(3) = True


            Case 10
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True
                pDisplayFlag(3) = True
                pDisplayFlag(4) = True
                pDisplayFlag(5) = True
                pDisplayFlag(6) = True
                pDisplayFlag(7) = True

        End Select

    End Sub
    ''' <summary>
    ''' Parses pString with Val, returns that number unchanged, and decodes its bits into the port
    ''' flags and portString of gCmdTBL(pNo). Bits 1 and 2 are RS1 and RS2, 4 through 512 are LAN1
    ''' to LAN8, 1024 is LP, 2048 is TALLY (portCC) and 4096 is portCEC. Each of these flags is
    ''' written as 1 or 0 on every call, while portRS3 to portRS6 and portLAN9 to portLAN12 are not
    ''' written here.
    ''' </summary>
    Function mGetPort(ByVal pNo As Integer, ByVal pString As String) As Integer
        '------------------------------------------------------------------------------- 
        '      機能 : ポート取得                                                           '
        '-------------------------------------------------------------------------------
        Dim Lval As Integer = CType(Val(pString), Integer)
        ' Records whether any labelled port bit was seen, which decides portNone at the end.
        Dim b As Boolean = False

        ' Assigned before the Try, so the parsed value is still returned when pNo is out of range
        ' and the Try body throws.
        mGetPort = Lval

        Try
            ' With Option Strict Off, the Integer result of And converts implicitly to Boolean,
            ' and any nonzero result counts as True.
            If (Lval And 1) Then
                gCmdTBL(pNo).portRS1 = CType(1, Integer)
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "RS1"
                b = True
            Else
                gCmdTBL(pNo).portRS1 = CType(0, Integer)
            End If

            If (Lval And 2) Then
                gCmdTBL(pNo).portRS2 = CType(1, Integer)
                ' The comma goes before RS2 only if RS1 was set earlier in this same call, because
                ' portRS1 was just written above.
                If gCmdTBL(pNo).portRS1 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",RS2"
                Else
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "RS2"
                End If
                b = True
            Else
                gCmdTBL(pNo).portRS2 = CType(0, Integer)
            End If

            If (Lval And 4) Then
                gCmdTBL(pNo).portLAN1 = CType(1, Integer)
                ' LAN1 is always written with its full name, preceded by a comma only when
                ' portString already holds text.
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN1"
                b = True
            Else
                gCmdTBL(pNo).portLAN1 = CType(0, Integer)
            End If
            If (Lval And 8) Then
                gCmdTBL(pNo).portLAN2 = CType(1, Integer)
                ' Once any lower LAN port is set, each later LAN port is written as a bare digit.
                ' For example, Lval = 25 (1 + 8 + 16) appends RS1, then LAN2 in full because LAN1
                ' is 0, then 3 because LAN2 is 1, giving RS1,LAN2,3.
                If gCmdTBL(pNo).portLAN1 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",2"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN2"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN2 = CType(0, Integer)
            End If
            If (Lval And 16) Then
                gCmdTBL(pNo).portLAN3 = CType(1, Integer)
                ' Each test reads flags assigned earlier in this call, so the blocks must stay in
                ' ascending bit order for the shortened digits to come out right.
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",3"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN3"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN3 = CType(0, Integer)
            End If
            If (Lval And 32) Then
                gCmdTBL(pNo).portLAN4 = CType(1, Integer)
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",4"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN4"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN4 = CType(0, Integer)
            End If
            If (Lval And 64) Then
                gCmdTBL(pNo).portLAN5 = CType(1, Integer)
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",5"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN5"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN5 = CType(0, Integer)
            End If
            If (Lval And 128) Then
                gCmdTBL(pNo).portLAN6 = CType(1, Integer)
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",6"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN6"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN6 = CType(0, Integer)
            End If
            If (Lval And 256) Then
                gCmdTBL(pNo).portLAN7 = CType(1, Integer)
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",7"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN7"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN7 = CType(0, Integer)
            End If
            If (Lval And 512) Then
                gCmdTBL(pNo).portLAN8 = CType(1, Integer)
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 Or gCmdTBL(pNo).portLAN7 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ",8"
                Else
                    If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN8"
                End If
                b = True
            Else
                gCmdTBL(pNo).portLAN8 = CType(0, Integer)
            End If
            If (Lval And 1024) Then
                gCmdTBL(pNo).portLoopBack = CType(1, Integer)
                ' LP and TALLY always use their full labels, with a comma whenever text comes
                ' before them.
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LP"
                b = True
            Else
                gCmdTBL(pNo).portLoopBack = CType(0, Integer)
            End If
            If (Lval And 2048) Then
                gCmdTBL(pNo).portCC = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "TALLY"
                b = True
            Else
                gCmdTBL(pNo).portCC = CType(0, Integer)
            End If

            ' CEC sets its flag but adds no label and leaves b unchanged, so Lval = 4096 on its
            ' own still ends with portNone = 1.
            If (Lval And 4096) Then
                gCmdTBL(pNo).portCEC = CType(1, Integer)
            Else
                gCmdTBL(pNo).portCEC = CType(0, Integer)
            End If


            ' portNone is 1 only when none of bits 1 through 2048 was set; this includes Lval = 0,
            ' which Val returns for an empty or non-numeric pString.
            If b = False Then
                gCmdTBL(pNo).portNone = 1
            Else
                gCmdTBL(pNo).portNone = 0
            End If

        Catch ex As Exception
            Console.WriteLine("mGetPort " & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Decodes the same kind of number with a different bit layout. Bits 1 and 2 are RS1 and RS2,
    ''' and 4 to 32 are portRS3 to portRS6, labelled OUT1B RS to OUT4B RS. Bits 64 to 8192 are LAN1
    ''' to LAN8, and 16384 to 131072 are portLAN9 to portLAN12, labelled OUT1B LAN to OUT4B LAN. Bit
    ''' 262144 is LP and 524288 is portCEC. Unlike mGetPort, every label is written in full and
    ''' portCC is left as it was; for example, 1 + 64 + 128 = 193 gives RS1,LAN1,LAN2.
    ''' </summary>
    Function mGetPort804FD(ByVal pNo As Integer, ByVal pString As String) As Integer
        '------------------------------------------------------------------------------- 
        '      機能 : ポート取得                                                           '
        '-------------------------------------------------------------------------------
        Dim Lval As Integer = CType(Val(pString), Integer)
        Dim b As Boolean = False

        ' As in mGetPort, this is set before the Try, so the caller gets the parsed number back
        ' even when the table access fails.
        mGetPort804FD = Lval

        Try
            ' Clearing portString first means the label reflects only this call's bits, and the
            ' comma tests below only see text added in this call.
            gCmdTBL(pNo).portString = ""

            If (Lval And 1) Then
                gCmdTBL(pNo).portRS1 = CType(1, Integer)
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "RS1"
                b = True
            Else
                gCmdTBL(pNo).portRS1 = CType(0, Integer)
            End If

            If (Lval And 2) Then
                gCmdTBL(pNo).portRS2 = CType(1, Integer)
                ' This Len test and the <> "" test used further down behave the same way: each
                ' adds the separating comma only after existing text.
                If Len(gCmdTBL(pNo).portString) <> 0 Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "RS2"
                b = True
            Else
                gCmdTBL(pNo).portRS2 = CType(0, Integer)
            End If

            If (Lval And 4) Then
                gCmdTBL(pNo).portRS3 = CType(1, Integer)
                If Len(gCmdTBL(pNo).portString) <> 0 Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT1B RS"
                b = True
            Else
                gCmdTBL(pNo).portRS3 = CType(0, Integer)
            End If

            If (Lval And 8) Then
                gCmdTBL(pNo).portRS4 = CType(1, Integer)
                If Len(gCmdTBL(pNo).portString) <> 0 Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT2B RS"
                b = True
            Else
                gCmdTBL(pNo).portRS4 = CType(0, Integer)
            End If

            If (Lval And 16) Then
                gCmdTBL(pNo).portRS5 = CType(1, Integer)
                If Len(gCmdTBL(pNo).portString) <> 0 Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT3B RS"
                b = True
            Else
                gCmdTBL(pNo).portRS5 = CType(0, Integer)
            End If

            If (Lval And 32) Then
                gCmdTBL(pNo).portRS6 = CType(1, Integer)
                If Len(gCmdTBL(pNo).portString) <> 0 Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT4B RS"
                b = True
            Else
                gCmdTBL(pNo).portRS6 = CType(0, Integer)
            End If

            If (Lval And 64) Then
                ' The LAN bits here start at 64 rather than 4, so the same number decodes to
                ' different ports than in mGetPort; the value 4 means LAN1 there but portRS3 here.
                gCmdTBL(pNo).portLAN1 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN1"
                b = True
            Else
                gCmdTBL(pNo).portLAN1 = CType(0, Integer)
            End If
            If (Lval And 128) Then
                gCmdTBL(pNo).portLAN2 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN2"
                b = True
            Else
                gCmdTBL(pNo).portLAN2 = CType(0, Integer)
            End If
            If (Lval And 256) Then
                gCmdTBL(pNo).portLAN3 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN3"
                b = True
            Else
                gCmdTBL(pNo).portLAN3 = CType(0, Integer)
            End If
            If (Lval And 512) Then
                gCmdTBL(pNo).portLAN4 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN4"
                b = True
            Else
                gCmdTBL(pNo).portLAN4 = CType(0, Integer)
            End If
            If (Lval And 1024) Then
                gCmdTBL(pNo).portLAN5 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN5"
                b = True
            Else
                gCmdTBL(pNo).portLAN5 = CType(0, Integer)
            End If
            If (Lval And 2048) Then
                gCmdTBL(pNo).portLAN6 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN6"
                b = True
            Else
                gCmdTBL(pNo).portLAN6 = CType(0, Integer)
            End If
            If (Lval And 4096) Then
                gCmdTBL(pNo).portLAN7 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN7"
                b = True
            Else
                gCmdTBL(pNo).portLAN7 = CType(0, Integer)
            End If
            If (Lval And 8192) Then
                gCmdTBL(pNo).portLAN8 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LAN8"
                b = True
            Else
                gCmdTBL(pNo).portLAN8 = CType(0, Integer)
            End If
            ' Bits 16384 to 131072 set portLAN9 to portLAN12, which mGetPort never writes.
            If (Lval And 16384) Then
                gCmdTBL(pNo).portLAN9 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT1B LAN"
                b = True
            Else
                gCmdTBL(pNo).portLAN9 = CType(0, Integer)
            End If
            If (Lval And 32768) Then
                gCmdTBL(pNo).portLAN10 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT2B LAN"
                b = True
            Else
                gCmdTBL(pNo).portLAN10 = CType(0, Integer)
            End If
            If (Lval And 65536) Then
                gCmdTBL(pNo).portLAN11 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT3B LAN"
                b = True
            Else
                gCmdTBL(pNo).portLAN11 = CType(0, Integer)
            End If
            If (Lval And 131072) Then
                gCmdTBL(pNo).portLAN12 = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "OUT4B LAN"
                b = True
            Else
                gCmdTBL(pNo).portLAN12 = CType(0, Integer)
            End If


            ' LP moves to bit 262144 here, whereas mGetPort uses 1024.
            If (Lval And 262144) Then
                gCmdTBL(pNo).portLoopBack = CType(1, Integer)
                If gCmdTBL(pNo).portString <> "" Then gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + ","
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString + "LP"
                b = True
            Else
                gCmdTBL(pNo).portLoopBack = CType(0, Integer)
            End If


            ' CEC adds no label and leaves b unchanged, so Lval = 524288 on its own gives portNone
            ' = 1.
            If (Lval And 524288) Then
                gCmdTBL(pNo).portCEC = CType(1, Integer)
            Else
                gCmdTBL(pNo).portCEC = CType(0, Integer)
            End If


            ' portNone is 1 when none of bits 1 through 262144 is set.
            If b = False Then
                gCmdTBL(pNo).portNone = 1
            Else
                gCmdTBL(pNo).portNone = 0
            End If

        Catch ex As Exception
            ' Errors such as an out-of-range pNo are only logged; flags already written in this
            ' call stay in place, and the return value is still Lval.
            Console.WriteLine("mGetPort804FD " & ex.Message)
        End Try

    End Function

End Module
End Namespace
