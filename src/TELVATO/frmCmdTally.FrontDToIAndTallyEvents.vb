' Handles change events from the tally command form's controls for rows D to I, the Exc combo
' boxes of rows A to I, display options 2 to 4 and the set and execute tally options. Each handler
' that has a body first returns unless LoadFlag equals exactly 2, so events raised while the flag
' holds any other value change nothing here. Past that test, the radio handlers switch the row's
' time box on or off. A value change in a time box checks the matching timed option. Every such
' handler then ends by passing DiffFlag and btnApply to mSetDiffFlag. No handler reads its sender
' or event arguments, so each one acts only on the controls named in its own body.
Namespace TELVATO
Partial Public Class frmCmdTally
  Inherits System.Windows.Forms.Form

  '************************************************** ROW D

  Private Sub optNoneD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneD.CheckedChanged
    ' With any LoadFlag value other than 2, both the Enabled change and the mSetDiffFlag call are
    ' skipped, so numTimeD keeps whatever Enabled state other code gave it.
    If LoadFlag <> 2 Then Exit Sub
    ' CheckedChanged fires when a button is cleared as well as when it is checked, and this line
    ' runs in both cases. When the user moves between options in the group, numTimeD.Enabled ends
    ' as set by whichever affected handler runs last.
    numTimeD.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeD.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Only the timed option enables numTimeD and the None option disables it. This makes the box
    ' usable only while blinking for a time is the chosen mode, as long as the newly checked
    ' button raises its event after the one it clears.
    numTimeD.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  ''' <summary>
  ''' The Set and Exe options change no other control, so their only effect is the mSetDiffFlag call
  ''' with the same two arguments every handler here uses.
  ''' </summary>
  Private Sub optSetD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetD.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeD.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  '***************************************************** ROW E

  Private Sub optBlinkE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkE.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Blink disables numTimeE just as None does, so of row E's options only optBlinkTimeE turns
    ' the box on.
    numTimeE.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optNoneE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneE.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeE.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeE.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Row E follows the row D rule. For example, picking BlinkTime and then Blink leaves numTimeE
    ' disabled, while picking Blink and then BlinkTime leaves it enabled.
    numTimeE.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optSetE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSetE.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeE.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  '************************************************ EXC COMBO BOXES ALL ROWS

  Private Sub cmbExcA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcA.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcB.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcC.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcD.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcE.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcF.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcG.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcH.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbExcI.KeyPress
    ' cmbExcI is the only Exc combo in this section that also listens for KeyPress. Typing into a
    ' combo need not change SelectedIndex, so SelectedIndexChanged alone can miss a keyed entry.
    ' KeyPress is raised before the character reaches the text, so mSetDiffFlag runs ahead of the
    ' edit itself.
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcI_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcI.SelectedIndexChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numNonOperation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numNonOperation.KeyDown
    ' KeyDown fires for every key, including arrows, Tab and keys that leave the number unchanged,
    ' so mSetDiffFlag can run with no real edit. It also runs before typed digits are committed to
    ' Value, which a NumericUpDown does only when the text is validated or Enter is pressed.
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numNonOperation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numNonOperation.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  '********************************************** DISPLAY 2 3 4

  Private Sub optDisplayBlink2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink2.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Display options 2, 3 and 4 use the row pattern: Blink and None disable the numDisplayTime
    ' box with the same digit, and only the DisplayTime option enables it.
    numDisplayTime2.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayBlink3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink3.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime3.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayBlink4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayBlink4.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime4.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayNone2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone2.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime2.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayNone3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone3.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime3.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayNone4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayNone4.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime4.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayTime2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime2.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' The enabled box is the only one of the three display boxes that can take user input, since a
    ' disabled control cannot receive focus or keys.
    numDisplayTime2.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayTime3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime3.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime3.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optDisplayTime4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDisplayTime4.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numDisplayTime4.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime2.KeyDown
    ' Uses the same KeyDown rule as numNonOperation: any key, edit or not, reaches mSetDiffFlag
    ' before the typed value is committed.
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime2.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Entering a time selects the timed mode. If optDisplayTime2 was not already checked, setting
    ' Checked raises its CheckedChanged and, with default auto-check, the cleared sibling's as
    ' well. So one edit can call mSetDiffFlag up to three times. For example, with None checked
    ' and the value moving from 5 to 6, optDisplayNone2's handler, optDisplayTime2's handler and
    ' this handler each make the call. If the option was already checked, no extra event fires.
    optDisplayTime2.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime3.KeyDown
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime3.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Works the same as display 2. Checking optDisplayTime3 also re-enables numDisplayTime3
    ' through that option's handler.
    optDisplayTime3.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numDisplayTime4.KeyDown
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numDisplayTime4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDisplayTime4.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    optDisplayTime4.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  '********************************************* SLCTN F G H I Details

  Private Sub optBlinkF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkF.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeF.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkG.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeG.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkH.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeH.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkI.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeI.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optNoneF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneF.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Whenever this runs with LoadFlag 2, numTimeF is left disabled, even when the event comes
    ' from optNoneF being cleared. A following BlinkTime handler is what turns the box back on.
    numTimeF.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optNoneG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneG.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeG.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optNoneH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneH.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeH.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optNoneI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNoneI.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeI.Enabled = False
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeF.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Only BlinkTime options enable numTimeF to numTimeI, so a time can be typed only while that
    ' mode is chosen.
    numTimeF.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeG.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeG.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeH.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeH.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optBlinkTimeI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBlinkTimeI.CheckedChanged
    If LoadFlag <> 2 Then Exit Sub
    numTimeI.Enabled = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeF.KeyDown
    ' Any key in numTimeF counts as a change here, even one that leaves the value as it was.
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeF_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeF.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    ' A value change checks optBlinkTimeF, whose handler then enables numTimeF. So if code sets
    ' numTimeF.Value while the box is disabled and LoadFlag is 2, the row switches to the timed
    ' mode and the box becomes usable.
    optBlinkTimeF.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeG.KeyDown
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeG_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeG.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Works the same as row F: a new value in numTimeG selects optBlinkTimeG, possibly raising two
    ' more CheckedChanged handlers and their mSetDiffFlag calls.
    optBlinkTimeG.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeH.KeyDown
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numTimeH.ValueChanged
    If LoadFlag <> 2 Then Exit Sub
    ' Works the same as row F for row H. If optBlinkTimeH is already checked, setting it again
    ' raises no event, and only this handler's call follows.
    optBlinkTimeH.Checked = True
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub numTimeI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numTimeI.KeyDown
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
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

  Private Sub optSetG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optSetH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optSetI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub optExeI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  '******************************************** Set Tallies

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

  '************************************************* Execute Tallies

  Private Sub optExeTallyA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optExeTallyA.CheckedChanged
    ' The execute tally options follow the same rule as the set tally options: no other control
    ' changes, and one choice moved within a group reaches mSetDiffFlag once for each button whose
    ' state flips.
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
    ' Like every handler here, it does nothing before LoadFlag reaches 2, so settings loaded into
    ' these options do not reach mSetDiffFlag while the flag holds another value.
    If LoadFlag <> 2 Then Exit Sub
    mSetDiffFlag(DiffFlag, btnApply)
  End Sub

  Private Sub cmbExcI_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExcI.Validated

  End Sub
End Class
End Namespace
