Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each key handler passes its own button field to btnAsciiClick, not the sender argument. A
    ''' copied handler must therefore name its own button, or a click would act on another key. A
    ''' new key needs both a WithEvents field and a handler like these.
    ''' </summary>
    Private Sub btnKey54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey54.Click
        ' btnKey54 opens a run of key handlers, one for each number from 54 through 128 with no
        ' gaps. Each body is this single call, and neither sender nor e is read by any of them.
        btnAsciiClick(btnKey54)
    End Sub

    ''' <summary>
    ''' Only the Handles clause binds this method to btnKey55.Click. The method name plays no part
    ''' in the wiring, so renaming the method keeps the binding, while deleting the clause quietly
    ''' leaves the button with no handler.
    ''' </summary>
    Private Sub btnKey55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey55.Click
        ' Unlike the settings handlers lower down, the key handlers make no LoadFlag test and do
        ' not call mSetDiffFlag here. A key click therefore goes straight to btnAsciiClick,
        ' whatever LoadFlag holds.
        btnAsciiClick(btnKey55)
    End Sub

    Private Sub btnKey56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey56.Click
        ' Click is raised once per click, so two quick clicks on btnKey56 give two separate calls
        ' to btnAsciiClick with the same button.
        btnAsciiClick(btnKey56)
    End Sub

    Private Sub btnKey57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey57.Click
        ' A disabled button raises no Click from the mouse, so btnAsciiClick is never reached
        ' through btnKey57 while that button is disabled.
        btnAsciiClick(btnKey57)
    End Sub

    Private Sub btnKey58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey58.Click
        ' Calling btnKey58.PerformClick in code raises this same Click event when the button can
        ' be selected, so it takes the same path into btnAsciiClick as a mouse click.
        btnAsciiClick(btnKey58)
    End Sub

    Private Sub btnKey59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey59.Click
        btnAsciiClick(btnKey59)
    End Sub

    Private Sub btnKey60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey60.Click
        btnAsciiClick(btnKey60)
    End Sub

    Private Sub btnKey61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey61.Click
        btnAsciiClick(btnKey61)
    End Sub

    Private Sub btnKey62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey62.Click
        btnAsciiClick(btnKey62)
    End Sub

    Private Sub btnKey63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey63.Click
        btnAsciiClick(btnKey63)
    End Sub

    Private Sub btnKey64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey64.Click
        btnAsciiClick(btnKey64)
    End Sub

    Private Sub btnKey65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey65.Click
        btnAsciiClick(btnKey65)
    End Sub

    Private Sub btnKey66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey66.Click
        btnAsciiClick(btnKey66)
    End Sub

    Private Sub btnKey67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey67.Click
        btnAsciiClick(btnKey67)
    End Sub

    Private Sub btnKey68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey68.Click
        btnAsciiClick(btnKey68)
    End Sub

    Private Sub btnKey69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey69.Click
        btnAsciiClick(btnKey69)
    End Sub

    Private Sub btnKey70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey70.Click
        btnAsciiClick(btnKey70)
    End Sub

    Private Sub btnKey71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey71.Click
        btnAsciiClick(btnKey71)
    End Sub

    Private Sub btnKey72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey72.Click
        btnAsciiClick(btnKey72)
    End Sub

    Private Sub btnKey73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey73.Click
        btnAsciiClick(btnKey73)
    End Sub

    Private Sub btnKey74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey74.Click
        btnAsciiClick(btnKey74)
    End Sub

    Private Sub btnKey75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey75.Click
        btnAsciiClick(btnKey75)
    End Sub

    Private Sub btnKey76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey76.Click
        ' The current object in the btnKey76 field is what gets passed. Assigning a new button to
        ' a WithEvents field moves the Handles wiring to that new object, so the handler and the
        ' argument keep naming the same control.
        btnAsciiClick(btnKey76)
    End Sub

    Private Sub btnKey77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey77.Click
        btnAsciiClick(btnKey77)
    End Sub

    Private Sub btnKey78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey78.Click
        btnAsciiClick(btnKey78)
    End Sub

    Private Sub btnKey79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey79.Click
        btnAsciiClick(btnKey79)
    End Sub

    Private Sub btnKey80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey80.Click
        btnAsciiClick(btnKey80)
    End Sub

    Private Sub btnKey81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey81.Click
        btnAsciiClick(btnKey81)
    End Sub

    Private Sub btnKey82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey82.Click
        btnAsciiClick(btnKey82)
    End Sub

    Private Sub btnKey83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey83.Click
        btnAsciiClick(btnKey83)
    End Sub

    Private Sub btnKey84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey84.Click
        btnAsciiClick(btnKey84)
    End Sub

    Private Sub btnKey85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey85.Click
        btnAsciiClick(btnKey85)
    End Sub

    Private Sub btnKey86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey86.Click
        ' While the btnKey86 field is Nothing, no Click handler is attached to anything, so this
        ' method cannot run. The call below is therefore never reached with a Nothing field.
        btnAsciiClick(btnKey86)
    End Sub

    Private Sub btnKey87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey87.Click
        btnAsciiClick(btnKey87)
    End Sub

    Private Sub btnKey88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey88.Click
        btnAsciiClick(btnKey88)
    End Sub

    Private Sub btnKey89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey89.Click
        btnAsciiClick(btnKey89)
    End Sub

    Private Sub btnKey90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey90.Click
        btnAsciiClick(btnKey90)
    End Sub

    Private Sub btnKey91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey91.Click
        btnAsciiClick(btnKey91)
    End Sub

    Private Sub btnKey92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey92.Click
        btnAsciiClick(btnKey92)
    End Sub

    Private Sub btnKey93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey93.Click
        btnAsciiClick(btnKey93)
    End Sub

    Private Sub btnKey94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey94.Click
        btnAsciiClick(btnKey94)
    End Sub

    Private Sub btnKey95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey95.Click
        btnAsciiClick(btnKey95)
    End Sub

    Private Sub btnKey96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey96.Click
        ' These handlers run on the form's UI thread inside its message loop. btnAsciiClick
        ' therefore finishes before the next key click is dispatched, and calls from different
        ' keys never overlap.
        btnAsciiClick(btnKey96)
    End Sub

    Private Sub btnKey97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey97.Click
        btnAsciiClick(btnKey97)
    End Sub

    Private Sub btnKey98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey98.Click
        btnAsciiClick(btnKey98)
    End Sub

    Private Sub btnKey99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey99.Click
        btnAsciiClick(btnKey99)
    End Sub

    Private Sub btnKey100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey100.Click
        btnAsciiClick(btnKey100)
    End Sub

    Private Sub btnKey101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey101.Click
        btnAsciiClick(btnKey101)
    End Sub

    Private Sub btnKey102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey102.Click
        btnAsciiClick(btnKey102)
    End Sub

    Private Sub btnKey103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey103.Click
        btnAsciiClick(btnKey103)
    End Sub

    Private Sub btnKey104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey104.Click
        btnAsciiClick(btnKey104)
    End Sub

    Private Sub btnKey105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey105.Click
        btnAsciiClick(btnKey105)
    End Sub

    Private Sub btnKey106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey106.Click
        ' No key handler catches anything. An exception thrown inside btnAsciiClick leaves this
        ' handler unchanged and goes on to the form's event dispatch.
        btnAsciiClick(btnKey106)
    End Sub

    Private Sub btnKey107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey107.Click
        btnAsciiClick(btnKey107)
    End Sub

    Private Sub btnKey108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey108.Click
        btnAsciiClick(btnKey108)
    End Sub

    Private Sub btnKey109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey109.Click
        btnAsciiClick(btnKey109)
    End Sub

    Private Sub btnKey110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey110.Click
        btnAsciiClick(btnKey110)
    End Sub

    Private Sub btnKey111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey111.Click
        btnAsciiClick(btnKey111)
    End Sub

    Private Sub btnKey112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey112.Click
        btnAsciiClick(btnKey112)
    End Sub

    Private Sub btnKey113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey113.Click
        btnAsciiClick(btnKey113)
    End Sub

    Private Sub btnKey114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey114.Click
        btnAsciiClick(btnKey114)
    End Sub

    Private Sub btnKey115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey115.Click
        btnAsciiClick(btnKey115)
    End Sub

    Private Sub btnKey116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey116.Click
        btnAsciiClick(btnKey116)
    End Sub

    Private Sub btnKey117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey117.Click
        btnAsciiClick(btnKey117)
    End Sub

    Private Sub btnKey118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey118.Click
        btnAsciiClick(btnKey118)
    End Sub

    Private Sub btnKey119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey119.Click
        btnAsciiClick(btnKey119)
    End Sub

    Private Sub btnKey120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey120.Click
        btnAsciiClick(btnKey120)
    End Sub

    Private Sub btnKey121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey121.Click
        btnAsciiClick(btnKey121)
    End Sub

    Private Sub btnKey122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey122.Click
        btnAsciiClick(btnKey122)
    End Sub

    Private Sub btnKey123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey123.Click
        btnAsciiClick(btnKey123)
    End Sub

    Private Sub btnKey124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey124.Click
        btnAsciiClick(btnKey124)
    End Sub

    Private Sub btnKey125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey125.Click
        btnAsciiClick(btnKey125)
    End Sub

    Private Sub btnKey126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey126.Click
        btnAsciiClick(btnKey126)
    End Sub

    Private Sub btnKey127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey127.Click
        btnAsciiClick(btnKey127)
    End Sub

    Private Sub btnKey128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey128.Click
        ' btnKey128 closes the run. The numbers 54 to 128 give 75 handlers, identical apart from
        ' the button each one names and passes.
        btnAsciiClick(btnKey128)
    End Sub

    ''' <summary>
    ''' These four selectors only mark the form changed when LoadFlag is 2. A selection made in code
    ''' while LoadFlag holds another value leaves the apply button as it is.
    ''' </summary>
    Private Sub cmbCEC1B_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCEC1B.SelectedIndexChanged
        ' When LoadFlag is 2, a change in cmbCEC1B calls mSetDiffFlag with the shared DiffFlag and
        ' btnApply. Every other LoadFlag value, whatever it is, skips the call entirely.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbCEC2B_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCEC2B.SelectedIndexChanged
        ' SelectedIndexChanged fires for changes made in code as well, such as setting
        ' SelectedIndex while the form is being filled. The LoadFlag test is the only thing that
        ' keeps such changes from reaching mSetDiffFlag.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbCEC3B_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCEC3B.SelectedIndexChanged
        ' All four CEC selectors pass the same DiffFlag and btnApply. A change in any one of them
        ' therefore feeds a single shared state, not a separate one for each selector.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbCEC4B_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCEC4B.SelectedIndexChanged
        ' Nothing here checks whether DiffFlag is already set. Each change made while LoadFlag is
        ' 2 calls mSetDiffFlag again, so three changes in a row give three calls.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Converts the visible combo position into the index handed to cmbPortSelectedIndex, so that
    ''' index may differ from the list position.
    ''' </summary>
    Private Sub cmbPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPort.SelectedIndexChanged
        ' Every branch below assigns iidx, so its Integer default of 0 is never what gets
        ' forwarded.
        Dim iidx As Integer
        ' For machine type 10, list positions from 2 up are shifted by one. Positions 0 and 1 map
        ' to 0 and 1, position 2 maps to 3, and position 3 maps to 4. The index value 2 is never
        ' produced for this machine type.
        If stMachineType = 10 Then
            ' A SelectedIndex of -1 (no selection) fails this test and passes through as -1.
            If cmbPort.SelectedIndex >= 2 Then
                ' Example: on machine type 10 with position 4 selected, 4 + 1 gives 5. In this
                ' branch the forwarded value is always one more than the list position, so
                ' cmbPortSelectedIndex can receive a number one past the last position in the
                ' list.
                iidx = cmbPort.SelectedIndex + 1
            Else
                iidx = cmbPort.SelectedIndex
            End If
        Else
            ' All other machine types use the list position unchanged, so position 2 stays 2.
            iidx = cmbPort.SelectedIndex
        End If
        ' The original sender and event arguments of the combo event are forwarded with the
        ' computed index.
        Call cmbPortSelectedIndex(iidx, sender, e)
    End Sub

    ''' <summary>
    ''' The port check boxes share the same rule. A check change only marks the form changed when
    ''' LoadFlag is 2. A user click on one of these boxes also runs its Click handler below, which
    ''' can switch cmbPort.
    ''' </summary>
    Private Sub chkPort3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort3.CheckedChanged
        ' On a user click with AutoCheck on, which is the default, the check box flips Checked and
        ' raises this event before it raises Click. Any mSetDiffFlag call made here therefore
        ' happens before chkPort3_Click1 moves cmbPort.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort4.CheckedChanged
        ' Setting Checked in code also raises CheckedChanged, so this handler does run while the
        ' boxes are being filled, unlike the Click handlers. LoadFlag alone then decides whether
        ' mSetDiffFlag is reached.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort5.CheckedChanged
        ' CheckedChanged fires only when the value really changes. Assigning the value Checked
        ' already holds raises nothing, so no call is made.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort6_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort6.CheckedChanged
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort15.CheckedChanged
        ' chkPort15 through chkPort18 follow the same rule as ports 3 to 6. The numbering jumps
        ' from 6 to 15, and these eight boxes are the only port boxes handled in this file.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort16.CheckedChanged
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort17.CheckedChanged
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub chkPort18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort18.CheckedChanged
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The timeout, interval, retry and size controls follow the same LoadFlag rule through their
    ''' ValueChanged events.
    ''' </summary>
    Private Sub txTimeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txTimeout.ValueChanged
        ' ValueChanged fires for values written in code as well as for user edits. As with the
        ' selectors above, only the LoadFlag test keeps a value set during loading from calling
        ' mSetDiffFlag.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txDary_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txDary.ValueChanged
        ' txDary has exactly the same body as txTimeout. The two differ only in the control named
        ' in the Handles clause.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbRetryCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRetryCount.ValueChanged
        ' cmbRetryCount is bound through ValueChanged, not SelectedIndexChanged, so it is handled
        ' in the same way as txTimeout rather than like the CEC selectors.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txInterval.ValueChanged
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSize.ValueChanged
        ' cmbSize is the last of the five. Every change handler in this file calls mSetDiffFlag
        ' with the same two arguments, DiffFlag and btnApply, and always behind the same LoadFlag
        ' = 2 test.
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Clicking any of these port boxes moves the port selector to its second entry, index 1. Index
    ''' 1 is below 2, so cmbPort_SelectedIndexChanged passes 1 through unchanged for machine type 10
    ''' as well. The box's own setting then applies to the second port.
    ''' </summary>
    Private Sub chkPort3_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort3.Click
        ' The check skips the assignment when the second entry is already selected, so
        ' cmbPortSelectedIndex is not run again for the same port. Click is raised by user
        ' interaction, not by setting Checked in code, so filling these boxes during load does not
        ' move the port selector.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort4_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort4.Click
        ' When this assignment runs, cmbPort raises SelectedIndexChanged at once.
        ' cmbPort_SelectedIndexChanged and then cmbPortSelectedIndex both run before this Click
        ' handler returns.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort5_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort5.Click
        ' The Click handler does not look at whether the box was just checked or unchecked. Either
        ' way the selector moves to index 1.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort6_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort6.Click
        ' If cmbPort holds fewer than two entries, assigning SelectedIndex = 1 throws
        ' ArgumentOutOfRangeException out of this handler, so the list needs at least two entries
        ' before these boxes can be clicked.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Same jump to index 1 as for ports 3 to 6. Any of these boxes added or renamed needs both a
    ''' CheckedChanged handler and a Click handler to keep both behaviours.
    ''' </summary>
    Private Sub chkPort15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort15.Click
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort16.Click
        ' If cmbPort already shows index 1, a click on chkPort16 acts only through its
        ' CheckedChanged handler. cmbPortSelectedIndex is not called from this handler.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort17.Click
        ' Pressing the space bar on a focused check box also raises Click. A keyboard toggle
        ' therefore moves the selector in the same way a mouse click does.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub

    Private Sub chkPort18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPort18.Click
        ' chkPort18 ends the paired handlers. Each of the eight port boxes (3, 4, 5, 6, 15, 16, 17
        ' and 18) has one CheckedChanged handler above and one Click handler here.
        If cmbPort.SelectedIndex <> 1 Then cmbPort.SelectedIndex = 1
    End Sub
End Class
End Namespace
