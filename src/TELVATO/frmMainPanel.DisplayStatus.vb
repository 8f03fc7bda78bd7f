' Repaints the main form's routing and status indicators: four outputs, each with ten video and
' ten audio channel boxes (channel 0 plus channels 1 to 9), per-output display and mute lamps, a
' switching-mode label, and nine command controls. DisplayVideo and DisplayAudio move one output's
' highlight by recolouring the box of the channel being left and the box of the channel being
' entered, then repainting both at once. The command routines read the form-level arrays gToggle,
' gToggleStatus, stCheck and stName, and the images stImageA and stImageB, to set each command
' control's visibility, picture and caption. DisplayCommandStatus ends by calling LoadNameCommand,
' so one status change rebuilds all nine button captions. Mode, channel or command numbers outside
' the handled ranges change nothing, except in the two command routines, where the picture-box
' reference stays Nothing and is then used.
Option Strict Off
Option Explicit On

Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

#Region "AS-IS"
    ''' <summary>
    ''' Moves the video channel highlight for one output. pMode picks the output (1 to 4), pOldCh is
    ''' the channel being left and pNewCh the channel being entered, both 0 to 9. The old channel's
    ''' box is painted first and the new one second, and each box is refreshed right away rather
    ''' than waiting for the next paint cycle. For example, DisplayVideo(2, 3, 5) turns picVCh13Out2
    ''' gray and gives picVCh15Out2 the background colour of picDefV.
    ''' </summary>
    Public Sub DisplayVideo(ByVal pMode As Integer, ByVal pOldCh As Integer, ByVal pNewCh As Integer)

        ' The gray in stOnColor goes to the channel being left. stOffColor goes to the channel
        ' being entered, so the selected channel shows picDefV's colour.
        Dim stOnColor = Color.Gray
        ' This is read from picDefV on every call. Changing that reference box's background
        ' changes the colour used to mark the newly selected video channel on all four outputs.
        Dim stOffColor As Color = picDefV.BackColor

        ' Only outputs 1 to 4 have boxes. Any other pMode skips both inner Select blocks, and no
        ' indicator changes.
        Select Case pMode
            Case 1 'Output1
                ' Channel 0 maps to the OFF box for this output, and channels 1 to 9 map to
                ' picVCh11 to picVCh19. A pOldCh outside 0 to 9 leaves the old highlight in place.
                Select Case pOldCh
                    Case 0
                        picVCh1OFFOut1.BackColor = stOnColor
                        picVCh1OFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = stOnColor
                        picVCh11Out1.Refresh()

                    Case 2
                        picVCh12Out1.BackColor = stOnColor
                        picVCh12Out1.Refresh()

                    Case 3
                        picVCh13Out1.BackColor = stOnColor
                        picVCh13Out1.Refresh()

                    Case 4
                        picVCh14Out1.BackColor = stOnColor
                        picVCh14Out1.Refresh()

                    Case 5
                        picVCh15Out1.BackColor = stOnColor
                        picVCh15Out1.Refresh()

                    Case 6
                        picVCh16Out1.BackColor = stOnColor
                        picVCh16Out1.Refresh()

                    Case 7
                        picVCh17Out1.BackColor = stOnColor
                        picVCh17Out1.Refresh()

                    Case 8
                        picVCh18Out1.BackColor = stOnColor
                        picVCh18Out1.Refresh()

                    Case 9
                        picVCh19Out1.BackColor = stOnColor
                        picVCh19Out1.Refresh()

                End Select

                ' This runs after the old channel is cleared. If pOldCh equals pNewCh, the same
                ' box is first turned gray and then given stOffColor, so it ends up marked as
                ' selected. A pNewCh outside 0 to 9 leaves no channel marked on this output.
                Select Case pNewCh
                    Case 0
                        picVCh1OFFOut1.BackColor = stOffColor
                        picVCh1OFFOut1.Refresh()
                    Case 1
                        picVCh11Out1.BackColor = stOffColor
                        picVCh11Out1.Refresh()
                    Case 2
                        picVCh12Out1.BackColor = stOffColor
                        picVCh12Out1.Refresh()
                    Case 3
                        picVCh13Out1.BackColor = stOffColor
                        picVCh13Out1.Refresh()

                    Case 4
                        picVCh14Out1.BackColor = stOffColor
                        picVCh14Out1.Refresh()
                    Case 5
                        picVCh15Out1.BackColor = stOffColor
                        picVCh15Out1.Refresh()
                    Case 6
                        picVCh16Out1.BackColor = stOffColor
                        picVCh16Out1.Refresh()
                    Case 7
                        picVCh17Out1.BackColor = stOffColor
                        picVCh17Out1.Refresh()
                    Case 8
                        picVCh18Out1.BackColor = stOffColor
                        picVCh18Out1.Refresh()
                    Case 9
                        picVCh19Out1.BackColor = stOffColor
                        picVCh19Out1.Refresh()
                End Select

            ' Output 2 uses the same channel-to-box mapping as output 1, with the Out2 box set.
            Case 2
                Select Case pOldCh
                    Case 0
                        picVCh1OFFOut2.BackColor = stOnColor
                        picVCh1OFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = stOnColor
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = stOnColor
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = stOnColor
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = stOnColor
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = stOnColor
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = stOnColor
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = stOnColor
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = stOnColor
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = stOnColor
                        picVCh19Out2.Refresh()
                End Select

                ' The new channel is painted after the old one here as well, so equal old and new
                ' values end with the box marked as selected.
                Select Case pNewCh
                    Case 0
                        picVCh1OFFOut2.BackColor = stOffColor
                        picVCh1OFFOut2.Refresh()
                    Case 1
                        picVCh11Out2.BackColor = stOffColor
                        picVCh11Out2.Refresh()
                    Case 2
                        picVCh12Out2.BackColor = stOffColor
                        picVCh12Out2.Refresh()
                    Case 3
                        picVCh13Out2.BackColor = stOffColor
                        picVCh13Out2.Refresh()
                    Case 4
                        picVCh14Out2.BackColor = stOffColor
                        picVCh14Out2.Refresh()
                    Case 5
                        picVCh15Out2.BackColor = stOffColor
                        picVCh15Out2.Refresh()
                    Case 6
                        picVCh16Out2.BackColor = stOffColor
                        picVCh16Out2.Refresh()
                    Case 7
                        picVCh17Out2.BackColor = stOffColor
                        picVCh17Out2.Refresh()
                    Case 8
                        picVCh18Out2.BackColor = stOffColor
                        picVCh18Out2.Refresh()
                    Case 9
                        picVCh19Out2.BackColor = stOffColor
                        picVCh19Out2.Refresh()
                End Select

            ' Output 3 follows the same order and mapping, using the Out3 boxes.
            Case 3
                Select Case pOldCh
                    Case 0
                        picVCh1OFFOut3.BackColor = stOnColor
                        picVCh1OFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = stOnColor
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = stOnColor
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = stOnColor
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = stOnColor
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = stOnColor
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = stOnColor
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = stOnColor
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = stOnColor
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = stOnColor
                        picVCh19Out3.Refresh()
                End Select

                Select Case pNewCh
                    Case 0
                        picVCh1OFFOut3.BackColor = stOffColor
                        picVCh1OFFOut3.Refresh()
                    Case 1
                        picVCh11Out3.BackColor = stOffColor
                        picVCh11Out3.Refresh()
                    Case 2
                        picVCh12Out3.BackColor = stOffColor
                        picVCh12Out3.Refresh()
                    Case 3
                        picVCh13Out3.BackColor = stOffColor
                        picVCh13Out3.Refresh()
                    Case 4
                        picVCh14Out3.BackColor = stOffColor
                        picVCh14Out3.Refresh()
                    Case 5
                        picVCh15Out3.BackColor = stOffColor
                        picVCh15Out3.Refresh()
                    Case 6
                        picVCh16Out3.BackColor = stOffColor
                        picVCh16Out3.Refresh()
                    Case 7
                        picVCh17Out3.BackColor = stOffColor
                        picVCh17Out3.Refresh()
                    Case 8
                        picVCh18Out3.BackColor = stOffColor
                        picVCh18Out3.Refresh()
                    Case 9
                        picVCh19Out3.BackColor = stOffColor
                        picVCh19Out3.Refresh()
                End Select

            ' Output 4 follows the same order and mapping, using the Out4 boxes. This is the last
            ' output handled. A pMode of 5 or more falls out of this Select with no effect.
            Case 4
                Select Case pOldCh
                    Case 0
                        picVCh1OFFOut4.BackColor = stOnColor
                        picVCh1OFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = stOnColor
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = stOnColor
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = stOnColor
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = stOnColor
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = stOnColor
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = stOnColor
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = stOnColor
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = stOnColor
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = stOnColor
                        picVCh19Out4.Refresh()

                End Select

                ' The new-channel pass for output 4 runs after the old-channel pass above, as it
                ' does for the other outputs.
                Select Case pNewCh

                    Case 0
                        picVCh1OFFOut4.BackColor = stOffColor
                        picVCh1OFFOut4.Refresh()
                    Case 1
                        picVCh11Out4.BackColor = stOffColor
                        picVCh11Out4.Refresh()
                    Case 2
                        picVCh12Out4.BackColor = stOffColor
                        picVCh12Out4.Refresh()
                    Case 3
                        picVCh13Out4.BackColor = stOffColor
                        picVCh13Out4.Refresh()
                    Case 4
                        picVCh14Out4.BackColor = stOffColor
                        picVCh14Out4.Refresh()
                    Case 5
                        picVCh15Out4.BackColor = stOffColor
                        picVCh15Out4.Refresh()
                    Case 6
                        picVCh16Out4.BackColor = stOffColor
                        picVCh16Out4.Refresh()
                    Case 7
                        picVCh17Out4.BackColor = stOffColor
                        picVCh17Out4.Refresh()
                    Case 8
                        picVCh18Out4.BackColor = stOffColor
                        picVCh18Out4.Refresh()
                    Case 9
                        picVCh19Out4.BackColor = stOffColor
                        picVCh19Out4.Refresh()

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' This is the audio counterpart of DisplayVideo, with the same parameters, order and channel
    ''' mapping, applied to the picACh boxes. For example, DisplayAudio(4, 0, 9) turns
    ''' picACh1OFFOut4 gray and gives picACh19Out4 the background colour of picDefA. Video and audio
    ''' boxes are kept apart, so moving the audio highlight never touches the video indicators of
    ''' the same output.
    ''' </summary>
    Public Sub DisplayAudio(ByVal pMode As Integer, ByVal pOldCh As Integer, ByVal pNewCh As Integer)
        Dim stOnColor = Color.Gray
        ' The selected-audio colour comes from picDefA, separately from picDefV. The two reference
        ' boxes can give video and audio selections different colours.
        Dim stOffColor As Color = picDefA.BackColor

        Select Case pMode
            Case 1

                ' Channel 0 maps to the OFF box, and channels 1 to 9 map to picACh11 to picACh19
                ' for output 1.
                Select Case pOldCh
                    Case 0
                        picACh1OFFOut1.BackColor = stOnColor
                        picACh1OFFOut1.Refresh()
                    Case 1
                        picACh11Out1.BackColor = stOnColor
                        picACh11Out1.Refresh()


                    Case 2
                        picACh12Out1.BackColor = stOnColor
                        picACh12Out1.Refresh()


                    Case 3
                        picACh13Out1.BackColor = stOnColor
                        picACh13Out1.Refresh()


                    Case 4
                        picACh14Out1.BackColor = stOnColor
                        picACh14Out1.Refresh()


                    Case 5
                        picACh15Out1.BackColor = stOnColor
                        picACh15Out1.Refresh()


                    Case 6
                        picACh16Out1.BackColor = stOnColor
                        picACh16Out1.Refresh()


                    Case 7
                        picACh17Out1.BackColor = stOnColor
                        picACh17Out1.Refresh()


                    Case 8
                        picACh18Out1.BackColor = stOnColor
                        picACh18Out1.Refresh()


                    Case 9
                        picACh19Out1.BackColor = stOnColor
                        picACh19Out1.Refresh()

                End Select

                ' The new audio channel is marked after the old one is cleared. When pOldCh equals
                ' pNewCh, that box therefore ends with picDefA's colour.
                Select Case pNewCh
                    Case 0
                        picACh1OFFOut1.BackColor = stOffColor
                        picACh1OFFOut1.Refresh()
                    Case 1
                        picACh11Out1.BackColor = stOffColor
                        picACh11Out1.Refresh()
                    Case 2
                        picACh12Out1.BackColor = stOffColor
                        picACh12Out1.Refresh()
                    Case 3
                        picACh13Out1.BackColor = stOffColor
                        picACh13Out1.Refresh()
                    Case 4
                        picACh14Out1.BackColor = stOffColor
                        picACh14Out1.Refresh()
                    Case 5
                        picACh15Out1.BackColor = stOffColor
                        picACh15Out1.Refresh()
                    Case 6
                        picACh16Out1.BackColor = stOffColor
                        picACh16Out1.Refresh()
                    Case 7
                        picACh17Out1.BackColor = stOffColor
                        picACh17Out1.Refresh()
                    Case 8
                        picACh18Out1.BackColor = stOffColor
                        picACh18Out1.Refresh()
                    Case 9
                        picACh19Out1.BackColor = stOffColor
                        picACh19Out1.Refresh()
                End Select


            ' Output 2 repeats the audio mapping with the Out2 boxes.
            Case 2


                Select Case pOldCh
                    Case 0
                        picACh1OFFOut2.BackColor = stOnColor
                        picACh1OFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = stOnColor
                        picACh11Out2.Refresh()


                    Case 2
                        picACh12Out2.BackColor = stOnColor
                        picACh12Out2.Refresh()


                    Case 3
                        picACh13Out2.BackColor = stOnColor
                        picACh13Out2.Refresh()


                    Case 4
                        picACh14Out2.BackColor = stOnColor
                        picACh14Out2.Refresh()


                    Case 5
                        picACh15Out2.BackColor = stOnColor
                        picACh15Out2.Refresh()


                    Case 6
                        picACh16Out2.BackColor = stOnColor
                        picACh16Out2.Refresh()


                    Case 7
                        picACh17Out2.BackColor = stOnColor
                        picACh17Out2.Refresh()


                    Case 8
                        picACh18Out2.BackColor = stOnColor
                        picACh18Out2.Refresh()


                    Case 9
                        picACh19Out2.BackColor = stOnColor
                        picACh19Out2.Refresh()

                End Select

                Select Case pNewCh
                    Case 0
                        picACh1OFFOut2.BackColor = stOffColor
                        picACh1OFFOut2.Refresh()
                    Case 1
                        picACh11Out2.BackColor = stOffColor
                        picACh11Out2.Refresh()
                    Case 2
                        picACh12Out2.BackColor = stOffColor
                        picACh12Out2.Refresh()
                    Case 3
                        picACh13Out2.BackColor = stOffColor
                        picACh13Out2.Refresh()
                    Case 4
                        picACh14Out2.BackColor = stOffColor
                        picACh14Out2.Refresh()
                    Case 5
                        picACh15Out2.BackColor = stOffColor
                        picACh15Out2.Refresh()
                    Case 6
                        picACh16Out2.BackColor = stOffColor
                        picACh16Out2.Refresh()
                    Case 7
                        picACh17Out2.BackColor = stOffColor
                        picACh17Out2.Refresh()
                    Case 8
                        picACh18Out2.BackColor = stOffColor
                        picACh18Out2.Refresh()
                    Case 9
                        picACh19Out2.BackColor = stOffColor
                        picACh19Out2.Refresh()
                End Select


            ' Output 3 repeats the audio mapping with the Out3 boxes.
            Case 3

                Select Case pOldCh
                    Case 0
                        picACh1OFFOut3.BackColor = stOnColor
                        picACh1OFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = stOnColor
                        picACh11Out3.Refresh()


                    Case 2
                        picACh12Out3.BackColor = stOnColor
                        picACh12Out3.Refresh()


                    Case 3
                        picACh13Out3.BackColor = stOnColor
                        picACh13Out3.Refresh()


                    Case 4
                        picACh14Out3.BackColor = stOnColor
                        picACh14Out3.Refresh()


                    Case 5
                        picACh15Out3.BackColor = stOnColor
                        picACh15Out3.Refresh()


                    Case 6
                        picACh16Out3.BackColor = stOnColor
                        picACh16Out3.Refresh()


                    Case 7
                        picACh17Out3.BackColor = stOnColor
                        picACh17Out3.Refresh()


                    Case 8
                        picACh18Out3.BackColor = stOnColor
                        picACh18Out3.Refresh()


                    Case 9
                        picACh19Out3.BackColor = stOnColor
                        picACh19Out3.Refresh()

                End Select

                Select Case pNewCh
                    Case 0
                        picACh1OFFOut3.BackColor = stOffColor
                        picACh1OFFOut3.Refresh()
                    Case 1
                        picACh11Out3.BackColor = stOffColor
                        picACh11Out3.Refresh()
                    Case 2
                        picACh12Out3.BackColor = stOffColor
                        picACh12Out3.Refresh()
                    Case 3
                        picACh13Out3.BackColor = stOffColor
                        picACh13Out3.Refresh()
                    Case 4
                        picACh14Out3.BackColor = stOffColor
                        picACh14Out3.Refresh()
                    Case 5
                        picACh15Out3.BackColor = stOffColor
                        picACh15Out3.Refresh()
                    Case 6
                        picACh16Out3.BackColor = stOffColor
                        picACh16Out3.Refresh()
                    Case 7
                        picACh17Out3.BackColor = stOffColor
                        picACh17Out3.Refresh()
                    Case 8
                        picACh18Out3.BackColor = stOffColor
                        picACh18Out3.Refresh()
                    Case 9
                        picACh19Out3.BackColor = stOffColor
                        picACh19Out3.Refresh()
                End Select


            ' Output 4 repeats the audio mapping with the Out4 boxes. Other pMode values leave the
            ' audio indicators unchanged.
            Case 4

                Select Case pOldCh
                    Case 0
                        picACh1OFFOut4.BackColor = stOnColor
                        picACh1OFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = stOnColor
                        picACh11Out4.Refresh()

                    Case 2
                        picACh12Out4.BackColor = stOnColor
                        picACh12Out4.Refresh()

                    Case 3
                        picACh13Out4.BackColor = stOnColor
                        picACh13Out4.Refresh()

                    Case 4
                        picACh14Out4.BackColor = stOnColor
                        picACh14Out4.Refresh()

                    Case 5
                        picACh15Out4.BackColor = stOnColor
                        picACh15Out4.Refresh()

                    Case 6
                        picACh16Out4.BackColor = stOnColor
                        picACh16Out4.Refresh()

                    Case 7
                        picACh17Out4.BackColor = stOnColor
                        picACh17Out4.Refresh()

                    Case 8
                        picACh18Out4.BackColor = stOnColor
                        picACh18Out4.Refresh()

                    Case 9
                        picACh19Out4.BackColor = stOnColor
                        picACh19Out4.Refresh()

                End Select

                Select Case pNewCh
                    Case 0
                        picACh1OFFOut4.BackColor = stOffColor
                        picACh1OFFOut4.Refresh()
                    Case 1
                        picACh11Out4.BackColor = stOffColor
                        picACh11Out4.Refresh()
                    Case 2
                        picACh12Out4.BackColor = stOffColor
                        picACh12Out4.Refresh()
                    Case 3
                        picACh13Out4.BackColor = stOffColor
                        picACh13Out4.Refresh()
                    Case 4
                        picACh14Out4.BackColor = stOffColor
                        picACh14Out4.Refresh()
                    Case 5
                        picACh15Out4.BackColor = stOffColor
                        picACh15Out4.Refresh()
                    Case 6
                        picACh16Out4.BackColor = stOffColor
                        picACh16Out4.Refresh()
                    Case 7
                        picACh17Out4.BackColor = stOffColor
                        picACh17Out4.Refresh()
                    Case 8
                        picACh18Out4.BackColor = stOffColor
                        picACh18Out4.Refresh()
                    Case 9
                        picACh19Out4.BackColor = stOffColor
                        picACh19Out4.Refresh()
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Shows which switching mode is active. Mode 1 hides the label. Mode 2 shows a dark-green
    ''' video caption, and mode 3 a red audio caption. Any other value hides the label if it is
    ''' showing. The caption text comes from the project's string resources, so it follows whatever
    ''' the resource file holds for the current culture.
    ''' </summary>
    Public Sub DisplaySwitchingMode(ByVal pMode As Integer)
        Select Case pMode
            Case 1
                lblSwitchingMode.Visible = False
            Case 2
                lblSwitchingMode.Visible = True
                ' The separator is a full-width colon character, not an ASCII colon. Replacing it
                ' changes the spacing of the caption.
                lblSwitchingMode.Text = My.Resources.STR_SWITCH + "：" + My.Resources.STR_VIDEO
                lblSwitchingMode.ForeColor = Color.DarkGreen
            Case 3
                lblSwitchingMode.Visible = True
                lblSwitchingMode.Text = My.Resources.STR_SWITCH + "：" + My.Resources.STR_AUDIO
                lblSwitchingMode.ForeColor = Color.Red
            ' Unknown modes are treated like mode 1. The Visible test only avoids setting the
            ' property when the label is already hidden.
            Case Else
                If lblSwitchingMode.Visible = True Then lblSwitchingMode.Visible = False
        End Select
        ' DoEvents processes the window messages already queued, including the label's repaint,
        ' before the caller continues. Any other queued input or timer events are also handled
        ' inside this call.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets the display lamp for one output: pMode 1 to 4 picks picDisplay1 to picDisplay4.
    ''' pDisplay = 1 shows DodgerBlue, and every other value, including 0 and negatives, shows gray.
    ''' Other pMode values change nothing.
    ''' </summary>
    Public Sub DisplayDisplay(ByVal pMode As Integer, ByVal pDisplay As Integer)
        Select Case pMode
            Case 1
                If pDisplay = 1 Then
                    ' The colour is compared before it is assigned, so repeated calls with the
                    ' same state do not set BackColor again.
                    If picDisplay1.BackColor <> Color.DodgerBlue Then picDisplay1.BackColor = Color.DodgerBlue
                Else
                    If picDisplay1.BackColor <> Color.Gray Then picDisplay1.BackColor = Color.Gray
                End If
                ' Refresh runs whether or not the colour changed, so the lamp is repainted on
                ' every call for a valid output.
                picDisplay1.Refresh()
            Case 2
                If pDisplay = 1 Then
                    If picDisplay2.BackColor <> Color.DodgerBlue Then picDisplay2.BackColor = Color.DodgerBlue
                Else
                    If picDisplay2.BackColor <> Color.Gray Then picDisplay2.BackColor = Color.Gray
                End If
                picDisplay2.Refresh()
            Case 3
                If pDisplay = 1 Then
                    If picDisplay3.BackColor <> Color.DodgerBlue Then picDisplay3.BackColor = Color.DodgerBlue
                Else
                    If picDisplay3.BackColor <> Color.Gray Then picDisplay3.BackColor = Color.Gray
                End If
                picDisplay3.Refresh()
            Case 4
                If pDisplay = 1 Then
                    If picDisplay4.BackColor <> Color.DodgerBlue Then picDisplay4.BackColor = Color.DodgerBlue
                Else
                    If picDisplay4.BackColor <> Color.Gray Then picDisplay4.BackColor = Color.Gray
                End If
                picDisplay4.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Sets the mute lamp for one output: pMode 1 to 4 picks picMute1 to picMute4. pMute = 1 shows
    ''' red, and any other value shows gray. As in DisplayDisplay, the colour is set only when it
    ''' differs, but the lamp is refreshed every time.
    ''' </summary>
    Public Sub DisplayMute(ByVal pMode As Integer, ByVal pMute As Integer)
        Select Case pMode
            Case 1
                ' Only the exact value 1 counts as muted. A value of 2, for example, shows the
                ' same gray as 0.
                If pMute = 1 Then
                    If picMute1.BackColor <> Color.Red Then picMute1.BackColor = Color.Red
                Else
                    If picMute1.BackColor <> Color.Gray Then picMute1.BackColor = Color.Gray
                End If
                picMute1.Refresh()

            Case 2
                If pMute = 1 Then
                    If picMute2.BackColor <> Color.Red Then picMute2.BackColor = Color.Red
                Else
                    If picMute2.BackColor <> Color.Gray Then picMute2.BackColor = Color.Gray
                End If
                picMute2.Refresh()

            Case 3
                If pMute = 1 Then
                    If picMute3.BackColor <> Color.Red Then picMute3.BackColor = Color.Red
                Else
                    If picMute3.BackColor <> Color.Gray Then picMute3.BackColor = Color.Gray
                End If
                picMute3.Refresh()

            Case 4
                If pMute = 1 Then
                    If picMute4.BackColor <> Color.Red Then picMute4.BackColor = Color.Red
                Else
                    If picMute4.BackColor <> Color.Gray Then picMute4.BackColor = Color.Gray
                End If
                picMute4.Refresh()

        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the indicator for one of nine command controls. pCommandNo 0 to 8 picks
    ''' picCmd1 to picCmd9, the matching gToggle slot, and stCheck slot 19 + pCommandNo. pStatus is
    ''' not read here. The indicator is visible only when both conditions below hold.
    ''' </summary>
    Public Sub DisplayCommand(ByVal pCommandNo As Integer, ByVal pStatus As Integer)
        Dim pVisible As Boolean
        Dim plbl As PictureBox = Nothing
        Dim pToggle As Integer

        ' The mappings keep a fixed offset. Command n uses gToggle(n) and stCheck(19 + n). For
        ' example, command 4 uses picCmd5, gToggle(4) and stCheck(23).
        Select Case pCommandNo
            Case 0
                plbl = picCmd1
                pToggle = gToggle(0)
                pVisible = stCheck(19)
            Case 1
                plbl = picCmd2
                pToggle = gToggle(1)
                pVisible = stCheck(20)
            Case 2
                plbl = picCmd3
                pToggle = gToggle(2)
                pVisible = stCheck(21)
            Case 3
                plbl = picCmd4
                pToggle = gToggle(3)
                pVisible = stCheck(22)
            Case 4
                plbl = picCmd5
                pToggle = gToggle(4)
                pVisible = stCheck(23)
            Case 5
                plbl = picCmd6
                pToggle = gToggle(5)
                pVisible = stCheck(24)
            Case 6
                plbl = picCmd7
                pToggle = gToggle(6)
                pVisible = stCheck(25)
            Case 7
                plbl = picCmd8
                pToggle = gToggle(7)
                pVisible = stCheck(26)
            Case 8
                plbl = picCmd9
                pToggle = gToggle(8)
                pVisible = stCheck(27)
        End Select

        ' The indicator shows only when the command is in toggle mode (gToggle value exactly 1)
        ' and its stCheck flag is true. Any other toggle value hides it. If pCommandNo was outside
        ' 0 to 8, plbl is still Nothing here and the property access raises a
        ' NullReferenceException.
        If pToggle = 1 And pVisible Then
            plbl.Visible = True
        Else
            plbl.Visible = False
        End If

        ' The refresh repaints the indicator immediately after its visibility is set.
        plbl.Refresh()
    End Sub

    ''' <summary>
    ''' Sets the picture on one command indicator from its status, then rebuilds all button
    ''' captions. pCommandNo 0 to 8 picks picCmd1 to picCmd9, as in DisplayCommand. pStatus = 1
    ''' selects stImageB, and any other value selects stImageA. A pCommandNo outside 0 to 8 leaves
    ''' plbl Nothing, and the image assignment then raises a NullReferenceException.
    ''' </summary>
    Public Sub DisplayCommandStatus(ByVal pCommandNo As Integer, ByVal pStatus As Integer)
        Dim plbl As PictureBox = Nothing
        Dim pToggle As Integer

        ' This uses the same command-to-control mapping as DisplayCommand. Both routines must be
        ' edited together if controls are added or renumbered.
        Select Case pCommandNo
            Case 0
                plbl = picCmd1
                pToggle = gToggle(0)
            Case 1
                plbl = picCmd2
                pToggle = gToggle(1)
            Case 2
                plbl = picCmd3
                pToggle = gToggle(2)
            Case 3
                plbl = picCmd4
                pToggle = gToggle(3)
            Case 4
                plbl = picCmd5
                pToggle = gToggle(4)
            Case 5
                plbl = picCmd6
                pToggle = gToggle(5)
            Case 6
                plbl = picCmd7
                pToggle = gToggle(6)
            Case 7
                plbl = picCmd8
                pToggle = gToggle(7)
            Case 8
                plbl = picCmd9
                pToggle = gToggle(8)
        End Select

        ' Only the exact value 1 selects stImageB. Both branches clear Image before assigning the
        ' new picture.
        If pStatus = 1 Then
            plbl.Image = Nothing
            plbl.Image = stImageB
        Else
            plbl.Image = Nothing
            plbl.Image = stImageA
        End If

        plbl.Refresh()

        ' Caption text depends on gToggleStatus, not on pStatus. The rebuilt captions match the
        ' new picture only if gToggleStatus has already been updated before this call.
        Call LoadNameCommand()
    End Sub

    ''' <summary>
    ''' Rebuilds the two-line captions of btnCmd1 to btnCmd9 from stName. Button k (0 to 8) normally
    ''' shows stName(21 + 2k) and stName(22 + 2k). When gToggle(k) is 1 and gToggleStatus(k) is
    ''' non-zero, it shows the alternate pair stName(67 + 2k) and stName(68 + 2k). The alternate
    ''' names therefore sit 46 slots after the normal ones.
    ''' </summary>
    Public Sub LoadNameCommand()
        ' A command not in toggle mode always shows its normal caption, whatever its gToggleStatus
        ' value.
        If gToggle(0) <> 1 Then
            btnCmd1.Text = stName(21) + vbNewLine + stName(22)
        Else
            ' In toggle mode, status 0 keeps the normal caption. Any non-zero status, not just 1,
            ' switches to the alternate pair.
            If gToggleStatus(0) = 0 Then
                btnCmd1.Text = stName(21) + vbNewLine + stName(22)
            Else
                ' Worked example for button 1 (k = 0): the alternate caption is stName(67) and
                ' stName(68), which is 21 + 46 and 22 + 46.
                btnCmd1.Text = stName(67) + vbNewLine + stName(68)
            End If
        End If

        If gToggle(1) <> 1 Then
            btnCmd2.Text = stName(23) + vbNewLine + stName(24)
        Else
            If gToggleStatus(1) = 0 Then
                btnCmd2.Text = stName(23) + vbNewLine + stName(24)
            Else
                btnCmd2.Text = stName(69) + vbNewLine + stName(70)
            End If
        End If

        If gToggle(2) <> 1 Then
            btnCmd3.Text = stName(25) + vbNewLine + stName(26)
        Else
            If gToggleStatus(2) = 0 Then
                btnCmd3.Text = stName(25) + vbNewLine + stName(26)
            Else
                btnCmd3.Text = stName(71) + vbNewLine + stName(72)
            End If
        End If


        If gToggle(3) <> 1 Then
            btnCmd4.Text = stName(27) + vbNewLine + stName(28)
        Else
            If gToggleStatus(3) = 0 Then
                btnCmd4.Text = stName(27) + vbNewLine + stName(28)
            Else
                btnCmd4.Text = stName(73) + vbNewLine + stName(74)
            End If
        End If

        ' Button 5 (k = 4): the normal pair is stName(29) and stName(30), and the alternate pair
        ' is stName(75) and stName(76).
        If gToggle(4) <> 1 Then
            btnCmd5.Text = stName(29) + vbNewLine + stName(30)
        Else
            If gToggleStatus(4) = 0 Then
                btnCmd5.Text = stName(29) + vbNewLine + stName(30)
            Else
                btnCmd5.Text = stName(75) + vbNewLine + stName(76)
            End If
        End If

        If gToggle(5) <> 1 Then
            btnCmd6.Text = stName(31) + vbNewLine + stName(32)
        Else
            If gToggleStatus(5) = 0 Then
                btnCmd6.Text = stName(31) + vbNewLine + stName(32)
            Else
                btnCmd6.Text = stName(77) + vbNewLine + stName(78)
            End If
        End If

        If gToggle(6) <> 1 Then
            btnCmd7.Text = stName(33) + vbNewLine + stName(34)
        Else
            If gToggleStatus(6) = 0 Then
                btnCmd7.Text = stName(33) + vbNewLine + stName(34)
            Else
                btnCmd7.Text = stName(79) + vbNewLine + stName(80)
            End If
        End If

        If gToggle(7) <> 1 Then
            btnCmd8.Text = stName(35) + vbNewLine + stName(36)
        Else
            If gToggleStatus(7) = 0 Then
                btnCmd8.Text = stName(35) + vbNewLine + stName(36)
            Else
                btnCmd8.Text = stName(81) + vbNewLine + stName(82)
            End If
        End If

        ' Button 9 (k = 8) uses the highest stName slots: 37 and 38 normally, 83 and 84 when
        ' toggled. The array must reach index 84 for this routine to run.
        If gToggle(8) <> 1 Then
            btnCmd9.Text = stName(37) + vbNewLine + stName(38)
        Else
            If gToggleStatus(8) = 0 Then
                btnCmd9.Text = stName(37) + vbNewLine + stName(38)
            Else
                btnCmd9.Text = stName(83) + vbNewLine + stName(84)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a channel's display name from two caption parts. If both parts are empty, it falls
    ''' back to a generated label. pVideoAudio = 0 gives the video resource string, and any other
    ''' value gives the audio one. For example, empty parts with pVideoAudio = 1 and pCh = 3 give
    ''' the audio string followed by "3" and a line break.
    ''' </summary>
    Public Function VideoAudioSetName(ByVal pUp As String, ByVal pDown As String, ByVal pVideoAudio As Integer, ByVal pCh As Integer) As String
        Dim pTemp As String

        ' Len returns 0 for Nothing as well as for an empty string, so both count as empty. The
        ' fallback is used only when both parts are empty. One non-empty part is enough to skip
        ' it.
        If Len(pUp) = 0 And Len(pDown) = 0 Then
            If pVideoAudio = 0 Then
                ' The & operator turns pCh into its decimal text, so 12 appends "12". The trailing
                ' vbNewLine leaves an empty second line in the generated name.
                pTemp = My.Resources.STR_VIDEO & pCh & vbNewLine
            Else
                pTemp = My.Resources.STR_AUDIO & pCh & vbNewLine
            End If
        Else
            ' The parts are joined with no separator. Any line break between the upper and lower
            ' text must already be at the end of pUp or the start of pDown.
            pTemp = pUp + pDown
        End If

        ' Assigning to the function name sets the return value.
        VideoAudioSetName = pTemp
    End Function

#End Region

End Class
End Namespace
