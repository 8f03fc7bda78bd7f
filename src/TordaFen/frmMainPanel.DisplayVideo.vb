Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Performs video output operations.
    ''' </summary>
    ''' <param name="pMode">1:video output 1-1, 2:video output 1-2, 3:video output 2-1, 4:video output 2-2,
    ''' 5:video output 1-1(PVW), 6:video output 1-2(PVW), 7:video output 2-1(PVW), 8:video output 2-2(PVW)</param>
    ''' <param name="pOldCh">Old channel</param>
    ''' <param name="pNewCh">New channel</param>
    Public Sub DisplayVideo(ByVal pMode As Integer, ByVal pOldCh As Integer, ByVal pNewCh As Integer)
        ' Only the indicator for pOldCh is greyed, and the rest of the row is left as it is. The
        ' caller must pass the channel that is lit now, or two indicators in the row stay
        ' highlighted. Channel values outside 0 to 9 and modes outside 1 to 8 change nothing and
        ' raise no error, because no Select here has a Case Else.
        Dim OLDCol As System.Drawing.Color
        ' OLDCol and NEWCol are the only two colours this method paints, so after any call each
        ' box it touched is either grey or the picDefV colour. Nothing here restores a box's
        ' colour from the designer.
        Dim NEWCol As System.Drawing.Color
        ' Grey is fixed here. The highlight colour is read from picDefV on every call, so a change
        ' to picDefV shows from the next call on.
        OLDCol = Color.Gray
        ' Color is a structure, so NEWCol holds its own copy of picDefV's colour from this moment.
        ' Every box lit in this call gets that one value, even if picDefV is changed while the
        ' boxes are being repainted.
        NEWCol = picDefV.BackColor

        'Clear back color in matrix switcher
        Select Case stMachineType
            ' Only machine types 21 to 24 run the clearing step and the display check below. Every
            ' other machine type goes straight to repainting.
            Case IXMETOR_6203 To IXMETOR_6208
                ' This runs before the display check, so the clearing has already happened even
                ' when the check then leaves the method.
                IfNeedClearBackColor(pMode)

                ' On False the method ends before any indicator is greyed or highlighted. The old
                ' channel keeps whatever colour the clearing step left it.
                If IsDisplayedChannelInIXMETOR6203(pMode) = False Then
                    ' Leaving here skips both the greying and the highlighting for every mode. For
                    ' these machine types, pOldCh and pNewCh have no effect on any call where the
                    ' check returns False.
                    Exit Sub
                End If

        End Select

        ' Modes 1 and 5 paint row Out1, 2 and 6 paint Out2, 3 and 7 paint Out3, and 4 and 8 paint
        ' Out4. The preview modes use the same colours as the others. For example, DisplayVideo(6,
        ' 3, 0) greys picVCh13Out2 and gives picVChOFFOut2 the picDefV colour.
        Select Case pMode
            ' Mode 1 touches only the Out1 boxes. The Out2, Out3 and Out4 rows keep their colours
            ' whatever pOldCh and pNewCh are.
            Case 1

                ' The old channel is greyed before the new one is lit. When pOldCh equals pNewCh,
                ' the indicator ends up highlighted. Swapping the two Select blocks would leave it
                ' grey instead.
                Select Case pOldCh
                    ' Channel 0 maps to the OFF box, and channel n from 1 to 9 maps to picVCh1n.
                    ' So pOldCh 4 greys picVCh14Out1 and pOldCh 9 greys picVCh19Out1.
                    Case 0
                        picVChOFFOut1.BackColor = OLDCol
                        ' Refresh repaints the box at once instead of waiting for the message
                        ' loop. Each change shows even if the caller keeps the UI thread busy with
                        ' further switching work.
                        picVChOFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = OLDCol
                        picVCh11Out1.Refresh()
                    Case 2
                        picVCh12Out1.BackColor = OLDCol
                        picVCh12Out1.Refresh()
                    Case 3
                        picVCh13Out1.BackColor = OLDCol
                        picVCh13Out1.Refresh()
                    Case 4
                        picVCh14Out1.BackColor = OLDCol
                        picVCh14Out1.Refresh()
                    Case 5
                        picVCh15Out1.BackColor = OLDCol
                        picVCh15Out1.Refresh()
                    Case 6
                        picVCh16Out1.BackColor = OLDCol
                        picVCh16Out1.Refresh()
                    Case 7
                        picVCh17Out1.BackColor = OLDCol
                        picVCh17Out1.Refresh()
                    Case 8
                        picVCh18Out1.BackColor = OLDCol
                        picVCh18Out1.Refresh()
                    Case 9
                        picVCh19Out1.BackColor = OLDCol
                        ' No Case Else follows. A pOldCh of 10 or -1 leaves every Out1 box as it
                        ' was, and the code goes straight on to the highlight block.
                        picVCh19Out1.Refresh()
                End Select

                ' This runs after the greying block, so the highlight wins whenever both blocks
                ' touch the same box.
                Select Case pNewCh
                    ' pNewCh 0 lights the OFF box in the same way as pOldCh 0 greys it. Switching
                    ' from channel 5 to 0 with DisplayVideo(1, 5, 0) greys picVCh15Out1 and then
                    ' gives picVChOFFOut1 the picDefV colour.
                    Case 0
                        picVChOFFOut1.BackColor = NEWCol
                        picVChOFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = NEWCol
                        picVCh11Out1.Refresh()
                    Case 2
                        picVCh12Out1.BackColor = NEWCol
                        picVCh12Out1.Refresh()
                    Case 3
                        picVCh13Out1.BackColor = NEWCol
                        picVCh13Out1.Refresh()
                    Case 4
                        picVCh14Out1.BackColor = NEWCol
                        picVCh14Out1.Refresh()
                    Case 5
                        picVCh15Out1.BackColor = NEWCol
                        picVCh15Out1.Refresh()
                    Case 6
                        picVCh16Out1.BackColor = NEWCol
                        picVCh16Out1.Refresh()
                    Case 7
                        picVCh17Out1.BackColor = NEWCol
                        picVCh17Out1.Refresh()
                    Case 8
                        picVCh18Out1.BackColor = NEWCol
                        picVCh18Out1.Refresh()
                    Case 9
                        picVCh19Out1.BackColor = NEWCol
                        ' When pOldCh equals pNewCh, this box was set grey and repainted just
                        ' above, then set to NEWCol and repainted again. It is drawn twice in one
                        ' call and ends highlighted.
                        picVCh19Out1.Refresh()
                End Select

            ' Same steps as mode 1, applied to the Out2 controls.
            Case 2

                ' DisplayVideo(2, 7, 2) greys picVCh17Out2 here, then lights picVCh12Out2 in the
                ' next block. No box outside row Out2 changes.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut2.BackColor = OLDCol
                        picVChOFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = OLDCol
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = OLDCol
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = OLDCol
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = OLDCol
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = OLDCol
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = OLDCol
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = OLDCol
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = OLDCol
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = OLDCol
                        picVCh19Out2.Refresh()
                End Select

                ' The Out2 highlight uses the same NEWCol as the other rows, so rows are told
                ' apart only by which boxes are lit, not by colour.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut2.BackColor = NEWCol
                        picVChOFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = NEWCol
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = NEWCol
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = NEWCol
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = NEWCol
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = NEWCol
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = NEWCol
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = NEWCol
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = NEWCol
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = NEWCol
                        picVCh19Out2.Refresh()
                End Select

            ' Same steps as mode 1, applied to the Out3 controls.
            Case 3

                ' With an out-of-range old channel, only the highlight happens. DisplayVideo(3,
                ' 10, 1) greys nothing and lights picVCh11Out3, so whichever Out3 box was lit
                ' before stays lit as well.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut3.BackColor = OLDCol
                        picVChOFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = OLDCol
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = OLDCol
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = OLDCol
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = OLDCol
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = OLDCol
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = OLDCol
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = OLDCol
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = OLDCol
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = OLDCol
                        picVCh19Out3.Refresh()
                End Select

                ' Whatever the greying block did, the box chosen by pNewCh ends with NEWCol. A
                ' pNewCh outside 0 to 9 leaves row Out3 with no box newly lit.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut3.BackColor = NEWCol
                        picVChOFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = NEWCol
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = NEWCol
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = NEWCol
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = NEWCol
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = NEWCol
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = NEWCol
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = NEWCol
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = NEWCol
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = NEWCol
                        picVCh19Out3.Refresh()
                End Select

            ' Same steps as mode 1, applied to the Out4 controls.
            Case 4

                ' Row Out4 is reached by mode 4 and by mode 8. Both give the same greying for the
                ' same pOldCh, for example pOldCh 6 greys picVCh16Out4.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut4.BackColor = OLDCol
                        picVChOFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = OLDCol
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = OLDCol
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = OLDCol
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = OLDCol
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = OLDCol
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = OLDCol
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = OLDCol
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = OLDCol
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = OLDCol
                        picVCh19Out4.Refresh()
                End Select

                ' This is the last live-mode block. After it, the outer Select ends and the method
                ' returns, with no step that checks the rest of row Out4.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut4.BackColor = NEWCol
                        picVChOFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = NEWCol
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = NEWCol
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = NEWCol
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = NEWCol
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = NEWCol
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = NEWCol
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = NEWCol
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = NEWCol
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = NEWCol
                        picVCh19Out4.Refresh()
                End Select

            ' The preview modes paint exactly the same boxes as modes 1 to 4. A preview selection
            ' and a live selection on the same output overwrite each other's colours. Which one is
            ' shown is simply whichever call came last.
            Case 5

                ' DisplayVideo(5, 2, 6) and DisplayVideo(1, 2, 6) leave row Out1 in the same
                ' state. picVCh12Out1 is grey and picVCh16Out1 has the picDefV colour.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut1.BackColor = OLDCol
                        picVChOFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = OLDCol
                        picVCh11Out1.Refresh()
                    Case 2
                        picVCh12Out1.BackColor = OLDCol
                        picVCh12Out1.Refresh()
                    Case 3
                        picVCh13Out1.BackColor = OLDCol
                        picVCh13Out1.Refresh()
                    Case 4
                        picVCh14Out1.BackColor = OLDCol
                        picVCh14Out1.Refresh()
                    Case 5
                        picVCh15Out1.BackColor = OLDCol
                        picVCh15Out1.Refresh()
                    Case 6
                        picVCh16Out1.BackColor = OLDCol
                        picVCh16Out1.Refresh()
                    Case 7
                        picVCh17Out1.BackColor = OLDCol
                        picVCh17Out1.Refresh()
                    Case 8
                        picVCh18Out1.BackColor = OLDCol
                        picVCh18Out1.Refresh()
                    Case 9
                        picVCh19Out1.BackColor = OLDCol
                        picVCh19Out1.Refresh()
                End Select

                ' As in mode 1, this runs after the greying block. With pOldCh and pNewCh both 4,
                ' picVCh14Out1 ends highlighted.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut1.BackColor = NEWCol
                        picVChOFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = NEWCol
                        picVCh11Out1.Refresh()
                    Case 2
                        picVCh12Out1.BackColor = NEWCol
                        picVCh12Out1.Refresh()
                    Case 3
                        picVCh13Out1.BackColor = NEWCol
                        picVCh13Out1.Refresh()
                    Case 4
                        picVCh14Out1.BackColor = NEWCol
                        picVCh14Out1.Refresh()
                    Case 5
                        picVCh15Out1.BackColor = NEWCol
                        picVCh15Out1.Refresh()
                    Case 6
                        picVCh16Out1.BackColor = NEWCol
                        picVCh16Out1.Refresh()
                    Case 7
                        picVCh17Out1.BackColor = NEWCol
                        picVCh17Out1.Refresh()
                    Case 8
                        picVCh18Out1.BackColor = NEWCol
                        picVCh18Out1.Refresh()
                    Case 9
                        picVCh19Out1.BackColor = NEWCol
                        picVCh19Out1.Refresh()
                End Select

            ' Preview for row Out2. The steps are the same as mode 2.
            Case 6

                ' A live call on Out2 followed by a preview call can grey the box that the live
                ' call lit. DisplayVideo(2, 0, 3) then DisplayVideo(6, 3, 5) leaves picVCh13Out2
                ' grey and picVCh15Out2 lit.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut2.BackColor = OLDCol
                        picVChOFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = OLDCol
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = OLDCol
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = OLDCol
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = OLDCol
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = OLDCol
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = OLDCol
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = OLDCol
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = OLDCol
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = OLDCol
                        picVCh19Out2.Refresh()
                End Select

                ' Each Case here repaints at most one Out2 box, so one call changes at most two
                ' boxes in the row.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut2.BackColor = NEWCol
                        picVChOFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = NEWCol
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = NEWCol
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = NEWCol
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = NEWCol
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = NEWCol
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = NEWCol
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = NEWCol
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = NEWCol
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = NEWCol
                        picVCh19Out2.Refresh()
                End Select

            ' Preview for row Out3. The steps are the same as mode 3.
            Case 7

                ' Out3 preview greying maps channels to boxes in the same way as mode 3. pOldCh 8
                ' greys picVCh18Out3.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut3.BackColor = OLDCol
                        picVChOFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = OLDCol
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = OLDCol
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = OLDCol
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = OLDCol
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = OLDCol
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = OLDCol
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = OLDCol
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = OLDCol
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = OLDCol
                        picVCh19Out3.Refresh()
                End Select

                ' pNewCh 0 here lights picVChOFFOut3. Preview and live calls share that box too.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut3.BackColor = NEWCol
                        picVChOFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = NEWCol
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = NEWCol
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = NEWCol
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = NEWCol
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = NEWCol
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = NEWCol
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = NEWCol
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = NEWCol
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = NEWCol
                        picVCh19Out3.Refresh()
                End Select

            ' Preview for row Out4. The steps are the same as mode 4.
            Case 8

                ' The last preview row, handled by the same channel mapping. pOldCh 1 greys
                ' picVCh11Out4.
                Select Case pOldCh
                    Case 0
                        picVChOFFOut4.BackColor = OLDCol
                        picVChOFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = OLDCol
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = OLDCol
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = OLDCol
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = OLDCol
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = OLDCol
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = OLDCol
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = OLDCol
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = OLDCol
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = OLDCol
                        picVCh19Out4.Refresh()
                End Select

                ' For mode 8, pNewCh 9 is the highest channel with a box. pNewCh 10 falls through
                ' both this Select and the one above without painting anything, then the method
                ' ends.
                Select Case pNewCh
                    Case 0
                        picVChOFFOut4.BackColor = NEWCol
                        picVChOFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = NEWCol
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = NEWCol
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = NEWCol
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = NEWCol
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = NEWCol
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = NEWCol
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = NEWCol
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = NEWCol
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = NEWCol
                        ' This is the last repaint the method can make. Any call reaching here has
                        ' changed at most two boxes, both in row Out4.
                        picVCh19Out4.Refresh()
                End Select

        End Select

    End Sub

End Class
End Namespace
