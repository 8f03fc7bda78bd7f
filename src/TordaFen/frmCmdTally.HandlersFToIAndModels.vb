Imports TordaFen.Module1

Namespace TordaFen
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports any key press, including navigation keys, because e.KeyCode is never tested; this
    ''' covers typed text that the up-down box has not yet committed as its Value.
    ''' </summary>
    Private Sub numDisplayTime4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime4.KeyDown
        ' Every guarded handler in this form quietly ignores events raised while LoadFlag holds
        ' any value other than 2, so changes made to the controls in that state never reach
        ' mSetDiffFlag.
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' There is no LoadFlag guard here, so mNumericUpDownLostFocus runs on every focus loss
    ''' whatever the load state.
    ''' </summary>
    Private Sub numDisplayTime4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime4.LostFocus
        mNumericUpDownLostFocus(numDisplayTime4)
    End Sub
    Private Sub numDisplayTime4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Changing the number selects the time option on its own. If that option was not already
        ' checked, its CheckedChanged event also fires; setting Checked to True when it is already
        ' True raises nothing.
        optDisplayTime4.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Checked is not tested, so this runs both when optBlinkF becomes checked and when it becomes
    ''' unchecked. Each run disables numTimeF, so the field's final Enabled state depends on which
    ''' option handler runs last.
    ''' </summary>
    Private Sub optBlinkF_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeF.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optBlinkG_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeG.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optBlinkH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeH.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkI_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeI.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Choosing no blink, like choosing plain blink, leaves the F time field disabled; only
    ''' optBlinkTimeF enables it.
    ''' </summary>
    Private Sub optNoneF_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNoneF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeF.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optNoneG_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNoneG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeG.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optNoneH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNoneH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeH.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optNoneI_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNoneI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeI.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Enables numTimeF on both check and uncheck of this option. When another F option is picked,
    ''' that option's own handler is what disables the field again.
    ''' </summary>
    Private Sub optBlinkTimeF_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkTimeF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeF.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkTimeG_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkTimeG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeG.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkTimeH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkTimeH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeH.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optBlinkTimeI_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBlinkTimeI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numTimeI.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' This relies on the NumericUpDown that raised Enter keeping its text edit at child index
    ''' 1. If that child order changes, DirectCast throws. Selecting the whole text lets
    ''' typing replace the value instead of being added to it.
    ''' </summary>
    Private Sub numTimeF_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeF.Enter
        If LoadFlag <> 2 Then Exit Sub
        DirectCast(CType(sender, Control).Controls.Item(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Same keystroke reporting as numDisplayTime4_KeyDown, so typed but uncommitted text still
    ''' counts as a change.
    ''' </summary>
    Private Sub numTimeF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeF.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Unguarded, like the other LostFocus handlers, so mNumericUpDownLostFocus also runs while
    ''' LoadFlag is not 2.
    ''' </summary>
    Private Sub numTimeF_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeF.LostFocus
        mNumericUpDownLostFocus(numTimeF)
    End Sub
    ''' <summary>
    ''' Editing the F time selects optBlinkTimeF. If it was not already checked,
    ''' optBlinkTimeF_CheckedChanged then enables numTimeF and calls mSetDiffFlag too, so one edit
    ''' can reach mSetDiffFlag twice.
    ''' </summary>
    Private Sub numTimeF_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeF.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeF.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Uses the same child-index-1 text box selection as numTimeF_Enter, with the same cast failure
    ''' if the child order differs.
    ''' </summary>
    Private Sub numTimeG_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeG.Enter
        If LoadFlag <> 2 Then Exit Sub
        DirectCast(CType(sender, Control).Controls.Item(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    Private Sub numTimeG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeG.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numTimeG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeG.LostFocus
        mNumericUpDownLostFocus(numTimeG)
    End Sub
    ''' <summary>
    ''' The G counterpart of numTimeF_ValueChanged: the edit selects optBlinkTimeG, which may chain
    ''' into that option's handler.
    ''' </summary>
    Private Sub numTimeG_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeG.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeG.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numTimeH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeH.Enter
        If LoadFlag <> 2 Then Exit Sub
        DirectCast(CType(sender, Control).Controls.Item(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    Private Sub numTimeH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeH.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numTimeH_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeH.LostFocus
        mNumericUpDownLostFocus(numTimeH)
    End Sub
    ''' <summary>
    ''' The H counterpart: the edit selects optBlinkTimeH before reporting the change.
    ''' </summary>
    Private Sub numTimeH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeH.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeH.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numTimeI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeI.Enter
        If LoadFlag <> 2 Then Exit Sub
        DirectCast(CType(sender, Control).Controls.Item(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    Private Sub numTimeI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeI.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub numTimeI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeI.LostFocus
        mNumericUpDownLostFocus(numTimeI)
    End Sub
    Private Sub numTimeI_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeI.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        optBlinkTimeI.Checked = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' The tally set and execute options only report a change. They touch no other control, so
    ''' switching between them never enables or disables any field.
    ''' </summary>
    Private Sub optSetTallyA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetTallyB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetTallyC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetTallyD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetTallyE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetTallyF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetTallyG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetTallyH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optSetTallyI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetTallyI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeTallyA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyA.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeTallyB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyB.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeTallyC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyC.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeTallyD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyD.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeTallyE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyE.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeTallyF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeTallyG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeTallyH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub optExeTallyI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)

    End Sub
    ''' <summary>
    ''' Selects all of the up-down box's text on entry in the same way as the numTime Enter
    ''' handlers, with the same reliance on the text box being child 1.
    ''' </summary>
    Private Sub numNonOperation1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation1.Enter
        If LoadFlag <> 2 Then Exit Sub
        DirectCast(CType(sender, Control).Controls.Item(1), System.Windows.Forms.TextBox).SelectAll()
    End Sub

    Private Sub numNonOperation1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation1.LostFocus
        mNumericUpDownLostFocus(numNonOperation1)
    End Sub


    ''' <summary>
    ''' Unlike the numTime fields, this value is tied to no option button, so a change only reaches
    ''' mSetDiffFlag.
    ''' </summary>
    Private Sub numNonOperation1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Callers get a known starting point because everything is hidden first; a machine branch then
    ''' only has to turn on the groups it needs.
    ''' </summary>
    Private Sub ChangeVisibleComanndTallyControls()
        Call HideComanndTallyControlsAll()

        ' The four variants in each Case list share one layout. For example, IXMETOR801UHDS takes
        ' the same branch as IXMETOR801UHD.
        Select Case stMachineType
            Case SeriesMachine.IXMETOR801UHD, SeriesMachine.IXMETOR801UHDLT, SeriesMachine.IXMETOR801UHDS, SeriesMachine.IXMETOR801UHDST
                Call ChangeVisibleComanndTallyControlsInIXMETOR801UHD()
            Case SeriesMachine.IXMETOR6208, SeriesMachine.IXMETOR6208LT, SeriesMachine.IXMETOR6208S, SeriesMachine.IXMETOR6208ST
                Call ChangeVisibleComanndTallyControlsInIXMETOR6208()
            Case SeriesMachine.IXMETOR701AMP
                Call ChangeVisibleComanndTallyControlsInIXMETOR701AMP()
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub HideComanndTallyControlsAll()
        grpCommandTallyCommandF.Visible = False
        grpCommandTallyCommandG.Visible = False
        grpCommandTallyCommandH.Visible = False
        grpCommandTallyCommandI.Visible = False

        grpFlashTimeCommandF.Visible = False
        grpFlashTimeCommandG.Visible = False
        grpFlashTimeCommandH.Visible = False
        grpFlashTimeCommandI.Visible = False
    End Sub

    Private Sub ChangeVisibleComanndTallyControlsInIXMETOR801UHD()
        grpCommandTallyCommandF.Visible = True
        grpCommandTallyCommandG.Visible = True
        grpCommandTallyCommandH.Visible = True
        grpCommandTallyCommandI.Visible = True

        ' Hides the D and E flash-time groups as well. HideComanndTallyControlsAll does not touch
        ' those, so on other machine types they keep their earlier visibility.
        grpFlashTimeCommandD.Visible = False
        grpFlashTimeCommandF.Visible = False
        grpFlashTimeCommandE.Visible = False
        grpFlashTimeCommandG.Visible = False
        grpFlashTimeCommandH.Visible = False
        grpFlashTimeCommandI.Visible = False
    End Sub

    Private Sub ChangeVisibleComanndTallyControlsInIXMETOR6208()
        grpCommandTallyCommandF.Visible = True
        grpCommandTallyCommandG.Visible = True
        grpCommandTallyCommandH.Visible = True
        grpCommandTallyCommandI.Visible = True
    End Sub

    Private Sub ChangeVisibleComanndTallyControlsInIXMETOR701AMP()
        grpCommandTallyCommandF.Visible = True
        grpCommandTallyCommandG.Visible = True
        grpCommandTallyCommandH.Visible = True
        grpCommandTallyCommandI.Visible = True

        grpFlashTimeCommandF.Visible = True
    End Sub

    ''' <summary>
    ''' Appends one tab page, each holding a new PanelFlashTime, for every output beyond the fourth.
    ''' The panel takes grpFlashTimeCommandA's position and size so the new tabs match the existing
    ''' layout.
    ''' </summary>
    Private Sub AddTabPagesInIXMETOR6203()
        Dim i As Integer
        Dim NewPanel As PanelFlashTime
        Dim InitialSwitchNumber As Integer = 5
        Dim GrpLoc As System.Drawing.Point
        Dim GrpSize As System.Drawing.Point

        ' With four or fewer outputs no page is added; zero and negative values take this exit
        ' too.
        If stOutputMax <= 4 Then Exit Sub

        GrpLoc = grpFlashTimeCommandA.Location
        GrpSize = grpFlashTimeCommandA.Size
        ' Adds stOutputMax - 4 pages. For example, stOutputMax = 8 runs i from 0 to 3, giving
        ' pages titled STR_DISPLAYPOWER followed by 5, 6, 7 and 8.
        For i = 0 To stOutputMax - 5
            tabButton.TabPages.Add(My.Resources.STR_DISPLAYPOWER & (i + 5).ToString)
            NewPanel = New PanelFlashTime
            NewPanel.Location = GrpLoc
            NewPanel.Size = GrpSize
            ' The switch number is offset from the display number. With InitialSwitchNumber 5, i =
            ' 0 gives 5 + 0 + 5 = 10, so displays 5 to 8 map to switches 10 to 13.
            NewPanel.SwitchNumber = InitialSwitchNumber + i + 5
            ' LoadDisplayData runs after SwitchNumber is set and before the panel goes onto its
            ' page.
            NewPanel.LoadDisplayData()
            ' Count - 1 is the page added a moment earlier in this pass, so each panel lands on
            ' its own new tab.
            tabButton.TabPages(tabButton.TabPages.Count - 1).Controls.Add(NewPanel)
        Next

    End Sub

    ''' <summary>
    ''' Reads the flash time back from a tab built by AddTabPagesInIXMETOR6203. It assumes those
    ''' pages are still the last stOutputMax - 4 in tabButton, with no page added after them.
    ''' </summary>
    Private Function GetFlashTimeInIXMETOR6203AddedPagesDisplayPower(ByVal displayPowerNumber) As Integer
        Dim AddedPanels As TabPage
        Dim panel As Object

        ' Displays 1 to 4 have no added page, so they are rejected with an ArgumentException.
        If displayPowerNumber <= 4 Then
            Throw New ArgumentException
        End If

        ' Counts back from the end of the tab list. If the tabs held N pages before the four added
        ' ones (stOutputMax = 8), Count is N + 4: display 8 gives index N + 4 - 1 - 8 + 8 = N + 3,
        ' the last page, and display 5 gives N, the first added page. A number above stOutputMax
        ' points past the last page.
        AddedPanels = tabButton.TabPages(tabButton.TabPages.Count - 1 - stOutputMax + displayPowerNumber)
        ' Returns the flash time of the first PanelFlashTime found on the page and ignores any
        ' other controls there.
        For Each panel In AddedPanels.Controls
            If TypeOf panel Is PanelFlashTime Then
                Return DirectCast(panel, PanelFlashTime).GetFlashTime
            End If
        Next
        ' Reached only when the chosen page holds no PanelFlashTime.
        Throw New KeyNotFoundException

    End Function
    Private Sub optSetF_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeF_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeF.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetG_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeG_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeG.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetH_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeH_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeH.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optSetI_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optExeI_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeI.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Disables numDisplayTime5 on both check and uncheck, since Checked is not tested;
    ''' optDisplayTime5 is the only option that enables it.
    ''' </summary>
    Private Sub optDisplayBlink5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime5.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayNone5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime5.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayTime5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime5.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime5.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' One unguarded handler serves displays 5 to 8. It works out which box lost focus from sender,
    ''' so any control added to this Handles list must be a NumericUpDown or the CType fails.
    ''' </summary>
    Private Sub numDisplayTime5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime5.LostFocus, numDisplayTime6.LostFocus, numDisplayTime7.LostFocus, numDisplayTime8.LostFocus
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub
    ''' <summary>
    ''' Unlike numDisplayTime4, editing displays 5 to 8 does not select the matching time option; it
    ''' only reports the change.
    ''' </summary>
    Private Sub numDisplayTime5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime5.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Display 6 follows the same pattern as display 5: blink and none disable numDisplayTime6 and
    ''' the time option enables it.
    ''' </summary>
    Private Sub optDisplayBlink6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink6.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime6.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayNone6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone6.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime6.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayTime6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime6.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime6.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numDisplayTime6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime6.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Display 7 works like display 5, with numDisplayTime7 as the dependent field.
    ''' </summary>
    Private Sub optDisplayBlink7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime7.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayNone7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime7.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayTime7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime7.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime7.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numDisplayTime7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime7.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' Display 8 works like display 5, with numDisplayTime8 as the dependent field.
    ''' </summary>
    Private Sub optDisplayBlink8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime8.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayNone8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime8.Enabled = False
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub optDisplayTime8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime8.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        numDisplayTime8.Enabled = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub numDisplayTime8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime8.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

End Class
End Namespace
