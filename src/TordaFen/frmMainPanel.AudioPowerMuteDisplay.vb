Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits Form

    ''' <summary>
    ''' Moves the audio-input highlight for one output: the button for pOldCh goes back to Gray and
    ''' the button for pNewCh takes the picDefA colour. Channels run 0 to 9, where 0 is the OFF
    ''' button and 1 to 9 select picACh11 to picACh19. A channel outside 0 to 9 leaves that side
    ''' unchanged, and a pMode outside 1 to 8 changes nothing on the panel.
    ''' </summary>
    Public Sub DisplayAudio(ByVal pMode As Integer, ByVal pOldCh As Integer, ByVal pNewCh As Integer)
        ' Both colours are captured once at the start as Color values, so every button painted in
        ' this call gets the same pair even if picDefA.BackColor changes before the call ends.
        Dim color_cyan As Color = Color.Gray
        ' The highlight colour is read from picDefA on every call, so changing picDefA.BackColor
        ' changes the highlight for every audio button. color_cyan, despite its name, is Gray and
        ' marks a button as not selected.
        Dim color_org As Color = picDefA.BackColor

        ' Only models 21 to 24 run these two steps; every other stMachineType goes straight to
        ' painting. IfNeedClearBackColor runs before the visibility check, so it is called even
        ' when the update is then dropped.
        Select Case stMachineType
            ' The four constants are matched by value against stMachineType, and any model not
            ' listed skips both helper calls and paints directly. DisplayDisplay and DisplayMute
            ' test the same four constants, so adding a model to this family means updating all
            ' three lists together.
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ' Need clear background color.
                IfNeedClearBackColor(pMode)
                ' Is displayed channel in IXMETOR-6203?
                If IsDisplayedChannelInIXMETOR6203(pMode) = False Then
                    ' The update is dropped when IsDisplayedChannelInIXMETOR6203 returns False for
                    ' this pMode; the buttons keep their colours.
                    Exit Sub
                End If
        End Select

        ' The old button is cleared before the new one is painted. When pOldCh equals pNewCh the
        ' second assignment wins and the button stays highlighted; swapping the two blocks would
        ' leave the selected input gray.
        Select Case pMode
            ' Output 1 touches only the Out1 row of buttons; the rows of the other outputs keep
            ' their highlights.
            Case 1

                ' Worked example: pMode 1, pOldCh 3, pNewCh 7 sets picACh13Out1 to Gray here, then
                ' the pNewCh block sets picACh17Out1 to the picDefA colour. The other eight Out1
                ' buttons are not touched, so any stale highlight on them stays.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut1.BackColor = color_cyan
                        ' Refresh repaints the control at once instead of waiting for the next
                        ' paint message, so the change shows even while the caller keeps the UI
                        ' thread busy.
                        picAChOFFOut1.Refresh()
                    ' Inputs map by position: channel n (1 to 9) goes to the control whose name
                    ' ends in 1n, so channel 1 is picACh11Out1 and channel 9 is picACh19Out1.
                    ' Every row below keeps this same mapping.
                    Case 1
                        picACh11Out1.BackColor = color_cyan
                        picACh11Out1.Refresh()
                    Case 2
                        picACh12Out1.BackColor = color_cyan
                        picACh12Out1.Refresh()
                    Case 3
                        picACh13Out1.BackColor = color_cyan
                        picACh13Out1.Refresh()
                    Case 4
                        picACh14Out1.BackColor = color_cyan
                        picACh14Out1.Refresh()
                    Case 5
                        picACh15Out1.BackColor = color_cyan
                        picACh15Out1.Refresh()
                    Case 6
                        picACh16Out1.BackColor = color_cyan
                        picACh16Out1.Refresh()
                    Case 7
                        picACh17Out1.BackColor = color_cyan
                        picACh17Out1.Refresh()
                    Case 8
                        picACh18Out1.BackColor = color_cyan
                        picACh18Out1.Refresh()
                    Case 9
                        picACh19Out1.BackColor = color_cyan
                        picACh19Out1.Refresh()
                End Select

                ' This block runs whether or not the pOldCh block found a button, so a call with
                ' pOldCh -1 and pNewCh 4 only highlights picACh14Out1 and clears nothing.
                Select Case pNewCh

                    Case 0
                        ' The OFF button takes the same highlight colour as the inputs, so a
                        ' selected OFF looks like a selected input and is told apart only by which
                        ' button is lit.
                        picAChOFFOut1.BackColor = color_org
                        picAChOFFOut1.Refresh()
                    Case 1
                        picACh11Out1.BackColor = color_org
                        picACh11Out1.Refresh()
                    Case 2
                        picACh12Out1.BackColor = color_org
                        picACh12Out1.Refresh()
                    Case 3
                        picACh13Out1.BackColor = color_org
                        picACh13Out1.Refresh()
                    Case 4
                        picACh14Out1.BackColor = color_org
                        picACh14Out1.Refresh()
                    Case 5
                        picACh15Out1.BackColor = color_org
                        picACh15Out1.Refresh()
                    Case 6
                        picACh16Out1.BackColor = color_org
                        picACh16Out1.Refresh()
                    Case 7
                        picACh17Out1.BackColor = color_org
                        picACh17Out1.Refresh()
                    Case 8
                        picACh18Out1.BackColor = color_org
                        picACh18Out1.Refresh()
                    Case 9
                        picACh19Out1.BackColor = color_org
                        picACh19Out1.Refresh()
                End Select

            ' Output 2 uses the Out2 row with the same channel-to-control mapping as output 1.
            ' Each pMode case writes its own list of controls, so a change to the mapping in one
            ' row has to be repeated in all eight cases.
            Case 2

                ' Clearing here affects only the Out2 row; an Out1 button still highlighted from
                ' an earlier call for output 1 is left as it is.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut2.BackColor = color_cyan
                        picAChOFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = color_cyan
                        picACh11Out2.Refresh()
                    Case 2
                        picACh12Out2.BackColor = color_cyan
                        picACh12Out2.Refresh()
                    Case 3
                        picACh13Out2.BackColor = color_cyan
                        picACh13Out2.Refresh()
                    Case 4
                        picACh14Out2.BackColor = color_cyan
                        picACh14Out2.Refresh()
                    Case 5
                        picACh15Out2.BackColor = color_cyan
                        picACh15Out2.Refresh()
                    Case 6
                        picACh16Out2.BackColor = color_cyan
                        picACh16Out2.Refresh()
                    Case 7
                        picACh17Out2.BackColor = color_cyan
                        picACh17Out2.Refresh()
                    Case 8
                        picACh18Out2.BackColor = color_cyan
                        picACh18Out2.Refresh()
                    Case 9
                        picACh19Out2.BackColor = color_cyan
                        picACh19Out2.Refresh()
                End Select

                ' For output 2, pNewCh 0 lights picAChOFFOut2 and values 1 to 9 light picACh11Out2
                ' to picACh19Out2.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut2.BackColor = color_org
                        picAChOFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = color_org
                        picACh11Out2.Refresh()
                    Case 2
                        picACh12Out2.BackColor = color_org
                        picACh12Out2.Refresh()
                    Case 3
                        picACh13Out2.BackColor = color_org
                        picACh13Out2.Refresh()
                    Case 4
                        picACh14Out2.BackColor = color_org
                        picACh14Out2.Refresh()
                    Case 5
                        picACh15Out2.BackColor = color_org
                        picACh15Out2.Refresh()
                    Case 6
                        picACh16Out2.BackColor = color_org
                        picACh16Out2.Refresh()
                    Case 7
                        picACh17Out2.BackColor = color_org
                        picACh17Out2.Refresh()
                    Case 8
                        picACh18Out2.BackColor = color_org
                        picACh18Out2.Refresh()
                    Case 9
                        picACh19Out2.BackColor = color_org
                        picACh19Out2.Refresh()
                End Select

            ' Output 3 drives the Out3 row only, with the same clear-then-paint order and channel
            ' mapping as outputs 1 and 2.
            Case 3

                Select Case pOldCh

                    Case 0
                        picAChOFFOut3.BackColor = color_cyan
                        picAChOFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = color_cyan
                        picACh11Out3.Refresh()
                    Case 2
                        picACh12Out3.BackColor = color_cyan
                        picACh12Out3.Refresh()
                    Case 3
                        picACh13Out3.BackColor = color_cyan
                        picACh13Out3.Refresh()
                    Case 4
                        picACh14Out3.BackColor = color_cyan
                        picACh14Out3.Refresh()
                    Case 5
                        picACh15Out3.BackColor = color_cyan
                        picACh15Out3.Refresh()
                    Case 6
                        picACh16Out3.BackColor = color_cyan
                        picACh16Out3.Refresh()
                    Case 7
                        picACh17Out3.BackColor = color_cyan
                        picACh17Out3.Refresh()
                    Case 8
                        picACh18Out3.BackColor = color_cyan
                        picACh18Out3.Refresh()
                    Case 9
                        picACh19Out3.BackColor = color_cyan
                        picACh19Out3.Refresh()
                End Select

                ' For example, pNewCh 5 on output 3 sets picACh15Out3 to the picDefA colour and
                ' refreshes it at once.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut3.BackColor = color_org
                        picAChOFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = color_org
                        picACh11Out3.Refresh()
                    Case 2
                        picACh12Out3.BackColor = color_org
                        picACh12Out3.Refresh()
                    Case 3
                        picACh13Out3.BackColor = color_org
                        picACh13Out3.Refresh()
                    Case 4
                        picACh14Out3.BackColor = color_org
                        picACh14Out3.Refresh()
                    Case 5
                        picACh15Out3.BackColor = color_org
                        picACh15Out3.Refresh()
                    Case 6
                        picACh16Out3.BackColor = color_org
                        picACh16Out3.Refresh()
                    Case 7
                        picACh17Out3.BackColor = color_org
                        picACh17Out3.Refresh()
                    Case 8
                        picACh18Out3.BackColor = color_org
                        picACh18Out3.Refresh()
                    Case 9
                        picACh19Out3.BackColor = color_org
                        picACh19Out3.Refresh()
                End Select

            ' Output 4 is the last row with its own controls; pMode values above 4 reuse these
            ' four rows rather than adding new ones.
            Case 4

                Select Case pOldCh

                    Case 0
                        picAChOFFOut4.BackColor = color_cyan
                        picAChOFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = color_cyan
                        picACh11Out4.Refresh()
                    Case 2
                        picACh12Out4.BackColor = color_cyan
                        picACh12Out4.Refresh()
                    Case 3
                        picACh13Out4.BackColor = color_cyan
                        picACh13Out4.Refresh()
                    Case 4
                        picACh14Out4.BackColor = color_cyan
                        picACh14Out4.Refresh()
                    Case 5
                        picACh15Out4.BackColor = color_cyan
                        picACh15Out4.Refresh()
                    Case 6
                        picACh16Out4.BackColor = color_cyan
                        picACh16Out4.Refresh()
                    Case 7
                        picACh17Out4.BackColor = color_cyan
                        picACh17Out4.Refresh()
                    Case 8
                        picACh18Out4.BackColor = color_cyan
                        picACh18Out4.Refresh()
                    Case 9
                        picACh19Out4.BackColor = color_cyan
                        picACh19Out4.Refresh()
                End Select

                ' The new-channel block for output 4 writes only Out4 controls, so highlights on
                ' Out1 to Out3 are unaffected by this call.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut4.BackColor = color_org
                        picAChOFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = color_org
                        picACh11Out4.Refresh()
                    Case 2
                        picACh12Out4.BackColor = color_org
                        picACh12Out4.Refresh()
                    Case 3
                        picACh13Out4.BackColor = color_org
                        picACh13Out4.Refresh()
                    Case 4
                        picACh14Out4.BackColor = color_org
                        picACh14Out4.Refresh()
                    Case 5
                        picACh15Out4.BackColor = color_org
                        picACh15Out4.Refresh()
                    Case 6
                        picACh16Out4.BackColor = color_org
                        picACh16Out4.Refresh()
                    Case 7
                        picACh17Out4.BackColor = color_org
                        picACh17Out4.Refresh()
                    Case 8
                        picACh18Out4.BackColor = color_org
                        picACh18Out4.Refresh()
                    Case 9
                        picACh19Out4.BackColor = color_org
                        picACh19Out4.Refresh()
                End Select

            ' Outputs 5 to 8 reuse the Out1 to Out4 controls, so pMode 5 paints the same buttons
            ' as pMode 1, and likewise 6 and 2, 7 and 3, 8 and 4. A change to one of these blocks
            ' has to be made to its pair as well.
            Case 5

                ' Because output 5 paints the Out1 row, the row shows whichever of outputs 1 and 5
                ' was updated last. For example, output 1 on channel 2 followed by output 5 moving
                ' from channel 2 to 6 grays picACh12Out1 and lights picACh16Out1.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut1.BackColor = color_cyan
                        picAChOFFOut1.Refresh()
                    Case 1
                        picACh11Out1.BackColor = color_cyan
                        picACh11Out1.Refresh()
                    Case 2
                        picACh12Out1.BackColor = color_cyan
                        picACh12Out1.Refresh()
                    Case 3
                        picACh13Out1.BackColor = color_cyan
                        picACh13Out1.Refresh()
                    Case 4
                        picACh14Out1.BackColor = color_cyan
                        picACh14Out1.Refresh()
                    Case 5
                        picACh15Out1.BackColor = color_cyan
                        picACh15Out1.Refresh()
                    Case 6
                        picACh16Out1.BackColor = color_cyan
                        picACh16Out1.Refresh()
                    Case 7
                        picACh17Out1.BackColor = color_cyan
                        picACh17Out1.Refresh()
                    Case 8
                        picACh18Out1.BackColor = color_cyan
                        picACh18Out1.Refresh()
                    Case 9
                        picACh19Out1.BackColor = color_cyan
                        picACh19Out1.Refresh()
                End Select

                ' Highlighting here overwrites the Out1 row state left by output 1. This method
                ' keeps no record of output 1's selection, so it cannot restore it later.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut1.BackColor = color_org
                        picAChOFFOut1.Refresh()
                    Case 1
                        picACh11Out1.BackColor = color_org
                        picACh11Out1.Refresh()
                    Case 2
                        picACh12Out1.BackColor = color_org
                        picACh12Out1.Refresh()
                    Case 3
                        picACh13Out1.BackColor = color_org
                        picACh13Out1.Refresh()
                    Case 4
                        picACh14Out1.BackColor = color_org
                        picACh14Out1.Refresh()
                    Case 5
                        picACh15Out1.BackColor = color_org
                        picACh15Out1.Refresh()
                    Case 6
                        picACh16Out1.BackColor = color_org
                        picACh16Out1.Refresh()
                    Case 7
                        picACh17Out1.BackColor = color_org
                        picACh17Out1.Refresh()
                    Case 8
                        picACh18Out1.BackColor = color_org
                        picACh18Out1.Refresh()
                    Case 9
                        picACh19Out1.BackColor = color_org
                        picACh19Out1.Refresh()
                End Select

            Case 6

                ' Output 6 clears on the Out2 row, the same controls output 2 uses. For the clear
                ' to reach the lit button, pOldCh has to be the channel shown on that row.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut2.BackColor = color_cyan
                        picAChOFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = color_cyan
                        picACh11Out2.Refresh()
                    Case 2
                        picACh12Out2.BackColor = color_cyan
                        picACh12Out2.Refresh()
                    Case 3
                        picACh13Out2.BackColor = color_cyan
                        picACh13Out2.Refresh()
                    Case 4
                        picACh14Out2.BackColor = color_cyan
                        picACh14Out2.Refresh()
                    Case 5
                        picACh15Out2.BackColor = color_cyan
                        picACh15Out2.Refresh()
                    Case 6
                        picACh16Out2.BackColor = color_cyan
                        picACh16Out2.Refresh()
                    Case 7
                        picACh17Out2.BackColor = color_cyan
                        picACh17Out2.Refresh()
                    Case 8
                        picACh18Out2.BackColor = color_cyan
                        picACh18Out2.Refresh()
                    Case 9
                        picACh19Out2.BackColor = color_cyan
                        picACh19Out2.Refresh()
                End Select

                ' For output 6, pNewCh 0 lights picAChOFFOut2, the same OFF button output 2 uses.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut2.BackColor = color_org
                        picAChOFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = color_org
                        picACh11Out2.Refresh()
                    Case 2
                        picACh12Out2.BackColor = color_org
                        picACh12Out2.Refresh()
                    Case 3
                        picACh13Out2.BackColor = color_org
                        picACh13Out2.Refresh()
                    Case 4
                        picACh14Out2.BackColor = color_org
                        picACh14Out2.Refresh()
                    Case 5
                        picACh15Out2.BackColor = color_org
                        picACh15Out2.Refresh()
                    Case 6
                        picACh16Out2.BackColor = color_org
                        picACh16Out2.Refresh()
                    Case 7
                        picACh17Out2.BackColor = color_org
                        picACh17Out2.Refresh()
                    Case 8
                        picACh18Out2.BackColor = color_org
                        picACh18Out2.Refresh()
                    Case 9
                        picACh19Out2.BackColor = color_org
                        picACh19Out2.Refresh()
                End Select

            Case 7

                ' Output 7 shares the Out3 row with output 3. If pOldCh names a button other than
                ' the lit one, that button is grayed and the lit one stays, leaving two highlights
                ' until a later call clears one of them.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut3.BackColor = color_cyan
                        picAChOFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = color_cyan
                        picACh11Out3.Refresh()
                    Case 2
                        picACh12Out3.BackColor = color_cyan
                        picACh12Out3.Refresh()
                    Case 3
                        picACh13Out3.BackColor = color_cyan
                        picACh13Out3.Refresh()
                    Case 4
                        picACh14Out3.BackColor = color_cyan
                        picACh14Out3.Refresh()
                    Case 5
                        picACh15Out3.BackColor = color_cyan
                        picACh15Out3.Refresh()
                    Case 6
                        picACh16Out3.BackColor = color_cyan
                        picACh16Out3.Refresh()
                    Case 7
                        picACh17Out3.BackColor = color_cyan
                        picACh17Out3.Refresh()
                    Case 8
                        picACh18Out3.BackColor = color_cyan
                        picACh18Out3.Refresh()
                    Case 9
                        picACh19Out3.BackColor = color_cyan
                        picACh19Out3.Refresh()
                End Select

                ' For output 7, values 1 to 9 light picACh11Out3 to picACh19Out3, the same targets
                ' as output 3.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut3.BackColor = color_org
                        picAChOFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = color_org
                        picACh11Out3.Refresh()
                    Case 2
                        picACh12Out3.BackColor = color_org
                        picACh12Out3.Refresh()
                    Case 3
                        picACh13Out3.BackColor = color_org
                        picACh13Out3.Refresh()
                    Case 4
                        picACh14Out3.BackColor = color_org
                        picACh14Out3.Refresh()
                    Case 5
                        picACh15Out3.BackColor = color_org
                        picACh15Out3.Refresh()
                    Case 6
                        picACh16Out3.BackColor = color_org
                        picACh16Out3.Refresh()
                    Case 7
                        picACh17Out3.BackColor = color_org
                        picACh17Out3.Refresh()
                    Case 8
                        picACh18Out3.BackColor = color_org
                        picACh18Out3.Refresh()
                    Case 9
                        picACh19Out3.BackColor = color_org
                        picACh19Out3.Refresh()
                End Select

            Case 8


                ' Output 8 shares the Out4 row with output 4; the clear step here grays the Out4
                ' button named by pOldCh whichever output lit it.
                Select Case pOldCh

                    Case 0
                        picAChOFFOut4.BackColor = color_cyan
                        picAChOFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = color_cyan
                        picACh11Out4.Refresh()
                    Case 2
                        picACh12Out4.BackColor = color_cyan
                        picACh12Out4.Refresh()
                    Case 3
                        picACh13Out4.BackColor = color_cyan
                        picACh13Out4.Refresh()
                    Case 4
                        picACh14Out4.BackColor = color_cyan
                        picACh14Out4.Refresh()
                    Case 5
                        picACh15Out4.BackColor = color_cyan
                        picACh15Out4.Refresh()
                    Case 6
                        picACh16Out4.BackColor = color_cyan
                        picACh16Out4.Refresh()
                    Case 7
                        picACh17Out4.BackColor = color_cyan
                        picACh17Out4.Refresh()
                    Case 8
                        picACh18Out4.BackColor = color_cyan
                        picACh18Out4.Refresh()
                    Case 9
                        picACh19Out4.BackColor = color_cyan
                        picACh19Out4.Refresh()
                End Select

                ' This is the last paint step for the audio highlight. A pMode outside 1 to 8 runs
                ' none of these blocks, though the machine-type step above has already run by
                ' then.
                Select Case pNewCh

                    Case 0
                        picAChOFFOut4.BackColor = color_org
                        picAChOFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = color_org
                        picACh11Out4.Refresh()
                    Case 2
                        picACh12Out4.BackColor = color_org
                        picACh12Out4.Refresh()
                    Case 3
                        picACh13Out4.BackColor = color_org
                        picACh13Out4.Refresh()
                    Case 4
                        picACh14Out4.BackColor = color_org
                        picACh14Out4.Refresh()
                    Case 5
                        picACh15Out4.BackColor = color_org
                        picACh15Out4.Refresh()
                    Case 6
                        picACh16Out4.BackColor = color_org
                        picACh16Out4.Refresh()
                    Case 7
                        picACh17Out4.BackColor = color_org
                        picACh17Out4.Refresh()
                    Case 8
                        picACh18Out4.BackColor = color_org
                        picACh18Out4.Refresh()
                    Case 9
                        picACh19Out4.BackColor = color_org
                        picACh19Out4.Refresh()
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Sets the switching-mode button caption: 2 shows the video-only text, 3 the audio-only text,
    ''' and any other value, including 0 or an unknown code, falls back to the combined video and
    ''' audio text.
    ''' </summary>
    Public Sub DisplaySwitchingMode(ByVal pMode As Integer)

        ' The comparisons use STATE_SWITCH_MODE members, so the integer that selects each caption
        ' follows the enum definition rather than literals in this method.
        If pMode = STATE_SWITCH_MODE.VIDEO_SW Then
            ' Caption text comes from My.Resources, so the words shown follow the resource file
            ' and the UI culture in use.
            btnSwitchingMode.Text = My.Resources.STR_VIDEO_NOMI
        ElseIf pMode = STATE_SWITCH_MODE.AUDIO_SW Then
            btnSwitchingMode.Text = My.Resources.STR_AUDIO_NOMI
        Else
            ' The combined caption is the default branch, so a code from any unlisted mode still
            ' sets text instead of leaving the previous caption on the button.
            btnSwitchingMode.Text = My.Resources.STR_VIDEO_AUDIO
        End If

        ' DoEvents processes pending window messages so the new caption is painted now. It can
        ' also run other queued event handlers, including ones that call back into this form,
        ' before this method returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Models 21 to 24 go to the banked handler, and every other stMachineType value, including
    ''' ones not listed anywhere here, takes the IXMETOR54 path. Unlike DisplayMute, there is no
    ''' IsIXMETOR_SSeries check before this routing.
    ''' </summary>
    Public Sub DisplayDisplay(ByVal pMode As Integer, ByVal pDisplay As Integer)

        ' stMachineType is read on every call, so a change to it applies to the next update with
        ' no other step.
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ' On this path the update may be dropped depending on DisplayPowerSwitchingStatus,
                ' so a call for a valid output does not always change an indicator.
                Me.DisplayDisplayInIXMETOR6208Series(pMode, pDisplay)
            Case Else
                ' This path handles pMode 1 to 4 only, so on a model routed here an update for
                ' outputs 5 to 8 changes nothing.
                Me.DisplayDisplayInIXMETOR54Series(pMode, pDisplay)
        End Select

    End Sub

    ''' <summary>
    ''' pMode 1 to 4 selects picDisplay1 to picDisplay4. pDisplay = 1 shows DodgerBlue, and any
    ''' other value, not only 0, shows Gray. Other pMode values are ignored.
    ''' </summary>
    Public Sub DisplayDisplayInIXMETOR54Series(ByVal pMode As Integer, ByVal pDisplay As Integer)

        ' Each Case below does the same three steps on its own control: test pDisplay against 1,
        ' set the colour if it differs, then repaint. For example, pMode 3 with pDisplay 1 while
        ' picDisplay3 is already DodgerBlue skips the assignment and only repaints.
        Select Case pMode

            Case 1

                If pDisplay = 1 Then
                    ' The comparison skips the assignment when the colour already matches. Color
                    ' equality also compares whether a colour is a named known colour, so an
                    ' ARGB-equal unnamed colour counts as different and is simply reassigned, with
                    ' the same visible result.
                    If picDisplay1.BackColor <> Color.DodgerBlue Then
                        picDisplay1.BackColor = Color.DodgerBlue
                    End If
                Else
                    ' The off colour is the same Gray that DisplayAudio uses for an unselected
                    ' button, so an off indicator and an unselected input look alike.
                    If picDisplay1.BackColor <> Color.Gray Then
                        picDisplay1.BackColor = Color.Gray
                    End If
                End If

                ' Refresh runs whether or not the colour changed, so every call repaints the
                ' indicator once.
                picDisplay1.Refresh()

            ' Output 2 follows the same test, and picDisplay2 is the only control it touches.
            Case 2

                If pDisplay = 1 Then
                    If picDisplay2.BackColor <> Color.DodgerBlue Then
                        picDisplay2.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay2.BackColor <> Color.Gray Then
                        picDisplay2.BackColor = Color.Gray
                    End If
                End If

                picDisplay2.Refresh()

            Case 3

                If pDisplay = 1 Then
                    If picDisplay3.BackColor <> Color.DodgerBlue Then
                        picDisplay3.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay3.BackColor <> Color.Gray Then
                        picDisplay3.BackColor = Color.Gray
                    End If
                End If

                picDisplay3.Refresh()

            ' Output 4 is the highest pMode handled here; pMode 5 to 8 match no Case and the
            ' method returns without repainting any indicator.
            Case 4

                If pDisplay = 1 Then
                    If picDisplay4.BackColor <> Color.DodgerBlue Then
                        picDisplay4.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay4.BackColor <> Color.Gray Then
                        picDisplay4.BackColor = Color.Gray
                    End If
                End If

                ' Only the indicator for this pMode is repainted; the other three keep their last
                ' colours.
                picDisplay4.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' DisplayPowerSwitchingStatus picks which bank the four indicators show: 0 for outputs 1 to 4,
    ''' 1 for outputs 5 to 8, and any other value leaves the indicators unchanged. An update for an
    ''' output outside the shown bank is ignored; for example, with status 0 a call with pMode 6
    ''' changes nothing.
    ''' </summary>
    Public Sub DisplayDisplayInIXMETOR6208Series(ByVal pMode As Integer, ByVal pDisplay As Integer)
        ' The bank is read when each update arrives and no per-output state is kept, so an update
        ' ignored for the hidden bank is not replayed here if the bank later changes.
        Select Case DisplayPowerSwitchingStatus
            Case 0
                ' Bank 0 passes pMode straight through, so pMode 1 to 4 land on picDisplay1 to
                ' picDisplay4 with no offset.
                Me.DisplayDisplayOneToFourInIXMETOR6208Series(pMode, pDisplay)
            Case 1
                ' Bank 1 writes the same four controls, so only four display indicators exist on
                ' the panel whichever bank is shown.
                Me.DisplayDisplayFiveToEightInIXMETOR6208Series(pMode, pDisplay)
        End Select
    End Sub

    ''' <summary>
    ''' Only pMode 1 to 4 is handled; 5 to 8 fall through with no change while this bank is shown.
    ''' </summary>
    Public Sub DisplayDisplayOneToFourInIXMETOR6208Series(ByVal pMode As Integer, ByVal pDisplay As Integer)

        ' The handling for pMode 1 to 4 matches DisplayDisplayInIXMETOR54Series case by case. A
        ' change to the colours or to the test against 1 has to be made there, here and in the
        ' five-to-eight handler.
        Select Case pMode

            Case 1

                If pDisplay = 1 Then
                    If picDisplay1.BackColor <> Color.DodgerBlue Then
                        picDisplay1.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay1.BackColor <> Color.Gray Then
                        picDisplay1.BackColor = Color.Gray
                    End If
                End If

                picDisplay1.Refresh()

            Case 2

                If pDisplay = 1 Then
                    If picDisplay2.BackColor <> Color.DodgerBlue Then
                        picDisplay2.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay2.BackColor <> Color.Gray Then
                        picDisplay2.BackColor = Color.Gray
                    End If
                End If

                picDisplay2.Refresh()

            Case 3

                If pDisplay = 1 Then
                    If picDisplay3.BackColor <> Color.DodgerBlue Then
                        picDisplay3.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay3.BackColor <> Color.Gray Then
                        picDisplay3.BackColor = Color.Gray
                    End If
                End If

                picDisplay3.Refresh()

            ' pMode 4 is the last case here; an update for outputs 5 to 8 falls out of the Select
            ' untouched.
            Case 4

                If pDisplay = 1 Then
                    If picDisplay4.BackColor <> Color.DodgerBlue Then
                        picDisplay4.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay4.BackColor <> Color.Gray Then
                        picDisplay4.BackColor = Color.Gray
                    End If
                End If

                picDisplay4.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Maps outputs 5 to 8 onto the same four indicators used for outputs 1 to 4: pMode 5 paints
    ''' picDisplay1, 6 picDisplay2, 7 picDisplay3 and 8 picDisplay4. pMode 1 to 4 is ignored here.
    ''' </summary>
    Public Sub DisplayDisplayFiveToEightInIXMETOR6208Series(ByVal pMode As Integer, ByVal pDisplay As Integer)
        ' The mapping is an offset of four: pMode 6 with pDisplay 1 turns picDisplay2 DodgerBlue,
        ' and pMode 6 with pDisplay 0 turns it Gray.
        Select Case pMode

            Case 5

                If pDisplay = 1 Then
                    If picDisplay1.BackColor <> Color.DodgerBlue Then
                        picDisplay1.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay1.BackColor <> Color.Gray Then
                        picDisplay1.BackColor = Color.Gray
                    End If
                End If

                ' After this repaint, picDisplay1 reflects output 5, not output 1, until another
                ' update for either output reaches it.
                picDisplay1.Refresh()

            Case 6

                If pDisplay = 1 Then
                    If picDisplay2.BackColor <> Color.DodgerBlue Then
                        picDisplay2.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay2.BackColor <> Color.Gray Then
                        picDisplay2.BackColor = Color.Gray
                    End If
                End If

                picDisplay2.Refresh()

            Case 7

                If pDisplay = 1 Then
                    If picDisplay3.BackColor <> Color.DodgerBlue Then
                        picDisplay3.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay3.BackColor <> Color.Gray Then
                        picDisplay3.BackColor = Color.Gray
                    End If
                End If

                picDisplay3.Refresh()

            ' pMode 8 is the last case; values below 5 or above 8 leave all four indicators as
            ' they are.
            Case 8

                If pDisplay = 1 Then
                    If picDisplay4.BackColor <> Color.DodgerBlue Then
                        picDisplay4.BackColor = Color.DodgerBlue
                    End If
                Else
                    If picDisplay4.BackColor <> Color.Gray Then
                        picDisplay4.BackColor = Color.Gray
                    End If
                End If

                picDisplay4.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' S-series models are handed to IXMETOR_SSeriesMainFormLoader and return at once, before
    ''' stMachineType is read, so the machine-type routing below never runs for them.
    ''' </summary>
    Public Sub DisplayMute(ByVal pMode As Integer, ByVal pMute As Integer)

        If IsIXMETOR_SSeries() Then
            ' pMode and pMute are passed to the loader as received, with no range check or bank
            ' mapping done first.
            IXMETOR_SSeriesMainFormLoader.DisplayMute(pMode, pMute)
            ' Without this Exit Sub, the S-series call would also fall through to the routing
            ' below and paint this form's mute indicators as well.
            Exit Sub
        End If

        ' Same split as DisplayDisplay: 21 to 24 use the banked handler, everything else the IXMETOR54
        ' one.
        Select Case stMachineType
            ' Routing here uses stMachineType only. Unlike the banked display path, the mute bank
            ' is chosen later from AudioOutputSwitchingStatus.
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Me.DisplayMuteInmSD6208Series(pMode, pMute)
            Case Else
                ' Models routed here show mute for pMode 1 to 4 only; outputs 5 to 8 have no
                ' indicator on this path.
                Me.DisplayMuteInIXMETOR54Series(pMode, pMute)
        End Select
    End Sub

    ''' <summary>
    ''' pMode 1 to 4 selects picMute1 to picMute4. pMute = 1 shows Red, and any other value, not
    ''' only 0, shows Gray. Other pMode values are ignored.
    ''' </summary>
    Public Sub DisplayMuteInIXMETOR54Series(ByVal pMode As Integer, ByVal pMute As Integer)

        ' Example: pMode 2 with pMute 1 turns picMute2 Red, and a later call with pMode 2 and
        ' pMute 0 turns it back to Gray. Each case touches only its own indicator.
        Select Case pMode

            Case 1

                If pMute = 1 Then
                    If picMute1.BackColor <> Color.Red Then
                        picMute1.BackColor = Color.Red
                    End If
                Else
                    If picMute1.BackColor <> Color.Gray Then
                        picMute1.BackColor = Color.Gray
                    End If
                End If

                ' picMute1 is repainted on every call, so the mute state shows at once even while
                ' the caller keeps the UI thread busy.
                picMute1.Refresh()

            Case 2

                If pMute = 1 Then
                    If picMute2.BackColor <> Color.Red Then
                        picMute2.BackColor = Color.Red
                    End If
                Else
                    If picMute2.BackColor <> Color.Gray Then
                        picMute2.BackColor = Color.Gray
                    End If
                End If

                picMute2.Refresh()

            Case 3

                If pMute = 1 Then
                    If picMute3.BackColor <> Color.Red Then
                        picMute3.BackColor = Color.Red
                    End If
                Else
                    If picMute3.BackColor <> Color.Gray Then
                        picMute3.BackColor = Color.Gray
                    End If
                End If

                picMute3.Refresh()

            ' pMode 4 is the last output handled here, and the Select has no Case Else, so pMode 0
            ' or 5 leaves every mute indicator unchanged.
            Case 4

                If pMute = 1 Then
                    If picMute4.BackColor <> Color.Red Then
                        picMute4.BackColor = Color.Red
                    End If
                Else
                    If picMute4.BackColor <> Color.Gray Then
                        picMute4.BackColor = Color.Gray
                    End If
                End If

                picMute4.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' The mute bank follows AudioOutputSwitchingStatus, not DisplayPowerSwitchingStatus, so the
    ''' mute indicators and the display indicators can show different banks at the same time. 0
    ''' selects outputs 1 to 4, 1 selects outputs 5 to 8, and any other value changes nothing.
    ''' </summary>
    Public Sub DisplayMuteInmSD6208Series(ByVal pMode As Integer, ByVal pMute As Integer)
        ' Example: with AudioOutputSwitchingStatus at displayFiveToEightAudioOutput, a mute update
        ' for pMode 2 goes to the five-to-eight handler, which has no Case 2, so picMute2 keeps
        ' its colour.
        Select Case AudioOutputSwitchingStatus
            Case AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput
                ' The one-to-four bank passes pMode through without an offset, so pMode 3 paints
                ' picMute3.
                Me.DisplayMuteOneToFourInIXMETOR6208Series(pMode, pMute)
            Case AudioOutputSwitchingStatusEnum.displayFiveToEightAudioOutput
                ' The five-to-eight bank reuses picMute1 to picMute4, so which output a mute
                ' indicator stands for depends on the bank.
                Me.DisplayMuteFiveToEightInIXMETOR6208Series(pMode, pMute)
        End Select
    End Sub

    ''' <summary>
    ''' Handles pMode 1 to 4 only; mute updates for outputs 5 to 8 are ignored while this bank is
    ''' shown.
    ''' </summary>
    Public Sub DisplayMuteOneToFourInIXMETOR6208Series(ByVal pMode As Integer, ByVal pMute As Integer)

        ' Handling matches DisplayMuteInIXMETOR54Series case for case. The Red and Gray colours
        ' and the test against 1 have to be kept in step across that method, this one and the
        ' five-to-eight one.
        Select Case pMode

            Case 1

                If pMute = 1 Then
                    If picMute1.BackColor <> Color.Red Then
                        picMute1.BackColor = Color.Red
                    End If
                Else
                    If picMute1.BackColor <> Color.Gray Then
                        picMute1.BackColor = Color.Gray
                    End If
                End If

                picMute1.Refresh()

            Case 2

                If pMute = 1 Then
                    If picMute2.BackColor <> Color.Red Then
                        picMute2.BackColor = Color.Red
                    End If
                Else
                    If picMute2.BackColor <> Color.Gray Then
                        picMute2.BackColor = Color.Gray
                    End If
                End If

                picMute2.Refresh()

            Case 3

                If pMute = 1 Then
                    If picMute3.BackColor <> Color.Red Then
                        picMute3.BackColor = Color.Red
                    End If
                Else
                    If picMute3.BackColor <> Color.Gray Then
                        picMute3.BackColor = Color.Gray
                    End If
                End If

                picMute3.Refresh()

            ' With pMute 0 on pMode 4, picMute4 is set to Gray only if it is not Gray already,
            ' then repainted either way.
            Case 4

                If pMute = 1 Then
                    If picMute4.BackColor <> Color.Red Then
                        picMute4.BackColor = Color.Red
                    End If
                Else
                    If picMute4.BackColor <> Color.Gray Then
                        picMute4.BackColor = Color.Gray
                    End If
                End If

                picMute4.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' pMode 5 to 8 paints picMute1 to picMute4, the same controls used for outputs 1 to 4; for
    ''' example, pMode 7 with pMute = 1 turns picMute3 red. pMode 1 to 4 is ignored here.
    ''' </summary>
    Public Sub DisplayMuteFiveToEightInIXMETOR6208Series(ByVal pMode As Integer, ByVal pMute As Integer)

        ' Nothing in this method restores an indicator when the bank changes; picMute1 shows
        ' output 1 or output 5 according to which update last reached it.
        Select Case pMode

            Case 5

                If pMute = 1 Then
                    If picMute1.BackColor <> Color.Red Then
                        picMute1.BackColor = Color.Red
                    End If
                Else
                    If picMute1.BackColor <> Color.Gray Then
                        picMute1.BackColor = Color.Gray
                    End If
                End If

                picMute1.Refresh()

            Case 6

                If pMute = 1 Then
                    If picMute2.BackColor <> Color.Red Then
                        picMute2.BackColor = Color.Red
                    End If
                Else
                    If picMute2.BackColor <> Color.Gray Then
                        picMute2.BackColor = Color.Gray
                    End If
                End If

                picMute2.Refresh()

            Case 7

                If pMute = 1 Then
                    If picMute3.BackColor <> Color.Red Then
                        picMute3.BackColor = Color.Red
                    End If
                Else
                    If picMute3.BackColor <> Color.Gray Then
                        picMute3.BackColor = Color.Gray
                    End If
                End If

                picMute3.Refresh()

            ' pMode 8 paints picMute4, and pMode 9 or higher matches no Case, so nothing is
            ' repainted.
            Case 8

                If pMute = 1 Then
                    If picMute4.BackColor <> Color.Red Then
                        picMute4.BackColor = Color.Red
                    End If
                Else
                    If picMute4.BackColor <> Color.Gray Then
                        picMute4.BackColor = Color.Gray
                    End If
                End If

                ' Only picMute4 is repainted for pMode 8; the other three mute indicators keep
                ' what earlier calls set.
                picMute4.Refresh()
        End Select

    End Sub

End Class
End Namespace
