' Loads the command/tally settings form from global settings, choosing by machine type which
' controls to fill and which tab pages to keep. Machines that pass IsIXMETOR_SSeries are handed to
' a separate loader. Every other machine goes through these steps: split the non-operate time,
' fill the per-output blink, light and startup controls when stCommandFlag is set, then build the
' wDisplayPosition table and load the display indicator rows allowed by stOutputMax. After that,
' pages are removed from tabButton by position and GrpOn is enabled from the same flag.
' wDisplayPosition must be filled before the display rows read it. Tab pages must be removed from
' high indices to low, with pages 22 to 25 going first.
Namespace TordaFen
Partial Public Class frmCmdTally
    Inherits Form

    ''' <summary>
    ''' Reads gToggleBlink, gToggleLight, gToggleStartupStatus, gNonOperateTime, stMachineType,
    ''' stOutputMax and stCommandFlag, and writes them into this form's controls and into
    ''' wDisplayPosition. Tab pages are removed by fixed position, so the method assumes tabButton
    ''' still holds its full designer set of pages when it starts. Running it again on the same form
    ''' would remove pages from an already shortened list.
    ''' </summary>
    Private Sub LoadMe()
        ' An exception from any step below stops the load at that point and goes to the message
        ' box at the end. Examples are a list index outside a ComboBox's items, a value outside a
        ' NumericUpDown's Minimum and Maximum, or a tab index past the end of TabPages. Controls
        ' set before the failure keep their new state, and later steps, including GrpOn.Enabled,
        ' are not applied.
        Try
            'IF IS IXMETOR SERIES MACHINE
            If IsIXMETOR_SSeries() Then
                ' The whole load for these machines is done by MSDSCommandTallyFormLoader, which
                ' receives this form. The Exit Sub means none of the field loading, display rows
                ' or tab removal below run for them.
                MSDSCommandTallyFormLoader.LoadMe(Me)
                Exit Sub
            End If

            'NOT FOR IXMETOR-600 SERIES
            mSetValue(numNonOperation, CInt(Fix(gNonOperateTime / 1000)))
            mSetValue(numNonOperation1, gNonOperateTime Mod 1000)


            ' The per-output blink, light and startup-status controls are filled only when
            ' stCommandFlag is True. Otherwise they keep their designer values, and the same flag
            ' disables GrpOn at the end.
            If stCommandFlag = True Then

                Select Case gToggleBlink(0)
                    Case -1
                        optBlinkA.Checked = True
                        numTimeA.Enabled = False
                    Case 0
                        optNoneA.Checked = True
                        numTimeA.Enabled = False
                    Case Else
                        optBlinkTimeA.Checked = True
                        numTimeA.Enabled = True
                        ' The stored value must lie within numTimeA's Minimum and Maximum, or the
                        ' assignment throws and the handler at the end stops the load here.
                        numTimeA.Value = gToggleBlink(0)
                End Select

                Select Case gToggleLight(0)
                    Case 0
                        optSetA.Checked = True
                    Case 1
                        optExeA.Checked = True
                End Select

                ' The startup status is used directly as the list position, so
                ' gToggleStartupStatus(0) = 2 selects the third item of cmbExcA. A value of -1
                ' clears the selection, and a value at or beyond the item count throws.
                cmbExcA.SelectedIndex = gToggleStartupStatus(0)

                Select Case gToggleBlink(1)
                    Case -1
                        optBlinkB.Checked = True
                        numTimeB.Enabled = False
                    Case 0
                        optNoneB.Checked = True
                        numTimeB.Enabled = False
                    Case Else
                        optBlinkTimeB.Checked = True
                        numTimeB.Enabled = True
                        numTimeB.Value = gToggleBlink(1)
                End Select

                Select Case gToggleLight(1)
                    Case 0
                        optSetB.Checked = True
                    Case 1
                        optExeB.Checked = True
                End Select

                cmbExcB.SelectedIndex = gToggleStartupStatus(1)

                Select Case gToggleBlink(2)
                    Case -1
                        optBlinkC.Checked = True
                        numTimeC.Enabled = False
                    Case 0
                        optNoneC.Checked = True
                        numTimeC.Enabled = False
                    Case Else
                        optBlinkTimeC.Checked = True
                        numTimeC.Enabled = True
                        numTimeC.Value = gToggleBlink(2)
                End Select

                Select Case gToggleLight(2)
                    Case 0
                        optSetC.Checked = True
                    Case 1
                        optExeC.Checked = True
                End Select

                cmbExcC.SelectedIndex = gToggleStartupStatus(2)

                Select Case gToggleBlink(3)
                    Case -1
                        optBlinkD.Checked = True
                        numTimeD.Enabled = False
                    Case 0
                        optNoneD.Checked = True
                        numTimeD.Enabled = False
                    Case Else
                        optBlinkTimeD.Checked = True
                        numTimeD.Enabled = True
                        numTimeD.Value = gToggleBlink(3)
                End Select

                Select Case gToggleLight(3)
                    Case 0
                        optSetD.Checked = True
                    Case 1
                        optExeD.Checked = True
                End Select

                cmbExcD.SelectedIndex = gToggleStartupStatus(3)

                Select Case gToggleBlink(4)
                    Case -1
                        optBlinkE.Checked = True
                        numTimeE.Enabled = False
                    Case 0
                        optNoneE.Checked = True
                        numTimeE.Enabled = False
                    Case Else
                        optBlinkTimeE.Checked = True
                        numTimeE.Enabled = True
                        numTimeE.Value = gToggleBlink(4)
                End Select

                Select Case gToggleLight(4)
                    Case 0
                        optSetE.Checked = True
                    Case 1
                        optExeE.Checked = True
                End Select

                cmbExcE.SelectedIndex = gToggleStartupStatus(4)

                If stMachineType = IXMETOR_804FD Then GoTo SKIP_1
                Select Case gToggleBlink(5)
                    Case -1
                        optBlinkF.Checked = True
                        numTimeF.Enabled = False
                    Case 0
                        optNoneF.Checked = True
                        numTimeF.Enabled = False
                    Case Else
                        optBlinkTimeF.Checked = True
                        numTimeF.Enabled = True
                        numTimeF.Value = gToggleBlink(5)
                End Select
SKIP_1:

                ' wDisplayPosition holds 1-based positions into gToggleBlink for the display rows,
                ' and these are read later as gToggleBlink(wDisplayPosition(k) - 1). Ranges
                ' written with To depend on the numeric order of the machine-type constants. Where
                ' this Select and the later one on stMachineType both set an entry for a type, the
                ' later assignment is the one the display rows see.
                Select Case stMachineType
                    Case IXMETOR_804FD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        wDisplayPosition(0) = 6
                        wDisplayPosition(1) = 7
                        wDisplayPosition(2) = 8
                        wDisplayPosition(3) = 9
                        wDisplayPosition(4) = 6
                        wDisplayPosition(5) = 7
                        wDisplayPosition(6) = 8
                        wDisplayPosition(7) = 9
                    Case IXMETOR_5401 To TELVATO
                        wDisplayPosition(0) = 10
                        wDisplayPosition(1) = 11
                        wDisplayPosition(2) = 12
                        wDisplayPosition(3) = 13

                    Case IXMETOR_702 To IXMETOR_501
                        wDisplayPosition(0) = 1
                        wDisplayPosition(1) = 2

                    Case IXMETOR_701UHD To IXMETOR_802UHD
                        wDisplayPosition(0) = 4
                        wDisplayPosition(1) = 5
                    ' A type matching no case leaves wDisplayPosition with the entries it already
                    ' held.
                    Case Else

                End Select

                ' cmbExcF is set for every machine type in this branch, including IXMETOR_804FD,
                ' whose F blink controls were skipped above.
                cmbExcF.SelectedIndex = gToggleStartupStatus(5)

                ' Same skip as for output F: for IXMETOR_804FD only cmbExcG is loaded for output
                ' G.
                If stMachineType = IXMETOR_804FD Then GoTo SKIP_2
                Select Case gToggleBlink(6)
                    Case -1
                        optBlinkG.Checked = True
                        numTimeG.Enabled = False
                    Case 0
                        optNoneG.Checked = True
                        numTimeG.Enabled = False
                    Case Else
                        optBlinkTimeG.Checked = True
                        numTimeG.Enabled = True
                        numTimeG.Value = gToggleBlink(6)
                End Select
SKIP_2:

                cmbExcG.SelectedIndex = gToggleStartupStatus(6)

                If stMachineType = IXMETOR_804FD Then GoTo SKIP_3
                Select Case gToggleBlink(7)
                    Case -1
                        optBlinkH.Checked = True
                        numTimeH.Enabled = False
                    Case 0
                        optNoneH.Checked = True
                        numTimeH.Enabled = False
                    Case Else
                        optBlinkTimeH.Checked = True
                        numTimeH.Enabled = True
                        numTimeH.Value = gToggleBlink(7)
                End Select
SKIP_3:

                cmbExcH.SelectedIndex = gToggleStartupStatus(7)

                If stMachineType = IXMETOR_804FD Then GoTo SKIP_4
                Select Case gToggleBlink(8)
                    Case -1
                        optBlinkI.Checked = True
                        numTimeI.Enabled = False
                    Case 0
                        optNoneI.Checked = True
                        numTimeI.Enabled = False
                    Case Else
                        optBlinkTimeI.Checked = True
                        numTimeI.Enabled = True
                        numTimeI.Value = gToggleBlink(8)
                End Select
SKIP_4:

                cmbExcI.SelectedIndex = gToggleStartupStatus(8)

                ' Light options for outputs F to I, from gToggleLight(5) to (8), are loaded only
                ' for types in the IXMETOR_701UHD to IXMETOR_6208 range and for IXMETOR_701AMP.
                ' For other types these radio buttons keep their designer state.
                Select Case stMachineType
                    Case IXMETOR_701UHD To IXMETOR_6208, IXMETOR_701AMP
                        Select Case gToggleLight(5)
                            Case 0
                                optSetF.Checked = True
                            Case 1
                                optExeF.Checked = True
                        End Select

                        Select Case gToggleLight(6)
                            Case 0
                                optSetG.Checked = True
                            Case 1
                                optExeG.Checked = True
                        End Select

                        Select Case gToggleLight(7)
                            Case 0
                                optSetH.Checked = True
                            Case 1
                                optExeH.Checked = True
                        End Select

                        Select Case gToggleLight(8)
                            Case 0
                                optSetI.Checked = True
                            Case 1
                                optExeI.Checked = True
                        End Select

                End Select

SKIP_5:

                ' The tally set/exe options use gToggleLight(9) to (17), one for each of tallies A
                ' to I, with the same 0 = set and 1 = exe rule. They are loaded only for the five
                ' types listed here.
                Select Case stMachineType
                    Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5403, TELVATO
                        Select Case gToggleLight(9)
                            Case 0
                                optSetTallyA.Checked = True
                            Case 1
                                optExeTallyA.Checked = True
                        End Select
                        Select Case gToggleLight(10)
                            Case 0
                                optSetTallyB.Checked = True
                            Case 1
                                optExeTallyB.Checked = True
                        End Select
                        Select Case gToggleLight(11)
                            Case 0
                                optSetTallyC.Checked = True
                            Case 1
                                optExeTallyC.Checked = True
                        End Select
                        Select Case gToggleLight(12)
                            Case 0
                                optSetTallyD.Checked = True
                            Case 1
                                optExeTallyD.Checked = True
                        End Select

                        Select Case gToggleLight(13)
                            Case 0
                                optSetTallyE.Checked = True
                            Case 1
                                optExeTallyE.Checked = True
                        End Select
                        Select Case gToggleLight(14)
                            Case 0
                                optSetTallyF.Checked = True
                            Case 1
                                optExeTallyF.Checked = True
                        End Select
                        Select Case gToggleLight(15)
                            Case 0
                                optSetTallyG.Checked = True
                            Case 1
                                optExeTallyG.Checked = True
                        End Select
                        Select Case gToggleLight(16)
                            Case 0
                                optSetTallyH.Checked = True
                            Case 1
                                optExeTallyH.Checked = True
                        End Select
                        Select Case gToggleLight(17)
                            Case 0
                                optSetTallyI.Checked = True
                            Case 1
                                optExeTallyI.Checked = True
                        End Select

                End Select
            End If

            ' This runs whatever stCommandFlag is, so the display rows below get positions for
            ' these types even when the per-output fields were skipped. For IXMETOR_6203, row 1
            ' reads gToggleBlink(10 - 1), which is gToggleBlink(9), and row 8 reads
            ' gToggleBlink(16). For IXMETOR_804FD, row 1 reads gToggleBlink(5).
            Select Case stMachineType
                Case IXMETOR_804FD
                    wDisplayPosition(0) = 6
                    wDisplayPosition(1) = 7
                    wDisplayPosition(2) = 8
                    wDisplayPosition(3) = 9
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    wDisplayPosition(0) = 10
                    wDisplayPosition(1) = 11
                    wDisplayPosition(2) = 12
                    wDisplayPosition(3) = 13
                    wDisplayPosition(4) = 14
                    wDisplayPosition(5) = 15
                    wDisplayPosition(6) = 16
                    wDisplayPosition(7) = 17
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                    wDisplayPosition(0) = 10
                    wDisplayPosition(1) = 11
                    wDisplayPosition(2) = 12
                    wDisplayPosition(3) = 13
                Case IXMETOR_702 To IXMETOR_501
                    wDisplayPosition(0) = 1
                    wDisplayPosition(1) = 2

                Case IXMETOR_701UHD To IXMETOR_802UHD, IXMETOR_701AMP
                    wDisplayPosition(0) = 4
                    wDisplayPosition(1) = 5

            End Select

            '-----------------------------------------------------
            'display indicators
            '-----------------------------------------------------
            If stMachineType >= IXMETOR_701UHD AndAlso stMachineType <= IXMETOR_802UHD OrElse stMachineType = IXMETOR_701AMP Then

                ' For the IXMETOR_701UHD to IXMETOR_802UHD range and IXMETOR_701AMP, rows 1 and 2
                ' read fixed gToggleBlink indices 9 and 10 instead of going through
                ' wDisplayPosition. For these types wDisplayPosition holds 4 and 5, which would
                ' point at indices 3 and 4. AndAlso binds tighter than OrElse, so the test above
                ' reads as (in range) OrElse IXMETOR_701AMP.
                Dim i As Integer = 9
                Dim j As Integer = 10

                ' Display row 1 is always loaded, with the same -1, 0 or time decoding as the
                ' output blink fields. Each later row needs stOutputMax to reach its row number,
                ' so stOutputMax = 3 loads rows 1 to 3 and leaves the rest at designer state.
                Select Case gToggleBlink(i)
                    Case -1
                        optDisplayBlink1.Checked = True
                        numDisplayTime1.Enabled = False
                    Case 0
                        optDisplayNone1.Checked = True
                        numDisplayTime1.Enabled = False
                    Case Else
                        optDisplayTime1.Checked = True
                        numDisplayTime1.Enabled = True
                        numDisplayTime1.Value = gToggleBlink(i)
                End Select

                If stOutputMax >= 2 Then
                    Select Case gToggleBlink(j)
                        Case -1
                            optDisplayBlink2.Checked = True
                            numDisplayTime2.Enabled = False
                        Case 0
                            optDisplayNone2.Checked = True
                            numDisplayTime2.Enabled = False
                        Case Else
                            optDisplayTime2.Checked = True
                            numDisplayTime2.Enabled = True
                            numDisplayTime2.Value = gToggleBlink(j)
                    End Select
                End If
            Else

                ' Other types take the row 1 and row 2 positions from wDisplayPosition. For
                ' IXMETOR_5401, row 1 reads gToggleBlink(9), and for IXMETOR_702 it reads
                ' gToggleBlink(0).
                Select Case gToggleBlink(wDisplayPosition(0) - 1)
                    Case -1
                        optDisplayBlink1.Checked = True
                        numDisplayTime1.Enabled = False
                    Case 0
                        optDisplayNone1.Checked = True
                        numDisplayTime1.Enabled = False
                    Case Else
                        optDisplayTime1.Checked = True
                        numDisplayTime1.Enabled = True
                        numDisplayTime1.Value = gToggleBlink(wDisplayPosition(0) - 1)
                End Select

                ' For IXMETOR_804FD, row 2 uses position 7, which is gToggleBlink(6).
                If stOutputMax >= 2 Then
                    Select Case gToggleBlink(wDisplayPosition(1) - 1)
                        Case -1
                            optDisplayBlink2.Checked = True
                            numDisplayTime2.Enabled = False
                        Case 0
                            optDisplayNone2.Checked = True
                            numDisplayTime2.Enabled = False
                        Case Else
                            optDisplayTime2.Checked = True
                            numDisplayTime2.Enabled = True
                            numDisplayTime2.Value = gToggleBlink(wDisplayPosition(1) - 1)
                    End Select
                End If
            End If

            ' Rows 3 and 4 apply to every machine type that reaches here, including the UHD branch
            ' above. They read wDisplayPosition(2) and (3), so they depend on those entries
            ' holding positions for the current type.
            If stOutputMax >= 3 Then
                Select Case gToggleBlink(wDisplayPosition(2) - 1)
                    Case -1
                        optDisplayBlink3.Checked = True
                        numDisplayTime3.Enabled = False
                    Case 0
                        optDisplayNone3.Checked = True
                        numDisplayTime3.Enabled = False
                    Case Else
                        optDisplayTime3.Checked = True
                        numDisplayTime3.Enabled = True
                        numDisplayTime3.Value = gToggleBlink(wDisplayPosition(2) - 1)
                End Select
            End If

            If stOutputMax >= 4 Then
                Select Case gToggleBlink(wDisplayPosition(3) - 1)
                    Case -1
                        optDisplayBlink4.Checked = True
                        numDisplayTime4.Enabled = False
                    Case 0
                        optDisplayNone4.Checked = True
                        numDisplayTime4.Enabled = False
                    Case Else
                        optDisplayTime4.Checked = True
                        numDisplayTime4.Enabled = True
                        numDisplayTime4.Value = gToggleBlink(wDisplayPosition(3) - 1)
                End Select
            End If

            ' Rows 5 to 8 are loaded only for IXMETOR_6206 and IXMETOR_6208, each gated by
            ' stOutputMax reaching its row number. They use positions 14 to 17, which are
            ' gToggleBlink indices 13 to 16.
            Select Case stMachineType
                Case IXMETOR_6206, IXMETOR_6208
                    If stOutputMax >= 5 Then
                        Select Case gToggleBlink(wDisplayPosition(4) - 1)
                            Case -1
                                optDisplayBlink5.Checked = True
                                numDisplayTime5.Enabled = False
                            Case 0
                                optDisplayNone5.Checked = True
                                numDisplayTime5.Enabled = False
                            Case Else
                                optDisplayTime5.Checked = True
                                numDisplayTime5.Enabled = True
                                numDisplayTime5.Value = gToggleBlink(wDisplayPosition(4) - 1)
                        End Select
                    End If

                    If stOutputMax >= 6 Then
                        Select Case gToggleBlink(wDisplayPosition(5) - 1)
                            Case -1
                                optDisplayBlink6.Checked = True
                                numDisplayTime6.Enabled = False
                            Case 0
                                optDisplayNone6.Checked = True
                                numDisplayTime6.Enabled = False
                            Case Else
                                optDisplayTime6.Checked = True
                                numDisplayTime6.Enabled = True
                                numDisplayTime6.Value = gToggleBlink(wDisplayPosition(5) - 1)
                        End Select
                    End If

                    If stOutputMax >= 7 Then
                        Select Case gToggleBlink(wDisplayPosition(6) - 1)
                            Case -1
                                optDisplayBlink7.Checked = True
                                numDisplayTime7.Enabled = False
                            Case 0
                                optDisplayNone7.Checked = True
                                numDisplayTime7.Enabled = False
                            Case Else
                                optDisplayTime7.Checked = True
                                numDisplayTime7.Enabled = True
                                numDisplayTime7.Value = gToggleBlink(wDisplayPosition(6) - 1)
                        End Select
                    End If

                    If stOutputMax >= 8 Then
                        Select Case gToggleBlink(wDisplayPosition(7) - 1)
                            Case -1
                                optDisplayBlink8.Checked = True
                                numDisplayTime8.Enabled = False
                            Case 0
                                optDisplayNone8.Checked = True
                                numDisplayTime8.Enabled = False
                            Case Else
                                optDisplayTime8.Checked = True
                                numDisplayTime8.Enabled = True
                                numDisplayTime8.Value = gToggleBlink(wDisplayPosition(7) - 1)
                        End Select
                    End If
            End Select

SKIP_6:

            '-----------------------------------------------------
            'Remove other groups
            '-----------------------------------------------------

            Select Case stMachineType
                ' Tab pages are removed by position from the highest index down, so each removal
                ' leaves the lower positions still to be removed unchanged. Removing 24 before 25
                ' would shift the old page 25 to 24, and RemoveAt(25) would then point past the
                ' end. This Select must run before the next one. Otherwise, removing pages at 21
                ' and below first would move pages 22 to 25 down, and these indices would hit
                ' other pages or run past the end.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208

                    ' For these types the last four pages follow the output count. stOutputMax = 6
                    ' removes only 25 and 24, stOutputMax = 4 removes 25 down to 22, and 8 keeps
                    ' all four.
                    If stOutputMax < 8 Then
                        tabButton.TabPages.RemoveAt(25)
                        tabButton.TabPages.RemoveAt(24)
                    End If

                    If stOutputMax < 6 Then
                        tabButton.TabPages.RemoveAt(23)
                        tabButton.TabPages.RemoveAt(22)
                    End If

                Case Else
                    ' All other machine types drop pages 22 to 25 whatever stOutputMax is.
                    tabButton.TabPages.RemoveAt(25)
                    tabButton.TabPages.RemoveAt(24)
                    tabButton.TabPages.RemoveAt(23)
                    tabButton.TabPages.RemoveAt(22)
            End Select

            ' Each type here keeps a fixed subset of pages 0 to 21, again removed from high index
            ' to low. Types with no case here, such as TELVATO, keep all of pages 0 to 21.
            Select Case stMachineType
                ' IXMETOR_5403 loses only page 12, IXMETOR_5402 and 5402SL lose pages 11 and 12,
                ' and IXMETOR_5401 and 5401SL lose pages 10 to 12. Each case removes one more page
                ' from the same end.
                Case IXMETOR_5403
                    'remove Tally page
                    tabButton.TabPages.RemoveAt(12)
                Case IXMETOR_5402, IXMETOR_5402SL
                    'remove page for tally and additional
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)

                Case IXMETOR_5401, IXMETOR_5401SL
                    'remove page for tally and additional and F page
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)
                    tabButton.TabPages.RemoveAt(10)


                ' IXMETOR_804FD removes pages 13 to 21 and then 5 to 8, keeping 0 to 4 and 9 to
                ' 12. Doing 21 down to 13 before 8 down to 5 keeps the lower indices pointing at
                ' their original pages.
                Case IXMETOR_804FD
                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove Tally page
                    tabButton.TabPages.RemoveAt(8)
                    tabButton.TabPages.RemoveAt(7)
                    tabButton.TabPages.RemoveAt(6)
                    tabButton.TabPages.RemoveAt(5)

                ' IXMETOR_701 and IXMETOR_501 remove 21 down to 10 and then 8 down to 0, so of
                ' pages 0 to 21 only the page at index 9 remains.
                Case IXMETOR_701, IXMETOR_501

                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)
                    tabButton.TabPages.RemoveAt(10)

                    'remove Outputs tally page
                    tabButton.TabPages.RemoveAt(8)
                    tabButton.TabPages.RemoveAt(7)
                    tabButton.TabPages.RemoveAt(6)
                    tabButton.TabPages.RemoveAt(5)
                    tabButton.TabPages.RemoveAt(4)
                    tabButton.TabPages.RemoveAt(3)
                    tabButton.TabPages.RemoveAt(2)
                    tabButton.TabPages.RemoveAt(1)
                    tabButton.TabPages.RemoveAt(0)

                ' IXMETOR_701UHD and IXMETOR_801UHD remove pages 10 to 21 and keep 0 to 9.
                ' IXMETOR_701AMP below removes the same pages.
                Case IXMETOR_701UHD, IXMETOR_801UHD

                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)
                    tabButton.TabPages.RemoveAt(10)

                Case IXMETOR_701AMP
                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)
                    tabButton.TabPages.RemoveAt(10)

                ' IXMETOR_702 and IXMETOR_502 remove 21 down to 11 and then 8 down to 0, so only
                ' pages 9 and 10 of the first 22 remain.
                Case IXMETOR_702, IXMETOR_502

                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)

                    'remove Outputs tally page
                    tabButton.TabPages.RemoveAt(8)
                    tabButton.TabPages.RemoveAt(7)
                    tabButton.TabPages.RemoveAt(6)
                    tabButton.TabPages.RemoveAt(5)
                    tabButton.TabPages.RemoveAt(4)
                    tabButton.TabPages.RemoveAt(3)
                    tabButton.TabPages.RemoveAt(2)
                    tabButton.TabPages.RemoveAt(1)
                    tabButton.TabPages.RemoveAt(0)

                ' IXMETOR_702UHD and IXMETOR_802UHD remove 21 down to 11, keeping pages 0 to 10.
                Case IXMETOR_702UHD, IXMETOR_802UHD

                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)

                ' IXMETOR_EX32 removes every index from 21 down to 0, so none of pages 0 to 21
                ' remain.
                Case IXMETOR_EX32

                    'remove pages for Additional, Fan Status , F to I outputs, F to J Tally, Run On, Inversion, Tally Freq
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)

                    'remove pages for Display, E to I Tally & Run On
                    tabButton.TabPages.RemoveAt(12)
                    tabButton.TabPages.RemoveAt(11)

                    'remove Outputs tally page
                    tabButton.TabPages.RemoveAt(10)
                    tabButton.TabPages.RemoveAt(9)
                    tabButton.TabPages.RemoveAt(8)
                    tabButton.TabPages.RemoveAt(7)
                    tabButton.TabPages.RemoveAt(6)
                    tabButton.TabPages.RemoveAt(5)

                    tabButton.TabPages.RemoveAt(4)
                    tabButton.TabPages.RemoveAt(3)
                    tabButton.TabPages.RemoveAt(2)
                    tabButton.TabPages.RemoveAt(1)
                    tabButton.TabPages.RemoveAt(0)

                ' These types remove pages 13 to 21, and also page 12 when stOutputMax is below 4.
                ' By this point the first Select has already trimmed pages 22 to 25 by output
                ' count.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208

                    'remove pages for Additional, Fan Status , I to I outputs, J to J Tally & Run On, Inversion
                    tabButton.TabPages.RemoveAt(21)
                    tabButton.TabPages.RemoveAt(20)
                    tabButton.TabPages.RemoveAt(19)
                    tabButton.TabPages.RemoveAt(18)
                    tabButton.TabPages.RemoveAt(17)
                    tabButton.TabPages.RemoveAt(16)
                    tabButton.TabPages.RemoveAt(15)
                    tabButton.TabPages.RemoveAt(14)
                    tabButton.TabPages.RemoveAt(13)
                    If stOutputMax < 4 Then tabButton.TabPages.RemoveAt(12)
            End Select
            ' GrpOn follows stCommandFlag, matching the earlier gate on the per-output fields. An
            ' exception anywhere above skips this assignment.
            GrpOn.Enabled = stCommandFlag

        Catch ex As Exception
            ' The exception's message is shown with the form's own title as caption. Whatever was
            ' loaded before the failure stays in place.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
End Namespace
