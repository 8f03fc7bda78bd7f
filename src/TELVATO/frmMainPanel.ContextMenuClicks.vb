Imports System.IO.Ports
Imports Microsoft.Win32

Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Edits input 2's two-line name through frmSetName. When the edit is confirmed, the new name
    ''' goes into stName(3)/(4), onto the four buttons that show input 2, and is then saved.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' All name slots are fixed stName indices. Input n uses 2n-1 and 2n, so input 2 is 3/4 and
        ' input 9 is 17/18. OFF uses 19/20. Crosspoint n uses 37+2n/38+2n, so 1 is 39/40 and 9 is
        ' 55/56. Video output n uses 235+2n/236+2n, so 1 is 237/238. Every handler hard-codes its
        ' pair, so moving a slot means editing each handler that touches it. Names are stored and
        ' saved only when stNameSetFlag is True after the dialog. Clearing it first stops a True
        ' left from an earlier edit from applying to this one.
        stNameSetFlag = False
        ' The dialog gets its title and both lines through these shared fields and hands the
        ' edited text back through the same fields. They must be set before ShowDialog and read
        ' only after it returns.
        stNameTitle = My.Resources.STR_IN + " 2"
        ' Both fields are loaded with the stored pair so the dialog opens on the current name. If
        ' it is confirmed unchanged, the same text is written back and saved again.
        stNameString1 = stName(3)
        stNameString2 = stName(4)
        frmSetName.ShowDialog()
        ' ShowDialog does not dispose a form when it closes, so the form is disposed here once the
        ' result fields have been read back.
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            ' Both lines are written back together, so a confirmed dialog replaces the whole pair
            ' even when only one line was changed.
            stName(3) = stNameString1
            stName(4) = stNameString2
            ' Chr(13)+Chr(10) splits the two name lines onto separate lines of the button. Input 2
            ' appears in the row of each of the four outputs, so all four buttons get the new
            ' text.
            btnOut1Ch2.Text = stName(3) + Chr(13) + Chr(10) & stName(4)
            ' In Visual Basic, + ranks above &. So stName(3) and the CR and LF are joined first
            ' and stName(4) is appended last, which gives the same text as an all-& join.
            btnOut2Ch2.Text = stName(3) + Chr(13) + Chr(10) & stName(4)
            btnOut3Ch2.Text = stName(3) + Chr(13) + Chr(10) & stName(4)
            btnOut4Ch2.Text = stName(3) + Chr(13) + Chr(10) & stName(4)
            ' mSaveMe runs only inside the If, so a dialog closed without setting the flag changes
            ' and saves nothing.
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 3 follows the input 2 pattern with the pair moved up by two: 2×3-1 = 5 and 2×3 = 6.
    ''' The read, the write-back and the button lines must all use these two indices.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        stNameSetFlag = False
        ' The title is the resource text, a space and the input number. It only labels the dialog
        ' and does not affect which slots are edited.
        stNameTitle = My.Resources.STR_IN + " 3"
        stNameString1 = stName(5)
        stNameString2 = stName(6)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        ' When the flag stays False, stNameString1/2 may still hold whatever the dialog left in
        ' them. Nothing here reads them, and the next handler overwrites both before its own
        ' dialog opens.
        If stNameSetFlag = True Then
            stName(5) = stNameString1
            stName(6) = stNameString2
            ' Input 3 (slots 5/6) appears in all four output rows, so all four buttons are updated
            ' together.
            btnOut1Ch3.Text = stName(5) + Chr(13) + Chr(10) & stName(6)
            btnOut2Ch3.Text = stName(5) + Chr(13) + Chr(10) & stName(6)
            btnOut3Ch3.Text = stName(5) + Chr(13) + Chr(10) & stName(6)
            btnOut4Ch3.Text = stName(5) + Chr(13) + Chr(10) & stName(6)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 4 edits slots 2×4-1 = 7 and 2×4 = 8.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN + " 4"
        ' The current pair is loaded before the dialog opens. Without this, stNameString1/2 would
        ' still hold another slot's name from an earlier edit, and confirming would write that
        ' name here.
        stNameString1 = stName(7)
        stNameString2 = stName(8)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(7) = stNameString1
            stName(8) = stNameString2
            ' Input 4 (slots 7/8) is shown on each output's button for that input.
            btnOut1Ch4.Text = stName(7) + Chr(13) + Chr(10) & stName(8)
            btnOut2Ch4.Text = stName(7) + Chr(13) + Chr(10) & stName(8)
            btnOut3Ch4.Text = stName(7) + Chr(13) + Chr(10) & stName(8)
            btnOut4Ch4.Text = stName(7) + Chr(13) + Chr(10) & stName(8)
            ' stName already holds the new pair before mSaveMe runs, so anything mSaveMe reads
            ' from stName sees this edit.
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 5 edits slots 9 and 10 (2×5-1 and 2×5).
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN + " 5"
        stNameString1 = stName(9)
        stNameString2 = stName(10)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        ' An empty entry is accepted as it is when the flag is True. With both lines empty, the
        ' four buttons show only the line break.
        If stNameSetFlag = True Then
            stName(9) = stNameString1
            stName(10) = stNameString2
            ' Input 5 uses slots 9/10. All four output rows are refreshed.
            btnOut1Ch5.Text = stName(9) + Chr(13) + Chr(10) & stName(10)
            btnOut2Ch5.Text = stName(9) + Chr(13) + Chr(10) & stName(10)
            btnOut3Ch5.Text = stName(9) + Chr(13) + Chr(10) & stName(10)
            btnOut4Ch5.Text = stName(9) + Chr(13) + Chr(10) & stName(10)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 6 edits slots 11 and 12.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN + " 6"
        stNameString1 = stName(11)
        stNameString2 = stName(12)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(11) = stNameString1
            stName(12) = stNameString2
            ' Input 6 uses slots 11/12. All four output rows are refreshed.
            btnOut1Ch6.Text = stName(11) + Chr(13) + Chr(10) & stName(12)
            btnOut2Ch6.Text = stName(11) + Chr(13) + Chr(10) & stName(12)
            btnOut3Ch6.Text = stName(11) + Chr(13) + Chr(10) & stName(12)
            btnOut4Ch6.Text = stName(11) + Chr(13) + Chr(10) & stName(12)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 7 edits slots 13 and 14.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN + " 7"
        stNameString1 = stName(13)
        stNameString2 = stName(14)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(13) = stNameString1
            stName(14) = stNameString2
            ' Input 7 uses slots 13/14. All four output rows are refreshed.
            btnOut1Ch7.Text = stName(13) + Chr(13) + Chr(10) & stName(14)
            btnOut2Ch7.Text = stName(13) + Chr(13) + Chr(10) & stName(14)
            btnOut3Ch7.Text = stName(13) + Chr(13) + Chr(10) & stName(14)
            btnOut4Ch7.Text = stName(13) + Chr(13) + Chr(10) & stName(14)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Input 8 edits slots 15 and 16. Input 9 owns the next pair, 17/18, so an index off by one
    ''' here would overwrite a neighbouring name.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN + " 8"
        stNameString1 = stName(15)
        stNameString2 = stName(16)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(15) = stNameString1
            stName(16) = stNameString2
            ' Input 8 uses slots 15/16. All four output rows are refreshed.
            btnOut1Ch8.Text = stName(15) + Chr(13) + Chr(10) & stName(16)
            btnOut2Ch8.Text = stName(15) + Chr(13) + Chr(10) & stName(16)
            btnOut3Ch8.Text = stName(15) + Chr(13) + Chr(10) & stName(16)
            btnOut4Ch8.Text = stName(15) + Chr(13) + Chr(10) & stName(16)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' ToolStripMenuItem32 edits input 9 (slots 17/18). Handler numbers do not follow the order of
    ''' the items they edit.
    ''' </summary>
    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        stNameSetFlag = False
        ' The title shows input 9, which matches slots 2×9-1 = 17 and 2×9 = 18 used below.
        stNameTitle = My.Resources.STR_IN + " 9"
        stNameString1 = stName(17)
        stNameString2 = stName(18)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(17) = stNameString1
            stName(18) = stNameString2
            ' Input 9 uses slots 17/18. All four output rows are refreshed.
            btnOut1Ch9.Text = stName(17) + Chr(13) + Chr(10) & stName(18)
            btnOut2Ch9.Text = stName(17) + Chr(13) + Chr(10) & stName(18)
            btnOut3Ch9.Text = stName(17) + Chr(13) + Chr(10) & stName(18)
            btnOut4Ch9.Text = stName(17) + Chr(13) + Chr(10) & stName(18)
            mSaveMe()
        End If
    End Sub

    ''' <summary>
    ''' The output-off label uses slots 19/20 and is shown on the OFF button of all four outputs.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' The OFF pair, 19/20, comes directly after input 9's 17/18.
        stNameSetFlag = False
        ' The title is the OFF resource text alone, with no number appended, because there is a
        ' single OFF label.
        stNameTitle = My.Resources.STR_OFF
        stNameString1 = stName(19)
        stNameString2 = stName(20)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(19) = stNameString1
            stName(20) = stNameString2
            ' Each output has its own OFF button, and all four carry the same label.
            btnOut1OFF.Text = stName(19) + Chr(13) + Chr(10) & stName(20)
            btnOut2OFF.Text = stName(19) + Chr(13) + Chr(10) & stName(20)
            btnOut3OFF.Text = stName(19) + Chr(13) + Chr(10) & stName(20)
            btnOut4OFF.Text = stName(19) + Chr(13) + Chr(10) & stName(20)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 1 label uses slots 39/40 and appears only on btnCrs1, the button whose click
    ''' sends the memory 1 recall below.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ' Crosspoint 1 edits 37+2×1 = 39 and 38+2×1 = 40.
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 1"
        stNameString1 = stName(39)
        stNameString2 = stName(40)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(39) = stNameString1
            stName(40) = stNameString2
            ' Only the button text changes here. The command sent by btnCrs1's click stays @RCM,1
            ' whatever label it shows.
            btnCrs1.Text = stName(39) + Chr(13) + Chr(10) & stName(40)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 2 edits 37+2×2 = 41 and 38+2×2 = 42. Its label goes on btnCrs2, the button
    ''' handled by btnMem2_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 2"
        stNameString1 = stName(41)
        stNameString2 = stName(42)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(41) = stNameString1
            stName(42) = stNameString2
            btnCrs2.Text = stName(41) + Chr(13) + Chr(10) & stName(42)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 3"
        stNameString1 = stName(43)
        stNameString2 = stName(44)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(43) = stNameString1
            stName(44) = stNameString2
            btnCrs3.Text = stName(43) + Chr(13) + Chr(10) & stName(44)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 4 edits 45/46. Its label goes on btnCrs4, whose click is handled by
    ''' btnMem4_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 4"
        stNameString1 = stName(45)
        stNameString2 = stName(46)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(45) = stNameString1
            stName(46) = stNameString2
            btnCrs4.Text = stName(45) + Chr(13) + Chr(10) & stName(46)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 5 edits 47/48. Each crosspoint label goes on a single button, not on one button
    ''' per output as input names do.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 5"
        stNameString1 = stName(47)
        stNameString2 = stName(48)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(47) = stNameString1
            stName(48) = stNameString2
            btnCrs5.Text = stName(47) + Chr(13) + Chr(10) & stName(48)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 6 edits 37+2×6 = 49 and 38+2×6 = 50.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 6"
        stNameString1 = stName(49)
        stNameString2 = stName(50)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(49) = stNameString1
            stName(50) = stNameString2
            btnCrs6.Text = stName(49) + Chr(13) + Chr(10) & stName(50)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 7 edits 51/52.
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 7"
        stNameString1 = stName(51)
        stNameString2 = stName(52)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(51) = stNameString1
            stName(52) = stNameString2
            btnCrs7.Text = stName(51) + Chr(13) + Chr(10) & stName(52)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Crosspoint 8 edits 53/54.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 8"
        stNameString1 = stName(53)
        stNameString2 = stName(54)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(53) = stNameString1
            stName(54) = stNameString2
            btnCrs8.Text = stName(53) + Chr(13) + Chr(10) & stName(54)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' ToolStripMenuItem30 edits crosspoint 9 (slots 55/56).
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        ' Crosspoint 9 closes the crosspoint block at 55/56. The command base pairs run from 21 to
        ' 38 and their alternate pairs start at 67, so none of these ranges overlap.
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CRS_PNT + " 9"
        stNameString1 = stName(55)
        stNameString2 = stName(56)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(55) = stNameString1
            stName(56) = stNameString2
            btnCrs9.Text = stName(55) + Chr(13) + Chr(10) & stName(56)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ' The pair edited for command A depends on its toggle state. When gToggle(0) is not 1, the
        ' pair is 21/22. When it is 1, gToggleStatus(0) = 1 keeps 21/22 and any other status picks
        ' 67/68. For example, gToggle(0) = 1 with gToggleStatus(0) = 0 edits 67/68.
        Dim stN1 As Integer, stN2 As Integer
        If gToggle(0) <> 1 Then
            stN1 = 21
            stN2 = 22
        Else
            If gToggleStatus(0) = 1 Then
                stN1 = 21
                stN2 = 22
            Else
                stN1 = 67
                stN2 = 68
            End If
        End If
        ' stN1 and stN2 are set on every branch above, so the reads and writes below always use
        ' one of the two pairs and never a default index.
        stNameSetFlag = False
        ' The title names only the command letter, so the dialog looks the same whichever of the
        ' two pairs is open.
        stNameTitle = My.Resources.STR_CMD_SHORT + " A"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            ' The same stN1/stN2 are used for the read, the write-back and this text, so btnCmd1
            ' shows the pair just edited, whichever toggle branch chose it.
            btnCmd1.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        ' Same rule as command A with toggle index 1: slots 23/24, or 69/70 when the toggle picks
        ' the second pair.
        Dim stN1 As Integer, stN2 As Integer
        ' For example, gToggle(1) = 1 with gToggleStatus(1) = 2 takes the inner Else and edits
        ' 69/70. Any gToggle(1) other than 1 edits 23/24 without looking at gToggleStatus(1).
        If gToggle(1) <> 1 Then
            stN1 = 23
            stN2 = 24
        Else
            If gToggleStatus(1) = 1 Then
                stN1 = 23
                stN2 = 24
            Else
                stN1 = 69
                stN2 = 70
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " B"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd2.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        ' Same rule with toggle index 2: slots 25/26, or 71/72.
        Dim stN1 As Integer, stN2 As Integer
        ' Each alternate pair sits 46 above its base pair: 25+46 = 71 and 26+46 = 72.
        If gToggle(2) <> 1 Then
            stN1 = 25
            stN2 = 26
        Else
            If gToggleStatus(2) = 1 Then
                stN1 = 25
                stN2 = 26
            Else
                stN1 = 71
                stN2 = 72
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " C"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd3.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        ' Same rule with toggle index 3: slots 27/28, or 73/74.
        Dim stN1 As Integer, stN2 As Integer
        ' gToggleStatus(3) is read only when gToggle(3) is 1. Otherwise its value has no effect on
        ' which slots are edited.
        If gToggle(3) <> 1 Then
            stN1 = 27
            stN2 = 28
        Else
            If gToggleStatus(3) = 1 Then
                stN1 = 27
                stN2 = 28
            Else
                stN1 = 73
                stN2 = 74
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " D"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd4.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        ' Same rule with toggle index 4: slots 29/30, or 75/76.
        Dim stN1 As Integer, stN2 As Integer
        ' The toggle index is the command letter's position counted from zero. A is 0, so E is 4,
        ' which gives 21+2×4 = 29 for the base pair and 67+2×4 = 75 for the alternate.
        If gToggle(4) <> 1 Then
            stN1 = 29
            stN2 = 30
        Else
            If gToggleStatus(4) = 1 Then
                stN1 = 29
                stN2 = 30
            Else
                stN1 = 75
                stN2 = 76
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " E"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd5.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ' Same rule with toggle index 5: slots 31/32, or 77/78.
        Dim stN1 As Integer, stN2 As Integer
        ' Only the selected pair is written. The other pair for command F keeps its stored text
        ' until the toggle state selects it and this menu is opened again.
        If gToggle(5) <> 1 Then
            stN1 = 31
            stN2 = 32
        Else
            If gToggleStatus(5) = 1 Then
                stN1 = 31
                stN2 = 32
            Else
                stN1 = 77
                stN2 = 78
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " F"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd6.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        ' Same rule with toggle index 6: slots 33/34, or 79/80.
        Dim stN1 As Integer, stN2 As Integer
        If gToggle(6) <> 1 Then
            stN1 = 33
            stN2 = 34
        Else
            If gToggleStatus(6) = 1 Then
                stN1 = 33
                stN2 = 34
            Else
                stN1 = 79
                stN2 = 80
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " G"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd7.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        ' Same rule with toggle index 7: slots 35/36, or 81/82.
        Dim stN1 As Integer, stN2 As Integer
        ' Only a status of exactly 1 keeps the base pair 35/36. A status of 0, or any other value,
        ' edits 81/82 instead.
        If gToggle(7) <> 1 Then
            stN1 = 35
            stN2 = 36
        Else
            If gToggleStatus(7) = 1 Then
                stN1 = 35
                stN2 = 36
            Else
                stN1 = 81
                stN2 = 82
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " H"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd8.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click
        ' Same rule with toggle index 8: slots 37/38, or 83/84.
        Dim stN1 As Integer, stN2 As Integer
        ' Command I's base pair 37/38 sits just below crosspoint 1's 39/40, and its alternate
        ' 83/84 ends the alternate range that starts at 67.
        If gToggle(8) <> 1 Then
            stN1 = 37
            stN2 = 38
        Else
            If gToggleStatus(8) = 1 Then
                stN1 = 37
                stN2 = 38
            Else
                stN1 = 83
                stN2 = 84
            End If
        End If
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_CMD_SHORT + " I"
        stNameString1 = stName(stN1)
        stNameString2 = stName(stN2)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(stN1) = stNameString1
            stName(stN2) = stNameString2
            btnCmd9.Text = stName(stN1) + Chr(13) + Chr(10) & stName(stN2)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Video output 1 label uses slots 237/238. Unlike the buttons, the label text comes from
    ''' VideoAudioSetName, given the two entered lines, 0 and the output number.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        ' Video output 1 edits 235+2×1 = 237 and 236+2×1 = 238.
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_VIDEO + " 1"
        stNameString1 = stName(237)
        stNameString2 = stName(238)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(237) = stNameString1
            stName(238) = stNameString2
            ' The strings passed are the ones just stored into stName(237)/(238), so label and
            ' stored name agree.
            lblOut1Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 1)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Video output 2 edits 235+2×2 = 239 and 236+2×2 = 240.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_VIDEO + " 2"
        stNameString1 = stName(239)
        stNameString2 = stName(240)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(239) = stNameString1
            stName(240) = stNameString2
            ' Output number 2 is passed so the label for the second output is built. The other
            ' arguments follow output 1.
            lblOut2Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 2)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' Video output 3 edits 241/242 and passes 3 as the output number to VideoAudioSetName.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_VIDEO + " 3"
        stNameString1 = stName(241)
        stNameString2 = stName(242)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(241) = stNameString1
            stName(242) = stNameString2
            lblOut3Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 3)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' ToolStripMenuItem31 edits video output 4 (slots 243/244).
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_VIDEO + " 4"
        stNameString1 = stName(243)
        stNameString2 = stName(244)
        frmSetName.ShowDialog()
        frmSetName.Dispose()
        If stNameSetFlag = True Then
            stName(243) = stNameString1
            stName(244) = stNameString2
            ' stName(243)/(244) are written before the label is set and before mSaveMe runs. This
            ' is the same store-then-save order the button handlers use.
            lblOut4Name.Text = VideoAudioSetName(stNameString1, stNameString2, 0, 4)
            mSaveMe()
        End If
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, ties this method to btnCrs1. A click does nothing
    ''' unless LoadFlag is exactly 2 and neither stDemoFlag nor gTimeOutFlag is set.
    ''' </summary>
    Private Sub btnMem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs1.Click
        Dim sT As String
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        ' ChkExc is called only after the three flag tests pass. A True result ends the handler
        ' before any message is sent.
        If ChkExc() Then Exit Sub
        ' The number after the comma is the memory to recall. btnCrs1 to btnCrs4 send 1 to 4.
        sT = mSendMessage("@RCM,1", True, 3, True)
    End Sub
    ''' <summary>
    ''' This uses the same guard chain as btnMem1_Click, in the same order. Only the memory number
    ''' in the message differs.
    ''' </summary>
    Private Sub btnMem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs2.Click
        Dim sT As String
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub
        ' For btnCrs2 the message is @RCM,2. The arguments after it are the same as for the other
        ' recall buttons.
        sT = mSendMessage("@RCM,2", True, 3, True)
    End Sub
    Private Sub btnMem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs3.Click
        Dim sT As String
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub
        ' btnCrs3 recalls memory 3. Renaming crosspoint 3 through ToolStripMenuItem12 changes this
        ' button's text but leaves this message unchanged.
        sT = mSendMessage("@RCM,3", True, 3, True)
    End Sub
    Private Sub btnMem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrs4.Click
        Dim sT As String
        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        If ChkExc() Then Exit Sub
        ' btnCrs4 sends memory 4. The same guard chain runs first, so a click while LoadFlag is
        ' not 2 sends nothing.
        sT = mSendMessage("@RCM,4", True, 3, True)
    End Sub

End Class
End Namespace
