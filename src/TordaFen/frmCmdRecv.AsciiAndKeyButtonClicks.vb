Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every button in both grids routes through btnAsciiClick with the control that raised the
    ''' event, so all insertion logic lives there and this handler only binds one control to it.
    ''' Each handler is wired by its Handles clause, so the order of handlers in the file does not
    ''' matter. Removing or renaming a button in the designer means removing or renaming its handler
    ''' too, or the Handles clause no longer compiles.
    ''' </summary>
    Private Sub btnAscii81_Click(sender As Object, e As EventArgs) Handles btnAscii81.Click
        ' The argument must be this same button. A copied handler that passes a neighbouring
        ' button would act on that neighbour, while the button actually clicked would seem to do
        ' nothing.
        btnAsciiClick(btnAscii81)
    End Sub

    ''' <summary>
    ''' btnAscii82 is bound the same way as btnAscii81. The sender and e parameters are never read,
    ''' so the only thing that tells the shared method which button acted is the argument written
    ''' here.
    ''' </summary>
    Private Sub btnAscii82_Click(sender As Object, e As EventArgs) Handles btnAscii82.Click
        btnAsciiClick(btnAscii82)
    End Sub

    ''' <summary>
    ''' A Handles clause binds through the WithEvents field. If btnAscii83 is assigned a different
    ''' button at run time, this handler moves to the new instance and stops firing for the old one.
    ''' </summary>
    Private Sub btnAscii83_Click(sender As Object, e As EventArgs) Handles btnAscii83.Click
        btnAsciiClick(btnAscii83)
    End Sub

    ''' <summary>
    ''' Because sender is ignored, listing a second button in this Handles clause would make clicks
    ''' on both buttons act on btnAscii84.
    ''' </summary>
    Private Sub btnAscii84_Click(sender As Object, e As EventArgs) Handles btnAscii84.Click
        btnAsciiClick(btnAscii84)
    End Sub

    ''' <summary>
    ''' Any behaviour that differs between btnAscii85 and its neighbours has to come from
    ''' btnAsciiClick. The call made here has the same shape as every other handler in the grid.
    ''' </summary>
    Private Sub btnAscii85_Click(sender As Object, e As EventArgs) Handles btnAscii85.Click
        btnAsciiClick(btnAscii85)
    End Sub

    ''' <summary>
    ''' Each handler makes exactly one call and returns, so a click on btnAscii86 never leads to
    ''' more than that single call from this method.
    ''' </summary>
    Private Sub btnAscii86_Click(sender As Object, e As EventArgs) Handles btnAscii86.Click
        btnAsciiClick(btnAscii86)
    End Sub

    ''' <summary>
    ''' btnAscii87 and btnAscii88 close the first run, 81 to 88. The next handler jumps to 97, so
    ''' the handler numbers in this file do not form one continuous range.
    ''' </summary>
    Private Sub btnAscii87_Click(sender As Object, e As EventArgs) Handles btnAscii87.Click
        btnAsciiClick(btnAscii87)
    End Sub
    Private Sub btnAscii88_Click(sender As Object, e As EventArgs) Handles btnAscii88.Click

        btnAsciiClick(btnAscii88)
    End Sub
    Private Sub btnAscii97_Click(sender As Object, e As EventArgs) Handles btnAscii97.Click

        ' The run 97 to 104 sits 16 above 81 to 88, and 113 to 120 sits 16 above that. Each of
        ' these three runs starts one above a multiple of 16: 80 + 1, 96 + 1 and 112 + 1.
        btnAsciiClick(btnAscii97)
    End Sub


    Private Sub btnAscii98_Click(sender As Object, e As EventArgs) Handles btnAscii98.Click

        btnAsciiClick(btnAscii98)
    End Sub
    Private Sub btnAscii99_Click(sender As Object, e As EventArgs) Handles btnAscii99.Click
        ' btnAscii99 is the third member of the 97 run, 97 + 2 = 99.
        btnAsciiClick(btnAscii99)
    End Sub

    Private Sub btnAscii100_Click(sender As Object, e As EventArgs) Handles btnAscii100.Click

        btnAsciiClick(btnAscii100)
    End Sub

    Private Sub btnAscii101_Click(sender As Object, e As EventArgs) Handles btnAscii101.Click

        btnAsciiClick(btnAscii101)
    End Sub

    Private Sub btnAscii102_Click(sender As Object, e As EventArgs) Handles btnAscii102.Click

        btnAsciiClick(btnAscii102)
    End Sub

    Private Sub btnAscii103_Click(sender As Object, e As EventArgs) Handles btnAscii103.Click

        btnAsciiClick(btnAscii103)
    End Sub

    Private Sub btnAscii104_Click(sender As Object, e As EventArgs) Handles btnAscii104.Click

        ' btnAscii104 ends the 97 run. The eight numbers between it and 113, which are 105 to 112,
        ' get their handlers further down the file.
        btnAsciiClick(btnAscii104)

    End Sub
    ''' <summary>
    ''' btnAscii113 opens the third run that starts one above a multiple of 16, and it covers 113 to
    ''' 120.
    ''' </summary>
    Private Sub btnAscii113_Click(sender As Object, e As EventArgs) Handles btnAscii113.Click

        btnAsciiClick(btnAscii113)
    End Sub

    Private Sub btnAscii114_Click(sender As Object, e As EventArgs) Handles btnAscii114.Click

        btnAsciiClick(btnAscii114)
    End Sub

    Private Sub btnAscii115_Click(sender As Object, e As EventArgs) Handles btnAscii115.Click

        btnAsciiClick(btnAscii115)
    End Sub

    Private Sub btnAscii116_Click(sender As Object, e As EventArgs) Handles btnAscii116.Click

        btnAsciiClick(btnAscii116)
    End Sub

    Private Sub btnAscii117_Click(sender As Object, e As EventArgs) Handles btnAscii117.Click

        btnAsciiClick(btnAscii117)
    End Sub

    Private Sub btnAscii118_Click(sender As Object, e As EventArgs) Handles btnAscii118.Click

        btnAsciiClick(btnAscii118)
    End Sub

    Private Sub btnAscii119_Click(sender As Object, e As EventArgs) Handles btnAscii119.Click

        btnAsciiClick(btnAscii119)
    End Sub

    Private Sub btnAscii120_Click(sender As Object, e As EventArgs) Handles btnAscii120.Click

        ' btnAscii120 closes the runs that begin at 81, 97 and 113, which together cover 24
        ' buttons.
        btnAsciiClick(btnAscii120)
    End Sub

    ''' <summary>
    ''' From btnAscii9 on, the runs start nine above a multiple of 16: 9, 25, 41, 57 and 73, and
    ''' later 89, 105 and 121. Each is again eight long. For example, 41 = 32 + 9, and that run
    ''' covers 41 to 48.
    ''' </summary>
    Private Sub btnAscii9_Click(sender As Object, e As EventArgs) Handles btnAscii9.Click

        btnAsciiClick(btnAscii9)
    End Sub

    Private Sub btnAscii10_Click(sender As Object, e As EventArgs) Handles btnAscii10.Click

        btnAsciiClick(btnAscii10)
    End Sub

    Private Sub btnAscii11_Click(sender As Object, e As EventArgs) Handles btnAscii11.Click


        ' Each button name appears both in the Handles clause and in the call, so a text search
        ' for btnAscii11 finds the handler that acts on it, which helps when renumbering buttons.
        btnAsciiClick(btnAscii11)
    End Sub

    Private Sub btnAscii12_Click(sender As Object, e As EventArgs) Handles btnAscii12.Click

        btnAsciiClick(btnAscii12)
    End Sub

    Private Sub btnAscii13_Click(sender As Object, e As EventArgs) Handles btnAscii13.Click

        btnAsciiClick(btnAscii13)
    End Sub

    Private Sub btnAscii14_Click(sender As Object, e As EventArgs) Handles btnAscii14.Click
        ' btnAscii14 is the sixth member of the 9 run, 9 + 5 = 14.
        btnAsciiClick(btnAscii14)
    End Sub

    Private Sub btnAscii15_Click(sender As Object, e As EventArgs) Handles btnAscii15.Click

        btnAsciiClick(btnAscii15)
    End Sub

    Private Sub btnAscii16_Click(sender As Object, e As EventArgs) Handles btnAscii16.Click

        ' btnAscii16 ends the run 9 to 16, and btnAscii25 starts the next run 16 numbers after 9.
        btnAsciiClick(btnAscii16)
    End Sub
    Private Sub btnAscii25_Click(sender As Object, e As EventArgs) Handles btnAscii25.Click

        btnAsciiClick(btnAscii25)
    End Sub

    Private Sub btnAscii26_Click(sender As Object, e As EventArgs) Handles btnAscii26.Click

        btnAsciiClick(btnAscii26)
    End Sub

    Private Sub btnAscii27_Click(sender As Object, e As EventArgs) Handles btnAscii27.Click

        btnAsciiClick(btnAscii27)
    End Sub

    Private Sub btnAscii28_Click(sender As Object, e As EventArgs) Handles btnAscii28.Click

        btnAsciiClick(btnAscii28)
    End Sub

    Private Sub btnAscii29_Click(sender As Object, e As EventArgs) Handles btnAscii29.Click

        btnAsciiClick(btnAscii29)
    End Sub

    Private Sub btnAscii30_Click(sender As Object, e As EventArgs) Handles btnAscii30.Click

        btnAsciiClick(btnAscii30)
    End Sub

    Private Sub btnAscii31_Click(sender As Object, e As EventArgs) Handles btnAscii31.Click

        btnAsciiClick(btnAscii31)
    End Sub


    Private Sub btnAscii32_Click(sender As Object, e As EventArgs) Handles btnAscii32.Click
        ' btnAscii32 ends the 25 run, since 25 + 8 − 1 = 32. The next run starts at 41, 16 after
        ' 25.
        btnAsciiClick(btnAscii32)
    End Sub

    Private Sub btnAscii41_Click(sender As Object, e As EventArgs) Handles btnAscii41.Click
        ' btnAscii41 starts the third run in the family that begins at 9, since 9 + 2 × 16 = 41.
        btnAsciiClick(btnAscii41)
    End Sub
    Private Sub btnAscii42_Click(sender As Object, e As EventArgs) Handles btnAscii42.Click
        btnAsciiClick(btnAscii42)
    End Sub
    Private Sub btnAscii43_Click(sender As Object, e As EventArgs) Handles btnAscii43.Click
        btnAsciiClick(btnAscii43)
    End Sub
    Private Sub btnAscii44_Click(sender As Object, e As EventArgs) Handles btnAscii44.Click
        btnAsciiClick(btnAscii44)
    End Sub
    Private Sub btnAscii45_Click(sender As Object, e As EventArgs) Handles btnAscii45.Click
        btnAsciiClick(btnAscii45)
    End Sub
    Private Sub btnAscii46_Click(sender As Object, e As EventArgs) Handles btnAscii46.Click
        btnAsciiClick(btnAscii46)
    End Sub
    Private Sub btnAscii47_Click(sender As Object, e As EventArgs) Handles btnAscii47.Click
        btnAsciiClick(btnAscii47)
    End Sub
    Private Sub btnAscii48_Click(sender As Object, e As EventArgs) Handles btnAscii48.Click
        ' btnAscii48 closes the run 41 to 48, and the next one starts at 57.
        btnAsciiClick(btnAscii48)
    End Sub
    Private Sub btnAscii57_Click(sender As Object, e As EventArgs) Handles btnAscii57.Click
        btnAsciiClick(btnAscii57)
    End Sub

    Private Sub btnAscii58_Click(sender As Object, e As EventArgs) Handles btnAscii58.Click
        btnAsciiClick(btnAscii58)
    End Sub
    Private Sub btnAscii59_Click(sender As Object, e As EventArgs) Handles btnAscii59.Click
        btnAsciiClick(btnAscii59)
    End Sub
    Private Sub btnAscii60_Click(sender As Object, e As EventArgs) Handles btnAscii60.Click
        btnAsciiClick(btnAscii60)
    End Sub
    Private Sub btnAscii61_Click(sender As Object, e As EventArgs) Handles btnAscii61.Click
        btnAsciiClick(btnAscii61)
    End Sub
    Private Sub btnAscii62_Click(sender As Object, e As EventArgs) Handles btnAscii62.Click
        btnAsciiClick(btnAscii62)
    End Sub
    Private Sub btnAscii63_Click(sender As Object, e As EventArgs) Handles btnAscii63.Click
        btnAsciiClick(btnAscii63)
    End Sub
    Private Sub btnAscii64_Click(sender As Object, e As EventArgs) Handles btnAscii64.Click
        ' btnAscii64 closes 57 to 64, and 73 follows, keeping the step of 16 between run starts.
        btnAsciiClick(btnAscii64)
    End Sub

    ''' <summary>
    ''' The run from btnAscii73 to btnAscii80 is the fifth run starting nine above a multiple of 16
    ''' in this stretch, since 64 + 9 = 73.
    ''' </summary>
    Private Sub btnAscii73_Click(sender As Object, e As EventArgs) Handles btnAscii73.Click
        btnAsciiClick(btnAscii73)
    End Sub
    Private Sub btnAscii74_Click(sender As Object, e As EventArgs) Handles btnAscii74.Click
        btnAsciiClick(btnAscii74)
    End Sub
    Private Sub btnAscii75_Click(sender As Object, e As EventArgs) Handles btnAscii75.Click
        btnAsciiClick(btnAscii75)
    End Sub
    Private Sub btnAscii76_Click(sender As Object, e As EventArgs) Handles btnAscii76.Click
        btnAsciiClick(btnAscii76)
    End Sub
    Private Sub btnAscii77_Click(sender As Object, e As EventArgs) Handles btnAscii77.Click
        btnAsciiClick(btnAscii77)
    End Sub
    Private Sub btnAscii78_Click(sender As Object, e As EventArgs) Handles btnAscii78.Click
        btnAsciiClick(btnAscii78)
    End Sub
    Private Sub btnAscii79_Click(sender As Object, e As EventArgs) Handles btnAscii79.Click
        btnAsciiClick(btnAscii79)
    End Sub
    Private Sub btnAscii80_Click(sender As Object, e As EventArgs) Handles btnAscii80.Click
        btnAsciiClick(btnAscii80)
    End Sub
    ''' <summary>
    ''' btnAscii89 begins 89 to 96, which sits between the 81 and 97 runs. With 105 to 112 and 121
    ''' to 128 below, every number from 81 to 128 has a handler in this file.
    ''' </summary>
    Private Sub btnAscii89_Click(sender As Object, e As EventArgs) Handles btnAscii89.Click
        btnAsciiClick(btnAscii89)
    End Sub
    Private Sub btnAscii90_Click(sender As Object, e As EventArgs) Handles btnAscii90.Click
        btnAsciiClick(btnAscii90)
    End Sub
    Private Sub btnAscii91_Click(sender As Object, e As EventArgs) Handles btnAscii91.Click
        btnAsciiClick(btnAscii91)
    End Sub

    Private Sub btnAscii92_Click(sender As Object, e As EventArgs) Handles btnAscii92.Click
        btnAsciiClick(btnAscii92)
    End Sub
    Private Sub btnAscii93_Click(sender As Object, e As EventArgs) Handles btnAscii93.Click
        btnAsciiClick(btnAscii93)
    End Sub
    Private Sub btnAscii94_Click(sender As Object, e As EventArgs) Handles btnAscii94.Click
        btnAsciiClick(btnAscii94)
    End Sub
    Private Sub btnAscii95_Click(sender As Object, e As EventArgs) Handles btnAscii95.Click
        btnAsciiClick(btnAscii95)
    End Sub
    Private Sub btnAscii96_Click(sender As Object, e As EventArgs) Handles btnAscii96.Click
        btnAsciiClick(btnAscii96)
    End Sub
    ''' <summary>
    ''' The run 105 to 112 fills the space between the 97 run and the 113 run, so 97 to 120 is now
    ''' continuous.
    ''' </summary>
    Private Sub btnAscii105_Click(sender As Object, e As EventArgs) Handles btnAscii105.Click
        btnAsciiClick(btnAscii105)
    End Sub
    Private Sub btnAscii106_Click(sender As Object, e As EventArgs) Handles btnAscii106.Click
        btnAsciiClick(btnAscii106)
    End Sub
    Private Sub btnAscii107_Click(sender As Object, e As EventArgs) Handles btnAscii107.Click
        btnAsciiClick(btnAscii107)
    End Sub

    Private Sub btnAscii108_Click(sender As Object, e As EventArgs) Handles btnAscii108.Click
        btnAsciiClick(btnAscii108)
    End Sub
    Private Sub btnAscii109_Click(sender As Object, e As EventArgs) Handles btnAscii109.Click
        btnAsciiClick(btnAscii109)
    End Sub
    Private Sub btnAscii110_Click(sender As Object, e As EventArgs) Handles btnAscii110.Click
        btnAsciiClick(btnAscii110)
    End Sub
    Private Sub btnAscii111_Click(sender As Object, e As EventArgs) Handles btnAscii111.Click
        btnAsciiClick(btnAscii111)
    End Sub
    Private Sub btnAscii112_Click(sender As Object, e As EventArgs) Handles btnAscii112.Click
        btnAsciiClick(btnAscii112)
    End Sub
    ''' <summary>
    ''' btnAscii121 opens the last run, 121 to 128, which fills the space above 120.
    ''' </summary>
    Private Sub btnAscii121_Click(sender As Object, e As EventArgs) Handles btnAscii121.Click
        btnAsciiClick(btnAscii121)
    End Sub
    Private Sub btnAscii122_Click(sender As Object, e As EventArgs) Handles btnAscii122.Click
        btnAsciiClick(btnAscii122)
    End Sub
    Private Sub btnAscii123_Click(sender As Object, e As EventArgs) Handles btnAscii123.Click
        btnAsciiClick(btnAscii123)
    End Sub
    Private Sub btnAscii124_Click(sender As Object, e As EventArgs) Handles btnAscii124.Click
        btnAsciiClick(btnAscii124)
    End Sub
    Private Sub btnAscii125_Click(sender As Object, e As EventArgs) Handles btnAscii125.Click
        btnAsciiClick(btnAscii125)
    End Sub

    Private Sub btnAscii126_Click(sender As Object, e As EventArgs) Handles btnAscii126.Click
        btnAsciiClick(btnAscii126)
    End Sub
    Private Sub btnAscii127_Click(sender As Object, e As EventArgs) Handles btnAscii127.Click
        btnAsciiClick(btnAscii127)
    End Sub
    Private Sub btnAscii128_Click(sender As Object, e As EventArgs) Handles btnAscii128.Click
        ' btnAscii128 is the highest number in this grid. The eleven runs of eight, starting at
        ' 81, 97, 113, 9, 25, 41, 57, 73, 89, 105 and 121, give the btnAscii handlers here 88
        ' buttons.
        btnAsciiClick(btnAscii128)
    End Sub


    ''' <summary>
    ''' The btnKey grid calls the same btnAsciiClick as the btnAscii grid, so any change to that
    ''' method changes both grids at once and has to suit both sets of buttons.
    ''' </summary>
    Private Sub btnKey53_Click(sender As Object, e As EventArgs) Handles btnKey53.Click
        ' The btnKey handlers begin with 53 to 62 and only then list 1 to 52, so reading the file
        ' in order does not give the keys in numeric order.
        btnAsciiClick(btnKey53)
    End Sub
    Private Sub btnKey54_Click(sender As Object, e As EventArgs) Handles btnKey54.Click
        btnAsciiClick(btnKey54)
    End Sub
    Private Sub btnKey55_Click(sender As Object, e As EventArgs) Handles btnKey55.Click
        btnAsciiClick(btnKey55)
    End Sub
    Private Sub btnKey56_Click(sender As Object, e As EventArgs) Handles btnKey56.Click
        btnAsciiClick(btnKey56)
    End Sub
    Private Sub btnKey57_Click(sender As Object, e As EventArgs) Handles btnKey57.Click
        btnAsciiClick(btnKey57)
    End Sub
    Private Sub btnKey58_Click(sender As Object, e As EventArgs) Handles btnKey58.Click
        btnAsciiClick(btnKey58)
    End Sub
    Private Sub btnKey59_Click(sender As Object, e As EventArgs) Handles btnKey59.Click
        btnAsciiClick(btnKey59)
    End Sub
    Private Sub btnKey60_Click(sender As Object, e As EventArgs) Handles btnKey60.Click
        btnAsciiClick(btnKey60)
    End Sub
    Private Sub btnKey61_Click(sender As Object, e As EventArgs) Handles btnKey61.Click
        btnAsciiClick(btnKey61)
    End Sub
    Private Sub btnKey62_Click(sender As Object, e As EventArgs) Handles btnKey62.Click
        ' btnKey62 ends the first stretch. Since 62 − 53 + 1 = 10, that stretch has ten handlers.
        btnAsciiClick(btnKey62)
    End Sub
    ''' <summary>
    ''' From btnKey1 the handlers run without a gap through btnKey52, which is 52 consecutive
    ''' numbers.
    ''' </summary>
    Private Sub btnKey1_Click(sender As Object, e As EventArgs) Handles btnKey1.Click
        btnAsciiClick(btnKey1)
    End Sub
    Private Sub btnKey2_Click(sender As Object, e As EventArgs) Handles btnKey2.Click
        btnAsciiClick(btnKey2)
    End Sub
    Private Sub btnKey3_Click(sender As Object, e As EventArgs) Handles btnKey3.Click
        btnAsciiClick(btnKey3)
    End Sub
    Private Sub btnKey4_Click(sender As Object, e As EventArgs) Handles btnKey4.Click
        btnAsciiClick(btnKey4)
    End Sub
    Private Sub btnKey5_Click(sender As Object, e As EventArgs) Handles btnKey5.Click
        btnAsciiClick(btnKey5)
    End Sub
    Private Sub btnKey6_Click(sender As Object, e As EventArgs) Handles btnKey6.Click
        btnAsciiClick(btnKey6)
    End Sub
    Private Sub btnKey7_Click(sender As Object, e As EventArgs) Handles btnKey7.Click
        btnAsciiClick(btnKey7)
    End Sub
    Private Sub btnKey8_Click(sender As Object, e As EventArgs) Handles btnKey8.Click
        btnAsciiClick(btnKey8)
    End Sub
    Private Sub btnKey9_Click(sender As Object, e As EventArgs) Handles btnKey9.Click
        btnAsciiClick(btnKey9)
    End Sub
    Private Sub btnKey10_Click(sender As Object, e As EventArgs) Handles btnKey10.Click
        btnAsciiClick(btnKey10)
    End Sub
    Private Sub btnKey11_Click(sender As Object, e As EventArgs) Handles btnKey11.Click
        btnAsciiClick(btnKey11)
    End Sub
    Private Sub btnKey12_Click(sender As Object, e As EventArgs) Handles btnKey12.Click
        btnAsciiClick(btnKey12)
    End Sub
    Private Sub btnKey13_Click(sender As Object, e As EventArgs) Handles btnKey13.Click
        btnAsciiClick(btnKey13)
    End Sub
    Private Sub btnKey14_Click(sender As Object, e As EventArgs) Handles btnKey14.Click
        btnAsciiClick(btnKey14)
    End Sub
    Private Sub btnKey15_Click(sender As Object, e As EventArgs) Handles btnKey15.Click
        btnAsciiClick(btnKey15)
    End Sub
    Private Sub btnKey16_Click(sender As Object, e As EventArgs) Handles btnKey16.Click
        btnAsciiClick(btnKey16)
    End Sub
    Private Sub btnKey17_Click(sender As Object, e As EventArgs) Handles btnKey17.Click
        btnAsciiClick(btnKey17)
    End Sub
    Private Sub btnKey18_Click(sender As Object, e As EventArgs) Handles btnKey18.Click
        btnAsciiClick(btnKey18)
    End Sub
    Private Sub btnKey19_Click(sender As Object, e As EventArgs) Handles btnKey19.Click
        btnAsciiClick(btnKey19)
    End Sub
    Private Sub btnKey20_Click(sender As Object, e As EventArgs) Handles btnKey20.Click
        btnAsciiClick(btnKey20)
    End Sub
    Private Sub btnKey21_Click(sender As Object, e As EventArgs) Handles btnKey21.Click
        btnAsciiClick(btnKey21)
    End Sub
    Private Sub btnKey22_Click(sender As Object, e As EventArgs) Handles btnKey22.Click
        btnAsciiClick(btnKey22)
    End Sub
    Private Sub btnKey23_Click(sender As Object, e As EventArgs) Handles btnKey23.Click
        btnAsciiClick(btnKey23)
    End Sub

    Private Sub btnKey24_Click(sender As Object, e As EventArgs) Handles btnKey24.Click

        btnAsciiClick(btnKey24)
    End Sub
    Private Sub btnKey25_Click(sender As Object, e As EventArgs) Handles btnKey25.Click
        btnAsciiClick(btnKey25)
    End Sub
    Private Sub btnKey26_Click(sender As Object, e As EventArgs) Handles btnKey26.Click
        btnAsciiClick(btnKey26)
    End Sub
    Private Sub btnKey27_Click(sender As Object, e As EventArgs) Handles btnKey27.Click
        btnAsciiClick(btnKey27)
    End Sub
    Private Sub btnKey28_Click(sender As Object, e As EventArgs) Handles btnKey28.Click
        btnAsciiClick(btnKey28)
    End Sub
    Private Sub btnKey29_Click(sender As Object, e As EventArgs) Handles btnKey29.Click
        btnAsciiClick(btnKey29)
    End Sub
    Private Sub btnKey30_Click(sender As Object, e As EventArgs) Handles btnKey30.Click
        btnAsciiClick(btnKey30)
    End Sub
    Private Sub btnKey31_Click(sender As Object, e As EventArgs) Handles btnKey31.Click
        btnAsciiClick(btnKey31)
    End Sub
    Private Sub btnKey32_Click(sender As Object, e As EventArgs) Handles btnKey32.Click
        btnAsciiClick(btnKey32)
    End Sub
    Private Sub btnKey33_Click(sender As Object, e As EventArgs) Handles btnKey33.Click
        btnAsciiClick(btnKey33)
    End Sub
    Private Sub btnKey34_Click(sender As Object, e As EventArgs) Handles btnKey34.Click
        btnAsciiClick(btnKey34)
    End Sub
    Private Sub btnKey35_Click(sender As Object, e As EventArgs) Handles btnKey35.Click
        btnAsciiClick(btnKey35)
    End Sub
    Private Sub btnKey36_Click(sender As Object, e As EventArgs) Handles btnKey36.Click
        btnAsciiClick(btnKey36)
    End Sub
    Private Sub btnKey37_Click(sender As Object, e As EventArgs) Handles btnKey37.Click
        btnAsciiClick(btnKey37)
    End Sub
    Private Sub btnKey38_Click(sender As Object, e As EventArgs) Handles btnKey38.Click
        btnAsciiClick(btnKey38)
    End Sub
    Private Sub btnKey39_Click(sender As Object, e As EventArgs) Handles btnKey39.Click
        btnAsciiClick(btnKey39)
    End Sub
    Private Sub btnKey40_Click(sender As Object, e As EventArgs) Handles btnKey40.Click
        btnAsciiClick(btnKey40)
    End Sub
    Private Sub btnKey41_Click(sender As Object, e As EventArgs) Handles btnKey41.Click
        btnAsciiClick(btnKey41)
    End Sub
    Private Sub btnKey42_Click(sender As Object, e As EventArgs) Handles btnKey42.Click
        btnAsciiClick(btnKey42)
    End Sub
    Private Sub btnKey43_Click(sender As Object, e As EventArgs) Handles btnKey43.Click
        btnAsciiClick(btnKey43)
    End Sub
    Private Sub btnKey44_Click(sender As Object, e As EventArgs) Handles btnKey44.Click
        btnAsciiClick(btnKey44)
    End Sub
    Private Sub btnKey45_Click(sender As Object, e As EventArgs) Handles btnKey45.Click
        btnAsciiClick(btnKey45)
    End Sub
    Private Sub btnKey46_Click(sender As Object, e As EventArgs) Handles btnKey46.Click
        btnAsciiClick(btnKey46)
    End Sub
    Private Sub btnKey47_Click(sender As Object, e As EventArgs) Handles btnKey47.Click
        btnAsciiClick(btnKey47)
    End Sub
    Private Sub btnKey48_Click(sender As Object, e As EventArgs) Handles btnKey48.Click
        btnAsciiClick(btnKey48)
    End Sub
    Private Sub btnKey49_Click(sender As Object, e As EventArgs) Handles btnKey49.Click
        btnAsciiClick(btnKey49)
    End Sub
    Private Sub btnKey50_Click(sender As Object, e As EventArgs) Handles btnKey50.Click
        btnAsciiClick(btnKey50)
    End Sub
    Private Sub btnKey51_Click(sender As Object, e As EventArgs) Handles btnKey51.Click
        btnAsciiClick(btnKey51)
    End Sub
    Private Sub btnKey52_Click(sender As Object, e As EventArgs) Handles btnKey52.Click
        ' btnKey52 ends the unbroken run. Together with 53 to 62 above, every number from 1 to 62
        ' has a handler.
        btnAsciiClick(btnKey52)
    End Sub
    ''' <summary>
    ''' From btnKey63 the order steps by seven inside each group of five: 63, 70, 77, 84, 91. The
    ''' next group starts one higher, at 64.
    ''' </summary>
    Private Sub btnKey63_Click(sender As Object, e As EventArgs) Handles btnKey63.Click
        btnAsciiClick(btnKey63)
    End Sub
    ''' <summary>
    ''' For example, the fifth handler of this group is 63 + 4 × 7 = 91.
    ''' </summary>
    Private Sub btnKey70_Click(sender As Object, e As EventArgs) Handles btnKey70.Click
        btnAsciiClick(btnKey70)
    End Sub
    Private Sub btnKey77_Click(sender As Object, e As EventArgs) Handles btnKey77.Click
        btnAsciiClick(btnKey77)
    End Sub
    Private Sub btnKey84_Click(sender As Object, e As EventArgs) Handles btnKey84.Click
        btnAsciiClick(btnKey84)
    End Sub
    Private Sub btnKey91_Click(sender As Object, e As EventArgs) Handles btnKey91.Click
        btnAsciiClick(btnKey91)
    End Sub
    ''' <summary>
    ''' The group from 64 runs 64, 71, 78, 85, 92. Each member is one above the matching member of
    ''' the 63 group.
    ''' </summary>
    Private Sub btnKey64_Click(sender As Object, e As EventArgs) Handles btnKey64.Click
        btnAsciiClick(btnKey64)
    End Sub
    Private Sub btnKey71_Click(sender As Object, e As EventArgs) Handles btnKey71.Click
        btnAsciiClick(btnKey71)
    End Sub
    Private Sub btnKey78_Click(sender As Object, e As EventArgs) Handles btnKey78.Click
        btnAsciiClick(btnKey78)
    End Sub
    Private Sub btnKey85_Click(sender As Object, e As EventArgs) Handles btnKey85.Click
        btnAsciiClick(btnKey85)
    End Sub
    Private Sub btnKey92_Click(sender As Object, e As EventArgs) Handles btnKey92.Click
        btnAsciiClick(btnKey92)
    End Sub
    ''' <summary>
    ''' The 65 group runs 65, 72, 79, 86, 93, keeping the same step of seven.
    ''' </summary>
    Private Sub btnKey65_Click(sender As Object, e As EventArgs) Handles btnKey65.Click
        btnAsciiClick(btnKey65)
    End Sub
    Private Sub btnKey72_Click(sender As Object, e As EventArgs) Handles btnKey72.Click
        btnAsciiClick(btnKey72)
    End Sub
    Private Sub btnKey79_Click(sender As Object, e As EventArgs) Handles btnKey79.Click
        btnAsciiClick(btnKey79)
    End Sub
    Private Sub btnKey86_Click(sender As Object, e As EventArgs) Handles btnKey86.Click
        btnAsciiClick(btnKey86)
    End Sub
    Private Sub btnKey93_Click(sender As Object, e As EventArgs) Handles btnKey93.Click
        btnAsciiClick(btnKey93)
    End Sub
    ''' <summary>
    ''' The 66 group runs 66, 73, 80, 87, 94, and its last member is 66 + 4 × 7 = 94.
    ''' </summary>
    Private Sub btnKey66_Click(sender As Object, e As EventArgs) Handles btnKey66.Click
        btnAsciiClick(btnKey66)
    End Sub
    Private Sub btnKey73_Click(sender As Object, e As EventArgs) Handles btnKey73.Click
        btnAsciiClick(btnKey73)
    End Sub
    Private Sub btnKey80_Click(sender As Object, e As EventArgs) Handles btnKey80.Click
        btnAsciiClick(btnKey80)
    End Sub
    Private Sub btnKey87_Click(sender As Object, e As EventArgs) Handles btnKey87.Click
        btnAsciiClick(btnKey87)
    End Sub
    Private Sub btnKey94_Click(sender As Object, e As EventArgs) Handles btnKey94.Click
        btnAsciiClick(btnKey94)
    End Sub
    ''' <summary>
    ''' btnKey67 stands alone, and btnKey68 then opens a group of five, 68, 75, 82, 89, 96. The
    ''' five-member pattern does not hold at 67.
    ''' </summary>
    Private Sub btnKey67_Click(sender As Object, e As EventArgs) Handles btnKey67.Click
        btnAsciiClick(btnKey67)
    End Sub
    Private Sub btnKey68_Click(sender As Object, e As EventArgs) Handles btnKey68.Click
        btnAsciiClick(btnKey68)
    End Sub

    Private Sub btnKey75_Click(sender As Object, e As EventArgs) Handles btnKey75.Click
        btnAsciiClick(btnKey75)
    End Sub
    Private Sub btnKey82_Click(sender As Object, e As EventArgs) Handles btnKey82.Click
        btnAsciiClick(btnKey82)
    End Sub
    Private Sub btnKey89_Click(sender As Object, e As EventArgs) Handles btnKey89.Click
        btnAsciiClick(btnKey89)
    End Sub
    Private Sub btnKey96_Click(sender As Object, e As EventArgs) Handles btnKey96.Click
        btnAsciiClick(btnKey96)
    End Sub
    ''' <summary>
    ''' From btnKey97 the step of seven repeats on a new base: 97, 104, 111, 118, 125, then 98, 105,
    ''' 112, 119, 126. Each group starts one higher than the one before.
    ''' </summary>
    Private Sub btnKey97_Click(sender As Object, e As EventArgs) Handles btnKey97.Click
        btnAsciiClick(btnKey97)
    End Sub
    Private Sub btnKey104_Click(sender As Object, e As EventArgs) Handles btnKey104.Click
        btnAsciiClick(btnKey104)
    End Sub
    Private Sub btnKey111_Click(sender As Object, e As EventArgs) Handles btnKey111.Click
        btnAsciiClick(btnKey111)
    End Sub
    Private Sub btnKey118_Click(sender As Object, e As EventArgs) Handles btnKey118.Click
        btnAsciiClick(btnKey118)
    End Sub
    Private Sub btnKey125_Click(sender As Object, e As EventArgs) Handles btnKey125.Click
        btnAsciiClick(btnKey125)
    End Sub
    Private Sub btnKey98_Click(sender As Object, e As EventArgs) Handles btnKey98.Click
        btnAsciiClick(btnKey98)
    End Sub
    Private Sub btnKey105_Click(sender As Object, e As EventArgs) Handles btnKey105.Click
        btnAsciiClick(btnKey105)
    End Sub
    Private Sub btnKey112_Click(sender As Object, e As EventArgs) Handles btnKey112.Click
        btnAsciiClick(btnKey112)
    End Sub
    Private Sub btnKey119_Click(sender As Object, e As EventArgs) Handles btnKey119.Click
        btnAsciiClick(btnKey119)
    End Sub
    Private Sub btnKey126_Click(sender As Object, e As EventArgs) Handles btnKey126.Click
        btnAsciiClick(btnKey126)
    End Sub
    ''' <summary>
    ''' The 99 group runs 99, 106, 113, 120, 127. The 100 group after it ends at 128, the highest
    ''' btnKey number here.
    ''' </summary>
    Private Sub btnKey99_Click(sender As Object, e As EventArgs) Handles btnKey99.Click
        btnAsciiClick(btnKey99)
    End Sub
    Private Sub btnKey106_Click(sender As Object, e As EventArgs) Handles btnKey106.Click
        btnAsciiClick(btnKey106)
    End Sub
    Private Sub btnKey113_Click(sender As Object, e As EventArgs) Handles btnKey113.Click
        btnAsciiClick(btnKey113)
    End Sub
    Private Sub btnKey120_Click(sender As Object, e As EventArgs) Handles btnKey120.Click
        btnAsciiClick(btnKey120)
    End Sub
    Private Sub btnKey127_Click(sender As Object, e As EventArgs) Handles btnKey127.Click
        btnAsciiClick(btnKey127)
    End Sub
    Private Sub btnKey100_Click(sender As Object, e As EventArgs) Handles btnKey100.Click
        btnAsciiClick(btnKey100)
    End Sub
    Private Sub btnKey107_Click(sender As Object, e As EventArgs) Handles btnKey107.Click
        btnAsciiClick(btnKey107)
    End Sub
    Private Sub btnKey114_Click(sender As Object, e As EventArgs) Handles btnKey114.Click
        btnAsciiClick(btnKey114)
    End Sub
    Private Sub btnKey121_Click(sender As Object, e As EventArgs) Handles btnKey121.Click
        btnAsciiClick(btnKey121)
    End Sub
    Private Sub btnKey128_Click(sender As Object, e As EventArgs) Handles btnKey128.Click
        btnAsciiClick(btnKey128)
    End Sub
    ''' <summary>
    ''' The groups from 101 and 102 have four members each, reaching 122 and 123. A fifth member
    ''' would be 101 + 28 = 129 or 102 + 28 = 130, above the highest number, 128, in this grid.
    ''' </summary>
    Private Sub btnKey101_Click(sender As Object, e As EventArgs) Handles btnKey101.Click
        btnAsciiClick(btnKey101)
    End Sub
    Private Sub btnKey108_Click(sender As Object, e As EventArgs) Handles btnKey108.Click
        btnAsciiClick(btnKey108)
    End Sub
    Private Sub btnKey115_Click(sender As Object, e As EventArgs) Handles btnKey115.Click
        btnAsciiClick(btnKey115)
    End Sub
    Private Sub btnKey122_Click(sender As Object, e As EventArgs) Handles btnKey122.Click
        btnAsciiClick(btnKey122)
    End Sub
    Private Sub btnKey102_Click(sender As Object, e As EventArgs) Handles btnKey102.Click
        btnAsciiClick(btnKey102)
    End Sub
    Private Sub btnKey109_Click(sender As Object, e As EventArgs) Handles btnKey109.Click
        btnAsciiClick(btnKey109)
    End Sub
    Private Sub btnKey116_Click(sender As Object, e As EventArgs) Handles btnKey116.Click
        btnAsciiClick(btnKey116)
    End Sub
    Private Sub btnKey123_Click(sender As Object, e As EventArgs) Handles btnKey123.Click
        btnAsciiClick(btnKey123)
    End Sub
    Private Sub btnKey124_Click(sender As Object, e As EventArgs) Handles btnKey124.Click
        ' btnKey124 stands alone as the last handler of this grid, and it calls the same method as
        ' every button above it.
        btnAsciiClick(btnKey124)
    End Sub
    ''' <summary>
    ''' Each lblAscii label is paired with the txAscii field of the same number, and these handlers
    ''' are the only place that pairing is stated. The numbers in the label and the field must match
    ''' in every handler, or focus on one command's label would act on another command's field.
    ''' </summary>
    Private Sub lblAscii1_GotFocus(sender As Object, e As EventArgs) Handles lblAscii1.GotFocus
        ' Unlike the LostFocus and TextChanged handlers, this call is not gated on LoadFlag.
        ' lblAsciiGotFoucus runs each time the label receives focus, whatever LoadFlag holds at
        ' that moment.
        lblAsciiGotFoucus(lblAscii1, txAscii1)
    End Sub
    ''' <summary>
    ''' This handler is empty, so keystrokes reach lblAscii1 unchanged. Only lblAscii7 rewrites
    ''' typed characters.
    ''' </summary>
    Private Sub lblAscii1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii1.KeyPress

    End Sub
    Private Sub lblAscii1_LostFocus(sender As Object, e As EventArgs) Handles lblAscii1.LostFocus
        ' Each LostFocus handler repeats this same test, so a handler added for a new label needs
        ' the same condition for that label to behave like these.
        If (LoadFlag = 2) Then
            ' With LoadFlag at 2, typing reaches the helper several times: once with 0 for each
            ' Text change, and once more with 1 on leaving. For example, typing three characters
            ' and then tabbing away gives three calls with 0 and one with 1.
            lblAsciiLostFoucus(lblAscii1, txAscii1, 1)
        End If
    End Sub
    ''' <summary>
    ''' TextChanged fires for Text assignments made in code as well as for typing. Without the
    ''' LoadFlag check, every assignment that fills these labels would run the helper.
    ''' </summary>
    Private Sub lblAscii1_TextChanged(sender As Object, e As EventArgs) Handles lblAscii1.TextChanged
        ' Only a LoadFlag of exactly 2 lets the change through. Any other value skips the call
        ' entirely, so nothing reaches the paired field from this event.
        If (LoadFlag = 2) Then

            ' The third argument 0 marks a call from a text change. The focus-leave handlers for
            ' the same label and field pass 1, so the helper can tell the two cases apart.
            lblAsciiLostFoucus(lblAscii1, txAscii1, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii2 pairs with txAscii2. As with label 1, entering the label always calls the focus
    ''' helper.
    ''' </summary>
    Private Sub lblAscii2_GotFocus(sender As Object, e As EventArgs) Handles lblAscii2.GotFocus
        lblAsciiGotFoucus(lblAscii2, txAscii2)
    End Sub
    ''' <summary>
    ''' e.KeyChar is left as typed, so a lower-case letter reaches lblAscii2 in lower case, unlike
    ''' in lblAscii7.
    ''' </summary>
    Private Sub lblAscii2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii2.KeyPress

    End Sub
    ''' <summary>
    ''' Leaving the label calls the same helper as a text change, but with 1. It is also skipped
    ''' unless LoadFlag is 2.
    ''' </summary>
    Private Sub lblAscii2_LostFocus(sender As Object, e As EventArgs) Handles lblAscii2.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii2, txAscii2, 1)
        End If
    End Sub
    Private Sub lblAscii2_TextChanged(sender As Object, e As EventArgs) Handles lblAscii2.TextChanged

        ' The 0 here and the 1 in the LostFocus handler above are the only difference between the
        ' two calls made for label 2.
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii2, txAscii2, 0)
        End If
    End Sub

    ''' <summary>
    ''' For label 3 the pair is passed as two arguments, and no number is passed to the focus
    ''' helper. The match between lblAscii3 and txAscii3 therefore rests entirely on this line.
    ''' </summary>
    Private Sub lblAscii3_GotFocus(sender As Object, e As EventArgs) Handles lblAscii3.GotFocus
        lblAsciiGotFoucus(lblAscii3, txAscii3)
    End Sub
    Private Sub lblAscii3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii3.KeyPress

    End Sub
    ''' <summary>
    ''' The third argument is 1 in every LostFocus handler. Between these handlers only the pair of
    ''' controls changes.
    ''' </summary>
    Private Sub lblAscii3_LostFocus(sender As Object, e As EventArgs) Handles lblAscii3.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii3, txAscii3, 1)
        End If
    End Sub
    Private Sub lblAscii3_TextChanged(sender As Object, e As EventArgs) Handles lblAscii3.TextChanged
        ' If LoadFlag holds any value but 2 when lblAscii3.Text changes, this returns without a
        ' call, though the new text stays on the label.
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii3, txAscii3, 0)
        End If
    End Sub

    ''' <summary>
    ''' Label 4 follows the same pattern, with txAscii4 as its field.
    ''' </summary>
    Private Sub lblAscii4_GotFocus(sender As Object, e As EventArgs) Handles lblAscii4.GotFocus
        lblAsciiGotFoucus(lblAscii4, txAscii4)
    End Sub
    Private Sub lblAscii4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii4.KeyPress

    End Sub
    Private Sub lblAscii4_LostFocus(sender As Object, e As EventArgs) Handles lblAscii4.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii4, txAscii4, 1)
        End If
    End Sub
    ''' <summary>
    ''' TextChanged and LostFocus share the same gate. Whether LoadFlag is set to 2 before or after
    ''' the labels are filled therefore decides whether that filling reaches the helper.
    ''' </summary>
    Private Sub lblAscii4_TextChanged(sender As Object, e As EventArgs) Handles lblAscii4.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii4, txAscii4, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii5 is wired the same way as labels 1 to 4. Pointing it at another field means editing
    ''' the argument in all three non-empty handlers for label 5.
    ''' </summary>
    Private Sub lblAscii5_GotFocus(sender As Object, e As EventArgs) Handles lblAscii5.GotFocus
        lblAsciiGotFoucus(lblAscii5, txAscii5)
    End Sub
    Private Sub lblAscii5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii5.KeyPress

    End Sub
    Private Sub lblAscii5_LostFocus(sender As Object, e As EventArgs) Handles lblAscii5.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii5, txAscii5, 1)
        End If
    End Sub
    ''' <summary>
    ''' Without this handler, text changes on label 5 would not reach the helper, while leaving the
    ''' label would still call it with 1.
    ''' </summary>
    Private Sub lblAscii5_TextChanged(sender As Object, e As EventArgs) Handles lblAscii5.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii5, txAscii5, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii6 pairs with txAscii6 through this handler and the two non-empty handlers below it.
    ''' </summary>
    Private Sub lblAscii6_GotFocus(sender As Object, e As EventArgs) Handles lblAscii6.GotFocus
        lblAsciiGotFoucus(lblAscii6, txAscii6)
    End Sub
    Private Sub lblAscii6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii6.KeyPress

    End Sub
    Private Sub lblAscii6_LostFocus(sender As Object, e As EventArgs) Handles lblAscii6.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii6, txAscii6, 1)
        End If
    End Sub
    Private Sub lblAscii6_TextChanged(sender As Object, e As EventArgs) Handles lblAscii6.TextChanged
        If (LoadFlag = 2) Then

            ' With LoadFlag at 2, a change made in code arrives here just like typing does, so
            ' code that rewrites lblAscii6.Text at that stage also calls the helper with 0.
            lblAsciiLostFoucus(lblAscii6, txAscii6, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii7 uses the same focus helper as the other labels, and only its KeyPress handler
    ''' differs.
    ''' </summary>
    Private Sub lblAscii7_GotFocus(sender As Object, e As EventArgs) Handles lblAscii7.GotFocus
        lblAsciiGotFoucus(lblAscii7, txAscii7)
    End Sub
    ''' <summary>
    ''' Only lblAscii7 changes what is typed: letters are converted to upper case before the control
    ''' receives them. Char.ToUpper returns digits, punctuation and control keys such as Backspace
    ''' unchanged, so editing keys still work.
    ''' </summary>
    Private Sub lblAscii7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii7.KeyPress
        ' Char.ToUpper(Char) follows the current culture's casing rules, so the result for a
        ' non-ASCII letter can depend on the machine's culture setting. KeyPress covers typed
        ' characters only. Text that is pasted or assigned in code reaches the control without
        ' this conversion.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub
    Private Sub lblAscii7_LostFocus(sender As Object, e As EventArgs) Handles lblAscii7.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii7, txAscii7, 1)
        End If
    End Sub
    Private Sub lblAscii7_TextChanged(sender As Object, e As EventArgs) Handles lblAscii7.TextChanged
        If (LoadFlag = 2) Then

            ' KeyPress converts the character before the label takes it, so the Text change behind
            ' this call already holds the upper-case letter.
            lblAsciiLostFoucus(lblAscii7, txAscii7, 0)
        End If
    End Sub

    ''' <summary>
    ''' Label 8 returns to the plain pattern, with an empty KeyPress handler below.
    ''' </summary>
    Private Sub lblAscii8_GotFocus(sender As Object, e As EventArgs) Handles lblAscii8.GotFocus
        lblAsciiGotFoucus(lblAscii8, txAscii8)
    End Sub
    ''' <summary>
    ''' As with most labels, typed characters pass to lblAscii8 without any change.
    ''' </summary>
    Private Sub lblAscii8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii8.KeyPress

    End Sub
    Private Sub lblAscii8_LostFocus(sender As Object, e As EventArgs) Handles lblAscii8.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii8, txAscii8, 1)
        End If
    End Sub
    Private Sub lblAscii8_TextChanged(sender As Object, e As EventArgs) Handles lblAscii8.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii8, txAscii8, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii9 pairs with txAscii9, and entering it calls the focus helper without checking
    ''' LoadFlag.
    ''' </summary>
    Private Sub lblAscii9_GotFocus(sender As Object, e As EventArgs) Handles lblAscii9.GotFocus
        lblAsciiGotFoucus(lblAscii9, txAscii9)
    End Sub
    Private Sub lblAscii9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii9.KeyPress

    End Sub
    Private Sub lblAscii9_LostFocus(sender As Object, e As EventArgs) Handles lblAscii9.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii9, txAscii9, 1)
        End If
    End Sub
    Private Sub lblAscii9_TextChanged(sender As Object, e As EventArgs) Handles lblAscii9.TextChanged
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii9, txAscii9, 0)
        End If
    End Sub

    ''' <summary>
    ''' lblAscii10 and the labels after it keep the same pattern, each paired with the txAscii field
    ''' of the same number.
    ''' </summary>
    Private Sub lblAscii10_GotFocus(sender As Object, e As EventArgs) Handles lblAscii10.GotFocus
        lblAsciiGotFoucus(lblAscii10, txAscii10)
    End Sub

    Private Sub lblAscii10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii10.KeyPress

    End Sub
    Private Sub lblAscii10_LostFocus(sender As Object, e As EventArgs) Handles lblAscii10.LostFocus
        If (LoadFlag = 2) Then
            ' The call with 1 happens only if LoadFlag is still 2 when focus leaves, so leaving
            ' label 10 after LoadFlag has changed does not reach the helper.
            lblAsciiLostFoucus(lblAscii10, txAscii10, 1)
        End If
    End Sub
    Private Sub lblAscii10_TextChanged(sender As Object, e As EventArgs) Handles lblAscii10.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii10, txAscii10, 0)
        End If
    End Sub
    ''' <summary>
    ''' Label 11 is paired with txAscii11 here and in its LostFocus and TextChanged handlers below.
    ''' </summary>
    Private Sub lblAscii11_GotFocus(sender As Object, e As EventArgs) Handles lblAscii11.GotFocus
        lblAsciiGotFoucus(lblAscii11, txAscii11)
    End Sub

    Private Sub lblAscii11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii11.KeyPress

    End Sub
    Private Sub lblAscii11_LostFocus(sender As Object, e As EventArgs) Handles lblAscii11.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii11, txAscii11, 1)
        End If
    End Sub
    Private Sub lblAscii11_TextChanged(sender As Object, e As EventArgs) Handles lblAscii11.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii11, txAscii11, 0)
        End If
    End Sub
    ''' <summary>
    ''' lblAscii12 pairs with txAscii12. Its three non-empty handlers must all name that same field.
    ''' </summary>
    Private Sub lblAscii12_GotFocus(sender As Object, e As EventArgs) Handles lblAscii12.GotFocus
        lblAsciiGotFoucus(lblAscii12, txAscii12)
    End Sub

    Private Sub lblAscii12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii12.KeyPress

    End Sub
    Private Sub lblAscii12_LostFocus(sender As Object, e As EventArgs) Handles lblAscii12.LostFocus
        If (LoadFlag = 2) Then
            lblAsciiLostFoucus(lblAscii12, txAscii12, 1)
        End If
    End Sub
    Private Sub lblAscii12_TextChanged(sender As Object, e As EventArgs) Handles lblAscii12.TextChanged
        If (LoadFlag = 2) Then

            lblAsciiLostFoucus(lblAscii12, txAscii12, 0)
        End If
    End Sub
    ''' <summary>
    ''' lblAscii13 pairs with txAscii13, and entering it runs the focus helper whatever LoadFlag
    ''' holds.
    ''' </summary>
    Private Sub lblAscii13_GotFocus(sender As Object, e As EventArgs) Handles lblAscii13.GotFocus
        lblAsciiGotFoucus(lblAscii13, txAscii13)
    End Sub

    ''' <summary>
    ''' This empty handler leaves typed characters unchanged for label 13, as for every label except
    ''' 7.
    ''' </summary>
    Private Sub lblAscii13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lblAscii13.KeyPress

    End Sub


End Class
End Namespace
