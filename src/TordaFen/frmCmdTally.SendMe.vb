' SendMe reads the tally and lock-out settings from this form's controls and writes them to the
' device as a series of comma-separated text commands through mSendMessage. It stops at the first
' send that returns an empty string. When IsIXMETOR_SSeries is true, the whole job is handed to
' MSDSCommandTallyFormLoader.SendMe. Otherwise @SIT always goes first. If stCommandFlag is set,
' @SUP, @STL and a machine-specific @STF follow; if not, only a short @STF follows. The field
' layouts depend on the shared values stMachineType, stOutputMax and wDisplayPosition, and
' DiffFlag is cleared only after every send has succeeded.
Namespace TordaFen
Partial Public Class frmCmdTally
    Inherits Form

    ''' <summary>
    ''' Returns True only when every command it sent got a non-empty reply. A False result can still
    ''' leave the earlier commands applied, because commands already sent are not undone.
    ''' </summary>
    Private Function SendMe() As Boolean
        Dim stCommand As String
        Dim stStatus(53) As Integer
        ' Indexes 0 to 8 hold the lettered items A to I, and 9 to 16 hold the numbered display
        ' items 1 to 8. Each branch below reads only the slots it filled.
        Dim stLockOut(53) As Integer

        ' Set to False first, so that every GoTo SendMeError path returns False without assigning
        ' the result again.
        SendMe = False

        If IsIXMETOR_SSeries() = True Then
            ' The delegate's result is returned as-is, and DiffFlag is not touched on this path.
            SendMe = MSDSCommandTallyFormLoader.SendMe(Me)
            Exit Function
        End If

        Dim iRet As String
        ' Both counters are packed into one number as numNonOperation times 1000 plus
        ' numNonOperation1. For example, 2 and 500 produce "@SIT,2500".
        iRet = mSendMessage("@SIT," & (numNonOperation.Value * 1000) + numNonOperation1.Value, True, TIMEOUT_SHORT, True, True)
        ' An empty reply counts as failure. None of the later commands are sent.
        If iRet = "" Then GoTo SendMeError

        If stCommandFlag Then
            ' Each combo box is sent as a pair of its fixed number (1 to 9) and its SelectedIndex.
            ' A combo with no selection would send -1.
            iRet = mSendMessage("@SUP,1," & CStr(cmbExcA.SelectedIndex) & ",2," & CStr(cmbExcB.SelectedIndex) & ",3," & CStr(cmbExcC.SelectedIndex) & ",4," & CStr(cmbExcD.SelectedIndex) & ",5," & CStr(cmbExcE.SelectedIndex) & ",6," & CStr(cmbExcF.SelectedIndex) & ",7," & CStr(cmbExcG.SelectedIndex) & ",8," & CStr(cmbExcH.SelectedIndex) & ",9," & CStr(cmbExcI.SelectedIndex), True, TIMEOUT_SHORT, True, True)
            If iRet = "" Then GoTo SendMeError

            ' The value is inverted: a checked option is sent as 0 and an unchecked one as 1. IIf
            ' returns Object, which is converted back to Integer on assignment.
            stStatus(0) = IIf(optSetA.Checked, 0, 1)
            stStatus(1) = IIf(optSetB.Checked, 0, 1)
            stStatus(2) = IIf(optSetC.Checked, 0, 1)
            stStatus(3) = IIf(optSetD.Checked, 0, 1)
            stStatus(4) = IIf(optSetE.Checked, 0, 1)

            ' The machine type decides how many items @STL carries. IXMETOR_804FD sends five (1 to
            ' 5). The listed UHD, 62xx and 701AMP types send nine (1 to 9). Every other type sends
            ' 1 to 5 plus nine tally items.
            Select Case stMachineType
                Case IXMETOR_804FD
                    stCommand = "@STL,1," & CStr(stStatus(0)) & ",2," & CStr(stStatus(1)) & ",3," & CStr(stStatus(2)) & ",4," & CStr(stStatus(3)) & ",5," & CStr(stStatus(4))
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208, IXMETOR_701AMP
                    stStatus(5) = IIf(optSetF.Checked, 0, 1)
                    stStatus(6) = IIf(optSetG.Checked, 0, 1)
                    stStatus(7) = IIf(optSetH.Checked, 0, 1)
                    stStatus(8) = IIf(optSetI.Checked, 0, 1)
                    stCommand = "@STL,1," & CStr(stStatus(0)) & ",2," & CStr(stStatus(1)) & ",3," & CStr(stStatus(2)) & ",4," & CStr(stStatus(3)) & ",5," & CStr(stStatus(4)) & ",6," & CStr(stStatus(5)) & ",7," & CStr(stStatus(6)) & ",8," & CStr(stStatus(7)) & ",9," & CStr(stStatus(8))
                Case Else
                    stStatus(5) = IIf(optSetTallyA.Checked, 0, 1)
                    stStatus(6) = IIf(optSetTallyB.Checked, 0, 1)
                    stStatus(7) = IIf(optSetTallyC.Checked, 0, 1)
                    stStatus(8) = IIf(optSetTallyD.Checked, 0, 1)
                    stStatus(9) = IIf(optSetTallyE.Checked, 0, 1)
                    stStatus(10) = IIf(optSetTallyF.Checked, 0, 1)
                    stStatus(11) = IIf(optSetTallyG.Checked, 0, 1)
                    stStatus(12) = IIf(optSetTallyH.Checked, 0, 1)
                    stStatus(13) = IIf(optSetTallyI.Checked, 0, 1)
                    stCommand = "@STL,1," & CStr(stStatus(0)) & ",2," & CStr(stStatus(1)) & ",3," & CStr(stStatus(2)) & ",4," & CStr(stStatus(3)) & ",5," & CStr(stStatus(4)) & ",10," & CStr(stStatus(5)) & ",11," & CStr(stStatus(6)) & ",12," & CStr(stStatus(7)) & ",13," & CStr(stStatus(8)) & ",14," & CStr(stStatus(9)) & ",15," & CStr(stStatus(10)) & ",16," & CStr(stStatus(11)) & ",17," & CStr(stStatus(12)) & ",18," & CStr(stStatus(13))
            End Select
            iRet = mSendMessage(stCommand, True, TIMEOUT_SHORT, True, True)
            If iRet = "" Then GoTo SendMeError

            ' Each lock-out value is encoded as -1 when the Blink option is checked and 0 when the
            ' None option is checked. Otherwise it is the time control's value through CInt, which
            ' rounds rather than truncates. For example, neither option checked with numTimeA at 3
            ' gives 3.
            stLockOut(0) = If(optBlinkA.Checked, -1, If(optNoneA.Checked, 0, CInt(numTimeA.Value)))
            stLockOut(1) = If(optBlinkB.Checked, -1, If(optNoneB.Checked, 0, CInt(numTimeB.Value)))
            stLockOut(2) = If(optBlinkC.Checked, -1, If(optNoneC.Checked, 0, CInt(numTimeC.Value)))
            stLockOut(3) = If(optBlinkD.Checked, -1, If(optNoneD.Checked, 0, CInt(numTimeD.Value)))
            stLockOut(4) = If(optBlinkE.Checked, -1, If(optNoneE.Checked, 0, CInt(numTimeE.Value)))

            ' The @STF layout depends on the machine type and on stOutputMax. Some layouts use
            ' fixed field numbers, and others use wDisplayPosition values as the field numbers of
            ' the display entries.
            Select Case stMachineType
                Case IXMETOR_804FD    'squeeze
                    stLockOut(5) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
                    stLockOut(6) = If(optDisplayBlink2.Checked, -1, If(optDisplayNone2.Checked, 0, CInt(numDisplayTime2.Value)))
                    stLockOut(7) = If(optDisplayBlink3.Checked, -1, If(optDisplayNone3.Checked, 0, CInt(numDisplayTime3.Value)))
                    stLockOut(8) = If(optDisplayBlink4.Checked, -1, If(optDisplayNone4.Checked, 0, CInt(numDisplayTime4.Value)))
                    ' Items 1 to 5 use fixed numbers. The four display entries are sent as pairs
                    ' of wDisplayPosition(0..3) and value, so the device-side number comes from
                    ' that array rather than from this code.
                    stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & "," & CStr(wDisplayPosition(0)) & "," & CStr(stLockOut(5)) & "," & CStr(wDisplayPosition(1)) & "," & CStr(stLockOut(6)) & "," & CStr(wDisplayPosition(2)) & "," & CStr(stLockOut(7)) & "," & CStr(wDisplayPosition(3)) & "," & CStr(stLockOut(8))

                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD    '1 mm2 Laser, Webbing, Flowtech (Cap Plus), Imprinter
                    stLockOut(5) = If(optBlinkF.Checked, -1, If(optNoneF.Checked, 0, CInt(numTimeF.Value)))
                    stLockOut(6) = If(optBlinkG.Checked, -1, If(optNoneG.Checked, 0, CInt(numTimeG.Value)))
                    stLockOut(7) = If(optBlinkH.Checked, -1, If(optNoneH.Checked, 0, CInt(numTimeH.Value)))
                    stLockOut(8) = If(optBlinkI.Checked, -1, If(optNoneI.Checked, 0, CInt(numTimeI.Value)))
                    stLockOut(9) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
                    stLockOut(10) = If(optDisplayBlink2.Checked, -1, If(optDisplayNone2.Checked, 0, CInt(numDisplayTime2.Value)))
                    ' stOutputMax picks how many display entries are appended. Only items 1 to 3
                    ' and display numbers 10 and 11 appear in these layouts.
                    Select Case stOutputMax
                        Case 1
                            ' A single display entry goes under number 10, taken from
                            ' stLockOut(9).
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",10," & CStr(stLockOut(9))
                        Case 2
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",10," & CStr(stLockOut(9)) & ",11," & CStr(stLockOut(10))
                    End Select
                ' This type sends items 1 to 6 and one display entry under number 10.
                Case IXMETOR_701AMP     '7168 Flatbed
                    stLockOut(5) = If(optBlinkF.Checked, -1, If(optNoneF.Checked, 0, CInt(numTimeF.Value)))
                    stLockOut(6) = If(optBlinkG.Checked, -1, If(optNoneG.Checked, 0, CInt(numTimeG.Value)))
                    stLockOut(7) = If(optBlinkH.Checked, -1, If(optNoneH.Checked, 0, CInt(numTimeH.Value)))
                    stLockOut(8) = If(optBlinkI.Checked, -1, If(optNoneI.Checked, 0, CInt(numTimeI.Value)))
                    stLockOut(9) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
                    stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",6," & CStr(stLockOut(5)) & ",10," & CStr(stLockOut(9))
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208  'Brother P-Touch 2300 Label Maker, Sato Cg408, Cg412, GLB, Datamax
                    stLockOut(5) = If(optBlinkF.Checked, -1, If(optNoneF.Checked, 0, CInt(numTimeF.Value)))
                    stLockOut(6) = If(optBlinkG.Checked, -1, If(optNoneG.Checked, 0, CInt(numTimeG.Value)))
                    stLockOut(7) = If(optBlinkH.Checked, -1, If(optNoneH.Checked, 0, CInt(numTimeH.Value)))
                    stLockOut(8) = If(optBlinkI.Checked, -1, If(optNoneI.Checked, 0, CInt(numTimeI.Value)))
                    stLockOut(9) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
                    stLockOut(10) = If(optDisplayBlink2.Checked, -1, If(optDisplayNone2.Checked, 0, CInt(numDisplayTime2.Value)))
                    stLockOut(11) = If(optDisplayBlink3.Checked, -1, If(optDisplayNone3.Checked, 0, CInt(numDisplayTime3.Value)))
                    stLockOut(12) = If(optDisplayBlink4.Checked, -1, If(optDisplayNone4.Checked, 0, CInt(numDisplayTime4.Value)))
                    stLockOut(13) = If(optDisplayBlink5.Checked, -1, If(optDisplayNone5.Checked, 0, CInt(numDisplayTime5.Value)))
                    stLockOut(14) = If(optDisplayBlink6.Checked, -1, If(optDisplayNone6.Checked, 0, CInt(numDisplayTime6.Value)))
                    stLockOut(15) = If(optDisplayBlink7.Checked, -1, If(optDisplayNone7.Checked, 0, CInt(numDisplayTime7.Value)))
                    stLockOut(16) = If(optDisplayBlink8.Checked, -1, If(optDisplayNone8.Checked, 0, CInt(numDisplayTime8.Value)))
                    ' The stOutputMax value equals the number of display entries, numbered from 10
                    ' upward. For example, 4 sends numbers 10 to 13 from stLockOut(9) to
                    ' stLockOut(12), after items 1 to 5.
                    Select Case stOutputMax
                        Case 3
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",10," & CStr(stLockOut(9)) & ",11," & CStr(stLockOut(10)) & ",12," & CStr(stLockOut(11))
                        Case 4
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",10," & CStr(stLockOut(9)) & ",11," & CStr(stLockOut(10)) & ",12," & CStr(stLockOut(11)) & ",13," & CStr(stLockOut(12))
                        Case 6
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",10," & CStr(stLockOut(9)) & ",11," & CStr(stLockOut(10)) & ",12," & CStr(stLockOut(11)) & ",13," & CStr(stLockOut(12)) & ",14," & CStr(stLockOut(13)) & ",15," & CStr(stLockOut(14))
                        Case 8
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",10," & CStr(stLockOut(9)) & ",11," & CStr(stLockOut(10)) & ",12," & CStr(stLockOut(11)) & ",13," & CStr(stLockOut(12)) & ",14," & CStr(stLockOut(13)) & ",15," & CStr(stLockOut(14)) & ",16," & CStr(stLockOut(15)) & ",17," & CStr(stLockOut(16))
                    End Select
                Case Else   'ESD, SMD, Sealers 06,07,08,09,10
                    stLockOut(5) = If(optBlinkF.Checked, -1, If(optNoneF.Checked, 0, CInt(numTimeF.Value)))
                    stLockOut(6) = If(optBlinkG.Checked, -1, If(optNoneG.Checked, 0, CInt(numTimeG.Value)))
                    stLockOut(7) = If(optBlinkH.Checked, -1, If(optNoneH.Checked, 0, CInt(numTimeH.Value)))
                    stLockOut(8) = If(optBlinkI.Checked, -1, If(optNoneI.Checked, 0, CInt(numTimeI.Value)))
                    stLockOut(9) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
                    stLockOut(10) = If(optDisplayBlink2.Checked, -1, If(optDisplayNone2.Checked, 0, CInt(numDisplayTime2.Value)))
                    stLockOut(11) = If(optDisplayBlink3.Checked, -1, If(optDisplayNone3.Checked, 0, CInt(numDisplayTime3.Value)))
                    stLockOut(12) = If(optDisplayBlink4.Checked, -1, If(optDisplayNone4.Checked, 0, CInt(numDisplayTime4.Value)))

                    ' Items 1 to 9 keep fixed numbers. The display entries follow as pairs of
                    ' wDisplayPosition(n) and value. stOutputMax of 1, 2 or 3 gives that many
                    ' pairs, and any other value gives four.
                    Select Case stOutputMax
                        Case 1  'Sealer
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",6," & CStr(stLockOut(5)) & ",7," & CStr(stLockOut(6)) & ",8," & CStr(stLockOut(7)) & ",9," & CStr(stLockOut(8)) & "," & CStr(wDisplayPosition(0)) & "," & CStr(stLockOut(9))
                        Case 2  'Sealer
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",6," & CStr(stLockOut(5)) & ",7," & CStr(stLockOut(6)) & ",8," & CStr(stLockOut(7)) & ",9," & CStr(stLockOut(8)) & "," & CStr(wDisplayPosition(0)) & "," & CStr(stLockOut(9)) & "," & CStr(wDisplayPosition(1)) & "," & CStr(stLockOut(10))
                        Case 3  'Shrink
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",6," & CStr(stLockOut(5)) & ",7," & CStr(stLockOut(6)) & ",8," & CStr(stLockOut(7)) & ",9," & CStr(stLockOut(8)) & "," & CStr(wDisplayPosition(0)) & "," & CStr(stLockOut(9)) & "," & CStr(wDisplayPosition(1)) & "," & CStr(stLockOut(10)) & "," & CStr(wDisplayPosition(2)) & "," & CStr(stLockOut(11))
                        Case Else 'ESD
                            ' This is the fallback for any stOutputMax other than 1 to 3, so a
                            ' value such as 0 or 5 still sends all four display pairs.
                            stCommand = "@STF,1," & CStr(stLockOut(0)) & ",2," & CStr(stLockOut(1)) & ",3," & CStr(stLockOut(2)) & ",4," & CStr(stLockOut(3)) & ",5," & CStr(stLockOut(4)) & ",6," & CStr(stLockOut(5)) & ",7," & CStr(stLockOut(6)) & ",8," & CStr(stLockOut(7)) & ",9," & CStr(stLockOut(8)) & "," & CStr(wDisplayPosition(0)) & "," & CStr(stLockOut(9)) & "," & CStr(wDisplayPosition(1)) & "," & CStr(stLockOut(10)) & "," & CStr(wDisplayPosition(2)) & "," & CStr(stLockOut(11)) & "," & CStr(wDisplayPosition(3)) & "," & CStr(stLockOut(12))
                    End Select
            End Select

            ' Exactly one @STF string is sent, whichever branch built it.
            iRet = mSendMessage(stCommand, True, TIMEOUT_SHORT, True, True)
            If iRet = "" Then GoTo SendMeError

        Else
            ' Without stCommandFlag, no @SUP or @STL is sent. The display values are numbered 1
            ' and 2 here, not 10 and 11 as in the full layouts.
            stLockOut(9) = If(optDisplayBlink1.Checked, -1, If(optDisplayNone1.Checked, 0, CInt(numDisplayTime1.Value)))
            stCommand = "@STF,1," & CStr(stLockOut(9))

            ' The string is rebuilt rather than appended to, so at most two display entries are
            ' sent however large stOutputMax is.
            If stOutputMax >= 2 Then
                stLockOut(10) = If(optDisplayBlink2.Checked, -1, If(optDisplayNone2.Checked, 0, CInt(numDisplayTime2.Value)))
                stCommand = "@STF,1," & CStr(stLockOut(9)) & ",2," & CStr(stLockOut(10))
            End If
            iRet = mSendMessage(stCommand, True, TIMEOUT_SHORT, True, True)
            If iRet = "" Then GoTo SendMeError
        End If

        ' Reached only after every command on the chosen path got a non-empty reply.
        SendMe = True
        ' DiffFlag is cleared only on success, so after any failed send it keeps whatever value it
        ' had before.
        DiffFlag = False

        Exit Function
' The error label falls straight through to End Function, leaving the result at the False set at
' the start.
SendMeError:

    End Function

End Class
End Namespace
