Namespace TELVATO
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

#Region " 画面操作系  "

    ''' <summary>
    ''' Each button handler passes its own field, not sender, so a handler is tied to the one button
    ''' it names. If a second button is ever added to a Handles clause, btnAsciiClick still receives
    ''' btnAscii74.
    ''' </summary>
    Private Sub btnAscii74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii74.Click
        ' All character buttons share btnAsciiClick, so any change to what a click enters belongs
        ' there, not in these handlers.
        btnAsciiClick(Me.btnAscii74)
    End Sub

    ''' <summary>
    ''' Handles ties this method to btnAscii75 when the form is built. This only compiles because
    ''' btnAscii75 is a WithEvents member of frmCmdRecv. A plain field with the same name would be
    ''' rejected by the Handles clause.
    ''' </summary>
    Private Sub btnAscii75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii75.Click
        ' Me.btnAscii75 is read when the click happens, not when the form is built. If a new
        ' Button is ever assigned to that WithEvents field, the Handles wiring moves to the new
        ' instance, and this line passes the new one.
        btnAsciiClick(Me.btnAscii75)
    End Sub

    ''' <summary>
    ''' Click is raised for a mouse click, for Space or Enter while the button has focus, and for
    ''' PerformClick. All of these paths reach btnAsciiClick in the same way.
    ''' </summary>
    Private Sub btnAscii76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii76.Click
        ' sender and e are ignored here. btnAsciiClick therefore gets no mouse position, button
        ' state or click count, only the control passed on this line.
        btnAsciiClick(Me.btnAscii76)
    End Sub

    Private Sub btnAscii77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii77.Click
        ' A disabled or hidden btnAscii77 raises no Click, so this call is never reached in that
        ' state. Whether a button can be used is decided wherever its Enabled or Visible property
        ' is set, not in this handler.
        btnAsciiClick(Me.btnAscii77)
    End Sub

    ''' <summary>
    ''' A standard Button takes focus on mouse down, and Click follows on mouse up. When an lblAscii
    ''' field had focus, its LostFocus handler runs before this Click handler. With LoadFlag at 2,
    ''' that means the sync with argument 1 runs first.
    ''' </summary>
    Private Sub btnAscii78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii78.Click
        ' None of the button handlers in this region check LoadFlag. A click made while LoadFlag
        ' is not 2 still reaches btnAsciiClick, unlike the lblAscii TextChanged and LostFocus
        ' handlers, which return early.
        btnAsciiClick(Me.btnAscii78)
    End Sub

    Private Sub btnAscii79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii79.Click
        ' The call is synchronous on the UI thread. The form handles the next click, or repaints,
        ' only after btnAsciiClick returns, so a slow helper delays every other event on the form.
        btnAsciiClick(Me.btnAscii79)
    End Sub


    ''' <summary>
    ''' The numbers in these button names are used as they stand. Nothing here treats them as
    ''' character codes or counts on them being consecutive.
    ''' </summary>
    Private Sub btnAscii80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii80.Click
        btnAsciiClick(Me.btnAscii80)
    End Sub

    Private Sub btnAscii89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii89.Click
        ' Two quick clicks on btnAscii89 raise two Click events, handled one after the other.
        ' Nothing here filters repeats, so each one becomes its own call to btnAsciiClick with the
        ' same button.
        btnAsciiClick(Me.btnAscii89)
    End Sub

    Private Sub btnAscii90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii90.Click
        ' Any state that carries over from one click to the next lives in btnAsciiClick or in the
        ' controls it touches. This handler keeps nothing between calls.
        btnAsciiClick(Me.btnAscii90)
    End Sub

    Private Sub btnAscii91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii91.Click
        ' Changing what btnAscii91 does can be done either in this handler or by changing the
        ' control's own properties. Editing btnAsciiClick instead changes the behaviour of every
        ' button in the region at once.
        btnAsciiClick(Me.btnAscii91)
    End Sub

    Private Sub btnAscii92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii92.Click
        btnAsciiClick(Me.btnAscii92)
    End Sub

    Private Sub btnAscii93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii93.Click
        ' The argument type must be something btnAsciiClick accepts. Both Button fields and btnKey
        ' fields are passed to it, so the parameter has to be a type that both kinds of field
        ' convert to.
        btnAsciiClick(Me.btnAscii93)
    End Sub

    Private Sub btnAscii94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii94.Click
        btnAsciiClick(Me.btnAscii94)
    End Sub

    Private Sub btnAscii95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii95.Click
        ' Holding Space on a focused button does not raise Click repeatedly. Click fires once when
        ' the key is released, so each key release gives one call here.
        btnAsciiClick(Me.btnAscii95)
    End Sub

    Private Sub btnAscii96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii96.Click
        btnAsciiClick(Me.btnAscii96)
    End Sub

    Private Sub btnAscii105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii105.Click
        ' After btnAscii96 the numbering continues at 105. Each handler in this region still holds
        ' only one Handles target, so each click on btnAscii105 reaches exactly this one method.
        btnAsciiClick(Me.btnAscii105)
    End Sub

    Private Sub btnAscii106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii106.Click
        btnAsciiClick(Me.btnAscii106)
    End Sub

    Private Sub btnAscii107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii107.Click
        btnAsciiClick(Me.btnAscii107)
    End Sub

    Private Sub btnAscii108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii108.Click
        btnAsciiClick(Me.btnAscii108)
    End Sub

    Private Sub btnAscii109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii109.Click
        ' The button field named in Handles and the one passed on this line must be the same.
        ' Handling btnAscii109 but passing another field would make a click on this button act as
        ' if the other one were pressed.
        btnAsciiClick(Me.btnAscii109)
    End Sub

    Private Sub btnAscii110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii110.Click
        btnAsciiClick(Me.btnAscii110)
    End Sub

    Private Sub btnAscii111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii111.Click
        btnAsciiClick(Me.btnAscii111)
    End Sub

    Private Sub btnAscii112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii112.Click
        btnAsciiClick(Me.btnAscii112)
    End Sub

    Private Sub btnAscii121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii121.Click
        ' The group that starts with btnAscii121 follows the same one-line pattern. Moving this
        ' handler elsewhere in the file changes nothing, because Handles binds by member name, not
        ' by position in the file.
        btnAsciiClick(Me.btnAscii121)
    End Sub

    Private Sub btnAscii122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii122.Click
        btnAsciiClick(Me.btnAscii122)
    End Sub

    Private Sub btnAscii123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii123.Click
        btnAsciiClick(Me.btnAscii123)
    End Sub

    Private Sub btnAscii124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii124.Click
        btnAsciiClick(Me.btnAscii124)
    End Sub

    Private Sub btnAscii125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii125.Click
        ' If btnAsciiClick throws, the exception leaves through this handler into the WinForms
        ' message loop. Nothing in this handler catches it.
        btnAsciiClick(Me.btnAscii125)
    End Sub

    Private Sub btnAscii126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii126.Click
        btnAsciiClick(Me.btnAscii126)
    End Sub

    Private Sub btnAscii127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii127.Click
        btnAsciiClick(Me.btnAscii127)
    End Sub

    Private Sub btnAscii128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAscii128.Click
        ' btnAscii128 is the last character button in this region. The key buttons that follow go
        ' through the same helper, so a click's effect depends only on which control btnAsciiClick
        ' receives.
        btnAsciiClick(Me.btnAscii128)
    End Sub

    ''' <summary>
    ''' Key buttons go through the same btnAsciiClick as the character buttons, so both kinds of
    ''' button follow one entry rule.
    ''' </summary>
    Private Sub btnKey53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey53.Click
        ' btnKey53 is passed in the same slot as a btnAscii field. Whatever btnAsciiClick reads
        ' from the control, it reads from this key button in the same way.
        btnAsciiClick(Me.btnKey53)
    End Sub

    Private Sub btnKey54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey54.Click
        btnAsciiClick(Me.btnKey54)
    End Sub

    Private Sub btnKey55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey55.Click
        btnAsciiClick(Me.btnKey55)
    End Sub

    Private Sub btnKey56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey56.Click
        ' Space or Enter on a focused btnKey56 also raises Click. A keyboard operator who tabs to
        ' the key buttons therefore gets the same entry as a mouse user.
        btnAsciiClick(Me.btnKey56)
    End Sub

    Private Sub btnKey57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey57.Click
        btnAsciiClick(Me.btnKey57)
    End Sub

    Private Sub btnKey58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey58.Click
        btnAsciiClick(Me.btnKey58)
    End Sub

    Private Sub btnKey59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey59.Click
        btnAsciiClick(Me.btnKey59)
    End Sub

    Private Sub btnKey60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey60.Click
        ' As with the other key handlers, focus moves to btnKey60 on mouse down. Any lblAscii
        ' field that had focus has already run its LostFocus handler by the time this line runs.
        btnAsciiClick(Me.btnKey60)
    End Sub

    Private Sub btnKey61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey61.Click
        btnAsciiClick(Me.btnKey61)
    End Sub

    Private Sub btnKey62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey62.Click
        btnAsciiClick(Me.btnKey62)
    End Sub

    ''' <summary>
    ''' The order of these handlers in the file has no effect at run time. Each one is bound only by
    ''' its Handles clause, and renaming a button in the designer breaks that clause at compile
    ''' time.
    ''' </summary>
    Private Sub btnKey1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey1.Click
        ' btnKey1 starts a run numbered upward from 1 to 52. This handler is written exactly like
        ' the ones for btnKey53 to btnKey62 that come before it in the file.
        btnAsciiClick(Me.btnKey1)
    End Sub

    Private Sub btnKey2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey2.Click
        btnAsciiClick(Me.btnKey2)
    End Sub

    Private Sub btnKey3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey3.Click
        btnAsciiClick(Me.btnKey3)
    End Sub

    Private Sub btnKey4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey4.Click
        btnAsciiClick(Me.btnKey4)
    End Sub

    Private Sub btnKey5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey5.Click
        ' The only difference from btnKey4_Click is the field named in Handles and on this line.
        ' Copying this handler for a new key means changing both names together.
        btnAsciiClick(Me.btnKey5)
    End Sub

    Private Sub btnKey6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey6.Click
        btnAsciiClick(Me.btnKey6)
    End Sub

    Private Sub btnKey7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey7.Click
        btnAsciiClick(Me.btnKey7)
    End Sub

    Private Sub btnKey8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey8.Click
        btnAsciiClick(Me.btnKey8)
    End Sub

    Private Sub btnKey9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey9.Click
        btnAsciiClick(Me.btnKey9)
    End Sub

    Private Sub btnKey10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey10.Click
        ' btnKey10 gets no special treatment because of its two-digit number. The number is part
        ' of the member name only and is never parsed or compared here.
        btnAsciiClick(Me.btnKey10)
    End Sub

    Private Sub btnKey11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey11.Click
        btnAsciiClick(Me.btnKey11)
    End Sub

    Private Sub btnKey12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey12.Click
        btnAsciiClick(Me.btnKey12)
    End Sub

    Private Sub btnKey13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey13.Click
        btnAsciiClick(Me.btnKey13)
    End Sub

    Private Sub btnKey14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey14.Click
        btnAsciiClick(Me.btnKey14)
    End Sub

    Private Sub btnKey15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey15.Click
        btnAsciiClick(Me.btnKey15)
    End Sub

    Private Sub btnKey16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey16.Click
        btnAsciiClick(Me.btnKey16)
    End Sub

    Private Sub btnKey17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey17.Click
        btnAsciiClick(Me.btnKey17)
    End Sub

    Private Sub btnKey18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey18.Click
        ' Because sender is not used, wiring a second button to this method would still pass
        ' btnKey18 to btnAsciiClick for both buttons.
        btnAsciiClick(Me.btnKey18)
    End Sub

    Private Sub btnKey19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey19.Click
        btnAsciiClick(Me.btnKey19)
    End Sub

    Private Sub btnKey20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey20.Click
        btnAsciiClick(Me.btnKey20)
    End Sub

    Private Sub btnKey21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey21.Click
        btnAsciiClick(Me.btnKey21)
    End Sub

    Private Sub btnKey22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey22.Click
        btnAsciiClick(Me.btnKey22)
    End Sub

    Private Sub btnKey23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey23.Click
        btnAsciiClick(Me.btnKey23)
    End Sub

    Private Sub btnKey24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey24.Click
        btnAsciiClick(Me.btnKey24)
    End Sub

    Private Sub btnKey25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey25.Click
        ' Nothing in this handler depends on LoadFlag, on which lblAscii field had focus before
        ' the click, or on the value of any other field.
        btnAsciiClick(Me.btnKey25)
    End Sub

    Private Sub btnKey26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey26.Click
        btnAsciiClick(Me.btnKey26)
    End Sub

    Private Sub btnKey27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey27.Click
        btnAsciiClick(Me.btnKey27)
    End Sub

    Private Sub btnKey28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey28.Click
        btnAsciiClick(Me.btnKey28)
    End Sub

    Private Sub btnKey29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey29.Click
        btnAsciiClick(Me.btnKey29)
    End Sub

    Private Sub btnKey30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey30.Click
        btnAsciiClick(Me.btnKey30)
    End Sub

    Private Sub btnKey31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey31.Click
        btnAsciiClick(Me.btnKey31)
    End Sub

    Private Sub btnKey32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey32.Click
        ' Each btnKey handler calls btnAsciiClick exactly once. The helper is never skipped for
        ' any key and never run twice for one Click event.
        btnAsciiClick(Me.btnKey32)
    End Sub

    Private Sub btnKey33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey33.Click
        btnAsciiClick(Me.btnKey33)
    End Sub

    Private Sub btnKey34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey34.Click
        btnAsciiClick(Me.btnKey34)
    End Sub

    Private Sub btnKey35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey35.Click
        btnAsciiClick(Me.btnKey35)
    End Sub

    Private Sub btnKey36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey36.Click
        btnAsciiClick(Me.btnKey36)
    End Sub

    Private Sub btnKey37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey37.Click
        btnAsciiClick(Me.btnKey37)
    End Sub

    Private Sub btnKey38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey38.Click
        btnAsciiClick(Me.btnKey38)
    End Sub

    Private Sub btnKey39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey39.Click
        btnAsciiClick(Me.btnKey39)
    End Sub

    Private Sub btnKey40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey40.Click
        ' A click on btnKey40 that happens while btnAsciiClick is still running for an earlier
        ' click waits in the message queue. The two calls never overlap.
        btnAsciiClick(Me.btnKey40)
    End Sub

    Private Sub btnKey41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey41.Click
        btnAsciiClick(Me.btnKey41)
    End Sub

    Private Sub btnKey42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey42.Click
        btnAsciiClick(Me.btnKey42)
    End Sub

    Private Sub btnKey43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey43.Click
        btnAsciiClick(Me.btnKey43)
    End Sub

    Private Sub btnKey44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey44.Click
        btnAsciiClick(Me.btnKey44)
    End Sub

    Private Sub btnKey45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey45.Click
        btnAsciiClick(Me.btnKey45)
    End Sub

    Private Sub btnKey46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey46.Click
        btnAsciiClick(Me.btnKey46)
    End Sub

    Private Sub btnKey47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey47.Click
        btnAsciiClick(Me.btnKey47)
    End Sub

    Private Sub btnKey48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey48.Click
        btnAsciiClick(Me.btnKey48)
    End Sub

    Private Sub btnKey49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey49.Click
        btnAsciiClick(Me.btnKey49)
    End Sub

    Private Sub btnKey50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey50.Click
        btnAsciiClick(Me.btnKey50)
    End Sub

    Private Sub btnKey51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey51.Click
        btnAsciiClick(Me.btnKey51)
    End Sub

    Private Sub btnKey52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey52.Click
        ' btnKey52 closes the upward run. From here on the key handlers are grouped as the next
        ' summary describes, but each one still binds only by name.
        btnAsciiClick(Me.btnKey52)
    End Sub

    ''' <summary>
    ''' These key handlers step by seven (63, 70, 77, 84, 91, then 64, 71, ...). Nothing in the code
    ''' relies on that sequence, so handlers can be regrouped freely.
    ''' </summary>
    Private Sub btnKey63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey63.Click
        ' btnKey63 is passed to the same btnAsciiClick as the character buttons. Key buttons and
        ' character buttons therefore go through one shared path after the click.
        btnAsciiClick(Me.btnKey63)
    End Sub

    Private Sub btnKey70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey70.Click
        btnAsciiClick(Me.btnKey70)
    End Sub

    Private Sub btnKey77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey77.Click
        btnAsciiClick(Me.btnKey77)
    End Sub

    Private Sub btnKey84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey84.Click
        btnAsciiClick(Me.btnKey84)
    End Sub

    Private Sub btnKey91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey91.Click
        btnAsciiClick(Me.btnKey91)
    End Sub

    ''' <summary>
    ''' Starting again at btnKey64 after btnKey91 does not change when the handler is called. The
    ''' click order on screen is decided only by which button the operator presses.
    ''' </summary>
    Private Sub btnKey64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey64.Click
        btnAsciiClick(Me.btnKey64)
    End Sub

    Private Sub btnKey71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey71.Click
        btnAsciiClick(Me.btnKey71)
    End Sub

    Private Sub btnKey78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey78.Click
        btnAsciiClick(Me.btnKey78)
    End Sub

    Private Sub btnKey85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey85.Click
        btnAsciiClick(Me.btnKey85)
    End Sub

    Private Sub btnKey92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey92.Click
        btnAsciiClick(Me.btnKey92)
    End Sub

    Private Sub btnKey65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey65.Click
        btnAsciiClick(Me.btnKey65)
    End Sub

    Private Sub btnKey72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey72.Click
        btnAsciiClick(Me.btnKey72)
    End Sub

    Private Sub btnKey79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey79.Click
        btnAsciiClick(Me.btnKey79)
    End Sub

    Private Sub btnKey86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey86.Click
        btnAsciiClick(Me.btnKey86)
    End Sub

    Private Sub btnKey93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey93.Click
        btnAsciiClick(Me.btnKey93)
    End Sub

    Private Sub btnKey66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey66.Click
        btnAsciiClick(Me.btnKey66)
    End Sub

    Private Sub btnKey73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey73.Click
        btnAsciiClick(Me.btnKey73)
    End Sub

    Private Sub btnKey80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey80.Click
        btnAsciiClick(Me.btnKey80)
    End Sub

    Private Sub btnKey87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey87.Click
        btnAsciiClick(Me.btnKey87)
    End Sub

    Private Sub btnKey94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey94.Click
        btnAsciiClick(Me.btnKey94)
    End Sub

    Private Sub btnKey67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey67.Click
        ' From btnKey67 onward the numbers do not continue the step-of-seven runs above. This
        ' handler binds to btnKey67 by name just the same.
        btnAsciiClick(Me.btnKey67)
    End Sub

    Private Sub btnKey68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey68.Click
        btnAsciiClick(Me.btnKey68)
    End Sub

    Private Sub btnKey75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey75.Click
        btnAsciiClick(Me.btnKey75)
    End Sub

    Private Sub btnKey82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey82.Click
        btnAsciiClick(Me.btnKey82)
    End Sub

    Private Sub btnKey89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey89.Click
        btnAsciiClick(Me.btnKey89)
    End Sub

    Private Sub btnKey96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey96.Click
        ' btnKey96 and btnKey97 sit next to each other here, but that has no effect when the
        ' program runs. Each is reached only through its own Handles clause.
        btnAsciiClick(Me.btnKey96)
    End Sub

    Private Sub btnKey97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey97.Click
        btnAsciiClick(Me.btnKey97)
    End Sub

    Private Sub btnKey104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey104.Click
        btnAsciiClick(Me.btnKey104)
    End Sub

    Private Sub btnKey111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey111.Click
        btnAsciiClick(Me.btnKey111)
    End Sub

    Private Sub btnKey118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey118.Click
        btnAsciiClick(Me.btnKey118)
    End Sub

    Private Sub btnKey125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey125.Click
        btnAsciiClick(Me.btnKey125)
    End Sub

    Private Sub btnKey98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey98.Click
        ' btnKey98 starts another step-of-seven run (98, 105, 112, 119, 126). Nothing in the code
        ' makes use of that run.
        btnAsciiClick(Me.btnKey98)
    End Sub

    Private Sub btnKey105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey105.Click
        btnAsciiClick(Me.btnKey105)
    End Sub

    Private Sub btnKey112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey112.Click
        btnAsciiClick(Me.btnKey112)
    End Sub

    Private Sub btnKey119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey119.Click
        btnAsciiClick(Me.btnKey119)
    End Sub

    Private Sub btnKey126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey126.Click
        btnAsciiClick(Me.btnKey126)
    End Sub

    Private Sub btnKey99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey99.Click
        btnAsciiClick(Me.btnKey99)
    End Sub

    Private Sub btnKey106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey106.Click
        btnAsciiClick(Me.btnKey106)
    End Sub

    Private Sub btnKey113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey113.Click
        btnAsciiClick(Me.btnKey113)
    End Sub

    Private Sub btnKey120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey120.Click
        btnAsciiClick(Me.btnKey120)
    End Sub

    Private Sub btnKey127_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey127.Click
        ' Renaming btnKey127 in the designer changes the field name. The compiler then rejects
        ' this line and the Handles clause until both are updated to the new name.
        btnAsciiClick(Me.btnKey127)
    End Sub

    Private Sub btnKey100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey100.Click
        btnAsciiClick(Me.btnKey100)
    End Sub

    Private Sub btnKey107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey107.Click
        btnAsciiClick(Me.btnKey107)
    End Sub

    Private Sub btnKey114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey114.Click
        btnAsciiClick(Me.btnKey114)
    End Sub

    Private Sub btnKey121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey121.Click
        btnAsciiClick(Me.btnKey121)
    End Sub

    Private Sub btnKey128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey128.Click
        btnAsciiClick(Me.btnKey128)
    End Sub

    Private Sub btnKey101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey101.Click
        btnAsciiClick(Me.btnKey101)
    End Sub

    Private Sub btnKey108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey108.Click
        btnAsciiClick(Me.btnKey108)
    End Sub

    Private Sub btnKey115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey115.Click
        btnAsciiClick(Me.btnKey115)
    End Sub

    Private Sub btnKey122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey122.Click
        btnAsciiClick(Me.btnKey122)
    End Sub

    Private Sub btnKey102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey102.Click
        ' As everywhere in this region, the handler adds no logic of its own. A test of
        ' btnAsciiClick with btnKey102 covers everything that a click on this key does.
        btnAsciiClick(Me.btnKey102)
    End Sub

    Private Sub btnKey109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey109.Click
        btnAsciiClick(Me.btnKey109)
    End Sub

    Private Sub btnKey116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey116.Click
        btnAsciiClick(Me.btnKey116)
    End Sub

    Private Sub btnKey123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey123.Click
        btnAsciiClick(Me.btnKey123)
    End Sub

    Private Sub btnKey124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey124.Click
        ' btnKey124 is the last key handler. After it, the region moves on to the focus, key and
        ' text events of the lblAscii fields, paired with their txAscii fields.
        btnAsciiClick(Me.btnKey124)
    End Sub

    ''' <summary>
    ''' The GotFocus handlers never check LoadFlag. Focus changes during loading still reach
    ''' lblAsciiGotFoucus with the position's field pair.
    ''' </summary>
    Private Sub lblAscii1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii1.GotFocus
        ' lblAscii1 is always passed with txAscii1. The number in the two names is what pairs
        ' them, and no lookup checks that the two belong together.
        Me.lblAsciiGotFoucus(Me.lblAscii1, Me.txAscii1)
    End Sub

    ''' <summary>
    ''' Leaving this KeyPress handler empty lets keys reach lblAscii1 unchanged. Only
    ''' lblAscii7_KeyPress further down changes e.KeyChar.
    ''' </summary>
    Private Sub lblAscii1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii1.KeyPress

    End Sub

    ''' <summary>
    ''' Every LostFocus and TextChanged handler passes the lblAscii field first and the txAscii
    ''' field second. The helpers depend on that order to know which field is which.
    ''' </summary>
    Private Sub lblAscii1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii1.LostFocus
        ' The comparison is against exactly 2. Worked cases: LoadFlag 0, 1 or 3 returns at once,
        ' and only LoadFlag 2 reaches the call below.
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Argument 1 marks this as the call made on leaving the field. A TextChanged call with 0
        ' may already have run for the same text before this one.
        Me.lblAsciiLostFoucus(Me.lblAscii1, Me.txAscii1, 1)
    End Sub

    Private Sub lblAscii1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii1.TextChanged
        ' TextChanged is raised for Text set from code as well as for typing. Returning until
        ' LoadFlag is 2 stops values filled in during setup from being pushed into the companion
        ' field.
        If (LoadFlag <> 2) Then
            ' Returning here drops the change completely. A text change made while LoadFlag is not
            ' 2 is not replayed later, even after LoadFlag becomes 2.
            Return
        End If

        ' TextChanged handlers pass 0 and LostFocus handlers pass 1. This lets the helper tell a
        ' change made while typing apart from leaving the field.
        Me.lblAsciiLostFoucus(Me.lblAscii1, Me.txAscii1, 0)
    End Sub

    ''' <summary>
    ''' Focus moving from lblAscii1 to lblAscii2 runs lblAscii1's LostFocus, then this GotFocus. The
    ''' sync with argument 1 for position 1 is therefore done before position 2's GotFocus helper
    ''' starts.
    ''' </summary>
    Private Sub lblAscii2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii2.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii2, Me.txAscii2)
    End Sub

    ''' <summary>
    ''' With no code here, lowercase letters typed into lblAscii2 stay lowercase. This differs from
    ''' lblAscii7, which converts them to upper case.
    ''' </summary>
    Private Sub lblAscii2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii2.KeyPress

    End Sub

    Private Sub lblAscii2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii2.LostFocus
        ' The sync on leaving runs only while LoadFlag is 2, which is the same condition the
        ' TextChanged handlers use.
        If (LoadFlag <> 2) Then
            Return
        End If

        ' LostFocus, unlike Leave, is also raised when the operator switches to another window.
        ' This sync can therefore run without focus moving to another field on this form.
        Me.lblAsciiLostFoucus(Me.lblAscii2, Me.txAscii2, 1)
    End Sub

    Private Sub lblAscii2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii2.TextChanged
        If (LoadFlag <> 2) Then
            ' The early return in TextChanged skips only this one call. lblAscii2's LostFocus
            ' handler can still sync the field later if LoadFlag is 2 by then.
            Return
        End If
        ' This runs on every single change to the text, so lblAsciiLostFoucus with 0 can run many
        ' times before the single call with 1 on leaving.
        Me.lblAsciiLostFoucus(Me.lblAscii2, Me.txAscii2, 0)
    End Sub

    Private Sub lblAscii3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii3.GotFocus
        ' GotFocus is raised for a mouse click, for a Tab key press and for a Focus call from code
        ' alike. All three reach lblAsciiGotFoucus with lblAscii3 and txAscii3.
        Me.lblAsciiGotFoucus(Me.lblAscii3, Me.txAscii3)
    End Sub

    Private Sub lblAscii3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii3.KeyPress

    End Sub

    Private Sub lblAscii3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii3.LostFocus
        ' The guard in LostFocus compares against the same value, 2, as the one in TextChanged. If
        ' that condition is ever changed, both guards must change together to keep the two calls
        ' consistent.
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Worked trace for this position with LoadFlag at 2: typing A, typing B, then pressing
        ' Tab. That gives helper calls with 0, 0 and then 1, so lblAsciiLostFoucus runs three
        ' times for lblAscii3.
        Me.lblAsciiLostFoucus(Me.lblAscii3, Me.txAscii3, 1)
    End Sub

    Private Sub lblAscii3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii3.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' The same guard and argument pattern repeats for every position. Adding a position needs
        ' all three handlers, with the matching txAscii field and the same 0 and 1 values.
        Me.lblAsciiLostFoucus(Me.lblAscii3, Me.txAscii3, 0)
    End Sub

    Private Sub lblAscii4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii4.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii4, Me.txAscii4)
    End Sub

    Private Sub lblAscii4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii4.KeyPress

    End Sub

    Private Sub lblAscii4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii4.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Argument 1 here and 0 in lblAscii4_TextChanged are the only way the helper learns which
        ' event called it. Swapping them would make typing act like leaving the field, and leaving
        ' act like typing.
        Me.lblAsciiLostFoucus(Me.lblAscii4, Me.txAscii4, 1)
    End Sub

    Private Sub lblAscii4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii4.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' A deletion that clears lblAscii4 also raises TextChanged. The helper is called with 0
        ' and the now empty text, just as it is for an insertion.
        Me.lblAsciiLostFoucus(Me.lblAscii4, Me.txAscii4, 0)
    End Sub

    Private Sub lblAscii5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii5.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii5, Me.txAscii5)
    End Sub

    Private Sub lblAscii5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii5.KeyPress

    End Sub

    Private Sub lblAscii5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii5.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii5, Me.txAscii5, 1)
    End Sub

    Private Sub lblAscii5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii5.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' Pasting several characters into lblAscii5 raises TextChanged once for the whole paste,
        ' not once per character. That gives one call with 0.
        Me.lblAsciiLostFoucus(Me.lblAscii5, Me.txAscii5, 0)
    End Sub

    Private Sub lblAscii6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii6.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii6, Me.txAscii6)
    End Sub

    Private Sub lblAscii6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii6.KeyPress

    End Sub

    Private Sub lblAscii6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii6.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii6, Me.txAscii6, 1)
    End Sub

    Private Sub lblAscii6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii6.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii6, Me.txAscii6, 0)
    End Sub

    Private Sub lblAscii7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii7.GotFocus
        ' lblAscii7 goes through the same GotFocus helper as every other position. Its upper-case
        ' conversion affects only KeyPress, not focus handling.
        Me.lblAsciiGotFoucus(Me.lblAscii7, Me.txAscii7)
    End Sub

    ''' <summary>
    ''' Replacing KeyChar changes the character before the field inserts it. Only typed keys pass
    ''' through here, so pasted text or Text assigned in code keeps its case.
    ''' </summary>
    Private Sub lblAscii7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii7.KeyPress
        ' Char.ToUpper uses the current culture. Under a Turkish culture, for example, typing i
        ' gives İ rather than I, so the field can hold characters outside the basic Latin range.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Text that was pasted into lblAscii7 is not converted to upper case. This LostFocus call then
    ''' passes mixed-case text to the helper unchanged.
    ''' </summary>
    Private Sub lblAscii7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii7.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Argument 1 is passed here as it is for every other position. The upper-case rule for
        ' lblAscii7 comes from its KeyPress handler alone, not from a different value here.
        Me.lblAsciiLostFoucus(Me.lblAscii7, Me.txAscii7, 1)
    End Sub

    ''' <summary>
    ''' When a key press is the cause, the text seen here is already upper case, so txAscii7
    ''' receives the converted characters.
    ''' </summary>
    Private Sub lblAscii7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii7.TextChanged
        ' When the operator types a and then b in lblAscii7, KeyPress turns each into A and B
        ' before insertion. TextChanged therefore runs with A and then AB, giving two calls with
        ' 0. Digits and Backspace pass through ToUpper unchanged.
        If (LoadFlag <> 2) Then
            Return
        End If
        ' The 0 here and the 1 in lblAscii7_LostFocus match the other positions.
        Me.lblAsciiLostFoucus(Me.lblAscii7, Me.txAscii7, 0)
    End Sub

    Private Sub lblAscii8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii8.GotFocus
        ' After the special handling of lblAscii7, lblAscii8 goes back to the plain pattern.
        ' GotFocus has no guard, and KeyPress leaves keys as they are.
        Me.lblAsciiGotFoucus(Me.lblAscii8, Me.txAscii8)
    End Sub

    ''' <summary>
    ''' Because this KeyPress handler is empty, adding upper-case entry to lblAscii8 would mean
    ''' copying the single line from lblAscii7_KeyPress into it.
    ''' </summary>
    Private Sub lblAscii8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii8.KeyPress

    End Sub

    Private Sub lblAscii8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii8.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii8, Me.txAscii8, 1)
    End Sub

    Private Sub lblAscii8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii8.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii8, Me.txAscii8, 0)
    End Sub

    Private Sub lblAscii9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii9.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii9, Me.txAscii9)
    End Sub

    Private Sub lblAscii9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii9.KeyPress

    End Sub

    Private Sub lblAscii9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii9.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Closing the form while lblAscii9 has focus can also raise LostFocus. Whether that
        ' reaches the helper depends only on LoadFlag being 2 at that moment.
        Me.lblAsciiLostFoucus(Me.lblAscii9, Me.txAscii9, 1)
    End Sub

    Private Sub lblAscii9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii9.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii9, Me.txAscii9, 0)
    End Sub

    Private Sub lblAscii10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii10.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii10, Me.txAscii10)
    End Sub

    Private Sub lblAscii10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii10.KeyPress

    End Sub

    Private Sub lblAscii10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii10.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' lblAscii10 and txAscii10 are paired by their two-digit number, in the same way as the
        ' one-digit positions. Nothing here parses the number.
        Me.lblAsciiLostFoucus(Me.lblAscii10, Me.txAscii10, 1)
    End Sub

    Private Sub lblAscii10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii10.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii10, Me.txAscii10, 0)
    End Sub

    Private Sub lblAscii11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii11.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii11, Me.txAscii11)
    End Sub

    Private Sub lblAscii11_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii11.KeyPress

    End Sub

    Private Sub lblAscii11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii11.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii11, Me.txAscii11, 1)
    End Sub

    Private Sub lblAscii11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii11.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' Setting lblAscii11.Text from code while LoadFlag is 2 passes this guard. That assignment
        ' triggers a helper call with 0, exactly as typing would.
        Me.lblAsciiLostFoucus(Me.lblAscii11, Me.txAscii11, 0)
    End Sub

    Private Sub lblAscii12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii12.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii12, Me.txAscii12)
    End Sub

    Private Sub lblAscii12_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii12.KeyPress

    End Sub

    Private Sub lblAscii12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii12.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii12, Me.txAscii12, 1)
    End Sub

    Private Sub lblAscii12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii12.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' The call passes fields, not copies of their text. The helper reads whatever lblAscii12
        ' and txAscii12 hold at the moment it runs.
        Me.lblAsciiLostFoucus(Me.lblAscii12, Me.txAscii12, 0)
    End Sub

    Private Sub lblAscii13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii13.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii13, Me.txAscii13)
    End Sub

    Private Sub lblAscii13_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii13.KeyPress

    End Sub

    Private Sub lblAscii13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii13.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii13, Me.txAscii13, 1)
    End Sub

    Private Sub lblAscii13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii13.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii13, Me.txAscii13, 0)
    End Sub

    Private Sub lblAscii14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii14.GotFocus
        ' Clicking a btnAscii or btnKey button takes focus away from lblAscii14. The LostFocus
        ' call with 1 then runs first, and btnAsciiClick only runs after that.
        Me.lblAsciiGotFoucus(Me.lblAscii14, Me.txAscii14)
    End Sub

    Private Sub lblAscii14_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii14.KeyPress

    End Sub

    Private Sub lblAscii14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii14.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii14, Me.txAscii14, 1)
    End Sub

    Private Sub lblAscii14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii14.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii14, Me.txAscii14, 0)
    End Sub

    Private Sub lblAscii15_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii15.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii15, Me.txAscii15)
    End Sub

    Private Sub lblAscii15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii15.KeyPress

    End Sub

    Private Sub lblAscii15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii15.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii15, Me.txAscii15, 1)
    End Sub

    Private Sub lblAscii15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii15.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' Each TextChanged handler touches only its own pair. A change in lblAscii15 never calls
        ' the helper for lblAscii14 or lblAscii16.
        Me.lblAsciiLostFoucus(Me.lblAscii15, Me.txAscii15, 0)
    End Sub

    Private Sub lblAscii16_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii16.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii16, Me.txAscii16)
    End Sub

    Private Sub lblAscii16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii16.KeyPress

    End Sub

    Private Sub lblAscii16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii16.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii16, Me.txAscii16, 1)
    End Sub

    Private Sub lblAscii16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii16.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii16, Me.txAscii16, 0)
    End Sub

    Private Sub lblAscii17_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii17.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii17, Me.txAscii17)
    End Sub

    Private Sub lblAscii17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii17.KeyPress

    End Sub

    Private Sub lblAscii17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii17.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii17, Me.txAscii17, 1)
    End Sub

    Private Sub lblAscii17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii17.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' If the helper itself sets lblAscii17.Text, this TextChanged handler runs again with 0
        ' while LoadFlag is still 2.
        Me.lblAsciiLostFoucus(Me.lblAscii17, Me.txAscii17, 0)
    End Sub

    Private Sub lblAscii18_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii18.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii18, Me.txAscii18)
    End Sub

    Private Sub lblAscii18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii18.KeyPress

    End Sub

    Private Sub lblAscii18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii18.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii18, Me.txAscii18, 1)
    End Sub

    Private Sub lblAscii18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii18.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii18, Me.txAscii18, 0)
    End Sub

    Private Sub lblAscii19_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii19.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii19, Me.txAscii19)
    End Sub

    Private Sub lblAscii19_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii19.KeyPress

    End Sub

    Private Sub lblAscii19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii19.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' Switching to another application while lblAscii19 has focus raises LostFocus. Coming
        ' back raises GotFocus for it again, so both helpers can run without focus ever leaving
        ' the field.
        Me.lblAsciiLostFoucus(Me.lblAscii19, Me.txAscii19, 1)
    End Sub

    Private Sub lblAscii19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii19.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii19, Me.txAscii19, 0)
    End Sub

    Private Sub lblAscii20_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii20.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii20, Me.txAscii20)
    End Sub

    Private Sub lblAscii20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii20.KeyPress

    End Sub

    Private Sub lblAscii20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii20.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii20, Me.txAscii20, 1)
    End Sub

    Private Sub lblAscii20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii20.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' Worked example for lblAscii20 when LoadFlag turns to 2 in the middle of entry. Text
        ' typed before then gives no calls, and only the keystrokes after the change reach the
        ' helper with 0.
        Me.lblAsciiLostFoucus(Me.lblAscii20, Me.txAscii20, 0)
    End Sub

    Private Sub lblAscii21_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii21.GotFocus
        Me.lblAsciiGotFoucus(Me.lblAscii21, Me.txAscii21)
    End Sub

    Private Sub lblAscii21_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii21.KeyPress

    End Sub

    Private Sub lblAscii21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii21.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        Me.lblAsciiLostFoucus(Me.lblAscii21, Me.txAscii21, 1)
    End Sub

    Private Sub lblAscii21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii21.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        Me.lblAsciiLostFoucus(Me.lblAscii21, Me.txAscii21, 0)
    End Sub

    Private Sub lblAscii22_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii22.GotFocus
        ' lblAscii22 follows the same three-handler pattern. Here KeyPress is empty, and LostFocus
        ' and TextChanged are both guarded by LoadFlag 2.
        Me.lblAsciiGotFoucus(Me.lblAscii22, Me.txAscii22)
    End Sub

    Private Sub lblAscii22_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblAscii22.KeyPress

    End Sub

    Private Sub lblAscii22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii22.LostFocus
        If (LoadFlag <> 2) Then
            Return
        End If

        ' This is the last LostFocus handler in the region. Positions up to 22 each pass their
        ' matching txAscii field with argument 1.
        Me.lblAsciiLostFoucus(Me.lblAscii22, Me.txAscii22, 1)
    End Sub

    Private Sub lblAscii22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAscii22.TextChanged
        If (LoadFlag <> 2) Then
            Return
        End If
        ' This is the last TextChanged handler in the region. Like the others, it passes
        ' lblAscii22 first and txAscii22 second, with argument 0.
        Me.lblAsciiLostFoucus(Me.lblAscii22, Me.txAscii22, 0)
    End Sub

    ''' <summary>
    ''' GotFocus for this position hands lblAscii23 and txAscii23 to the same helper as the earlier
    ''' positions, with no LoadFlag check.
    ''' </summary>
    Private Sub lblAscii23_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAscii23.GotFocus
        ' This call reaches lblAsciiGotFoucus with the pair for position 23 whatever the value of
        ' LoadFlag, including during loading.
        Me.lblAsciiGotFoucus(Me.lblAscii23, Me.txAscii23)
    End Sub


#End Region
End Class
End Namespace
