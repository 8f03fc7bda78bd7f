Namespace TordaFen
Partial Public Class frmCmd元
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' GotFocus has no LoadFlag check, so lblAsciiGotFoucus also runs while the form is loading.
	''' </summary>
	Private Sub lblAscii28_GotFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii28.GotFocus
		' The label and its matching txAscii28 field travel together, so the shared focus routine
		' always works on a pair with the same number. There is no LoadFlag guard here, so this
		' also fires if focus lands on the label while the form is still being filled.
		Call lblAsciiGotFoucus(lblAscii28, txAscii28)
	End Sub

	''' <summary>
	''' The last argument is 1 here and 0 from TextChanged, so the shared routine can tell the two
	''' callers apart.
	''' </summary>
	Private Sub lblAscii28_LostFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii28.LostFocus
		' The guard compares LoadFlag with 2 exactly. Any other value, higher or lower, ends the
		' handler before the shared routine sees the focus loss. A label that loses focus during
		' loading is therefore never passed to lblAsciiLostFoucus, even though the matching
		' GotFocus call above already ran.
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii28, txAscii28, 1)
	End Sub
	''' <summary>
	''' Every text change, typed or set by code after loading, goes through the same routine as
	''' focus loss.
	''' </summary>
	Private Sub lblAscii28_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblAscii28.TextChanged
		' This is the same exact-2 guard as LostFocus. Code that fills the label while LoadFlag is
		' above or below 2 changes the text without reaching the shared routine, so that setup
		' text is never handled the way a user edit would be.
		If LoadFlag <> 2 Then Exit Sub
		' With 0 here and 1 from LostFocus, a user who edits the label and then leaves it reaches
		' lblAsciiLostFoucus at least twice: once per text change with 0, then once with 1 when
		' focus goes.
		Call lblAsciiLostFoucus(lblAscii28, txAscii28, 0)
	End Sub

	''' <summary>
	''' lblAscii29 to lblAscii31 repeat the lblAscii28 pattern exactly: GotFocus with no guard,
	''' LostFocus passing 1, and TextChanged passing 0, with both of the last two behind the
	''' LoadFlag check. Each label must be passed with the txAscii field of the same number. Pairing
	''' a label with a different field would make the shared routines work on the wrong one.
	''' </summary>
	Private Sub lblAscii29_GotFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii29.GotFocus
		Call lblAsciiGotFoucus(lblAscii29, txAscii29)
	End Sub

	Private Sub lblAscii29_LostFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii29.LostFocus
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii29, txAscii29, 1)
	End Sub
	''' <summary>
	''' TextChanged is raised for every change, so each character typed into lblAscii29 causes a
	''' separate call with 0.
	''' </summary>
	Private Sub lblAscii29_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblAscii29.TextChanged
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii29, txAscii29, 0)
	End Sub

	Private Sub lblAscii30_GotFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii30.GotFocus
		Call lblAsciiGotFoucus(lblAscii30, txAscii30)
	End Sub

	Private Sub lblAscii30_LostFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii30.LostFocus
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii30, txAscii30, 1)
	End Sub
	Private Sub lblAscii30_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblAscii30.TextChanged
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii30, txAscii30, 0)
	End Sub

	''' <summary>
	''' lblAscii31 is the highest label handled in this file. Its pair is txAscii31, one past
	''' txAscii30, which is the last field SetMakerCommand fills, so no preset writes into that
	''' field.
	''' </summary>
	Private Sub lblAscii31_GotFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii31.GotFocus
		Call lblAsciiGotFoucus(lblAscii31, txAscii31)
	End Sub

	Private Sub lblAscii31_LostFocus(sender As System.Object, e As System.EventArgs) Handles lblAscii31.LostFocus
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii31, txAscii31, 1)
	End Sub
	Private Sub lblAscii31_TextChanged(sender As System.Object, e As System.EventArgs) Handles lblAscii31.TextChanged
		If LoadFlag <> 2 Then Exit Sub
		Call lblAsciiLostFoucus(lblAscii31, txAscii31, 0)
	End Sub

	''' <summary>
	''' All key pad buttons share btnAsciiClick and pass the button itself, so one routine serves
	''' every key.
	''' </summary>
	Private Sub btnKey1_Click(sender As System.Object, e As System.EventArgs) Handles btnKey1.Click
		' Passing btnKey1 itself rather than sender means the shared routine always gets the named
		' button. The same one-line body repeats for btnKey2 to btnKey128, and each handler names
		' only its own button.
		Call btnAsciiClick(btnKey1)
	End Sub

	Private Sub btnKey2_Click(sender As System.Object, e As System.EventArgs) Handles btnKey2.Click
		Call btnAsciiClick(btnKey2)
	End Sub

	Private Sub btnKey3_Click(sender As System.Object, e As System.EventArgs) Handles btnKey3.Click
		Call btnAsciiClick(btnKey3)
	End Sub

	Private Sub btnKey4_Click(sender As System.Object, e As System.EventArgs) Handles btnKey4.Click
		Call btnAsciiClick(btnKey4)
	End Sub

	Private Sub btnKey5_Click(sender As System.Object, e As System.EventArgs) Handles btnKey5.Click
		Call btnAsciiClick(btnKey5)
	End Sub

	Private Sub btnKey6_Click(sender As System.Object, e As System.EventArgs) Handles btnKey6.Click
		Call btnAsciiClick(btnKey6)
	End Sub

	Private Sub btnKey7_Click(sender As System.Object, e As System.EventArgs) Handles btnKey7.Click
		Call btnAsciiClick(btnKey7)
	End Sub

	Private Sub btnKey8_Click(sender As System.Object, e As System.EventArgs) Handles btnKey8.Click
		Call btnAsciiClick(btnKey8)
	End Sub

	Private Sub btnKey9_Click(sender As System.Object, e As System.EventArgs) Handles btnKey9.Click
		Call btnAsciiClick(btnKey9)
	End Sub

	Private Sub btnKey10_Click(sender As System.Object, e As System.EventArgs) Handles btnKey10.Click
		Call btnAsciiClick(btnKey10)
	End Sub

	Private Sub btnKey11_Click(sender As System.Object, e As System.EventArgs) Handles btnKey11.Click
		Call btnAsciiClick(btnKey11)
	End Sub

	Private Sub btnKey12_Click(sender As System.Object, e As System.EventArgs) Handles btnKey12.Click
		Call btnAsciiClick(btnKey12)
	End Sub

	Private Sub btnKey13_Click(sender As System.Object, e As System.EventArgs) Handles btnKey13.Click
		Call btnAsciiClick(btnKey13)
	End Sub

	Private Sub btnKey14_Click(sender As System.Object, e As System.EventArgs) Handles btnKey14.Click
		Call btnAsciiClick(btnKey14)
	End Sub

	Private Sub btnKey15_Click(sender As System.Object, e As System.EventArgs) Handles btnKey15.Click
		Call btnAsciiClick(btnKey15)
	End Sub

	Private Sub btnKey16_Click(sender As System.Object, e As System.EventArgs) Handles btnKey16.Click
		Call btnAsciiClick(btnKey16)
	End Sub

	Private Sub btnKey17_Click(sender As System.Object, e As System.EventArgs) Handles btnKey17.Click
		Call btnAsciiClick(btnKey17)
	End Sub

	Private Sub btnKey18_Click(sender As System.Object, e As System.EventArgs) Handles btnKey18.Click
		Call btnAsciiClick(btnKey18)
	End Sub

	Private Sub btnKey19_Click(sender As System.Object, e As System.EventArgs) Handles btnKey19.Click
		Call btnAsciiClick(btnKey19)
	End Sub

	Private Sub btnKey20_Click(sender As System.Object, e As System.EventArgs) Handles btnKey20.Click
		Call btnAsciiClick(btnKey20)
	End Sub

	Private Sub btnKey21_Click(sender As System.Object, e As System.EventArgs) Handles btnKey21.Click
		Call btnAsciiClick(btnKey21)
	End Sub

	Private Sub btnKey22_Click(sender As System.Object, e As System.EventArgs) Handles btnKey22.Click
		Call btnAsciiClick(btnKey22)
	End Sub

	Private Sub btnKey23_Click(sender As System.Object, e As System.EventArgs) Handles btnKey23.Click
		Call btnAsciiClick(btnKey23)
	End Sub

	Private Sub btnKey24_Click(sender As System.Object, e As System.EventArgs) Handles btnKey24.Click
		Call btnAsciiClick(btnKey24)
	End Sub

	Private Sub btnKey25_Click(sender As System.Object, e As System.EventArgs) Handles btnKey25.Click
		Call btnAsciiClick(btnKey25)
	End Sub

	Private Sub btnKey26_Click(sender As System.Object, e As System.EventArgs) Handles btnKey26.Click
		Call btnAsciiClick(btnKey26)
	End Sub

	Private Sub btnKey27_Click(sender As System.Object, e As System.EventArgs) Handles btnKey27.Click
		Call btnAsciiClick(btnKey27)
	End Sub

	Private Sub btnKey28_Click(sender As System.Object, e As System.EventArgs) Handles btnKey28.Click
		Call btnAsciiClick(btnKey28)
	End Sub

	Private Sub btnKey29_Click(sender As System.Object, e As System.EventArgs) Handles btnKey29.Click
		Call btnAsciiClick(btnKey29)
	End Sub

	Private Sub btnKey30_Click(sender As System.Object, e As System.EventArgs) Handles btnKey30.Click
		Call btnAsciiClick(btnKey30)
	End Sub

	Private Sub btnKey31_Click(sender As System.Object, e As System.EventArgs) Handles btnKey31.Click
		Call btnAsciiClick(btnKey31)
	End Sub

	Private Sub btnKey32_Click(sender As System.Object, e As System.EventArgs) Handles btnKey32.Click
		Call btnAsciiClick(btnKey32)
	End Sub

	Private Sub btnKey33_Click(sender As System.Object, e As System.EventArgs) Handles btnKey33.Click
		Call btnAsciiClick(btnKey33)
	End Sub

	Private Sub btnKey34_Click(sender As System.Object, e As System.EventArgs) Handles btnKey34.Click
		Call btnAsciiClick(btnKey34)
	End Sub

	Private Sub btnKey35_Click(sender As System.Object, e As System.EventArgs) Handles btnKey35.Click
		Call btnAsciiClick(btnKey35)
	End Sub

	Private Sub btnKey36_Click(sender As System.Object, e As System.EventArgs) Handles btnKey36.Click
		Call btnAsciiClick(btnKey36)
	End Sub

	Private Sub btnKey37_Click(sender As System.Object, e As System.EventArgs) Handles btnKey37.Click
		Call btnAsciiClick(btnKey37)
	End Sub

	Private Sub btnKey38_Click(sender As System.Object, e As System.EventArgs) Handles btnKey38.Click
		Call btnAsciiClick(btnKey38)
	End Sub

	Private Sub btnKey39_Click(sender As System.Object, e As System.EventArgs) Handles btnKey39.Click
		Call btnAsciiClick(btnKey39)
	End Sub

	Private Sub btnKey40_Click(sender As System.Object, e As System.EventArgs) Handles btnKey40.Click
		Call btnAsciiClick(btnKey40)
	End Sub

	Private Sub btnKey41_Click(sender As System.Object, e As System.EventArgs) Handles btnKey41.Click
		Call btnAsciiClick(btnKey41)
	End Sub

	Private Sub btnKey42_Click(sender As System.Object, e As System.EventArgs) Handles btnKey42.Click
		Call btnAsciiClick(btnKey42)
	End Sub

	Private Sub btnKey43_Click(sender As System.Object, e As System.EventArgs) Handles btnKey43.Click
		Call btnAsciiClick(btnKey43)
	End Sub

	Private Sub btnKey44_Click(sender As System.Object, e As System.EventArgs) Handles btnKey44.Click
		Call btnAsciiClick(btnKey44)
	End Sub

	Private Sub btnKey45_Click(sender As System.Object, e As System.EventArgs) Handles btnKey45.Click
		Call btnAsciiClick(btnKey45)
	End Sub

	Private Sub btnKey46_Click(sender As System.Object, e As System.EventArgs) Handles btnKey46.Click
		Call btnAsciiClick(btnKey46)
	End Sub

	Private Sub btnKey47_Click(sender As System.Object, e As System.EventArgs) Handles btnKey47.Click
		Call btnAsciiClick(btnKey47)
	End Sub

	Private Sub btnKey48_Click(sender As System.Object, e As System.EventArgs) Handles btnKey48.Click
		Call btnAsciiClick(btnKey48)
	End Sub

	Private Sub btnKey49_Click(sender As System.Object, e As System.EventArgs) Handles btnKey49.Click
		Call btnAsciiClick(btnKey49)
	End Sub

	Private Sub btnKey50_Click(sender As System.Object, e As System.EventArgs) Handles btnKey50.Click
		Call btnAsciiClick(btnKey50)
	End Sub

	Private Sub btnKey51_Click(sender As System.Object, e As System.EventArgs) Handles btnKey51.Click
		Call btnAsciiClick(btnKey51)
	End Sub

	Private Sub btnKey52_Click(sender As System.Object, e As System.EventArgs) Handles btnKey52.Click
		Call btnAsciiClick(btnKey52)
	End Sub

	Private Sub btnKey53_Click(sender As System.Object, e As System.EventArgs) Handles btnKey53.Click
		Call btnAsciiClick(btnKey53)
	End Sub

	Private Sub btnKey54_Click(sender As System.Object, e As System.EventArgs) Handles btnKey54.Click
		Call btnAsciiClick(btnKey54)
	End Sub

	Private Sub btnKey55_Click(sender As System.Object, e As System.EventArgs) Handles btnKey55.Click
		Call btnAsciiClick(btnKey55)
	End Sub

	Private Sub btnKey56_Click(sender As System.Object, e As System.EventArgs) Handles btnKey56.Click
		Call btnAsciiClick(btnKey56)
	End Sub

	Private Sub btnKey57_Click(sender As System.Object, e As System.EventArgs) Handles btnKey57.Click
		Call btnAsciiClick(btnKey57)
	End Sub

	Private Sub btnKey58_Click(sender As System.Object, e As System.EventArgs) Handles btnKey58.Click
		Call btnAsciiClick(btnKey58)
	End Sub

	Private Sub btnKey59_Click(sender As System.Object, e As System.EventArgs) Handles btnKey59.Click
		Call btnAsciiClick(btnKey59)
	End Sub

	Private Sub btnKey60_Click(sender As System.Object, e As System.EventArgs) Handles btnKey60.Click
		Call btnAsciiClick(btnKey60)
	End Sub

	Private Sub btnKey61_Click(sender As System.Object, e As System.EventArgs) Handles btnKey61.Click
		Call btnAsciiClick(btnKey61)
	End Sub

	Private Sub btnKey62_Click(sender As System.Object, e As System.EventArgs) Handles btnKey62.Click
		Call btnAsciiClick(btnKey62)
	End Sub

	Private Sub btnKey63_Click(sender As System.Object, e As System.EventArgs) Handles btnKey63.Click
		Call btnAsciiClick(btnKey63)
	End Sub

	''' <summary>
	''' Nothing in these handlers depends on the key's number. Any difference between keys has to
	''' come from the button passed, since btnAsciiClick receives no other argument.
	''' </summary>
	Private Sub btnKey64_Click(sender As System.Object, e As System.EventArgs) Handles btnKey64.Click
		Call btnAsciiClick(btnKey64)
	End Sub

	Private Sub btnKey65_Click(sender As System.Object, e As System.EventArgs) Handles btnKey65.Click
		Call btnAsciiClick(btnKey65)
	End Sub

	Private Sub btnKey66_Click(sender As System.Object, e As System.EventArgs) Handles btnKey66.Click
		Call btnAsciiClick(btnKey66)
	End Sub

	Private Sub btnKey67_Click(sender As System.Object, e As System.EventArgs) Handles btnKey67.Click
		Call btnAsciiClick(btnKey67)
	End Sub

	Private Sub btnKey68_Click(sender As System.Object, e As System.EventArgs) Handles btnKey68.Click
		Call btnAsciiClick(btnKey68)
	End Sub

	Private Sub btnKey69_Click(sender As System.Object, e As System.EventArgs) Handles btnKey69.Click
		Call btnAsciiClick(btnKey69)
	End Sub

	Private Sub btnKey70_Click(sender As System.Object, e As System.EventArgs) Handles btnKey70.Click
		Call btnAsciiClick(btnKey70)
	End Sub

	Private Sub btnKey71_Click(sender As System.Object, e As System.EventArgs) Handles btnKey71.Click
		Call btnAsciiClick(btnKey71)
	End Sub

	Private Sub btnKey72_Click(sender As System.Object, e As System.EventArgs) Handles btnKey72.Click
		Call btnAsciiClick(btnKey72)
	End Sub

	Private Sub btnKey73_Click(sender As System.Object, e As System.EventArgs) Handles btnKey73.Click
		Call btnAsciiClick(btnKey73)
	End Sub

	Private Sub btnKey74_Click(sender As System.Object, e As System.EventArgs) Handles btnKey74.Click
		Call btnAsciiClick(btnKey74)
	End Sub

	Private Sub btnKey75_Click(sender As System.Object, e As System.EventArgs) Handles btnKey75.Click
		Call btnAsciiClick(btnKey75)
	End Sub

	Private Sub btnKey76_Click(sender As System.Object, e As System.EventArgs) Handles btnKey76.Click
		Call btnAsciiClick(btnKey76)
	End Sub

	Private Sub btnKey77_Click(sender As System.Object, e As System.EventArgs) Handles btnKey77.Click
		Call btnAsciiClick(btnKey77)
	End Sub

	Private Sub btnKey78_Click(sender As System.Object, e As System.EventArgs) Handles btnKey78.Click
		Call btnAsciiClick(btnKey78)
	End Sub

	Private Sub btnKey79_Click(sender As System.Object, e As System.EventArgs) Handles btnKey79.Click
		Call btnAsciiClick(btnKey79)
	End Sub

	Private Sub btnKey80_Click(sender As System.Object, e As System.EventArgs) Handles btnKey80.Click
		Call btnAsciiClick(btnKey80)
	End Sub

	Private Sub btnKey81_Click(sender As System.Object, e As System.EventArgs) Handles btnKey81.Click
		Call btnAsciiClick(btnKey81)
	End Sub

	Private Sub btnKey82_Click(sender As System.Object, e As System.EventArgs) Handles btnKey82.Click
		Call btnAsciiClick(btnKey82)
	End Sub

	Private Sub btnKey83_Click(sender As System.Object, e As System.EventArgs) Handles btnKey83.Click
		Call btnAsciiClick(btnKey83)
	End Sub

	Private Sub btnKey84_Click(sender As System.Object, e As System.EventArgs) Handles btnKey84.Click
		Call btnAsciiClick(btnKey84)
	End Sub

	Private Sub btnKey85_Click(sender As System.Object, e As System.EventArgs) Handles btnKey85.Click
		Call btnAsciiClick(btnKey85)
	End Sub

	Private Sub btnKey86_Click(sender As System.Object, e As System.EventArgs) Handles btnKey86.Click
		Call btnAsciiClick(btnKey86)
	End Sub

	Private Sub btnKey87_Click(sender As System.Object, e As System.EventArgs) Handles btnKey87.Click
		Call btnAsciiClick(btnKey87)
	End Sub

	Private Sub btnKey88_Click(sender As System.Object, e As System.EventArgs) Handles btnKey88.Click
		Call btnAsciiClick(btnKey88)
	End Sub

	Private Sub btnKey89_Click(sender As System.Object, e As System.EventArgs) Handles btnKey89.Click
		Call btnAsciiClick(btnKey89)
	End Sub

	Private Sub btnKey90_Click(sender As System.Object, e As System.EventArgs) Handles btnKey90.Click
		Call btnAsciiClick(btnKey90)
	End Sub

	Private Sub btnKey91_Click(sender As System.Object, e As System.EventArgs) Handles btnKey91.Click
		Call btnAsciiClick(btnKey91)
	End Sub

	Private Sub btnKey92_Click(sender As System.Object, e As System.EventArgs) Handles btnKey92.Click
		Call btnAsciiClick(btnKey92)
	End Sub

	Private Sub btnKey93_Click(sender As System.Object, e As System.EventArgs) Handles btnKey93.Click
		Call btnAsciiClick(btnKey93)
	End Sub

	Private Sub btnKey94_Click(sender As System.Object, e As System.EventArgs) Handles btnKey94.Click
		Call btnAsciiClick(btnKey94)
	End Sub

	Private Sub btnKey95_Click(sender As System.Object, e As System.EventArgs) Handles btnKey95.Click
		Call btnAsciiClick(btnKey95)
	End Sub

	Private Sub btnKey96_Click(sender As System.Object, e As System.EventArgs) Handles btnKey96.Click
		Call btnAsciiClick(btnKey96)
	End Sub

	Private Sub btnKey97_Click(sender As System.Object, e As System.EventArgs) Handles btnKey97.Click
		Call btnAsciiClick(btnKey97)
	End Sub

	Private Sub btnKey98_Click(sender As System.Object, e As System.EventArgs) Handles btnKey98.Click
		Call btnAsciiClick(btnKey98)
	End Sub

	Private Sub btnKey99_Click(sender As System.Object, e As System.EventArgs) Handles btnKey99.Click
		Call btnAsciiClick(btnKey99)
	End Sub

	Private Sub btnKey100_Click(sender As System.Object, e As System.EventArgs) Handles btnKey100.Click
		Call btnAsciiClick(btnKey100)
	End Sub

	Private Sub btnKey101_Click(sender As System.Object, e As System.EventArgs) Handles btnKey101.Click
		Call btnAsciiClick(btnKey101)
	End Sub

	Private Sub btnKey102_Click(sender As System.Object, e As System.EventArgs) Handles btnKey102.Click
		Call btnAsciiClick(btnKey102)
	End Sub

	Private Sub btnKey103_Click(sender As System.Object, e As System.EventArgs) Handles btnKey103.Click
		Call btnAsciiClick(btnKey103)
	End Sub

	Private Sub btnKey104_Click(sender As System.Object, e As System.EventArgs) Handles btnKey104.Click
		Call btnAsciiClick(btnKey104)
	End Sub

	Private Sub btnKey105_Click(sender As System.Object, e As System.EventArgs) Handles btnKey105.Click
		Call btnAsciiClick(btnKey105)
	End Sub

	Private Sub btnKey106_Click(sender As System.Object, e As System.EventArgs) Handles btnKey106.Click
		Call btnAsciiClick(btnKey106)
	End Sub

	Private Sub btnKey107_Click(sender As System.Object, e As System.EventArgs) Handles btnKey107.Click
		Call btnAsciiClick(btnKey107)
	End Sub

	Private Sub btnKey108_Click(sender As System.Object, e As System.EventArgs) Handles btnKey108.Click
		Call btnAsciiClick(btnKey108)
	End Sub

	Private Sub btnKey109_Click(sender As System.Object, e As System.EventArgs) Handles btnKey109.Click
		Call btnAsciiClick(btnKey109)
	End Sub

	Private Sub btnKey110_Click(sender As System.Object, e As System.EventArgs) Handles btnKey110.Click
		Call btnAsciiClick(btnKey110)
	End Sub

	Private Sub btnKey111_Click(sender As System.Object, e As System.EventArgs) Handles btnKey111.Click
		Call btnAsciiClick(btnKey111)
	End Sub

	Private Sub btnKey112_Click(sender As System.Object, e As System.EventArgs) Handles btnKey112.Click
		Call btnAsciiClick(btnKey112)
	End Sub

	Private Sub btnKey113_Click(sender As System.Object, e As System.EventArgs) Handles btnKey113.Click
		Call btnAsciiClick(btnKey113)
	End Sub

	Private Sub btnKey114_Click(sender As System.Object, e As System.EventArgs) Handles btnKey114.Click
		Call btnAsciiClick(btnKey114)
	End Sub

	Private Sub btnKey115_Click(sender As System.Object, e As System.EventArgs) Handles btnKey115.Click
		Call btnAsciiClick(btnKey115)
	End Sub

	Private Sub btnKey116_Click(sender As System.Object, e As System.EventArgs) Handles btnKey116.Click
		Call btnAsciiClick(btnKey116)
	End Sub

	Private Sub btnKey117_Click(sender As System.Object, e As System.EventArgs) Handles btnKey117.Click
		Call btnAsciiClick(btnKey117)
	End Sub

	Private Sub btnKey118_Click(sender As System.Object, e As System.EventArgs) Handles btnKey118.Click
		Call btnAsciiClick(btnKey118)
	End Sub

	Private Sub btnKey119_Click(sender As System.Object, e As System.EventArgs) Handles btnKey119.Click
		Call btnAsciiClick(btnKey119)
	End Sub

	Private Sub btnKey120_Click(sender As System.Object, e As System.EventArgs) Handles btnKey120.Click
		Call btnAsciiClick(btnKey120)
	End Sub

	Private Sub btnKey121_Click(sender As System.Object, e As System.EventArgs) Handles btnKey121.Click
		Call btnAsciiClick(btnKey121)
	End Sub

	Private Sub btnKey122_Click(sender As System.Object, e As System.EventArgs) Handles btnKey122.Click
		Call btnAsciiClick(btnKey122)
	End Sub

	Private Sub btnKey123_Click(sender As System.Object, e As System.EventArgs) Handles btnKey123.Click
		Call btnAsciiClick(btnKey123)
	End Sub

	Private Sub btnKey124_Click(sender As System.Object, e As System.EventArgs) Handles btnKey124.Click
		Call btnAsciiClick(btnKey124)
	End Sub

	Private Sub btnKey125_Click(sender As System.Object, e As System.EventArgs) Handles btnKey125.Click
		Call btnAsciiClick(btnKey125)
	End Sub

	Private Sub btnKey126_Click(sender As System.Object, e As System.EventArgs) Handles btnKey126.Click
		Call btnAsciiClick(btnKey126)
	End Sub

	Private Sub btnKey127_Click(sender As System.Object, e As System.EventArgs) Handles btnKey127.Click
		Call btnAsciiClick(btnKey127)
	End Sub

	''' <summary>
	''' btnKey128 is the last key wired here. Each Handles clause names exactly one button, so a key
	''' added to the form reaches btnAsciiClick only once it gets its own handler like these.
	''' </summary>
	Private Sub btnKey128_Click(sender As System.Object, e As System.EventArgs) Handles btnKey128.Click
		Call btnAsciiClick(btnKey128)
	End Sub


	''' <summary>
	''' A HandledMouseEventArgs with Handled set stops the wheel from moving the selection, so
	''' scrolling over the box cannot change a CEC value by accident.
	''' </summary>
	Private Sub cmbCEC1B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCEC1B.MouseWheel
		' This handler has no LoadFlag check, so the wheel is blocked at all times, during loading
		' as well as after. The Try exists only for the cast below, since nothing else here can
		' throw.
		Try
			' If the arguments are not of that type, the cast throws and is ignored, and the wheel
			' acts as normal.
			CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Changes made while loading (LoadFlag not 2) do not mark the settings as changed.
	''' </summary>
	Private Sub cmbCEC1B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCEC1B.SelectedIndexChanged
		' mSetDiffFlag receives both DiffFlag and btnApply, so every guarded change in this file
		' goes through one shared call that gets the flag and the Apply button together. A
		' selection made from code after LoadFlag reaches 2 counts the same as a user's pick.
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	''' <summary>
	''' cmbCEC2B to cmbCEC4B copy the cmbCEC1B pair exactly. The wheel is always swallowed, and a
	''' change of selection reaches mSetDiffFlag only when LoadFlag is 2.
	''' </summary>
	Private Sub cmbCEC2B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCEC2B.MouseWheel
		Try
			CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbCEC2B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCEC2B.SelectedIndexChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	Private Sub cmbCEC3B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCEC3B.MouseWheel
		Try
			CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub

	Private Sub cmbCEC3B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCEC3B.SelectedIndexChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	Private Sub cmbCEC4B_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbCEC4B.MouseWheel
		Try
			CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' All four CEC boxes call mSetDiffFlag with identical arguments, so the shared call cannot
	''' tell which box changed. It only learns that something did.
	''' </summary>
	Private Sub cmbCEC4B_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCEC4B.SelectedIndexChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	''' <summary>
	''' The arrow keys are blocked so the port can only be changed through the drop-down list. Each
	''' arrow press would otherwise change the port at once through SelectedIndexChanged.
	''' </summary>
	Private Sub cmbPort_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPort.KeyDown

		' The Try covers both the guard and the key test. Any exception is dropped, which leaves
		' the key to the combo box as if the handler had not run.
		Try
			' While LoadFlag is not 2, the arrow keys still work.
			If LoadFlag <> 2 Then Exit Sub
			' Or is the non-short-circuit operator, so all four comparisons are always made. They
			' have no side effects, so the result is the same as with OrElse. Only the four arrow
			' keys are listed, so keys such as Home, End, Page Up and Page Down are not stopped
			' here.
			If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
				' Setting Handled is all this does. The selection itself is not read or changed
				' here.
				e.Handled = True
			End If
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' The mouse wheel is blocked for the same reason as the arrow keys. Unlike the key block, this
	''' applies even before LoadFlag reaches 2.
	''' </summary>
	Private Sub cmbPort_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbPort.MouseWheel
		' No LoadFlag check here, so this fires from the first wheel event. Blocking the wheel
		' matters more here than for the CEC boxes, because cmbPort_SelectedIndexChanged below has
		' no LoadFlag guard and passes every selection change straight on.
		Try
			CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub


	''' <summary>
	''' Turns the selected row into a port number that depends on the machine type, then hands it to
	''' the shared port routine. No LoadFlag check here, so this also runs while the form is being
	''' filled.
	''' </summary>
	Private Sub cmbPort_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPort.SelectedIndexChanged

		' PortNo starts at 0, and that is the value passed on whenever no branch below assigns it.
		Dim PortNo As Integer
		Try

			' stMachineType selects one of three mappings from row index to port number. A type
			' named in either of the first two Cases is matched there, so IsIXMETOR_SSeries is
			' only asked about types that neither list names.
			Select Case stMachineType
				Case IXMETOR_804FD, _
					IXMETOR_702, _
					IXMETOR_701, _
					IXMETOR_502, _
					IXMETOR_501

					' For these types the row index is not the port number once past the first
					' row: row 0 gives port 0, row 1 gives port 2, row 2 gives port 3, so port 1
					' is never produced.
					If cmbPort.SelectedIndex >= 1 Then
						''LDのとき2行目以降ポート番号1加算
						PortNo = cmbPort.SelectedIndex + 1
					Else
						' SelectedIndex is -1 when no row is selected, and -1 fails the test
						' above, so these types pass -1 on unchanged. Row 0 also lands here and
						' gives port 0.
						PortNo = cmbPort.SelectedIndex
					End If

				' For these types the row index is used as the port with no shift: row 0 gives
				' port 0, row 3 gives port 3, and no selection gives -1.
				Case IXMETOR_5401, _
					IXMETOR_5401SL, _
					IXMETOR_5402, _
					IXMETOR_5402SL, _
					IXMETOR_5403, _
					9, _
					IXMETOR_701UHD, _
					IXMETOR_702UHD, _
					IXMETOR_801UHD, _
					IXMETOR_802UHD, _
					IXMETOR_6203, _
					IXMETOR_6204, _
					IXMETOR_6206, _
					IXMETOR_6208, _
					IXMETOR_701AMP

					' Port 1 can be reached here, so these types and the first list give different
					' ports for every row from 1 up. For example, row 4 is port 4 here but port 5
					' there.
					PortNo = cmbPort.SelectedIndex

				' For any other type that is not an S series, PortNo keeps its default of 0 and
				' the shared routine is still called with 0.
				Case Else
					' Among the remaining types, only an S series type copies the row index. Any
					' other type keeps the 0 from the declaration, whatever row was picked.
					If IsIXMETOR_SSeries() = True Then
						' For an S series type the row index is passed directly, so row 1 gives
						' port 1, unlike the first list, where row 1 gives port 2.
						PortNo = cmbPort.SelectedIndex
					End If

			End Select
			' Any exception from the shared routine is swallowed below, so a failed port change
			' leaves no message.
			Call cmbPortSelectedIndex(PortNo, sender, e)

		Catch ex As Exception

		End Try

	End Sub


	''' <summary>
	''' Each port check box marks the settings as changed only once LoadFlag is 2.
	''' </summary>
	Private Sub chkPort3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort3.CheckedChanged
		' There are eight port check box handlers in this file, chkPort3 to chkPort6 and chkPort15
		' to chkPort18, all with this body. A value set from code while LoadFlag is not 2 leaves
		' DiffFlag untouched, but one set from code later counts as a change.
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort4.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort5.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort6.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort15.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort16.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort17.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	Private Sub chkPort18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPort18.CheckedChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	''' <summary>
	''' When a NumericUpDown gains focus, all of its text is selected so typing replaces the old
	''' value instead of adding to it.
	''' </summary>
	Private Sub txTimeout_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txTimeout.Enter

		' The Try covers the guard as well as the cast, so no exception from this Enter handler
		' reaches the form.
		Try
			' Until LoadFlag is 2, entering the control does not select its text.
			If LoadFlag <> 2 Then Exit Sub
			' Item(1) of a NumericUpDown's child controls is its edit box. This reads the focused
			' control rather than sender. If that control has no TextBox at index 1, the cast
			' fails and is ignored.
			CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Runs on every focus loss, including before LoadFlag reaches 2.
	''' </summary>
	Private Sub txTimeout_LostFocus(sender As System.Object, e As System.EventArgs) Handles txTimeout.LostFocus
		' Passing txTimeout rather than sender ties the shared NumericUpDown routine to this
		' control. It runs whether or not the value was changed.
		Call mNumericUpDownLostFocus(txTimeout)
	End Sub


	''' <summary>
	''' Only changes made once LoadFlag is 2 mark the settings as changed. Values set while the form
	''' is loading do not.
	''' </summary>
	Private Sub txTimeout_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txTimeout.ValueChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	''' <summary>
	''' txDary, cmbRetryCount, txInterval and cmbSize each repeat the txTimeout trio. Enter selects
	''' the text once LoadFlag is 2, LostFocus always calls mNumericUpDownLostFocus with the control
	''' itself, and ValueChanged marks the settings once LoadFlag is 2.
	''' </summary>
	Private Sub txDary_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txDary.Enter

		Try
			If LoadFlag <> 2 Then Exit Sub
			' As in txTimeout_Enter, the control is looked up through Me.ActiveControl. The text
			' is selected in whichever control the form reports as active, which is not
			' necessarily txDary.
			CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
		Catch ex As Exception

		End Try


	End Sub

	''' <summary>
	''' Same as txTimeout: runs on every focus loss, with no LoadFlag check.
	''' </summary>
	Private Sub txDary_LostFocus(sender As System.Object, e As System.EventArgs) Handles txDary.LostFocus
		Call mNumericUpDownLostFocus(txDary)
	End Sub

	''' <summary>
	''' Same as txTimeout: a change only counts once LoadFlag is 2.
	''' </summary>
	Private Sub txDary_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txDary.ValueChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	''' <summary>
	''' The Enter, LostFocus and ValueChanged handlers of cmbRetryCount match the txTimeout ones
	''' line for line.
	''' </summary>
	Private Sub cmbRetryCount_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRetryCount.Enter

		Try
			If LoadFlag <> 2 Then Exit Sub
			CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
		Catch ex As Exception

		End Try

	End Sub


	''' <summary>
	''' cmbRetryCount is passed to the same routine txTimeout uses. Whatever that routine does on
	''' focus loss applies to this control as well, with no LoadFlag check.
	''' </summary>
	Private Sub cmbRetryCount_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbRetryCount.LostFocus
		Call mNumericUpDownLostFocus(cmbRetryCount)
	End Sub

	Private Sub cmbRetryCount_ValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbRetryCount.ValueChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	''' <summary>
	''' txInterval follows the same three handlers, and its ValueChanged is one more source feeding
	''' the shared mSetDiffFlag call.
	''' </summary>
	Private Sub txInterval_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txInterval.Enter

		Try
			If LoadFlag <> 2 Then Exit Sub
			CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
		Catch ex As Exception

		End Try

	End Sub


	Private Sub txInterval_LostFocus(sender As System.Object, e As System.EventArgs) Handles txInterval.LostFocus
		Call mNumericUpDownLostFocus(txInterval)
	End Sub

	''' <summary>
	''' A change from the spin arrows, from the keyboard or from code raises ValueChanged, so each
	''' one counts once LoadFlag is 2.
	''' </summary>
	Private Sub txInterval_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txInterval.ValueChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub

	''' <summary>
	''' cmbSize is the one control in this group that SetMakerCommand also writes to. That
	''' assignment fires ValueChanged below when the value differs, but it fires neither Enter nor
	''' LostFocus, so mNumericUpDownLostFocus does not run when a preset is copied.
	''' </summary>
	Private Sub cmbSize_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSize.Enter

		Try
			If LoadFlag <> 2 Then Exit Sub
			CType(Me.ActiveControl.Controls.Item(1), TextBox).SelectAll()
		Catch ex As Exception

		End Try

	End Sub

	Private Sub cmbSize_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbSize.LostFocus
		Call mNumericUpDownLostFocus(cmbSize)
	End Sub


	''' <summary>
	''' Setting Value to the number it already holds raises no ValueChanged. A preset whose size
	''' equals the current one therefore does not reach mSetDiffFlag through this handler.
	''' </summary>
	Private Sub cmbSize_ValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbSize.ValueChanged
		If LoadFlag <> 2 Then Exit Sub
		Call mSetDiffFlag(DiffFlag, btnApply)
	End Sub


	''' <summary>
	''' Fills the command entry fields from the preset table row chosen in grdMakerCommand.
	''' </summary>
	Private Sub SetMakerCommand()
		' SNO holds the number read from the grid, and after the subtraction below it is the
		' zero-based index into gMKCmdTBL.
		Dim SNO As Integer
		Dim row As DataGridViewRow


		' With several rows selected, the row visited last wins. With none, nothing is filled in.
		If Me.grdMakerCommand.SelectedRows.Count = 0 Then Exit Sub
		' Only column 0 of each selected row is read. The other columns take no part in choosing
		' the preset.
		For Each row In Me.grdMakerCommand.SelectedRows
			' The order of SelectedRows need not match the top-to-bottom order on screen. With
			' several rows selected, the preset chosen may not be the highest or lowest one
			' visible.
			SNO = CInt(grdMakerCommand(0, row.Index).Value)
		Next


		' Column 0 holds a 1-based number, while gMKCmdTBL is indexed from 0. Example: a row
		' showing 5 reads gMKCmdTBL(4).
		SNO = SNO - 1
		' gMKCmdTBL(SNO) is read again for every field. An SNO outside the table's bounds throws
		' on this first read, before any field has changed, and the exception leaves
		' SetMakerCommand because it has no Try.
		txMemo.Text = gMKCmdTBL(SNO).ascii
		' Only entries 0 to 29 of dt are copied, one per field txAscii1 to txAscii30.
		txAscii1.Text = gMKCmdTBL(SNO).dt(0)
		txAscii2.Text = gMKCmdTBL(SNO).dt(1)
		txAscii3.Text = gMKCmdTBL(SNO).dt(2)
		txAscii4.Text = gMKCmdTBL(SNO).dt(3)
		txAscii5.Text = gMKCmdTBL(SNO).dt(4)
		txAscii6.Text = gMKCmdTBL(SNO).dt(5)
		txAscii7.Text = gMKCmdTBL(SNO).dt(6)
		txAscii8.Text = gMKCmdTBL(SNO).dt(7)
		txAscii9.Text = gMKCmdTBL(SNO).dt(8)
		txAscii10.Text = gMKCmdTBL(SNO).dt(9)
		txAscii11.Text = gMKCmdTBL(SNO).dt(10)
		txAscii12.Text = gMKCmdTBL(SNO).dt(11)
		txAscii13.Text = gMKCmdTBL(SNO).dt(12)
		txAscii14.Text = gMKCmdTBL(SNO).dt(13)
		' The fields are filled in order with no Try. If one assignment throws, the fields before
		' it already hold the new preset, while those after it keep their old text.
		txAscii15.Text = gMKCmdTBL(SNO).dt(14)
		txAscii16.Text = gMKCmdTBL(SNO).dt(15)
		txAscii17.Text = gMKCmdTBL(SNO).dt(16)
		txAscii18.Text = gMKCmdTBL(SNO).dt(17)
		txAscii19.Text = gMKCmdTBL(SNO).dt(18)
		txAscii20.Text = gMKCmdTBL(SNO).dt(19)
		txAscii21.Text = gMKCmdTBL(SNO).dt(20)
		txAscii22.Text = gMKCmdTBL(SNO).dt(21)
		txAscii23.Text = gMKCmdTBL(SNO).dt(22)
		txAscii24.Text = gMKCmdTBL(SNO).dt(23)
		txAscii25.Text = gMKCmdTBL(SNO).dt(24)
		txAscii26.Text = gMKCmdTBL(SNO).dt(25)
		txAscii27.Text = gMKCmdTBL(SNO).dt(26)
		' txAscii28 to txAscii30 are among the fields paired with the lblAscii labels above. Only
		' the txAscii side is set here, and the lblAscii handlers fire only for events of their
		' own label.
		txAscii28.Text = gMKCmdTBL(SNO).dt(27)
		txAscii29.Text = gMKCmdTBL(SNO).dt(28)
		txAscii30.Text = gMKCmdTBL(SNO).dt(29)

		' NumericUpDown throws if the value lies outside its Minimum and Maximum, and there is no
		' Try here. When the value does change, cmbSize_ValueChanged runs and marks the settings
		' as changed once LoadFlag is 2.
		cmbSize.Value = gMKCmdTBL(SNO).size
	End Sub

	''' <summary>
	''' The Insert button and a double-click on a grid cell both copy the selected preset into the
	''' fields.
	''' </summary>
	Private Sub btnInsert2_Click(sender As System.Object, e As System.EventArgs) Handles btnInsert2.Click
		' sender and e are not used, so SetMakerCommand sees no difference between a real click
		' and PerformClick from the grid.
		Call SetMakerCommand()
	End Sub

	''' <summary>
	''' Double-clicking a cell goes through the Insert button, so both actions share one path.
	''' PerformClick does nothing while the button cannot be selected, for example when it is
	''' disabled. A double-click on a header cell also lands here.
	''' </summary>
	Private Sub grdMakerCommand_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMakerCommand.CellDoubleClick
		' e.RowIndex is not used, and a header cell has a RowIndex of -1. The preset copied is
		' whichever row SelectedRows holds, which is not necessarily the row of the cell that was
		' double-clicked.
		btnInsert2.PerformClick()
	End Sub


End Class
End Namespace
