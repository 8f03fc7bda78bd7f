' Adapts the name-editing form when IsIXMETOR_SSeries returns True: it relabels rows, fills the
' output and audio name boxes from stName or from resource defaults, and adds extra FN command
' rows. Load does the relabelling and calls AddFNNameControlGroupsToGroupBox. That method clones
' the first command row into one or two new rows held in shared properties and fills them from
' stName, stCheck and gToggle. Save later writes those rows back to the same indices, so it
' depends on the rows having been built first. The IsDefault helpers compare stored entries with
' default texts to choose between a stored name and a default one.
Namespace TordaFen
Public Class MSDSNameFormLoader
    ''' <summary>
    ''' Only the IXMETOR S series is relabelled; for any other series the form keeps its designer
    ''' labels. The FN groups must be created here, because Save reads them back.
    ''' </summary>
    Public Shared Sub Load(form As frmName)
        If IsIXMETOR_SSeries() Then
            form.Label29.Text = "F1"
            form.Label28.Text = "F2"
            form.Label27.Text = "F3"
            form.Label26.Text = "F4"
            form.Label25.Text = "F5"
            form.Label24.Text = "F6"
            form.Label23.Text = "F7"
            form.Label22.Text = "F8"
            form.Label30.Text = "F9"
            AddFNNameControlGroupsToGroupBox(form)
            form.GroupBox8.Text = "FN"
            form.lblDisplay.Text = "FN"
            form.lblDisplay1.Text = "FN1"
            form.lblDisplay2.Text = "FN2"
            form.lblDisplay3.Text = "FN3"
            form.lblDisplay4.Text = "FN4"
            ' Each output shows the name frmMainPanel.VideoAudioSetName builds from its stName
            ' pair, unless the stored entry still equals the default text, in which case the
            ' resource default is shown. IIf evaluates both branches, so VideoAudioSetName runs
            ' either way.
            form.txVOut1Up.Text = IIf(Not IsDefaultOutputNameText(1), frmMainPanel.VideoAudioSetName(stName(237), stName(238), 0, 1), My.Resources.Main)
            form.txVOut2Up.Text = IIf(Not IsDefaultOutputNameText(2), frmMainPanel.VideoAudioSetName(stName(239), stName(240), 0, 1), My.Resources.PinP)
            form.txVOut3Up.Text = IIf(Not IsDefaultOutputNameText(3), frmMainPanel.VideoAudioSetName(stName(241), stName(242), 0, 1), My.Resources.Main & 2)
            form.txVOut4Up.Text = IIf(Not IsDefaultOutputNameText(4), frmMainPanel.VideoAudioSetName(stName(243), stName(244), 0, 1), My.Resources.PinP & 2)
            ' A display-power title left at its default is shown as "FN". Save turns that "FN"
            ' back into the display-power resource text in stName(269).
            form.txDOut.Text = IIf(Not IsDefaultDisplayPowerTitleText(), frmMainPanel.VideoAudioSetName(stName(269), stName(270), 0, 1), "FN")
            form.txDOut1.Enabled = False
            form.txDOut2.Enabled = False
            form.txDOut3.Enabled = False
            form.txDOut4.Enabled = False
            form.lblVideoOut1.Text = My.Resources.Main
            form.lblVideoOut2.Text = My.Resources.PinP
            form.lblVideoOut3.Text = My.Resources.Main & 2
            form.Label33.Text = My.Resources.PinP & 2
            form.chkVideo1.Enabled = True
            form.txVOut1Up.Enabled = True
            form.chkAudio1.Enabled = True
            form.txAOut1Up.Enabled = True
            form.txAOut1Down.Enabled = True
            form.chkVideo2.Enabled = True
            form.txVOut2Up.Enabled = True
            form.chkAudio2.Enabled = True
            form.txAOut2Up.Enabled = True
            form.txAOut2Down.Enabled = True
            ' Controls for outputs 3 and 4 are enabled only when stOutputMax is at least 2;
            ' otherwise they keep their designer state.
            If 2 <= stOutputMax Then
                form.chkVideo3.Enabled = True
                form.txVOut3Up.Enabled = True
                form.chkAudio3.Enabled = True
                form.txAOut3Up.Enabled = True
                form.txAOut3Down.Enabled = True
                form.chkVideo4.Enabled = True
                form.txVOut4Up.Enabled = True
                form.chkAudio4.Enabled = True
                form.txAOut4Up.Enabled = True
                form.txAOut4Down.Enabled = True
            End If
            ' The doubled height fits the two-line captions set below. Widening by 20 while moving
            ' left by 20 keeps the right edge fixed: left 100 with width 60 becomes left 80 with
            ' width 80, still ending at 160.
            form.lblAudioOut1.Height *= 2
            form.lblAudioOut2.Height *= 2
            form.lblAudioOut3.Height *= 2
            form.lblAudioOut4.Height *= 2
            form.lblAudioOut1.Width += 20
            form.lblAudioOut2.Width += 20
            form.lblAudioOut3.Width += 20
            form.lblAudioOut4.Width += 20
            form.lblAudioOut1.Left -= 20
            form.lblAudioOut2.Left -= 20
            form.lblAudioOut3.Left -= 20
            form.lblAudioOut4.Left -= 20
            form.lblAudioOut1.Text = My.Resources.STR_OUT & "1" & vbNewLine & "(" & My.Resources.STR_DIGITAL & ")"
            form.lblAudioOut2.Text = My.Resources.STR_OUT & "1" & vbNewLine & "(" & My.Resources.STR_ANALOG & ")"
            form.lblAudioOut3.Text = My.Resources.STR_OUT & "2" & vbNewLine & "(" & My.Resources.STR_DIGITAL & ")"
            form.lblAudioOut4.Text = My.Resources.STR_OUT & "2" & vbNewLine & "(" & My.Resources.STR_ANALOG & ")"
            ' Both boxes of an output are decided by one check on the upper entry. Output 1 checks
            ' stName(245) but fills from 245 and 246, so a changed lower entry with a default
            ' upper entry still shows both defaults.
            form.txAOut1Up.Text = IIf(Not IsDefaultAudioOutputNameText(1), stName(245), My.Resources.STR_OUT & "1")
            form.txAOut1Down.Text = IIf(Not IsDefaultAudioOutputNameText(1), stName(246), "(" & My.Resources.STR_DIGITAL & ")")
            form.txAOut2Up.Text = IIf(Not IsDefaultAudioOutputNameText(2), stName(247), My.Resources.STR_OUT & "1")
            form.txAOut2Down.Text = IIf(Not IsDefaultAudioOutputNameText(2), stName(248), "(" & My.Resources.STR_ANALOG & ")")
            form.txAOut3Up.Text = IIf(Not IsDefaultAudioOutputNameText(3), stName(249), My.Resources.STR_OUT & "2")
            form.txAOut3Down.Text = IIf(Not IsDefaultAudioOutputNameText(3), stName(250), "(" & My.Resources.STR_DIGITAL & ")")
            form.txAOut4Up.Text = IIf(Not IsDefaultAudioOutputNameText(4), stName(251), My.Resources.STR_OUT & "2")
            form.txAOut4Down.Text = IIf(Not IsDefaultAudioOutputNameText(4), stName(252), "(" & My.Resources.STR_ANALOG & ")")
        End If
    End Sub
    ''' <summary>
    ''' These rows are built by AddFNNameControlGroupsToGroupBox and read by Save. FN2 is assigned
    ''' only when stOutputMax is at least 2.
    ''' </summary>
    Private Shared Property FN1NameControlGroup As CommandNameControlGroup
    Private Shared Property FN2NameControlGroup As CommandNameControlGroup
    ''' <summary>
    ''' Writes the FN rows back to the same stCheck and stName indices that were read to fill them.
    ''' If the series check passes but the rows were never built, the first access throws
    ''' NullReferenceException. Plane B text is saved only when the matching gToggle entry is 1;
    ''' otherwise the stored entries stay as they were.
    ''' </summary>
    Public Shared Sub Save()
        If IsIXMETOR_SSeries() Then

            stCheck(224) = FN1NameControlGroup.DisplayCheckbox.Checked
            stName(534) = FN1NameControlGroup.PlaneAUpperTextbox.Text
            stName(535) = FN1NameControlGroup.PlaneADownTextbox.Text
            If gToggle(9) = 1 Then
                stName(536) = FN1NameControlGroup.PlaneBUpperTextbox.Text
                stName(537) = FN1NameControlGroup.PlaneBDownTextbox.Text
            End If

            ' Reads txDOut from the frmName default instance, not from a passed form. The "FN"
            ' placeholder set in Load maps back to the display-power resource text.
            If frmName.txDOut.Text = "FN" Then
                stName(269) = My.Resources.STR_DISPLAYPOWER
            End If

            ' Mirrors the stOutputMax condition under which FN2 was created.
            If 2 <= stOutputMax Then
                stCheck(232) = FN2NameControlGroup.DisplayCheckbox.Checked
                stName(562) = FN2NameControlGroup.PlaneAUpperTextbox.Text
                stName(563) = FN2NameControlGroup.PlaneADownTextbox.Text
                If gToggle(10) = 1 Then
                    stName(564) = FN2NameControlGroup.PlaneBUpperTextbox.Text
                    stName(565) = FN2NameControlGroup.PlaneBDownTextbox.Text
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Output n maps to stName(237 + 2(n-1)), so 1 gives 237 and 4 gives 243. The output counts as
    ''' default when that entry equals STR_OUT followed by n.
    ''' </summary>
    Private Shared Function IsDefaultOutputNameText(number As Integer)
        Dim index As Integer = 237 + ((number - 1) * 2)
        Return stName(index) = My.Resources.STR_OUT & number
    End Function

    Private Shared Function IsDefaultDisplayPowerTitleText()
        Dim lowerNumber As Integer = 269
        Dim upperNumber As Integer = 270
        Return frmMainPanel.VideoAudioSetName(stName(lowerNumber), stName(upperNumber), 0, 1) = My.Resources.STR_DISPLAYPOWER
    End Function

    ''' <summary>
    ''' The index pair for number n is 271 + 2(n-1) and the entry after it. Number 0 therefore
    ''' reaches 269 and 270 and compares against the resource with no suffix, while 2 uses 273 and
    ''' 274 and compares against the resource followed by "2".
    ''' </summary>
    Private Shared Function IsDefaultDisplayPowerText(number As Integer)
        Dim lowerNumber = 271 + ((number - 1) * 2)
        Dim upperNumber = 272 + ((number - 1) * 2)
        Return frmMainPanel.VideoAudioSetName(stName(lowerNumber), stName(upperNumber), 0, 1) = My.Resources.STR_DISPLAYPOWER & IIf(number = 0, "", number.ToString)
    End Function

    ''' <summary>
    ''' Audio output n maps to stName(245 + 2(n-1)), so 3 gives 249. Only the upper entry of the
    ''' pair is compared.
    ''' </summary>
    Private Shared Function IsDefaultAudioOutputNameText(number As Integer)
        Dim index As Integer = 245 + ((number - 1) * 2)
        Return stName(index) = My.Resources.STR_OUT & number
    End Function

    ''' <summary>
    ''' Repeats the series check, so a direct call does nothing for other series.
    ''' </summary>
    Public Shared Sub AddFNNameControlGroupsToGroupBox(form As frmName)
        If IsIXMETOR_SSeries() Then
            ' This template wraps the designer's first command row only so it can be copied. The
            ' original controls stay where they are.
            Dim tempFNNameControlGroup As CommandNameControlGroup = New CommandNameControlGroup(form.Label29, form.chkCmd1, form.txCmd1Up, form.txCmd1Down, form.txCmd11Up, form.txCmd11Down)

            FN1NameControlGroup = tempFNNameControlGroup.Copy()
            ' FN1 takes Label30's column and Label25's row inside grpCmd.
            FN1NameControlGroup.Left = form.Label30.Left
            FN1NameControlGroup.Top = form.Label25.Top
            FN1NameControlGroup.NameLabel.Text = "FN1"
            FN1NameControlGroup.AddControlsToTarget(form.grpCmd)

            ' The plane B boxes are enabled and filled only when gToggle(9) is 1, the same
            ' condition Save uses to write them back.
            FN1NameControlGroup.DisplayCheckbox.Checked = stCheck(224)
            FN1NameControlGroup.Toggle = (gToggle(9) = 1)
            FN1NameControlGroup.PlaneAUpperTextbox.Text = stName(534)
            FN1NameControlGroup.PlaneADownTextbox.Text = stName(535)
            If gToggle(9) = 1 Then
                FN1NameControlGroup.PlaneBUpperTextbox.Text = stName(536)
                FN1NameControlGroup.PlaneBDownTextbox.Text = stName(537)
            End If

            ' Grows grpCmd by one row per output before FN2 is placed, so a row height of 40 with
            ' stOutputMax 2 adds 80.
            form.grpCmd.Height += FN1NameControlGroup.Height * stOutputMax

            If 2 <= stOutputMax Then
                FN2NameControlGroup = tempFNNameControlGroup.Copy()
                FN2NameControlGroup.Left = FN1NameControlGroup.Left
                ' Adding the row pitch from GetCommandNameControlGroupSpace puts FN2 exactly one
                ' designer row below FN1.
                FN2NameControlGroup.Top = FN1NameControlGroup.Top + GetCommandNameControlGroupSpace(form)
                FN2NameControlGroup.NameLabel.Text = "FN2"
                FN2NameControlGroup.AddControlsToTarget(form.grpCmd)

                FN2NameControlGroup.DisplayCheckbox.Checked = stCheck(232)
                FN2NameControlGroup.Toggle = (gToggle(10) = 1)
                FN2NameControlGroup.PlaneAUpperTextbox.Text = stName(562)
                FN2NameControlGroup.PlaneADownTextbox.Text = stName(563)
                If gToggle(10) = 1 Then
                    FN2NameControlGroup.PlaneBUpperTextbox.Text = stName(564)
                    FN2NameControlGroup.PlaneBDownTextbox.Text = stName(565)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The row pitch is the difference between the bottoms of the first two command checkboxes, so
    ''' bottoms of 60 and 95 give 35.
    ''' </summary>
    Private Shared Function GetCommandNameControlGroupSpace(form As frmName) As Integer
        Return form.chkCmd2.Bottom - form.chkCmd1.Bottom
    End Function
End Class
End Namespace
