' Lets the user edit a title, command names and check flags held in the shared arrays stName,
' stCheck and gToggle, along with two embedded panels placed on TabPage1 and TabPage2. On load,
' SetControl first creates and places the panel instances. LoadMe then copies array values into
' the text boxes and check boxes and asks each panel to load through its DataLoad. OK runs SaveMe,
' which writes the controls back to the same array slots and asks each panel to save, then calls
' mSaveMe, sets stNameSetFlag and closes. Cancel closes without writing anything back.
Namespace TordaFen
Public Class frmNameEX32

    Private Const INNER_CONTROL_LEFT = 0
    Private Const NUMBER_OF_OPTION = 32
    ''' <summary>
    ''' Both panel fields are created here but replaced in SetTabPage1 and SetTabPage2. The
    ''' replacements are the instances placed on the tab pages and the ones LoadMe and SaveMe work
    ''' with.
    ''' </summary>
    Private DynamicTabPage As New TabPage1Ex32
    Private TabItem As New TabItem2EX32
    Private Sub frmNameEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' SetControl must run before LoadMe because it swaps in the panel instances that are
            ' shown. Loading first would fill objects that are then discarded.
            SetControl()
            LoadMe()
        Catch ex As Exception
            ' A failure in setup or loading is only reported in a message box. The form still
            ' opens, possibly with only some controls filled.
            MsgBox(ex.Message())
            Exit Sub
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' SaveMe fills stName and stCheck from the controls first, so mSaveMe runs with the edited
        ' values already in the arrays.
        SaveMe()
        mSaveMe()
        ' stNameSetFlag is set only on this path; Cancel leaves it as it was.
        stNameSetFlag = True
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes without touching stName, stCheck or the panels, so edits made in the form are
        ' dropped.
        Close()
    End Sub

    Private Sub LoadMe()
        ' Base controls are filled first, then each panel loads through its own DataLoad.
        LoadMeBase()
        LoadMeTabPage1()
        LoadMeTabPage2()
    End Sub

    Private Sub LoadMeBase()

        ' Index 0 of stName holds the title; SaveBase writes it back to the same slot.
        txTitle.Text = stName(0)

        ' Check boxes 1 to 9 mirror stCheck(19) through stCheck(27) in order, and box 10 mirrors
        ' stCheck(224). SaveBase writes them back to the same slots.
        If stCheck(19) = True Then
            chkCmd1.Checked = True
        Else
            chkCmd1.Checked = False
        End If

        If stCheck(20) = True Then
            chkCmd2.Checked = True
        Else
            chkCmd2.Checked = False
        End If

        If stCheck(21) = True Then
            chkCmd3.Checked = True
        Else
            chkCmd3.Checked = False
        End If

        If stCheck(22) = True Then
            chkCmd4.Checked = True
        Else
            chkCmd4.Checked = False
        End If

        If stCheck(23) = True Then
            chkCmd5.Checked = True
        Else
            chkCmd5.Checked = False
        End If

        If stCheck(24) = True Then
            chkCmd6.Checked = True
        Else
            chkCmd6.Checked = False
        End If

        If stCheck(25) = True Then
            chkCmd7.Checked = True
        Else
            chkCmd7.Checked = False
        End If

        If stCheck(26) = True Then
            chkCmd8.Checked = True
        Else
            chkCmd8.Checked = False
        End If

        If stCheck(27) = True Then
            chkCmd9.Checked = True
        Else
            chkCmd9.Checked = False
        End If

        If stCheck(224) = True Then
            chkCmd10.Checked = True
        Else
            chkCmd10.Checked = False
        End If

        ' Rows 1 to 9 use consecutive pairs from stName: row n reads Up from 19 + 2n and Down from
        ' 20 + 2n. For example, row 4 reads stName(27) and stName(28).
        txCmd1Up.Text = stName(21)
        txCmd1Down.Text = stName(22)
        txCmd2Up.Text = stName(23)
        txCmd2Down.Text = stName(24)
        txCmd3Up.Text = stName(25)
        txCmd3Down.Text = stName(26)
        txCmd4Up.Text = stName(27)
        txCmd4Down.Text = stName(28)
        txCmd5Up.Text = stName(29)
        txCmd5Down.Text = stName(30)
        txCmd6Up.Text = stName(31)
        txCmd6Down.Text = stName(32)
        txCmd7Up.Text = stName(33)
        txCmd7Down.Text = stName(34)
        txCmd8Up.Text = stName(35)
        txCmd8Down.Text = stName(36)
        txCmd9Up.Text = stName(37)
        txCmd9Down.Text = stName(38)
        ' Row 10 is read from CommandTable entry 9 rather than from stName, while SaveBase stores
        ' it in stName(534) and stName(535).
        txCmd10Up.Text = ModuleName.CommandTable.GetNameUpPlaneA(9)
        txCmd10Down.Text = ModuleName.CommandTable.GetNameDownPlaneA(9)


        ' Rows 11 to 20 are optional. A row is filled and enabled only when its gToggle entry is
        ' exactly 1; otherwise both boxes are disabled and keep whatever text they already had.
        ' Rows 11 to 19 read pairs starting at stName(67), two per row, so row 15 reads 75 and 76.
        If gToggle(0) = 1 Then
            txCmd11Up.Text = stName(67)
            txCmd11Down.Text = stName(68)
            txCmd11Up.Enabled = True
            txCmd11Down.Enabled = True
        Else
            txCmd11Up.Enabled = False
            txCmd11Down.Enabled = False
        End If

        If gToggle(1) = 1 Then
            txCmd12Up.Text = stName(69)
            txCmd12Down.Text = stName(70)
            txCmd12Up.Enabled = True
            txCmd12Down.Enabled = True
        Else
            txCmd12Up.Enabled = False
            txCmd12Down.Enabled = False
        End If

        If gToggle(2) = 1 Then
            txCmd13Up.Text = stName(71)
            txCmd13Down.Text = stName(72)
            txCmd13Up.Enabled = True
            txCmd13Down.Enabled = True
        Else
            txCmd13Up.Enabled = False
            txCmd13Down.Enabled = False
        End If

        If gToggle(3) = 1 Then
            txCmd14Up.Text = stName(73)
            txCmd14Down.Text = stName(74)
            txCmd14Up.Enabled = True
            txCmd14Down.Enabled = True
        Else
            txCmd14Up.Enabled = False
            txCmd14Down.Enabled = False
        End If

        If gToggle(4) = 1 Then
            txCmd15Up.Text = stName(75)
            txCmd15Down.Text = stName(76)
            txCmd15Up.Enabled = True
            txCmd15Down.Enabled = True
        Else
            txCmd15Up.Enabled = False
            txCmd15Down.Enabled = False
        End If


        If gToggle(5) = 1 Then
            txCmd16Up.Text = stName(77)
            txCmd16Down.Text = stName(78)
            txCmd16Up.Enabled = True
            txCmd16Down.Enabled = True
        Else
            txCmd16Up.Enabled = False
            txCmd16Down.Enabled = False
        End If

        If gToggle(6) = 1 Then
            txCmd17Up.Text = stName(79)
            txCmd17Down.Text = stName(80)
            txCmd17Up.Enabled = True
            txCmd17Down.Enabled = True
        Else
            txCmd17Up.Enabled = False
            txCmd17Down.Enabled = False
        End If

        If gToggle(7) = 1 Then
            txCmd18Up.Text = stName(81)
            txCmd18Down.Text = stName(82)
            txCmd18Up.Enabled = True
            txCmd18Down.Enabled = True
        Else
            txCmd18Up.Enabled = False
            txCmd18Down.Enabled = False
        End If

        If gToggle(8) = 1 Then
            txCmd19Up.Text = stName(83)
            txCmd19Down.Text = stName(84)
            txCmd19Up.Enabled = True
            txCmd19Down.Enabled = True
        Else
            txCmd19Up.Enabled = False
            txCmd19Down.Enabled = False
        End If

        ' Row 20 leaves the run of pairs and uses stName(536) and stName(537).
        If gToggle(9) = 1 Then
            txCmd20Up.Text = stName(536)
            txCmd20Down.Text = stName(537)
            txCmd20Up.Enabled = True
            txCmd20Down.Enabled = True
        Else
            txCmd20Up.Enabled = False
            txCmd20Down.Enabled = False
        End If
    End Sub

    Private Sub LoadMeTabPage1()
        ' Loading is delegated to the panel instance created and placed in SetTabPage1.
        DynamicTabPage.DataLoad()
    End Sub
    Private Sub LoadMeTabPage2()
        ' Loading is delegated to the panel instance created and placed in SetTabPage2.
        TabItem.DataLoad()
    End Sub
    Private Sub SaveMe()
        ' Saving mirrors LoadMe in the same order: base controls first, then each panel's
        ' DataSave.
        SaveBase()
        SavaTabPage1()
        SavaTabPage2()
    End Sub
    Private Sub SaveBase()

        stName(0) = txTitle.Text

        ' Rows 1 to 9 write back to the same stName slots LoadMeBase read from.
        stName(21) = txCmd1Up.Text
        stName(22) = txCmd1Down.Text
        stName(23) = txCmd2Up.Text
        stName(24) = txCmd2Down.Text
        stName(25) = txCmd3Up.Text
        stName(26) = txCmd3Down.Text
        stName(27) = txCmd4Up.Text
        stName(28) = txCmd4Down.Text
        stName(29) = txCmd5Up.Text
        stName(30) = txCmd5Down.Text
        stName(31) = txCmd6Up.Text
        stName(32) = txCmd6Down.Text
        stName(33) = txCmd7Up.Text
        stName(34) = txCmd7Down.Text
        stName(35) = txCmd8Up.Text
        stName(36) = txCmd8Down.Text
        stName(37) = txCmd9Up.Text
        stName(38) = txCmd9Down.Text
        ' Row 10 goes to stName(534) and stName(535), not back into CommandTable.
        stName(534) = txCmd10Up.Text
        stName(535) = txCmd10Down.Text

        ' Each check box is copied to the stCheck slot it was loaded from.
        If chkCmd1.Checked = True Then
            stCheck(19) = True
        Else
            stCheck(19) = False
        End If

        If chkCmd2.Checked = True Then
            stCheck(20) = True
        Else
            stCheck(20) = False
        End If

        If chkCmd3.Checked = True Then
            stCheck(21) = True
        Else
            stCheck(21) = False
        End If

        If chkCmd4.Checked = True Then
            stCheck(22) = True
        Else
            stCheck(22) = False
        End If

        If chkCmd5.Checked = True Then
            stCheck(23) = True
        Else
            stCheck(23) = False
        End If

        If chkCmd6.Checked = True Then
            stCheck(24) = True
        Else
            stCheck(24) = False
        End If

        If chkCmd7.Checked = True Then
            stCheck(25) = True
        Else
            stCheck(25) = False
        End If

        If chkCmd8.Checked = True Then
            stCheck(26) = True
        Else
            stCheck(26) = False
        End If

        If chkCmd9.Checked = True Then
            stCheck(27) = True
        Else
            stCheck(27) = False
        End If


        If chkCmd10.Checked = True Then
            stCheck(224) = True
        Else
            stCheck(224) = False
        End If


        ' Save uses a looser test than load: any nonzero gToggle entry keeps the row's text. Zero
        ' clears both slots to empty strings, so a row switched off never keeps its old names.
        If gToggle(0) <> 0 Then
            stName(67) = txCmd11Up.Text
            stName(68) = txCmd11Down.Text
        Else
            stName(67) = ""
            stName(68) = ""
        End If

        If gToggle(1) <> 0 Then
            stName(69) = txCmd12Up.Text
            stName(70) = txCmd12Down.Text
        Else
            stName(69) = ""
            stName(70) = ""
        End If

        If gToggle(2) <> 0 Then
            stName(71) = txCmd13Up.Text
            stName(72) = txCmd13Down.Text
        Else
            stName(71) = ""
            stName(72) = ""
        End If

        If gToggle(3) <> 0 Then
            stName(73) = txCmd14Up.Text
            stName(74) = txCmd14Down.Text
        Else
            stName(73) = ""
            stName(74) = ""
        End If

        If gToggle(4) <> 0 Then
            stName(75) = txCmd15Up.Text
            stName(76) = txCmd15Down.Text
        Else
            stName(75) = ""
            stName(76) = ""
        End If

        If gToggle(5) <> 0 Then
            stName(77) = txCmd16Up.Text
            stName(78) = txCmd16Down.Text
        Else
            stName(77) = ""
            stName(78) = ""
        End If

        If gToggle(6) <> 0 Then
            stName(79) = txCmd17Up.Text
            stName(80) = txCmd17Down.Text
        Else
            stName(79) = ""
            stName(80) = ""
        End If

        If gToggle(7) <> 0 Then
            stName(81) = txCmd18Up.Text
            stName(82) = txCmd18Down.Text
        Else
            stName(81) = ""
            stName(82) = ""
        End If

        If gToggle(8) <> 0 Then
            stName(83) = txCmd19Up.Text
            stName(84) = txCmd19Down.Text
        Else
            stName(83) = ""
            stName(84) = ""
        End If

        ' Row 20 follows the same rule on stName(536) and stName(537).
        If gToggle(9) <> 0 Then
            stName(536) = txCmd20Up.Text
            stName(537) = txCmd20Down.Text
        Else
            stName(536) = ""
            stName(537) = ""
        End If
    End Sub
    Private Sub SavaTabPage1()
        ' Saving is delegated to the panel that was placed on TabPage1.
        DynamicTabPage.DataSave()
    End Sub
    Private Sub SavaTabPage2()
        ' Saving is delegated to the panel that was placed on TabPage2.
        TabItem.DataSave()
    End Sub

    Private Sub SetControl()
        ' Both panels must exist and be on their tab pages before LoadMe calls their DataLoad.
        SetTabPage1()
        SetTabPage2()
    End Sub

    Private Sub SetTabPage1()
        ' Replaces the field-initialized instance with the one actually added to TabPage1.
        DynamicTabPage = New TabPage1Ex32
        TabPage1.Controls.Add(DynamicTabPage)
        TabItem.Location = New Point(0 + INNER_CONTROL_LEFT, 0)

    End Sub

    Private Sub SetTabPage2()
        Dim X As Integer
        ' X is the first free position to the right of grpCmd, including its right margin. For
        ' example, Left 8, Width 300 and Margin.Right 3 give X = 311.
        X = grpCmd.Left + grpCmd.Size.Width + grpCmd.Margin.Right

        ' Replaces the field-initialized instance with the one added to TabPage2.
        TabItem = New TabItem2EX32
        TabPage2.Controls.Add(TabItem)
        ' The panel sits at X shifted by INNER_CONTROL_LEFT, which is 0, and its top lines up with
        ' grpCmd.
        TabItem.Location = New Point(X + INNER_CONTROL_LEFT, grpCmd.Top)
    End Sub


End Class
End Namespace
