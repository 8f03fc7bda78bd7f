' Builds a 48-entry table of communication formats and finds a format's index from its four
' values. It also works out which output channel slots a machine model shows, and decodes port
' bitmasks into port flags and a readable port list for one gCmdTBL entry. mSetComFormat must fill
' stComFormat before mGetComFormat can find anything but its fallback. mGetPort and mGetPort804FD
' write the same gCmdTBL fields but read different bit layouts, so the same number decodes
' differently in each. The public properties give the program shared state for an analog output
' setting and an offline flag.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Namespace TordaFen
Partial Module Module1

    Public Property gAnalogOutput As Integer
    Public Property OfflineFlag As Boolean = False


    ''' <summary>
    ''' Fills the table in a fixed order: index = 12*a + 6*(1-b) + 2*k + d. Here a, b, c and d are
    ''' the four DataSet arguments, and k is 0, 1 or 2 for c = 0, 2 or 1. For example, DataSet(1, 0,
    ''' 2, 1) gives 12 + 6 + 2 + 1 = 21. Code that stores these indices depends on this order.
    ''' </summary>
    Public Sub mSetComFormat()
        Try

            ' Each block of six keeps the first two arguments fixed. Within it the third argument
            ' runs 0, 2, 1, and the fourth alternates 0, 1.
            stComFormat(0).DataSet(0, 1, 0, 0)
            stComFormat(1).DataSet(0, 1, 0, 1)
            stComFormat(2).DataSet(0, 1, 2, 0)
            stComFormat(3).DataSet(0, 1, 2, 1)
            stComFormat(4).DataSet(0, 1, 1, 0)
            stComFormat(5).DataSet(0, 1, 1, 1)

            ' Dropping the second argument from 1 to 0 shifts the same six combinations up by 6.
            stComFormat(6).DataSet(0, 0, 0, 0)
            stComFormat(7).DataSet(0, 0, 0, 1)
            stComFormat(8).DataSet(0, 0, 2, 0)
            stComFormat(9).DataSet(0, 0, 2, 1)
            stComFormat(10).DataSet(0, 0, 1, 0)
            stComFormat(11).DataSet(0, 0, 1, 1)

            ' Each step of the first argument adds 12, so 0 to 3 covers indices 0 to 47.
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
            ' An exception stops the fill at the failing entry. Entries set before it keep their
            ' values, and the caller is not told.
            Console.WriteLine("mSetComFormat Error = " & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Scans stComFormat in index order and returns the first entry whose Bps, DataBit, Parity and
    ''' StopBit all equal the arguments. The 48 tuples given to DataSet are all distinct, so at most
    ''' one filled entry can match.
    ''' </summary>
    Public Function mGetComFormat(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal pStopBit As Integer) As Integer

        Dim i As Integer

        Try

            ' Fallback when nothing matches or the scan throws. Index 12 is the slot filled by
            ' DataSet(1, 1, 0, 0), so a caller can't tell "not found" from a real match on that
            ' entry.
            mGetComFormat = 12

            ' Only the first COMFORMAT_MAX entries are searched. Entries past that bound are never
            ' returned.
            For i = 0 To COMFORMAT_MAX - 1
                If stComFormat(i).Bps = pBps Then
                    If stComFormat(i).DataBit = pDataBit Then
                        If stComFormat(i).Parity = pParity Then
                            If stComFormat(i).StopBit = pStopBit Then
                                mGetComFormat = i
                                Exit Function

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
    ''' Fills the caller's array in place with which output channel slots to show for stMachineType.
    ''' Every element is first cleared to False, then the model's slots are set True.
    ''' </summary>
    Public Sub mGetOutputChannelFlag(ByRef pDisplayFlag() As Boolean)
        Dim i As Integer

        ' Clearing first means slots left over from an earlier model never stay visible.
        For i = 0 To pDisplayFlag.Count - 1
            pDisplayFlag(i) = False

        Next
        ' Models that set index 7 need an array of at least eight elements. There is no Try here,
        ' so an index error goes straight to the caller.
        Select Case stMachineType
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_601
                pDisplayFlag(0) = True

            Case IXMETOR_5402, IXMETOR_5402SL
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True

            Case IXMETOR_5403
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True

            Case TELVATO
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True
                pDisplayFlag(3) = True

            Case IXMETOR_804FD
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True
                pDisplayFlag(3) = True
                pDisplayFlag(4) = True
                pDisplayFlag(5) = True
                pDisplayFlag(6) = True
                pDisplayFlag(7) = True

            ' These models use slot 0 and slot 4, skipping 1 to 3. Slots 0 to 3 and 4 to 7 act as
            ' two separate groups, so the two-channel models below set 0, 1, 4 and 5.
            Case IXMETOR_701,
                 IXMETOR_501,
                 IXMETOR_701UHD,
                 IXMETOR_801UHD
                pDisplayFlag(0) = True
                pDisplayFlag(4) = True

            Case IXMETOR_702,
                 IXMETOR_502,
                 IXMETOR_702UHD,
                 IXMETOR_802UHD
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True

                pDisplayFlag(4) = True
                pDisplayFlag(5) = True

            Case IXMETOR_6203,
                 IXMETOR_6204,
                 IXMETOR_6206,
                 IXMETOR_6208
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True
                pDisplayFlag(2) = True
                pDisplayFlag(3) = True

                pDisplayFlag(4) = True
                pDisplayFlag(5) = True
                pDisplayFlag(6) = True
                pDisplayFlag(7) = True

            Case IXMETOR_701AMP
                pDisplayFlag(0) = True
                pDisplayFlag(1) = True

                pDisplayFlag(4) = True
                pDisplayFlag(5) = True

            ' Unlisted models are handed to the other loader with the array already cleared. That
            ' loader only needs to set the True slots.
            Case Else
                Call IXMETOR_SSeriesMainFormLoader.mGetOutputChannelFlag(pDisplayFlag)
        End Select

    End Sub


    ''' <summary>
    ''' Decodes a numeric port bitmask into the port fields of gCmdTBL(pNo) and returns the parsed
    ''' number. Bits 1 and 2 are RS1 and RS2, 4 through 512 are LAN1 to LAN8, 1024 is LP, 2048 is
    ''' TALLY and 4096 is CEC.
    ''' </summary>
    Public Function mGetPort(ByVal pNo As Integer, ByVal pString As String) As Integer

        Dim lFlag As Boolean
        Dim lCheck As Integer

        ' Val reads the leading number and gives 0 for text that doesn't start with one, which
        ' makes every flag 0 and portNone 1. This conversion sits outside the Try, so a value too
        ' large for Integer throws to the caller.
        lCheck = Val(pString)
        lFlag = False
        ' The return value is set before the Try, so the caller still gets the parsed number if
        ' writing gCmdTBL(pNo) fails.
        mGetPort = lCheck
        Try
            ' Each bit test below writes its flag in both branches. Together with this reset, no
            ' value from an earlier call survives into the result.
            gCmdTBL(pNo).portString = ""

            ' Under Option Strict Off a nonzero And result counts as True, so each test checks one
            ' bit.
            If (lCheck And 1) Then
                gCmdTBL(pNo).portRS1 = 1
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
                lFlag = True

            Else

                gCmdTBL(pNo).portRS1 = 0

            End If

            If (lCheck And 2) Then
                gCmdTBL(pNo).portRS2 = 1
                ' RS1 is the only text that can come before RS2, so checking its flag decides the
                ' comma.
                If gCmdTBL(pNo).portRS1 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",RS2"

                Else
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS2"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portRS2 = 0

            End If

            If (lCheck And 4) Then
                gCmdTBL(pNo).portLAN1 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If

                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN1 = 0

            End If

            ' After the first LAN label, later LANs add only their digit. For example, 1+4+8+32 =
            ' 45 gives "RS1,LAN1,2,4", and 8+16 = 24 gives "LAN2,3".
            If (lCheck And 8) Then
                gCmdTBL(pNo).portLAN2 = 1
                ' This reads portLAN1 as just written by the bit-4 test above in this same call.
                ' The LAN tests must therefore stay in ascending order.
                If gCmdTBL(pNo).portLAN1 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",2"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN2 = 0

            End If

            If (lCheck And 16) Then
                gCmdTBL(pNo).portLAN3 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",3"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN3 = 0

            End If

            If (lCheck And 32) Then
                gCmdTBL(pNo).portLAN4 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",4"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN4 = 0

            End If

            If (lCheck And 64) Then
                gCmdTBL(pNo).portLAN5 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",5"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN5 = 0

            End If

            If (lCheck And 128) Then
                gCmdTBL(pNo).portLAN6 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",6"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN6 = 0

            End If

            If (lCheck And 256) Then
                gCmdTBL(pNo).portLAN7 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",7"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN7 = 0

            End If

            If (lCheck And 512) Then
                gCmdTBL(pNo).portLAN8 = 1
                If gCmdTBL(pNo).portLAN1 = 1 Or gCmdTBL(pNo).portLAN2 = 1 Or gCmdTBL(pNo).portLAN3 = 1 Or gCmdTBL(pNo).portLAN4 = 1 Or gCmdTBL(pNo).portLAN5 = 1 Or gCmdTBL(pNo).portLAN6 = 1 Or gCmdTBL(pNo).portLAN7 = 1 Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ",8"

                Else
                    If gCmdTBL(pNo).portString <> "" Then
                        gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                    End If

                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"

                End If

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN8 = 0

            End If

            ' Bit 1024 always adds the full "LP" label, never an abbreviated one.
            If (lCheck And 1024) Then
                gCmdTBL(pNo).portLoopBack = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If

                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"

                lFlag = True

            Else
                gCmdTBL(pNo).portLoopBack = 0

            End If

            ' Bit 2048 sets portCC but shows as "TALLY" in the text.
            If (lCheck And 2048) Then

                gCmdTBL(pNo).portCC = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "TALLY"

                lFlag = True

            Else
                gCmdTBL(pNo).portCC = 0

            End If

            ' CEC only sets its flag. It adds no text and leaves lFlag alone, so a value of 4096
            ' alone still ends with portNone = 1.
            If (lCheck And 4096) Then
                gCmdTBL(pNo).portCEC = 1
            Else
                gCmdTBL(pNo).portCEC = 0
            End If


            ' portNone is 1 exactly when none of the labelled bits (1 through 2048) were set. For
            ' example, 0 or 4096 give portNone = 1.
            If lFlag = False Then
                gCmdTBL(pNo).portNone = 1

            Else
                gCmdTBL(pNo).portNone = 0

            End If

        Catch ex As Exception
            Console.WriteLine("mGetPort " & ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Same job as mGetPort, but with a wider bit layout and every label written out in full. Bits
    ''' 1 and 2 are RS1 and RS2, 4 to 32 are RS3 to RS6, 64 to 8192 are LAN1 to LAN8, 16384 to
    ''' 131072 are LAN9 to LAN12, 262144 is LP and 524288 is CEC.
    ''' </summary>
    Public Function mGetPort804FD(ByVal pNo As Integer, ByVal pString As String) As Integer

        Dim lFlag As Boolean
        Dim lCheck As Integer

        ' As in mGetPort, Val parses outside the Try and the return value is set before any table
        ' write.
        lCheck = Val(pString)
        lFlag = False
        mGetPort804FD = lCheck
        Try
            gCmdTBL(pNo).portString = ""

            If (lCheck And 1) Then
                gCmdTBL(pNo).portRS1 = 1
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS1"
                lFlag = True

            Else
                gCmdTBL(pNo).portRS1 = 0

            End If

            If (lCheck And 2) Then
                gCmdTBL(pNo).portRS2 = 1
                ' Under Option Strict Off, a nonzero length counts as True, so this adds a comma
                ' only when text already exists.
                If Len(gCmdTBL(pNo).portString) Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If

                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "RS2"

                lFlag = True

            Else
                gCmdTBL(pNo).portRS2 = 0

            End If

            If (lCheck And 4) Then
                gCmdTBL(pNo).portRS3 = 1
                If Len(gCmdTBL(pNo).portString) Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                ' RS3 to RS6 are labelled with the STR_OUT resource followed by "1B RS" through
                ' "4B RS", so their text depends on the resource.
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "1B RS"

                lFlag = True

            Else
                gCmdTBL(pNo).portRS3 = 0

            End If

            If (lCheck And 8) Then
                gCmdTBL(pNo).portRS4 = 1
                If Len(gCmdTBL(pNo).portString) Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "2B RS"

                lFlag = True

            Else
                gCmdTBL(pNo).portRS4 = 0

            End If

            If (lCheck And 16) Then
                gCmdTBL(pNo).portRS5 = 1
                If Len(gCmdTBL(pNo).portString) Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "3B RS"

                lFlag = True

            Else
                gCmdTBL(pNo).portRS5 = 0

            End If

            If (lCheck And 32) Then
                gCmdTBL(pNo).portRS6 = 1
                If Len(gCmdTBL(pNo).portString) Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "4B RS"

                lFlag = True

            Else
                gCmdTBL(pNo).portRS6 = 0

            End If

            ' Every LAN here gets its full label. For example, 1+64+128 = 193 gives
            ' "RS1,LAN1,LAN2", where mGetPort would give the shortened "LAN1,2" form.
            If (lCheck And 64) Then
                gCmdTBL(pNo).portLAN1 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN1"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN1 = 0

            End If

            If (lCheck And 128) Then
                gCmdTBL(pNo).portLAN2 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN2"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN2 = 0

            End If

            If (lCheck And 256) Then
                gCmdTBL(pNo).portLAN3 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN3"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN3 = 0

            End If

            If (lCheck And 512) Then
                gCmdTBL(pNo).portLAN4 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN4"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN4 = 0

            End If

            If (lCheck And 1024) Then
                gCmdTBL(pNo).portLAN5 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN5"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN5 = 0

            End If

            ' In this layout 2048 means LAN6, while in mGetPort it means TALLY. A mask must go to
            ' the decoder it was built for.
            If (lCheck And 2048) Then
                gCmdTBL(pNo).portLAN6 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN6"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN6 = 0

            End If

            If (lCheck And 4096) Then
                gCmdTBL(pNo).portLAN7 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN7"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN7 = 0

            End If

            If (lCheck And 8192) Then
                gCmdTBL(pNo).portLAN8 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LAN8"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN8 = 0

            End If

            ' LAN9 to LAN12 use the STR_OUT resource followed by "1B LAN" through "4B LAN".
            If (lCheck And 16384) Then
                gCmdTBL(pNo).portLAN9 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "1B LAN"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN9 = 0

            End If

            If (lCheck And 32768) Then
                gCmdTBL(pNo).portLAN10 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "2B LAN"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN10 = 0

            End If

            If (lCheck And 65536) Then
                gCmdTBL(pNo).portLAN11 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "3B LAN"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN11 = 0

            End If

            If (lCheck And 131072) Then
                gCmdTBL(pNo).portLAN12 = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If
                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & My.Resources.STR_OUT & "4B LAN"

                lFlag = True

            Else
                gCmdTBL(pNo).portLAN12 = 0

            End If

            ' LP moves to bit 262144 in this layout.
            If (lCheck And 262144) Then
                gCmdTBL(pNo).portLoopBack = 1
                If gCmdTBL(pNo).portString <> "" Then
                    gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & ","

                End If

                gCmdTBL(pNo).portString = gCmdTBL(pNo).portString & "LP"

                lFlag = True

            Else
                gCmdTBL(pNo).portLoopBack = 0

            End If

            ' As in mGetPort, CEC sets no text and doesn't count toward lFlag. This decoder never
            ' writes portCC, so that field keeps whatever value it already had.
            If (lCheck And 524288) Then
                gCmdTBL(pNo).portCEC = 1
            Else
                gCmdTBL(pNo).portCEC = 0
            End If

            ' portNone is 1 only when none of bits 1 through 262144 were set.
            If lFlag = False Then
                gCmdTBL(pNo).portNone = 1

            Else
                gCmdTBL(pNo).portNone = 0

            End If

        Catch ex As Exception
            ' A bad pNo fails at the first table write and is only logged. The caller still
            ' receives the parsed mask.
            Console.WriteLine("mGetPort804FD " & ex.Message)

        End Try

    End Function

End Module
End Namespace
