Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Decodes one reply of the device (or a command echoed back) into the program's state. The
    ''' first four characters from the first "@" pick the branch; the fields follow the layout of
    ''' the matching @Sxx command, so a set echo and the query reply share one branch.
    ''' </summary>
    Public Sub mCheckMessage(ByVal pMsg As String, ByVal pMsgFlag As Boolean)
        ' lCount first holds the number of numeric fields that mGetParam reports for pMsg. Every
        ' branch reads bParam(0) to bParam(lCount - 1) as the fields after the header. A few
        ' branches overwrite lCount with the count from a string parse of the same message.
        Dim lCount As Integer
        ' bParam and sParam have 257 slots each (0 to 256). Entries past lCount stay 0 or "" for
        ' the whole call, so a branch that reads beyond a short reply sees 0 rather than an older
        ' value.
        Dim bParam(256) As Integer
        Dim sParam(256) As String
        ' work_ch1 and work_ch2 hold 129 entries and take one entry per pair. If a reply has more
        ' pairs than that, the split raises an index error and ends in the Catch before any of its
        ' pairs is applied.
        Dim work_ch1(128) As Integer
        Dim work_ch2(128) As Integer
        ' i_work is scratch shared by many branches. It can hold an output count, a channel number
        ' carried from the even field of a pair to the odd one, a table index, or a bar number.
        Dim i_work As Integer
        ' work_str keeps the header, such as "@GSW", for the Select. Some branches test it again,
        ' and others take its last two letters with Mid(work_str, 3).
        Dim work_str As String
        Dim lLoop As Integer
        ' lCount_ch counts complete pairs as they are split. It starts at 0 from its declaration,
        ' and each call runs only one branch, so a branch that doesn't reset it still starts from
        ' 0.
        Dim lCount_ch As Integer
        ' lScn is a second counter. In @SAF it is the position within the fields after the first
        ' one; in @SCC and @SAU it is the inner index.
        Dim lScn As Integer

        Try
            ' The header is the four characters from the first "@", so any text before it is
            ' ignored. With no "@", InStr returns 0 and Mid rejects a start of 0 with an
            ' ArgumentException, which the Catch logs without touching any state.
            work_str = Mid(pMsg, InStr(pMsg, "@"), 4)
            ' Clearing sParam to "" matters because an unset String array entry would be Nothing.
            ' An absent field then passes through Val as 0, which the EX32 board fields of @GIV
            ' depend on.
            For lCount = 0 To 255
                bParam(lCount) = 0
                sParam(lCount) = ""
            Next
            ' mGetParam runs for every header, including those whose branch parses pMsg again as
            ' strings; those branches take their count from the string parse instead.
            lCount = mGetParam(pMsg, bParam)

            ' Each Case matches the full four-character header. Set (@S..) and get (@G..) forms
            ' usually share one Case, so the echo of a set and the answer to a query update the
            ' same state. An unknown header matches no Case and changes nothing.
            Select Case work_str
                Case "@GIV"
                    ' @GIV,<type>,<name>,<version>,<outputs>,<inputs>,<crosspoints>,<presets>,<windows>,<parallel 0|1>,<command 0|1>
                    ' type = stMachineType (4..30, Module1.vb), then the counts of the model; type 16
                    ' adds the board of each group of four inputs (1..8), then of four outputs (1..8).
                    If mGetParamString(pMsg, sParam) < 10 Then Exit Sub
                    ' A reply with fewer than ten string fields has already left the Sub with
                    ' nothing changed. From here fields are read by position from sParam, and Val
                    ' turns each numeric one into a number, giving 0 for text that doesn't start
                    ' with one.
                    stMachineType = Val(sParam(0))
                    stMachineName = sParam(1)
                    stMachineVersion = sParam(2)
                    ' stOutputMax and stInputMax set here size the loops of @GSW/@GPW, @ECM and
                    ' @SAU, so those branches use whatever counts the last @GIV stored.
                    stOutputMax = Val(sParam(3))
                    stInputMax = Val(sParam(4))
                    stCrossPointMax = Val(sParam(5))
                    stPresetMax = Val(sParam(6))
                    stWindowMax = Val(sParam(7))
                    ' Both flags are True only for a value of exactly 1; any other value,
                    ' including a missing field, gives False.
                    stParallelFlag = (Val(sParam(8)) = 1)
                    stCommandFlag = (Val(sParam(9)) = 1)
                    ' gGIVFlag is set once the counts are stored and before the model tables below
                    ' are built.
                    gGIVFlag = True
                    ' The model's aspect tables, as the model profiles of Demo set them.
                    Select Case stMachineType
                        Case IXMETOR_EX32
                            ' gStatus.InWearing / OutWearing: 1 digital, 2 analog, 0 none, below 0 disabled.
                            For lLoop = 0 To 7
                                ' Inputs come from sParam(10..17) and outputs from sParam(18..25).
                                ' A reply cut short leaves those entries as "", which Val turns
                                ' into 0.
                                gStatus.InWearing(lLoop) = Val(sParam(10 + lLoop))
                                gStatus.OutWearing(lLoop) = Val(sParam(18 + lLoop))
                            Next
                        Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                            ' Both tables of the series are rebuilt on every @GIV reply, the
                            ' aspect values first and then their strings.
                            Call InitstAspectInIXMETOR801UHDSeries()
                            Call InitstAspectStringInIXMETOR801UHDSeries()
                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                            Call InitstAspectInIXMETOR6203UHDSeries()
                            Call InitstAspectStringInIXMETOR6203Series()
                            ' The first 32 Output entries all get ResolutionStatus 26, each
                            ' followed by Calculation. @GTD uses the same pairing when a
                            ' resolution status arrives.
                            For lLoop = 0 To 31
                                Output(lLoop).ResolutionStatus = 26
                                Output(lLoop).Calculation()
                            Next
                    End Select

                Case "@ERR"
                    ' @ERR and @EXC are handed whole to their own parsers. pMsgFlag is used only
                    ' in this call to the error handler.
                    mCheckErrorMessage(pMsg, pMsgFlag)

                Case "@EXC"
                    mCheckExcMessage(pMsg)

                Case "@SDS", "@GDS", "@SSK"
                    ' @GDS,out,power,out,power,... as the @SDS echo; @SSK,n,power (26, S-series) the same for display n.
                    mCheckSDSMessage(Replace(Replace(pMsg, "@GDS", "@SDS"), "@SSK", "@SDS"))

                Case "@GSW", "@GPW"
                    ' @GSW,<video input of output 1..n>,<audio input of output 1..n>; 0 = off. @GPW (S series)
                    ' the same for program outputs 1..2n (main 1, PinP 1, main 2, PinP 2, ...).
                    i_work = If(work_str = "@GPW", 2 * stOutputMax, stOutputMax)
                    ' The whole reply is stored before anything is drawn, with the old values kept
                    ' in work_ch1/work_ch2. The count comes from stOutputMax, not lCount, so
                    ' fields missing from a short reply are read as 0, which is off.
                    For lLoop = 0 To i_work - 1
                        work_ch1(lLoop) = stVideoCh(lLoop)
                        work_ch2(lLoop) = stAudioCh(lLoop)
                        stVideoCh(lLoop) = bParam(lLoop)
                        stAudioCh(lLoop) = bParam(lLoop + i_work)
                    Next
                    For lLoop = 0 To i_work - 1
                        ' Only outputs whose value changed are redrawn. The display call gets the
                        ' 1-based output, the old input and the new input.
                        If work_ch1(lLoop) <> stVideoCh(lLoop) Then frmMainPanel.DisplayVideo(lLoop + 1, work_ch1(lLoop), stVideoCh(lLoop))
                        If work_ch2(lLoop) <> stAudioCh(lLoop) Then frmMainPanel.DisplayAudio(lLoop + 1, work_ch2(lLoop), stAudioCh(lLoop))
                    Next

                Case "@SSW", "@SPW"
                    ' @SPW (S series) numbers the outputs as ConvertSendCommand sent them.
                    lCount_ch = 0
                    ' Fields come as input,output pairs. Even positions give the input; odd ones
                    ' give the output, renumbered by ConvertSwitchingParameter into the panel's
                    ' 1-based output. @SSW,3,1,3,2 gives two pairs, input 3 to outputs 1 and 2; an
                    ' unpaired last field is stored but never counted.
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = CInt(ConvertSwitchingParameter(bParam(lLoop)))
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    ' The panel and the state change only when the first input field is below 10.
                    ' The info message is cleared and tmExec is stopped either way.
                    If bParam(0) < 10 Then
                        For lLoop = 0 To lCount_ch - 1
                            ' DisplayVideo runs before stVideoCh is overwritten, so it still
                            ' receives the previous input of that output. The audio loop below
                            ' keeps the same order and gives audio the same input as video.
                            frmMainPanel.DisplayVideo(work_ch2(lLoop), stVideoCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                            stVideoCh(work_ch2(lLoop) - 1) = work_ch1(lLoop)
                        Next

                        For lLoop = 0 To lCount_ch - 1
                            frmMainPanel.DisplayAudio(work_ch2(lLoop), stAudioCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                            stAudioCh(work_ch2(lLoop) - 1) = work_ch1(lLoop)
                        Next
                    End If

                    Call mClearInfoMessage()
                    ' tmExec is switched off whenever a switching echo arrives, whether or not the
                    ' gate above let it change anything.
                    frmMainPanel.tmExec.Enabled = False

                Case "@SSV"
                    ' The output as ConvertSendCommand sent it, as @SPW.
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = CInt(ConvertSwitchingParameter(bParam(lLoop)))
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    If bParam(0) < 10 Then
                        For lLoop = 0 To lCount_ch - 1
                            frmMainPanel.DisplayVideo(work_ch2(lLoop), stVideoCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                        Next
                    End If
                    Call mClearInfoMessage()
                    frmMainPanel.tmExec.Enabled = False

                Case "@SSA"
                    ' The output as ConvertSendCommand sent it, as @SPW.
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = CInt(ConvertSwitchingParameter(bParam(lLoop)))
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    If bParam(0) < 10 Then
                        For lLoop = 0 To lCount_ch - 1
                            frmMainPanel.DisplayAudio(work_ch2(lLoop), stAudioCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                        Next
                    End If
                    Call mClearInfoMessage()
                    frmMainPanel.tmExec.Enabled = False

                Case "@GIQ"
                    ' Values are positional: the value at index i belongs to input i + 1, for as
                    ' many values as the reply holds.
                    For lLoop = 0 To lCount - 1
                        gVideoInput.VideoInput(lLoop).Equlaizer = bParam(lLoop)
                    Next

                Case "@SIQ"
                    ' Pairs are input,value. An odd field count jumps to Error_Msg before anything
                    ' is written.
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        ' The input number is 1-based, so input 1 writes VideoInput(0).
                        gVideoInput.VideoInput(work_ch1(lLoop) - 1).Equlaizer = work_ch2(lLoop)
                    Next

                Case "@GAI"
                    ' Values are positional but start at an input that depends on the model: index
                    ' 5 (input 6) for types from IXMETOR_5401 to TELVATO, and index 3 for
                    ' IXMETOR_502/501. The range relies on the numeric order of those constants.
                    Select Case stMachineType
                        Case IXMETOR_5401 To TELVATO
                            For lLoop = 0 To lCount - 1
                                gVideoInput.VideoInput(lLoop + 5).Kind = bParam(lLoop)
                            Next

                        Case IXMETOR_502, IXMETOR_501
                            For lLoop = 0 To lCount - 1
                                gVideoInput.VideoInput(lLoop + 3).Kind = bParam(lLoop)
                            Next

                        Case IXMETOR_702, IXMETOR_701
                            ' IXMETOR_702/701 decide by count: three values fill indexes 4 to 6,
                            ' two values fill 5 to 6, and any other count changes nothing.
                            If lCount = 3 Then
                                For lLoop = 0 To lCount - 1
                                    gVideoInput.VideoInput(lLoop + 4).Kind = bParam(lLoop)
                                Next
                            ElseIf lCount = 2 Then
                                For lLoop = 0 To lCount - 1
                                    gVideoInput.VideoInput(lLoop + 5).Kind = bParam(lLoop)
                                Next
                            End If
                    End Select

                Case "@GID"
                    For lLoop = 0 To lCount - 1
                        ' Values are positional, one surveillance setting per input starting at
                        ' input 1.
                        gVideoInput.VideoInput(lLoop).InputSurveillance = bParam(lLoop)
                    Next

                Case "@GIN", "@SIN"
                    ' One value: input 5 (types 12, 13); else groups input,digital.
                    If lCount = 1 Then
                        gVideoInput.VideoInput(4).Digital = bParam(0)
                    Else
                        ' Groups step by two and stop at lCount - 2, so a trailing unpaired value
                        ' is dropped.
                        For lLoop = 0 To lCount - 2 Step 2
                            gVideoInput.VideoInput(bParam(lLoop) - 1).Digital = bParam(lLoop + 1)
                        Next
                    End If

                Case "@SSL", "@GSL"
                    lCount_ch = 0
                    ' Pairs are output,level, split in the same way as @SSW.
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    For lLoop = 0 To lCount_ch - 1
                        ' The level is stored first, and DisplayAudioMain redraws the output only
                        ' when the level differs from what stAudioLevel held.
                        If stAudioLevel(work_ch1(lLoop) - 1) <> work_ch2(lLoop) Then
                            stAudioLevel(work_ch1(lLoop) - 1) = work_ch2(lLoop)
                            frmMainPanel.DisplayAudioMain(work_ch1(lLoop))
                        End If
                    Next

                    Call mClearInfoMessage()

                Case "@SAM", "@GAM"
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    ' Unlike @SSL, every pair is redrawn whether it changed or not, and
                    ' DisplayMute runs before stMute is updated.
                    For lLoop = 0 To lCount_ch - 1
                        frmMainPanel.DisplayMute(work_ch1(lLoop), work_ch2(lLoop))
                        stMute(work_ch1(lLoop) - 1) = work_ch2(lLoop)
                    Next

                    Call mClearInfoMessage()

                Case "@SMD", "@GMD"
                    ' i_work keeps the output number from each even field for the value that
                    ' follows it, and outputs numbered below 1 are skipped. @SDO, @SLO and @SSF
                    ' below use the same pattern.
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            i_work = bParam(lLoop)
                        Else
                            If i_work >= 1 Then
                                gAudioOutput(i_work - 1).MultiAudio = bParam(lLoop)
                            End If
                        End If
                    Next

                Case "@SAT", "@GAT"
                    lCount_ch = 0
                    ' Here lCount_ch is a read position in bParam, not a pair count. The loop runs
                    ' CInt(lCount / 3 - 1) + 1 times, and CInt rounds half to even, so six fields
                    ' give two rounds. Each round reads a channel; if it is at least 1, two more
                    ' fields go into gAudioOutput(lLoop), indexed by round rather than by the
                    ' channel value, otherwise it advances by one field only.
                    For lLoop = 0 To CInt((lCount / 3 - 1))
                        i_work = bParam(lCount_ch)
                        lCount_ch = lCount_ch + 1
                        If i_work >= 1 Then
                            gAudioOutput(lLoop).TestTone = bParam(lCount_ch)
                            lCount_ch = lCount_ch + 1
                            gAudioOutput(lLoop).Speeker = bParam(lCount_ch)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                Case "@SDO", "@GDO"
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            i_work = bParam(lLoop)
                        Else
                            If i_work >= 1 Then
                                gAudioOutput(i_work - 1).Connecter = bParam(lLoop)
                            End If
                        End If
                    Next

                Case "@SLO", "@GLO"
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            i_work = bParam(lLoop)
                        Else
                            If i_work >= 1 Then
                                gAudioOutput(i_work - 1).LipSync = bParam(lLoop)
                            End If
                        End If
                    Next

                Case "@SSF", "@GSF"
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            i_work = bParam(lLoop)
                        Else
                            If i_work >= 1 Then
                                gAudioOutput(i_work - 1).SamplingFreq = bParam(lLoop)
                            End If
                        End If
                    Next

                Case "@SFD", "@GFD"
                    ' The layout depends on the model: positional for the 5401 range to 804FD, one
                    ' or two values for the smaller units, and channel,value pairs for EX32. Other
                    ' types store nothing.
                    Select Case stMachineType
                        Case IXMETOR_5401 To IXMETOR_804FD
                            For lLoop = 0 To lCount - 1
                                gAudioOutput(lLoop).SamplingFreqStatus = bParam(lLoop)
                            Next

                        Case IXMETOR_701, IXMETOR_501
                            gAudioOutput(0).SamplingFreqStatus = bParam(0)

                        Case IXMETOR_702, IXMETOR_502
                            gAudioOutput(0).SamplingFreqStatus = bParam(0)
                            gAudioOutput(1).SamplingFreqStatus = bParam(1)
                        Case IXMETOR_EX32
                            For lLoop = 0 To lCount - 1
                                If lLoop Mod 2 = 0 Then
                                    i_work = bParam(lLoop)
                                Else
                                    If i_work >= 1 Then
                                        gAudioOutput(i_work - 1).SamplingFreqStatus = bParam(lLoop)
                                    End If
                                End If
                            Next
                    End Select

                Case "@SSO", "@GSO"
                    ' An odd count jumps to Error_Msg before anything is written, as in @SIQ.
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        ' Pairs are input,level, and the input number is 1-based into gAudioInput.
                        gAudioInput(work_ch1(lLoop) - 1).Level = work_ch2(lLoop)
                    Next
                    Call mClearInfoMessage()

                Case "@SAS", "@GAS"
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        ' Pairs are input,source, with the same split and odd-count check as @SSO.
                        gAudioInput(work_ch1(lLoop) - 1).InputSource = work_ch2(lLoop)
                    Next
                    Call mClearInfoMessage()

                Case "@SSD", "@GSD"
                    ' Values are positional, one status per audio input in order, unlike the pair
                    ' form of @SAS.
                    For lLoop = 0 To lCount - 1
                        gAudioInput(lLoop).InputSourceStatus = bParam(lLoop)
                    Next
                    Call mClearInfoMessage()

                Case "@SLY", "@GLY"
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        ' Pairs are input,lip-sync value, with a 1-based input number.
                        gAudioInput(work_ch1(lLoop) - 1).LipSync = work_ch2(lLoop)
                    Next
                    Call mClearInfoMessage()

                Case "@SED", "@GED"
                    ' There is no even-count check here; an odd count only leaves the last input
                    ' field unpaired.
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next

                    For lLoop = 0 To lCount_ch - 1
                        gVideoInput.VideoInput(work_ch1(lLoop) - 1).EDID = work_ch2(lLoop)
                    Next

                Case "@SVF", "@GVF"
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    ' Pairs are input,PC value. @SHF and @SDI below use the same split for AV and
                    ' DeepColor.
                    For lLoop = 0 To lCount_ch - 1
                        gVideoInput.VideoInput(work_ch1(lLoop) - 1).PC = work_ch2(lLoop)
                    Next

                Case "@SHF", "@GHF"
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        gVideoInput.VideoInput(work_ch1(lLoop) - 1).AV = work_ch2(lLoop)
                    Next

                Case "@SDI", "@GDI"
                    If lCount Mod 2 <> 0 Then
                        GoTo Error_Msg
                    End If
                    lCount_ch = 0
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        gVideoInput.VideoInput(work_ch1(lLoop) - 1).DeepColor = work_ch2(lLoop)
                    Next

                Case "@SAF", "@GAF"
                    ' The seven Audio/Freq slots of the input named in the first field are reset
                    ' to -1 first, so any slot the reply doesn't cover reads -1 afterwards.
                    For lLoop = 0 To 6
                        gVideoInput.VideoInput(bParam(0) - 1).Audio(lLoop) = -1
                        gVideoInput.VideoInput(bParam(0) - 1).Freq(lLoop) = -1
                    Next
                    lCount_ch = 0
                    lScn = 0
                    ' Pairs start after the input field, and lScn counts from 0 so parity is taken
                    ' from bParam(1). For @GAF,2,1,5,2,6, input 2 gets Audio 1 and 2 and Freq 5
                    ' and 6 in slots 0 and 1, with slots 2 to 6 left at -1.
                    For lLoop = 1 To lCount - 1
                        If lScn Mod 2 = 0 Then
                            work_ch1(lCount_ch) = bParam(lLoop)
                        Else
                            work_ch2(lCount_ch) = bParam(lLoop)
                            lCount_ch = lCount_ch + 1
                        End If
                        lScn = lScn + 1
                    Next
                    For lLoop = 0 To lCount_ch - 1
                        gVideoInput.VideoInput(bParam(0) - 1).Audio(lLoop) = work_ch1(lLoop)
                        gVideoInput.VideoInput(bParam(0) - 1).Freq(lLoop) = work_ch2(lLoop)
                    Next

                Case "@SSP", "@GSP"
                    ' Fields are input, speaker count, then positions, and the number of positions
                    ' is lCount - 2. @GSP,3,2,4,5 stores count 2 and positions 4 and 5 for input
                    ' 3, with a position count of 2.
                    gVideoInput.VideoInput(bParam(0) - 1).SpeakerCount = bParam(1)
                    gVideoInput.VideoInput(bParam(0) - 1).SpeakerPositionCount = lCount - 2
                    For lLoop = 2 To lCount - 1
                        gVideoInput.VideoInput(bParam(0) - 1).SpeakerPosition(lLoop - 2) = bParam(lLoop)
                    Next

                Case "@SES", "@GES"
                    ' The reply is parsed again as strings because the status fields are kept as
                    ' text, so lCount now counts string fields.
                    lCount = mGetParamString(pMsg, sParam)

                    ' All six status slots of the output in the first field are emptied, so a
                    ' shorter reply leaves no older entries behind.
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(0) = ""
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(1) = ""
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(2) = ""
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(3) = ""
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(4) = ""
                    Output(Val(sParam(0)) - 1).EdidMoniterStatus(5) = ""

                    ' Copying starts at the third field; the second field is not stored.
                    For lLoop = 2 To lCount - 1
                        Output(Val(sParam(0)) - 1).EdidMoniterStatus(lLoop - 2) = sParam(lLoop)
                    Next
                Case "@SAV", "@GAV"
                    ' @SAV,1,out,dB per output (type 26); S-series @SAV,out,channel,dB, bar 2 * (out - 1) + channel.
                    For lLoop = 0 To lCount - 3 Step 3
                        ' For the type 26 form @SAV,1,3,dB, i_work = 2*1 + 3 - 2 = 3, so
                        ' stAudioLevel(2) is set and bar 3 is redrawn. For the S-series form with
                        ' output 2 and channel 1, 2*2 + 1 - 2 also gives 3.
                        i_work = 2 * bParam(lLoop) + bParam(lLoop + 1) - 2
                        stAudioLevel(i_work - 1) = bParam(lLoop + 2)
                        frmMainPanel.DisplayAudioMain(i_work)
                    Next

                Case "@OPT"
                    ' One value: the option state of the 804FD.
                    stIXMETOR804FDOpt = bParam(0)

                ' Output video: each reply holds groups "output,value(s)" as the @Sxx it mirrors.
                Case "@SOT", "@GOT"
                    ' Output numbers here are used as sent, without ConvertSwitchingParameter,
                    ' unlike the window branches that follow.
                    For lLoop = 0 To lCount - 2 Step 2
                        Output(bParam(lLoop) - 1).Resolution = bParam(lLoop + 1)
                    Next

                Case "@GTD"
                    ' Window outputs as the unit numbers them (S-series main n / PinP 200+n).
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Calculation runs right after ResolutionStatus is set, once per output in
                        ' the reply.
                        With Output(ConvertSwitchingParameter(bParam(lLoop)) - 1)
                            .ResolutionStatus = bParam(lLoop + 1)
                            .Calculation()
                        End With
                    Next

                Case "@SUM", "@GUM"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are output,aspect, with the output number mapped to the panel's
                        ' numbering first.
                        Output(ConvertSwitchingParameter(bParam(lLoop)) - 1).MonitorAspect = bParam(lLoop + 1)
                    Next

                Case "@SOP", "@GOP"
                    ' Groups of three: output, horizontal, vertical. A trailing partial group is
                    ' dropped because the loop stops at lCount - 3.
                    For lLoop = 0 To lCount - 3 Step 3
                        With Output(ConvertSwitchingParameter(bParam(lLoop)) - 1)
                            .PosH = bParam(lLoop + 1)
                            .PosV = bParam(lLoop + 2)
                        End With
                    Next

                Case "@SOS", "@GOS"
                    ' Groups of three for size, laid out like @SOP, with the output number mapped.
                    For lLoop = 0 To lCount - 3 Step 3
                        With Output(ConvertSwitchingParameter(bParam(lLoop)) - 1)
                            .SizeH = bParam(lLoop + 1)
                            .SizeV = bParam(lLoop + 2)
                        End With
                    Next

                Case "@SOM", "@GOM"
                    ' Window outputs as the unit numbers them, as @GOS.
                    For lLoop = 0 To lCount - 5 Step 5
                        With Output(ConvertSwitchingParameter(bParam(lLoop)) - 1)
                            .MaskLeft = bParam(lLoop + 1)
                            .MaskRight = bParam(lLoop + 2)
                            .MaskTop = bParam(lLoop + 3)
                            .MaskBottom = bParam(lLoop + 4)
                        End With
                    Next

                Case "@SBC", "@GBC"
                    ' Groups of four: output as sent, then red, green and blue.
                    For lLoop = 0 To lCount - 4 Step 4
                        Output(bParam(lLoop) - 1).BackColor.Red = bParam(lLoop + 1)
                        Output(bParam(lLoop) - 1).BackColor.Green = bParam(lLoop + 2)
                        Output(bParam(lLoop) - 1).BackColor.Blue = bParam(lLoop + 3)
                    Next

                Case "@STP", "@GTP"
                    ' Groups of three: output, pattern, scroll.
                    For lLoop = 0 To lCount - 2 Step 3
                        Output(bParam(lLoop) - 1).TestPattern = bParam(lLoop + 1)
                        Output(bParam(lLoop) - 1).TestPatternScroll = bParam(lLoop + 2)
                    Next

                Case "@SWC", "@GWC"
                    For lLoop = 0 To lCount - 4 Step 4
                        Output(bParam(lLoop) - 1).WipeColor.Red = bParam(lLoop + 1)
                        Output(bParam(lLoop) - 1).WipeColor.Green = bParam(lLoop + 2)
                        Output(bParam(lLoop) - 1).WipeColor.Blue = bParam(lLoop + 3)
                    Next

                Case "@SOC", "@GOC"
                    For lLoop = 0 To lCount - 4 Step 4
                        ' The S-series echo of @SOC numbers the window as the unit does (@GOC comes mapped back).
                        i_work = If(work_str = "@SOC", CInt(ConvertSwitchingParameter(bParam(lLoop))), bParam(lLoop))
                        Output(i_work - 1).ContrastR = bParam(lLoop + 1)
                        Output(i_work - 1).ContrastG = bParam(lLoop + 2)
                        Output(i_work - 1).ContrastB = bParam(lLoop + 3)
                    Next

                Case "@SOB", "@GOB", "@SGM", "@GGM", "@SEQ", "@GEQ", "@SDM", "@GDM", "@SUY", "@GUY", "@SBO", "@GBO", "@SFF", "@GFF", "@SFT", "@GFT",
                     "@SEN", "@GEN", "@SHR", "@GHR", "@SDC", "@GDC", "@SCE", "@GCE", "@SVO", "@GVO", "@SOA", "@GOA"
                    ' Pairs are output,value. Mid(work_str, 3) drops the @S/@G prefix, so one
                    ' inner Select serves both set and get headers.
                    For lLoop = 0 To lCount - 2 Step 2
                        ' The window codes (also renumbered when sent) come as the unit numbers them, as @GOS.
                        With Output(If(InStr(" OB GM BO FF FT ", " " & Mid(work_str, 3) & " ") > 0, CInt(ConvertSwitchingParameter(bParam(lLoop))), bParam(lLoop)) - 1)
                            Select Case Mid(work_str, 3)
                                Case "OB" : .Brightness = bParam(lLoop + 1)
                                Case "GM" : .Gamma = bParam(lLoop + 1)
                                Case "EQ" : .Equalizer = bParam(lLoop + 1)
                                Case "DM" : .OutputMode = bParam(lLoop + 1)
                                Case "UY" : .SyncOutput = bParam(lLoop + 1)
                                Case "BO" : .VideoOutput = bParam(lLoop + 1)
                                Case "FF" : .VideoSwitching = bParam(lLoop + 1)
                                Case "FT" : .SwitchingSpeed = bParam(lLoop + 1)
                                Case "EN" : .HDCPOutputMode = bParam(lLoop + 1)
                                Case "HR" : .HDCPRetryCount = bParam(lLoop + 1)
                                Case "DC" : .DeepColorOutput = bParam(lLoop + 1)
                                Case "CE" : .CECConnect = bParam(lLoop + 1)
                                Case "VO" : .OutputConnector = bParam(lLoop + 1)
                                Case "OA" : .HDBaseTOutputLongRearchMode = bParam(lLoop + 1)
                            End Select
                        End With
                    Next

                ' Input video: groups "input,value(s)".
                Case "@SAP", "@GAP", "@SAR", "@GAR", "@SOV", "@GOV", "@SBR", "@GBR", "@SHU", "@GHU", "@SST", "@GST", "@SSU", "@GSU",
                     "@SDT", "@GDT", "@SHE", "@GHE", "@SIB", "@GIB",
                     "@SAI", "@SID", "@SHT", "@GHT", "@SHS", "@GHS", "@SHD", "@GHD", "@SVS", "@GVS", "@SVD", "@GVD", "@SIS", "@GIS", "@STK", "@GTK",
                     "@SIA", "@GIA", "@SIE", "@GIE", "@SHL", "@GHL", "@SHZ", "@GHZ"
                    ' Pairs are input,value, with the input number used as sent. BR and IB both
                    ' write Britness.
                    For lLoop = 0 To lCount - 2 Step 2
                        With gVideoInput.VideoInput(bParam(lLoop) - 1)
                            Select Case Mid(work_str, 3)
                                Case "AP" : .Aspect = bParam(lLoop + 1)
                                Case "AR" : .AspectRecover = bParam(lLoop + 1)
                                Case "OV" : .OverScan = bParam(lLoop + 1)
                                Case "BR", "IB" : .Britness = bParam(lLoop + 1)
                                Case "HU" : .Hue = bParam(lLoop + 1)
                                Case "ST" : .Saturation = bParam(lLoop + 1)
                                Case "SU" : .SetupLevel = bParam(lLoop + 1)
                                Case "DT" : .DegitalInputSurveillance = bParam(lLoop + 1)
                                Case "HE" : .HDCP = bParam(lLoop + 1)
                                Case "AI" : .Kind = bParam(lLoop + 1)
                                Case "ID" : .InputSurveillance = bParam(lLoop + 1)
                                Case "HT" : .HTotal = bParam(lLoop + 1)
                                Case "HS" : .HStart = bParam(lLoop + 1)
                                Case "HD" : .HDisplay = bParam(lLoop + 1)
                                Case "VS" : .VStart = bParam(lLoop + 1)
                                Case "VD" : .VDisplay = bParam(lLoop + 1)
                                Case "IS" : .AutoStart = bParam(lLoop + 1)
                                Case "TK" : .Trak = bParam(lLoop + 1)
                                Case "IA" : .HDBaseTLongReachMode = bParam(lLoop + 1)
                                Case "IE" : .Connector = bParam(lLoop + 1)
                                Case "HL" : .EDIDSignalFormat = bParam(lLoop + 1)
                                Case "HZ" : .EDIDFrameRate = bParam(lLoop + 1)
                            End Select
                        End With
                    Next

                Case "@SNP", "@GNP"
                    ' Groups of three: input, horizontal and vertical position.
                    For lLoop = 0 To lCount - 3 Step 3
                        gVideoInput.VideoInput(bParam(lLoop) - 1).PosH = bParam(lLoop + 1)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).PosV = bParam(lLoop + 2)
                    Next

                Case "@SNS", "@GNS"
                    For lLoop = 0 To lCount - 3 Step 3
                        gVideoInput.VideoInput(bParam(lLoop) - 1).SizeH = bParam(lLoop + 1)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).SizeV = bParam(lLoop + 2)
                    Next

                Case "@SNM", "@GNM"
                    ' Groups of five: input, then the left, right, top and bottom masks.
                    For lLoop = 0 To lCount - 5 Step 5
                        gVideoInput.VideoInput(bParam(lLoop) - 1).MaskLeft = bParam(lLoop + 1)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).MaskRight = bParam(lLoop + 2)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).MaskTop = bParam(lLoop + 3)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).MaskBottom = bParam(lLoop + 4)
                    Next

                Case "@SCO", "@GCO", "@SIC", "@GIC"
                    ' @SCO and @SIC share this layout: input, then red, green and blue contrast.
                    For lLoop = 0 To lCount - 4 Step 4
                        gVideoInput.VideoInput(bParam(lLoop) - 1).ContrastRed = bParam(lLoop + 1)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).ContrastGreen = bParam(lLoop + 2)
                        gVideoInput.VideoInput(bParam(lLoop) - 1).ContrastBlue = bParam(lLoop + 3)
                    Next

                Case "@SSM", "@GSM"
                    ' One value, stored for all inputs together.
                    gVideoInput.AutoSignalCalc = bParam(0)

                Case "@SFL", "@GFL"
                    ' Type 10: front panel lock, one value; others: input,sharpness groups.
                    If stMachineType = IXMETOR_804FD Then
                        Output(0).FrameLock = bParam(0)
                    Else
                        For lLoop = 0 To lCount - 2 Step 2
                            gVideoInput.VideoInput(bParam(lLoop) - 1).Sharpness = bParam(lLoop + 1)
                        Next
                    End If

                Case "@GSS"
                    ' @GSS,<channel>,<mode>,<state>,<format>,<audio>,<hdcp>; outputs are channels 11..
                    lCount = mGetParamString(pMsg, sParam)
                    ' Fields from the third onward fill row channel - 1 of gGSS, starting at
                    ' column 0; the mode field is not stored.
                    For lLoop = 2 To lCount - 1
                        gGSS(Val(sParam(0)) - 1, lLoop - 2) = sParam(lLoop)
                    Next

                ' Network: four address fields.
                Case "@SIP", "@GIP", "@SSB", "@GSB", "@SGW", "@GGW", "@SBI", "@GBI", "@SBS", "@GBS", "@SBG", "@GBG"
                    ' Anything other than exactly four numeric fields is ignored without a
                    ' message.
                    If lCount <> 4 Then Exit Sub
                    For lLoop = 0 To 3
                        ' The two letters after the prefix choose which of six address arrays
                        ' receives the four fields.
                        Select Case Mid(work_str, 3)
                            Case "IP" : stIP(lLoop) = bParam(lLoop)
                            Case "SB" : stSub(lLoop) = bParam(lLoop)
                            Case "GW" : stGwa(lLoop) = bParam(lLoop)
                            Case "BI" : stIPOpt(lLoop) = bParam(lLoop)
                            Case "BS" : stSubOpt(lLoop) = bParam(lLoop)
                            Case "BG" : stGwaOpt(lLoop) = bParam(lLoop)
                        End Select
                    Next

                Case "@SLP", "@GLP"
                    ' @GLP,1,port1,...,8,port8: LAN control ports, gPortConfigTBL(6..13).
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are n,port. With n = 1 the port goes to gPortConfigTBL(6).
                        gPortConfigTBL(5 + bParam(lLoop)).Port = bParam(lLoop + 1)
                    Next

                Case "@SLF", "@GLF"
                    ' @GLF,n,mode[,ip1,ip2,ip3,ip4,pjlink,port or password]: gPortConfigTBL(5 + n).
                    mGetParamString(pMsg, sParam)
                    i_work = 5 + bParam(0)
                    gPortConfigTBL(i_work).Mode = bParam(1)
                    ' Only mode 1 carries the address and PJLink fields; any other mode stores the
                    ' mode alone. With PJLink 0, the eighth field is stored as the number
                    ' SendPort; otherwise the same field is taken as text for Pass.
                    If bParam(1) = 1 Then
                        For lLoop = 0 To 3
                            gPortConfigTBL(i_work).SendIP(lLoop) = bParam(2 + lLoop)
                        Next
                        gPortConfigTBL(i_work).PJLink = bParam(6)
                        If bParam(6) = 0 Then
                            gPortConfigTBL(i_work).SendPort = bParam(7)
                        Else
                            gPortConfigTBL(i_work).Pass = sParam(7)
                        End If
                    End If

                Case "@SCF", "@GCF"
                    ' @GCF,port,mode,... ; types 12-16 carry the mode of port 1 alone.
                    If lCount = 1 Then
                        gPortConfigTBL(0).Mode = bParam(0)
                    Else
                        ' Pairs are port,mode with 1-based port numbers.
                        For lLoop = 0 To lCount - 2 Step 2
                            gPortConfigTBL(bParam(lLoop) - 1).Mode = bParam(lLoop + 1)
                        Next
                    End If

                Case "@SCT", "@GCT"
                    ' @GCT,port,format,... (format = bps*12+databits*6+parity*2+stop); type 16 sends
                    ' the format of port 1 alone; type 26 and the S series send port,bps,databits,parity,stop.
                    If lCount = 1 Then
                        gPortConfigTBL(0).Format = bParam(0)
                    ElseIf stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
                        gPortConfigTBL(bParam(0) - 1).Format = bParam(1) * 12 + bParam(2) * 6 + bParam(3) * 2 + bParam(4)
                    Else
                        ' Other models send port,format pairs with the format already packed.
                        For lLoop = 0 To lCount - 2 Step 2
                            gPortConfigTBL(bParam(lLoop) - 1).Format = bParam(lLoop + 1)
                        Next
                    End If

                Case "@SCD", "@GCD"
                    gPortConfigTBL(0).OutBSCIConnect = bParam(0)
                ' Transmission mode (21-24): @GCI,mode; @GCR,receive channel; @GCQ,send channels.
                Case "@SCI", "@GCI"
                    gRSTransmission.Mode = bParam(0)
                Case "@SCR", "@GCR"
                    gRSTransmission.ReceiveChannel = bParam(0)
                Case "@SCQ", "@GCQ"
                    ' The number of send channels read is set by the length of SendChannel, not by
                    ' lCount, so missing fields give 0.
                    For lLoop = 0 To gRSTransmission.SendChannel.Length - 1
                        gRSTransmission.SendChannel(lLoop) = bParam(lLoop)
                    Next

                ' Command tables.
                Case "@SEC", "@GEC"
                    ' The first matching Case picks the parser, so 804FD is tested before the
                    ' ranges. Each range relies on the numeric order of the type constants, and
                    ' any type not listed uses mGetParamCommand.
                    Select Case stMachineType
                        Case IXMETOR_804FD : mGetParamCommand804FD(pMsg)
                        Case IXMETOR_702 To IXMETOR_501 : mGetParamCommand702(pMsg)
                        Case IXMETOR_EX32 : mGetParamCommandEX32(pMsg)
                        Case IXMETOR_701UHD To IXMETOR_802UHD : mGetParamCommand801UHD(pMsg)
                        Case IXMETOR_6203 To IXMETOR_6208 : mGetParamCommand6203(pMsg)
                        Case IXMETOR_701AMP : mGetParamCommand701AMP(pMsg)
                        Case IXMETOR_S72 To IXMETOR_S51 : mGetParamCommandMSDS(pMsg)
                        Case Else : mGetParamCommand(pMsg)
                    End Select

                Case "@SRC", "@GRC"
                    ' The whole message goes to mGetParamRecvCommand, which does its own parsing.
                    mGetParamRecvCommand(pMsg)

                Case "@SCC", "@GCC"
                    ' @GCC,id,s1,...,s10: the chain of the command link with that id.
                    For lLoop = 0 To gCmdLinkTBL.Length - 1
                        If gCmdLinkTBL(lLoop).id = bParam(0) Then
                            For lScn = 0 To 9
                                gCmdLinkTBL(lLoop).dt(lScn) = bParam(lScn + 1)
                            Next
                        End If
                    Next

                ' Command keys: groups "key,value"; parallel/tally pins 2-24 and 27-49 are frmTally's rows 0-45.
                Case "@STG", "@GTG", "@SUP", "@GUP", "@STL", "@GTL", "@STF", "@GTF", "@SPE", "@GPE", "@STE", "@GTE"
                    ' A query with key 0 (all) is answered with that 0 first.
                    For lLoop = IIf(bParam(0) = 0, 1, 0) To lCount - 2 Step 2
                        ' Pairs are key,value, and a key below 1 is skipped. i_work turns a pin
                        ' number into a row: pin 5 gives 3, and pin 27 gives 23. Toggle keys index
                        ' their tables by key - 1 instead.
                        If bParam(lLoop) >= 1 Then
                            i_work = bParam(lLoop) - If(bParam(lLoop) >= 27, 4, 2)
                            Select Case Mid(work_str, 3)
                                Case "TG" : gToggle(bParam(lLoop) - 1) = bParam(lLoop + 1)
                                Case "UP" : gToggleStartupStatus(bParam(lLoop) - 1) = bParam(lLoop + 1)
                                Case "TL" : gToggleLight(bParam(lLoop) - 1) = bParam(lLoop + 1)
                                Case "TF" : gToggleBlink(bParam(lLoop) - 1) = bParam(lLoop + 1)
                                Case "PE" : gParallel(i_work) = bParam(lLoop + 1)
                                Case "TE" : gTally(i_work) = bParam(lLoop + 1)
                            End Select
                        End If
                    Next
                Case "@SIT", "@GIT"
                    gNonOperateTime = bParam(0)
                Case "@SMU", "@GMU"
                    gStartupMemoryNo = bParam(0)
                Case "@CPS", "@SCM", "@PMS", "@SPM"
                    ' @CPS,n,name / @PMS,n,name: the name of crosspoint memory / preset n, as @SCM / @SPM set it.
                    mGetParamStringMsg(pMsg, sParam)
                    ' Or evaluates both comparisons. @CPS and @SCM go to crosspoint memory, and
                    ' @PMS and @SPM go to preset names.
                    If work_str = "@CPS" Or work_str = "@SCM" Then gCrossPoint(bParam(0) - 1).Name = sParam(1) Else gPresetMemoryName(bParam(0) - 1) = sParam(1)

                Case "@SLM", "@GLM"
                    ' Values are positional, one key lock value per slot in order.
                    For lLoop = 0 To lCount - 1
                        gEtc.KeyLock(lLoop) = bParam(lLoop)
                    Next

                Case "@SLS", "@GLS"
                    gEtc.KeyLockState = bParam(0)

                Case "@SBZ", "@GBZ"
                    gEtc.Buzzer = bParam(0)

                Case "@ECM", "@GCM"
                    ' @GCM,n,video1,audio1,video2,audio2,...; -1 = unassigned. Types 26-30 hold, as their
                    ' edit form's SaveMe sends them, the main windows (slots 0, 2, ..), then the PinP
                    ' windows (slots 1, 3, ..), then a PinP pattern per output.
                    For lLoop = 1 To lCount - 2 Step 2
                        ' i_work is the pair index: fields 1 and 2 are pair 0, fields 3 and 4 are
                        ' pair 1, and so on, while bParam(0) is the memory number.
                        i_work = lLoop \ 2
                        ' From IXMETOR_701AMP upward (by constant order), only 2 * stOutputMax
                        ' pairs are read, and they are interleaved: with two outputs, pairs
                        ' 0,1,2,3 go to slots 0,2,1,3. Older types store pair k in slot k.
                        If stMachineType >= IXMETOR_701AMP Then
                            If i_work >= 2 * stOutputMax Then Exit For
                            i_work = If(i_work < stOutputMax, 2 * i_work, 2 * (i_work - stOutputMax) + 1)
                        End If
                        gCrossPoint(bParam(0) - 1).Video(i_work) = bParam(lLoop)
                        gCrossPoint(bParam(0) - 1).Audio(i_work) = bParam(lLoop + 1)
                    Next
                    ' The upper bound is -1, so the loop is skipped, unless the type is
                    ' IXMETOR_701AMP or later and the reply is long enough. With two outputs that
                    ' needs at least 11 fields, and the patterns are read from bParam(9) and
                    ' bParam(10), after the memory number and 4 * 2 crosspoint fields.
                    For lLoop = 0 To If(stMachineType >= IXMETOR_701AMP AndAlso lCount >= 1 + 5 * stOutputMax, stOutputMax - 1, -1)
                        gCrossPoint(bParam(0) - 1).PinPPattern(lLoop) = bParam(1 + 4 * stOutputMax + lLoop)
                    Next
                ' Parallel / tally settings: one value each; @GFP holds both filters.
                Case "@SPV", "@GPV"
                    gParallelSettings.AudioVolumeSwitch = bParam(0)
                Case "@SPP", "@GPP"
                    gParallelSettings.RotalyEncoder = bParam(0)
                Case "@SPL", "@GPL"
                    gParallelSettings.LockSetting = bParam(0)
                Case "@SPN", "@GPN"
                    gParallelSettings.SwitchingMode = bParam(0)
                Case "@SPT", "@GPT"
                    gParallelSettings.ChannelToggle = bParam(0)
                Case "@SFP", "@GFP"
                    ' The first field is the switch filter and the second is the rotary encoder
                    ' filter.
                    gParallelSettings.SwitchFilter = bParam(0)
                    gParallelSettings.RotaryEncoderFilter = bParam(1)

                ' Windows and video wall.
                Case "@SOR", "@GOR"
                    gVideoFunction.ModeSelect = bParam(0)
                Case "@SPR", "@GPR"
                    ' Values are positional, one priority per window in order.
                    For lLoop = 0 To lCount - 1
                        gVideoFunction.WindowPriority(lLoop) = bParam(lLoop)
                    Next
                Case "@SWV", "@GWV", "@SOI", "@GOI"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are window,value with 1-based windows. @SWV/@GWV set invisibility,
                        ' and @SOI/@GOI set horizontal flip.
                        If work_str = "@SWV" Or work_str = "@GWV" Then
                            gVideoFunction.WindowInvisible(bParam(lLoop) - 1) = bParam(lLoop + 1)
                        Else
                            gVideoFunction.WindowFlipH(bParam(lLoop) - 1) = bParam(lLoop + 1)
                        End If
                    Next
                Case "@SVT", "@GVT"
                    ' The first two fields are passed to gVideoWall as they are.
                    gVideoWall.ChangeType(bParam(0), bParam(1))
                Case "@SVP", "@GVP"
                    gVideoWall.ChangePosition(bParam(0), bParam(1))
                Case "@SMR", "@GMR"
                    ' Type 25 (PanelOutputPosition/PanelOutputSize): size H, V and position H, V of its one output.
                    If stMachineType = DFS_UHD01 AndAlso lCount = 4 Then
                        With Output(0)
                            .SizeH = bParam(0) : .SizeV = bParam(1) : .PosH = bParam(2) : .PosV = bParam(3)
                        End With
                    ElseIf lCount = 1 Then
                        ' Types 26-30: the MIC reference level, one value (as @SLR is Line's).
                        gAudioInput(1).ReferenceLevel = bParam(0)
                    End If

                ' Bitmaps. @GBD,<bitmap>,<sectors>,... (GBDCount = the number of bitmaps);
                ' @GBV,<bitmap>,<used sectors>,...
                Case "@GBD"
                    ' GBDCount is the number of pairs, lCount \ 2 with integer division, so a
                    ' trailing odd field is not counted.
                    GBDCount = lCount \ 2
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are bitmap,sectors with 1-based bitmap numbers.
                        GBDSecter(bParam(lLoop) - 1) = bParam(lLoop + 1)
                    Next
                Case "@GBV"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are bitmap,used sectors, laid out like @GBD.
                        GBVSecter(bParam(lLoop) - 1) = bParam(lLoop + 1)
                    Next
                Case "@SBM", "@GBM"
                    ' output,bitmap shown (0 = none); S-series outputs come as the unit numbers them.
                    For lLoop = 0 To lCount - 2 Step 2
                        ' The shown bitmap of each output lives in column 0 of gBitmapConfig.
                        gBitmapConfig(ConvertSwitchingParameter(bParam(lLoop)) - 1, 0).Status = bParam(lLoop + 1)
                    Next
                Case "@SBB", "@GBB"
                    ' output,bitmap,red,green,blue: background colour of that bitmap.
                    For lLoop = 0 To lCount - 5 Step 5
                        ' Groups of five: output and bitmap, both 1-based, choose the cell, and
                        ' the colour follows.
                        gBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Red = bParam(lLoop + 2)
                        gBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Green = bParam(lLoop + 3)
                        gBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Blue = bParam(lLoop + 4)
                    Next
                Case "@SBT", "@GBT", "@SZP", "@GZP"
                    ' output,bitmap,aspect (@SBT) or position (@SZP).
                    For lLoop = 0 To lCount - 3 Step 3
                        ' The header letters choose between Aspect (BT) and Position (ZP) for the
                        ' same three-field layout.
                        If Mid(work_str, 3) = "BT" Then
                            gBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Aspect = bParam(lLoop + 2)
                        Else
                            gBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Position = bParam(lLoop + 2)
                        End If
                    Next
                Case "@SPB", "@GPB"
                    ' output,power-on bitmap; S-series outputs come as the unit numbers them, as @GBM.
                    For lLoop = 0 To lCount - 2 Step 2
                        ' As with @SBM, the setting lives in column 0 of the output's row, after
                        ' the output number is mapped.
                        gBitmapConfig(ConvertSwitchingParameter(bParam(lLoop)) - 1, 0).PowerOnBitmap = bParam(lLoop + 1)
                    Next
                Case "@SBA", "@GBA"
                    ' output,input,bitmap.
                    For lLoop = 0 To lCount - 3 Step 3
                        ' Groups of three: output and input choose the cell, and the bitmap number
                        ' is stored there.
                        gBitmapInputNo5403(bParam(lLoop) - 1, bParam(lLoop + 1) - 1) = bParam(lLoop + 2)
                    Next
                ' Audio output (types 12-20, 26): groups "output,value(s)".
                Case "@SAO", "@GAO", "@SCH", "@GCH"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' AO writes DigitalOutput and CH writes OutAudioPriority, with the same
                        ' pair layout.
                        If Mid(work_str, 3) = "AO" Then
                            gAudioOutput(bParam(lLoop) - 1).DigitalOutput = bParam(lLoop + 1)
                        Else
                            gAudioOutput(bParam(lLoop) - 1).OutAudioPriority = bParam(lLoop + 1)
                        End If
                    Next
                Case "@STR", "@GTR"
                    For lLoop = 0 To lCount - 3 Step 3
                        ' Groups of three: output, treble, bass.
                        gAudioOutput(bParam(lLoop) - 1).ToneControlTreble = bParam(lLoop + 1)
                        gAudioOutput(bParam(lLoop) - 1).ToneControlBass = bParam(lLoop + 2)
                    Next
                Case "@SUC", "@GUC", "@SPO", "@GPO"
                    ' Type 26 and S-series: groups "connector,value": output signal, speaker 2 out.
                    For lLoop = 0 To lCount - 2 Step 2
                        ' UC writes Connecter and PO writes Speaker2, with the same pair layout.
                        If Mid(work_str, 3) = "UC" Then
                            gAudioOutput(bParam(lLoop) - 1).Connecter = bParam(lLoop + 1)
                        Else
                            gAudioOutput(bParam(lLoop) - 1).Speaker2 = bParam(lLoop + 1)
                        End If
                    Next
                Case "@SMI", "@GMI"
                    ' 1,mixing output (1 digital, 2 analog, 3 speaker 1, 4 speaker 2),digital,analog,line,mic.
                    For lLoop = 0 To lCount - 6 Step 6
                        ' Groups of six: output, mixing target, then four levels. A new Mixing is
                        ' built for each group, and a target outside 1 to 4 leaves the output
                        ' unchanged.
                        Dim mix As New Mixing With {.Digital = bParam(lLoop + 2), .Analog = bParam(lLoop + 3), .Line = bParam(lLoop + 4), .MIC = bParam(lLoop + 5)}
                        With gAudioOutput(bParam(lLoop) - 1)
                            Select Case bParam(lLoop + 1)
                                Case 1 : .DigitalMixing = mix
                                Case 2 : .AnalogOutputMixing = mix
                                Case 3 : .Speaker1Mixing = mix
                                Case 4 : .Speaker2Mixing = mix
                            End Select
                        End With
                    Next

                ' Audio input (type 26): compressor, howling suppressor, stable wait.
                Case "@SCS", "@GCS"
                    ' Groups of six: input, then threshold, compressor ratio and release, and
                    ' expander ratio and release.
                    For lLoop = 0 To lCount - 6 Step 6
                        With gAudioInput(bParam(lLoop) - 1).Compressor
                            .Threshold = bParam(lLoop + 1)
                            .CompressorRatio = bParam(lLoop + 2)
                            .CompressorRelease = bParam(lLoop + 3)
                            .ExpanderRatio = bParam(lLoop + 4)
                            .ExpanderRelease = bParam(lLoop + 5)
                        End With
                    Next
                Case "@SHW", "@GHW"
                    For lLoop = 0 To lCount - 4 Step 4
                        ' Groups of four: input, mode, gain, peak.
                        gAudioInput(bParam(lLoop) - 1).HowllingSuppressor.Mode = bParam(lLoop + 1)
                        gAudioInput(bParam(lLoop) - 1).HowllingSuppressor.Gain = bParam(lLoop + 2)
                        gAudioInput(bParam(lLoop) - 1).HowllingSuppressor.Peak = bParam(lLoop + 3)
                    Next
                Case "@GHO"
                    ' @GHO,input,<detected frequencies>.
                    gAudioInput(bParam(0) - 1).HowllingSuppressor.DetectFrequency = bParam.Skip(1).Take(lCount - 1).ToList()
                Case "@SAW", "@GAW"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are input,wait time.
                        gAudioInput(bParam(lLoop) - 1).AudioStableWait = bParam(lLoop + 1)
                    Next
                Case "@SIO", "@GIO"
                    ' input (1-7, analog 8-10, Line 11, MIC 12),level.
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are input,level with 1-based input numbers.
                        gAudioInput(bParam(lLoop) - 1).Level = bParam(lLoop + 1)
                    Next
                Case "@SLR", "@GLR"
                    ' The reference level of Line, one value (MIC's is @SMR).
                    If lCount = 1 Then gAudioInput(0).ReferenceLevel = bParam(0)
                Case "@SAQ", "@GAQ"
                    ' input (1 Line, 2 MIC),band 1-7,frequency,gain.
                    For lLoop = 0 To lCount - 4 Step 4
                        ' Groups of four. A new AudioEqualizer is made for each group, and a band
                        ' outside 1 to 7 is dropped.
                        Dim eq As New AudioEqualizer With {.Frequency = bParam(lLoop + 2), .Gain = bParam(lLoop + 3)}
                        With gAudioInput(bParam(lLoop) - 1)
                            Select Case bParam(lLoop + 1)
                                Case 1 : .Equalizer1 = eq
                                Case 2 : .Equalizer2 = eq
                                Case 3 : .Equalizer3 = eq
                                Case 4 : .Equalizer4 = eq
                                Case 5 : .Equalizer5 = eq
                                Case 6 : .Equalizer6 = eq
                                Case 7 : .Equalizer7 = eq
                            End Select
                        End With
                    Next

                ' Overlay bitmaps: output,bitmap[,values].
                Case "@SZM", "@GZM"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Only column 0 of gOverlayBitmapConfig is written, in the row given by
                        ' the first field.
                        gOverlayBitmapConfig(bParam(lLoop) - 1, 0).Output = bParam(lLoop + 1)
                    Next
                Case "@SZO", "@GZO"
                    For lLoop = 0 To lCount - 3 Step 3
                        ' Groups of three: the first two fields choose the cell, and the third is
                        ' the position.
                        gOverlayBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Position = bParam(lLoop + 2)
                    Next
                Case "@SZT", "@GZT"
                    ' Groups of six: the cell, then transparency, red, green and blue.
                    For lLoop = 0 To lCount - 6 Step 6
                        With gOverlayBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1)
                            .Transparency = bParam(lLoop + 2)
                            .Red = bParam(lLoop + 3)
                            .Green = bParam(lLoop + 4)
                            .Blue = bParam(lLoop + 5)
                        End With
                    Next
                Case "@SBL", "@GBL"
                    For lLoop = 0 To lCount - 3 Step 3
                        ' Groups of three: the cell, then the blending value.
                        gOverlayBitmapConfig(bParam(lLoop) - 1, bParam(lLoop + 1) - 1).Blending = bParam(lLoop + 2)
                    Next
                Case "@GBY"
                    ' @GBY,<bitmap>,<registered status>,...
                    For lLoop = 0 To lCount - 2 Step 2
                        ' Pairs are bitmap,status with 1-based bitmap numbers.
                        BitmapRegistedStatus(bParam(lLoop) - 1) = bParam(lLoop + 1)
                    Next

                ' Other per-channel values: groups "channel,value"; @GMT's window comes as the unit numbers it.
                Case "@SPI", "@GPI", "@SFA", "@GFA", "@SMT", "@GMT"
                    For lLoop = 0 To lCount - 2 Step 2
                        ' PI and FA use the channel as sent; MT maps it through
                        ' ConvertSwitchingParameter first.
                        Select Case Mid(work_str, 3)
                            Case "PI" : PinPPattern(bParam(lLoop) - 1) = bParam(lLoop + 1)
                            Case "FA" : gFunctionAssign(bParam(lLoop) - 1) = bParam(lLoop + 1)
                            Case "MT" : gAutoSwitchingTime(ConvertSwitchingParameter(bParam(lLoop)) - 1) = bParam(lLoop + 1)
                        End Select
                    Next
                Case "@SAU", "@GAU"
                    ' Groups "output,priority of input 1..stInputMax" as GetSwitchingPriorityParameterInVersion140 sends
                    ' them; the S-series echo of @SAU numbers the output as the unit does (@GAU comes mapped back).
                    For lLoop = 0 To lCount - stInputMax - 1 Step stInputMax + 1
                        i_work = If(work_str = "@SAU", CInt(ConvertSwitchingParameter(bParam(lLoop))), bParam(lLoop))
                        For lScn = 1 To stInputMax
                            ' The priority of input k goes to column k - 1 of the output's row.
                            gAutoSwitchingPriority(i_work - 1, lScn - 1) = bParam(lLoop + lScn)
                        Next
                    Next
                Case "@SFX", "@GFX"
                    ' input,setting mode,aspect,analog type,audio level.
                    For lLoop = 0 To lCount - 5 Step 5
                        ' Groups of five, keyed by a 1-based input into VideoInputTableFixed.
                        With gVideoInput.VideoInputTableFixed(bParam(lLoop) - 1)
                            .SettingMode = bParam(lLoop + 1)
                            .Aspect = bParam(lLoop + 2)
                            .AnalogType = bParam(lLoop + 3)
                            .AudioLevel = bParam(lLoop + 4)
                        End With
                    Next

                ' Unit status (type 16): @GFS,<fan>,<status>,<rpm>,...; @GPS,<power>,<status>,...
                Case "@GFS"
                    ' gFanMax is the number of complete triples; fan numbers in the reply are
                    ' 1-based.
                    gFanMax = lCount \ 3
                    For lLoop = 0 To lCount - 3 Step 3
                        gStatus.Fan(bParam(lLoop) - 1).Status = bParam(lLoop + 1)
                        gStatus.Fan(bParam(lLoop) - 1).rpm = bParam(lLoop + 2)
                    Next
                Case "@GPS"
                    ' gPowerMax is the number of complete pairs; power supply numbers are 1-based.
                    gPowerMax = lCount \ 2
                    For lLoop = 0 To lCount - 2 Step 2
                        gStatus.Power(bParam(lLoop) - 1) = bParam(lLoop + 1)
                    Next
            End Select
            ' Exit Sub keeps the normal path from running into Error_Msg, so only the GoTo
            ' statements reach it.
            Exit Sub

Error_Msg:
            ' The message box is the only reaction to an odd pair count. State is left as it was,
            ' and the Sub returns after it.
            Call MsgBox("Test_Error")
        Catch ex As Exception
            ' Any exception in a branch, such as an index error when a channel number of 0 gives
            ' index -1, is only written to the console. Assignments made before it stay in place,
            ' and the caller is not told.
            Console.WriteLine("mCheckMessage " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
