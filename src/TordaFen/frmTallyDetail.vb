' Edits which function a single tally entry is assigned to, using the shared table stTallyDataTBL
' and the index held in gTally_Data. Load fills the combo lists for the current machine type and
' resets every selection. The first Paint then copies the table entry at gTally_Data into the
' controls and enables only the group for its Kind. Loadflag gates all change handlers so that
' this set-up does not mark the form as edited; once it reaches 2, each user change goes through
' mSetDiffFlag with DiffFlag and the Apply button. Apply, or an OK the user confirms, rebuilds the
' Kind and node values from the controls, finds the matching table index and writes it back to
' gTally_Data.
Namespace TordaFen
Public Class frmTallyDetail
    ''' <summary>
    ''' Tracks whether the controls differ from the last applied state. It is only passed to
    ''' mSetDiffFlag and mClearDiffFlag, and the OK button reads it to decide whether to confirm and
    ''' save.
    ''' </summary>
    Private DiffFlag As Boolean
    ''' <summary>
    ''' Load stage: 0 from Load until the first Paint has copied the table entry into the controls,
    ''' then 2. Every change handler exits unless it is 2, so selections made by code during set-up
    ''' never count as user edits.
    ''' </summary>
    Private Loadflag As Integer

#Region "フォーカス制御"
    '他コントロールからでもエンターキーでタブ移動する(キー制御)
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        ' Enter acts like Tab here. Enter alone moves focus to the next control and Shift+Enter to
        ' the previous one, while Enter with Ctrl or Alt and all other keys get the default
        ' handling.
        Dim FocusCtrl As Control = Me.ActiveControl

        Try

            ' フォーカスがあるコントロールがある場合
            If Not FocusCtrl Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", FocusCtrl.Name)
                ' A focused Button keeps the default behaviour, so Enter still clicks it instead
                ' of moving focus.
                If FocusCtrl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If


            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Masking with Keys.KeyCode strips the modifier bits, so Shift+Enter still matches;
            ' the second test rejects any combination that includes Ctrl or Alt.
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Enter キーのみが押された場合 (シフトキーは可)
                Call ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' Returning True marks the key as handled, so the focused control never receives
                ' the Enter.
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception

        End Try


    End Function
#End Region

    ''' <summary>
    ''' Puts every combo on its first item and the display and audio option buttons on their first
    ''' choice. It relies on DisplayMe having filled the lists first: setting SelectedIndex to 0 on
    ''' an empty combo throws, and the catch then skips the remaining lines. The first Paint
    ''' overwrites these defaults with the stored entry.
    ''' </summary>
    Private Sub ValueControl()

        Try

            cmbOutCh.SelectedIndex = 0
            cmbInCh.SelectedIndex = 0
            cmbSwitchingMode.SelectedIndex = 0
            cmbVAOutCh.SelectedIndex = 0
            cmbVAInCh.SelectedIndex = 0
            cmbVASwitchingMode.SelectedIndex = 0
            cmbCrossPoint.SelectedIndex = 0
            cmbMemory.SelectedIndex = 0
            cmbCommandNo.SelectedIndex = 0
            rdoDisplay1.Checked = True
            cmbAudioControl.SelectedIndex = 0
            rdoUp.Checked = True
            cmbOthers.SelectedIndex = 0

        Catch ex As Exception

        End Try

    End Sub

    'pKindでコントロールを有効化
    Private Sub EnabledControl(pKind As Integer)

        ' Every detail control is disabled first so that at most one group ends up enabled. A kind
        ' with no case below, such as 0, 7, 10 or 11, leaves all of them disabled.
        cmbOutCh.Enabled = False
        cmbInCh.Enabled = False
        cmbSwitchingMode.Enabled = False
        cmbVAOutCh.Enabled = False
        cmbVAInCh.Enabled = False
        cmbVASwitchingMode.Enabled = False
        cmbCrossPoint.Enabled = False
        cmbMemory.Enabled = False
        cmbCommandNo.Enabled = False

        grpDisplay.Enabled = False

        ' This overrides the enabled state DisplayMe chose for the audio list by machine type: the
        ' list is enabled again for kind 9 on every model.
        cmbAudioControl.Enabled = False
        grpAudio.Enabled = False
        cmbOthers.Enabled = False

        ' Kinds map to groups: 1 output and input channel, 2 switching mode, 3 the VA mode with
        ' its own channels, 4 cross point, 5 memory, 6 command, 8 display group, 9 audio list and
        ' its direction group, 12 the other-functions list.
        Select Case pKind
            Case 1
                cmbOutCh.Enabled = True
                cmbInCh.Enabled = True
            Case 2
                cmbSwitchingMode.Enabled = True
            Case 3
                cmbVASwitchingMode.Enabled = True
                cmbVAOutCh.Enabled = True
                cmbVAInCh.Enabled = True
            Case 4
                cmbCrossPoint.Enabled = True
            Case 5
                cmbMemory.Enabled = True
            Case 6
                cmbCommandNo.Enabled = True
            Case 8
                grpDisplay.Enabled = True
            Case 9
                cmbAudioControl.Enabled = True
                grpAudio.Enabled = True
            Case 12
                cmbOthers.Enabled = True
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Copies table entry pID into the controls. The Kind picks which option button to check, and
    ''' the node values become combo indexes or option choices. Node values are used directly as
    ''' SelectedIndex, so they must lie within the lists DisplayMe built; for example cmbInCh index
    ''' 0 is the OFF item, so Node2 = 3 selects IN 3. Kinds without a case, such as 7, 10 and 11,
    ''' check nothing.
    ''' </summary>
    Private Sub SetDataMe(pID As Integer)

        Select Case stTallyDataTBL(pID).Kind
            Case 0
                chkNone.Checked = True
            Case 1
                chkSwiching.Checked = True
                cmbOutCh.SelectedIndex = stTallyDataTBL(pID).Node1
                cmbInCh.SelectedIndex = stTallyDataTBL(pID).Node2
            Case 2
                chkSwichingMode.Checked = True
                cmbSwitchingMode.SelectedIndex = stTallyDataTBL(pID).Node1
            Case 3
                chkSwSwitch.Checked = True
                cmbVASwitchingMode.SelectedIndex = stTallyDataTBL(pID).Node1
                cmbVAOutCh.SelectedIndex = stTallyDataTBL(pID).Node2
                cmbVAInCh.SelectedIndex = stTallyDataTBL(pID).Node3
            Case 4
                chkCrossPoint.Checked = True
                cmbCrossPoint.SelectedIndex = stTallyDataTBL(pID).Node1
            Case 5
                chkMemory.Checked = True
                cmbMemory.SelectedIndex = stTallyDataTBL(pID).Node1
            Case 6
                chkCommand.Checked = True
                cmbCommandNo.SelectedIndex = stTallyDataTBL(pID).Node1
            Case 8

                chkDisplayPower.Checked = True
                ' Node1 values 1 to 4 select the matching display option. Any other value,
                ' including 0, leaves all four unchecked, which MySet reads back as 0.
                Select Case stTallyDataTBL(pID).Node1
                    Case 1

                        rdoDisplay1.Checked = True
                        rdoDisplay2.Checked = False
                        rdoDisplay3.Checked = False
                        rdoDisplay4.Checked = False
                    Case 2
                        rdoDisplay1.Checked = False
                        rdoDisplay2.Checked = True
                        rdoDisplay3.Checked = False
                        rdoDisplay4.Checked = False
                    Case 3
                        rdoDisplay1.Checked = False
                        rdoDisplay2.Checked = False
                        rdoDisplay3.Checked = True
                        rdoDisplay4.Checked = False
                    Case 4
                        rdoDisplay1.Checked = False
                        rdoDisplay2.Checked = False
                        rdoDisplay3.Checked = False
                        rdoDisplay4.Checked = True
                    Case Else
                        rdoDisplay1.Checked = False
                        rdoDisplay2.Checked = False
                        rdoDisplay3.Checked = False
                        rdoDisplay4.Checked = False

                End Select

            Case 9
                chkAudio.Checked = True
                cmbAudioControl.SelectedIndex = stTallyDataTBL(pID).Node1
                ' Node2 values 1, 2 and 3 mean up, down and mute, the same codes MySet writes; any
                ' other value clears all three.
                Select Case stTallyDataTBL(pID).Node2
                    Case 1
                        rdoUp.Checked = True
                        rdoDown.Checked = False
                        rdoMute.Checked = False
                    Case 2
                        rdoUp.Checked = False
                        rdoDown.Checked = True
                        rdoMute.Checked = False
                    Case 3
                        rdoUp.Checked = False
                        rdoDown.Checked = False
                        rdoMute.Checked = True
                    Case Else
                        rdoUp.Checked = False
                        rdoDown.Checked = False
                        rdoMute.Checked = False

                End Select
            Case 12
                chkEtc.Checked = True
                cmbOthers.SelectedIndex = stTallyDataTBL(pID).Node1
            Case Else

        End Select
    End Sub



    ''' <summary>
    ''' Rebuilds the option lists, whose item order defines the index values stored in the table.
    ''' Output lists start with OUT 1 at index 0, so with stOutputMax = 8 the indexes run 0 to 7 for
    ''' OUT 1 to OUT 8. Input lists put the OFF item at index 0, so index n is IN n.
    ''' </summary>
    Private Sub DisplayMe()


        '信号出力
        cmbOutCh.Items.Clear()
        For i = 0 To stOutputMax - 1
            cmbOutCh.Items.Add(My.Resources.STR_OUT & " " & i + 1)
        Next
        '信号入力
        cmbInCh.Items.Clear()
        cmbInCh.Items.Add(My.Resources.STR_OFF_LM)
        For i = 0 To stInputMax - 1
            cmbInCh.Items.Add(My.Resources.STR_IN & " " & i + 1)
        Next
        'VA出力
        cmbVAOutCh.Items.Clear()
        For i = 0 To stOutputMax - 1
            cmbVAOutCh.Items.Add(My.Resources.STR_OUT & " " & i + 1)
        Next
        '信号入力
        cmbVAInCh.Items.Clear()
        cmbVAInCh.Items.Add(My.Resources.STR_OFF_LM)
        For i = 0 To stInputMax - 1
            cmbVAInCh.Items.Add(My.Resources.STR_IN & " " & i + 1)
        Next
        '顕微鏡クロスハッチ
        cmbCrossPoint.Items.Clear()
        ' Nine cross point items give indexes 0 to 8.
        For i = 0 To 9 - 1
            cmbCrossPoint.Items.Add(My.Resources.STR_CRS_PNT & " " & i + 1)
        Next
        'プリセットメモリ
        cmbMemory.Items.Clear()
        ' Eight memory items give indexes 0 to 7.
        For i = 0 To 8 - 1
            cmbMemory.Items.Add(My.Resources.STR_PRESET_MEMORY & " " & i + 1)
        Next
        'Pモード
        cmbCommandNo.Items.Clear()
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " A")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " B")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " C")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " D")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " E")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " F")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " G")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " H")
        cmbCommandNo.Items.Add(My.Resources.STR_CMD & " I")
        'ディスプレイ電源
        Select Case stMachineType
            Case TELVATO, IXMETOR_804FD
                rdoDisplay1.Enabled = True
                rdoDisplay2.Enabled = True
                rdoDisplay3.Enabled = True
                rdoDisplay4.Enabled = True

            Case IXMETOR_5403
                rdoDisplay1.Enabled = True
                rdoDisplay2.Enabled = True
                rdoDisplay3.Enabled = True
                rdoDisplay4.Enabled = False

            Case IXMETOR_5402, IXMETOR_5402SL
                rdoDisplay1.Enabled = True
                rdoDisplay2.Enabled = True
                rdoDisplay3.Enabled = False
                rdoDisplay4.Enabled = False

            Case IXMETOR_5401, IXMETOR_5401SL
                rdoDisplay1.Enabled = True
                rdoDisplay2.Enabled = False
                rdoDisplay3.Enabled = False
                rdoDisplay4.Enabled = False

            Case Else
        End Select

        cmbAudioControl.Items.Clear()
        ' The listed types get a disabled list with no microphone items, only the output entries
        ' added below. Any other type, including IXMETOR_804FD, gets the two microphone, line and
        ' select items at indexes 0 to 3 and no outputs.
        Select Case stMachineType
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                cmbAudioControl.Enabled = False
            Case Else
                cmbAudioControl.Enabled = True
                cmbAudioControl.Items.Clear()

                cmbAudioControl.Items.Add(My.Resources.STR_MIC & " 1")
                cmbAudioControl.Items.Add(My.Resources.STR_MIC & " 2")
                cmbAudioControl.Items.Add(My.Resources.STR_LINE)
                cmbAudioControl.Items.Add(My.Resources.STR_SELECT)

        End Select
        ' Output entries follow the same model grouping as the display options (four, three, two
        ' or one), starting at index 0 because the list was cleared above.
        Select Case stMachineType
            Case TELVATO
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 1")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 2")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 3")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 4")
            Case IXMETOR_5403
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 1")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 2")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 3")
            Case IXMETOR_5402, IXMETOR_5402SL
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 1")
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 2")

            Case IXMETOR_5401, IXMETOR_5401SL
                cmbAudioControl.Items.Add(My.Resources.STR_OUT & " 1")
        End Select


        With cmbOthers
            .Enabled = True
            .Items.Clear()
            .Items.Add(My.Resources.STR_FRONT_PANEL & " " & My.Resources.STR_LOCK)
            .Items.Add(My.Resources.STR_PARALLEL & " " & My.Resources.STR_LOCK)
            .Items.Add(My.Resources.STR_CMD_UN_LOCK)
            .Items.Add(My.Resources.STR_MENU & " Set")
            .Items.Add(My.Resources.STR_MENU & " Esc")
            .Items.Add(My.Resources.STR_MENU & " Up")
            .Items.Add(My.Resources.STR_MENU & " Down")
            .Items.Add(My.Resources.STR_MENU & " Left")
            .Items.Add(My.Resources.STR_MENU & " Right")
            ' A tenth item, index 9, is added only when gTally_Flag is set and gTally_Value_No is
            ' one of the listed values. A kind 12 entry with Node1 = 9 therefore needs this item
            ' to exist before SetDataMe selects it.
            If gTally_Flag Then
                Select Case gTally_Value_No
                    Case 22, 23, 24, 47, 48, 49
                        .Items.Add(My.Resources.STR_PRESET_CMD)
                End Select
            End If
        End With

    End Sub

    Private Sub frmTallyDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Holding Loadflag at 0 keeps every SelectedIndexChanged and CheckedChanged raised by
        ' DisplayMe and ValueControl from marking the form changed.
        Loadflag = 0

        Me.Text = My.Resources.STR_EditFunctionAssign & "(" & gTally_Name & ")"

        ' DisplayMe must run before ValueControl, which selects index 0 in the lists it fills; the
        ' stored entry itself is loaded later by the first Paint.
        Call DisplayMe()
        Call ValueControl()


    End Sub


    'ファンクションIDを取得する
    Private Function GetFunctionID(pKind As Integer, pNode1 As Integer, pNode2 As Integer, pNode3 As Integer) As Integer

        ' Scans table entries 0 to 573 in order and returns the index of the first one whose Kind
        ' and three node values all equal the arguments. If nothing matches, the result stays 0,
        ' so entry 0 doubles as the fallback. Because MySet passes 0 for every node a kind does
        ' not use, entries must hold 0 in those unused nodes to be found. For example, kind 4 with
        ' cross point index 2 looks for Node1 = 2, Node2 = 0, Node3 = 0.
        Dim tmp As Integer = 0

        For k = 0 To 573
            If stTallyDataTBL(k).Kind = pKind Then
                If stTallyDataTBL(k).Node1 = pNode1 AndAlso
                    stTallyDataTBL(k).Node2 = pNode2 AndAlso
                    stTallyDataTBL(k).Node3 = pNode3 Then

                    tmp = k
                    Exit For
                End If

            End If


        Next

        Return tmp

    End Function

    ''' <summary>
    ''' Turns the control state back into a table index and stores it in gTally_Data. gTally_SetFlag
    ''' is False while this runs and becomes True only after the new index is written.
    ''' </summary>
    Private Sub MySet()

        ' Nodes start at 0 and stay 0 for values a kind does not use, which the exact match in
        ' GetFunctionID depends on. If no listed option is checked, as with chkNone, the kind
        ' stays 0 too.
        Dim tmpKind As Integer = 0
        Dim tmpNode1 As Integer = 0
        Dim tmpNode2 As Integer = 0
        Dim tmpNode3 As Integer = 0


        gTally_SetFlag = False

        ' Only the first checked option in this order is read.
        If chkSwiching.Checked Then
            tmpKind = 1
            tmpNode1 = cmbOutCh.SelectedIndex
            tmpNode2 = cmbInCh.SelectedIndex
        ElseIf chkSwichingMode.Checked Then
            tmpKind = 2
            tmpNode1 = cmbSwitchingMode.SelectedIndex
        ElseIf chkSwSwitch.Checked Then
            tmpKind = 3
            tmpNode1 = cmbVASwitchingMode.SelectedIndex
            tmpNode2 = cmbVAOutCh.SelectedIndex
            tmpNode3 = cmbVAInCh.SelectedIndex
        ElseIf chkCrossPoint.Checked Then
            tmpKind = 4
            tmpNode1 = cmbCrossPoint.SelectedIndex
        ElseIf chkMemory.Checked Then
            tmpKind = 5
            tmpNode1 = cmbMemory.SelectedIndex
        ElseIf chkCommand.Checked Then
            tmpKind = 6
            tmpNode1 = cmbCommandNo.SelectedIndex
        ElseIf chkDisplayPower.Checked Then
            tmpKind = 8
            ' Display option n becomes Node1 = n, mirroring SetDataMe; with none checked, Node1
            ' stays 0.
            If rdoDisplay1.Checked Then
                tmpNode1 = 1
            ElseIf rdoDisplay2.Checked Then
                tmpNode1 = 2
            ElseIf rdoDisplay3.Checked Then
                tmpNode1 = 3
            ElseIf rdoDisplay4.Checked Then
                tmpNode1 = 4
            End If
        ElseIf chkAudio.Checked Then
            tmpKind = 9
            tmpNode1 = cmbAudioControl.SelectedIndex
            If rdoUp.Checked Then
                tmpNode2 = 1
            ElseIf rdoDown.Checked Then
                tmpNode2 = 2
            ElseIf rdoMute.Checked Then
                tmpNode2 = 3
            End If
        ElseIf chkEtc.Checked Then
            tmpKind = 12
            tmpNode1 = cmbOthers.SelectedIndex
        End If


        ' After the lookup the diff state is cleared, so a later OK closes without asking unless
        ' another edit follows.
        gTally_Data = GetFunctionID(tmpKind, tmpNode1, tmpNode2, tmpNode3)
        Call mClearDiffFlag(DiffFlag, btnApply)

        gTally_SetFlag = True

    End Sub


    ''' <summary>
    ''' Once loading is done, each kind option button enables only its own group and marks the form
    ''' changed. The handlers below follow the same pattern with their own kind number.
    ''' </summary>
    Private Sub chkSwiching_CheckedChanged(sender As Object, e As EventArgs) Handles chkSwiching.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub

        Call EnabledControl(1)
        Call mSetDiffFlag(DiffFlag, btnApply)


    End Sub

    Private Sub chkSwichingMode_CheckedChanged(sender As Object, e As EventArgs) Handles chkSwichingMode.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub

        Call EnabledControl(2)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkMemory_CheckedChanged(sender As Object, e As EventArgs) Handles chkMemory.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub
        Call EnabledControl(5)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkCommand_CheckedChanged(sender As Object, e As EventArgs) Handles chkCommand.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub
        Call EnabledControl(6)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkPower_CheckedChanged(sender As Object, e As EventArgs)

        ' Kind 7 has no case in EnabledControl, so this disables every detail control.
        Call EnabledControl(7)

    End Sub

    Private Sub chkDisplayPower_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisplayPower.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub

        Call EnabledControl(8)
        Call mSetDiffFlag(DiffFlag, btnApply)


    End Sub

    Private Sub chkAudio_CheckedChanged(sender As Object, e As EventArgs) Handles chkAudio.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub

        Call EnabledControl(9)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkMasterSlave_CheckedChanged(sender As Object, e As EventArgs)

        ' Kind 11 has no case in EnabledControl, so this disables every detail control.
        Call EnabledControl(11)

    End Sub

    ''' <summary>
    ''' Handles chkEtc and selects kind 12, the other-functions list.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles chkEtc.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub
        Call EnabledControl(12)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkNone_CheckedChanged(sender As Object, e As EventArgs) Handles chkNone.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub
        ' Kind 0 has no case in EnabledControl, so choosing none disables all detail controls.
        Call EnabledControl(0)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub



    Private Sub chkSwSwitch_CheckedChanged(sender As Object, e As EventArgs) Handles chkSwSwitch.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub
        Call EnabledControl(3)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkCrossPoint_CheckedChanged(sender As Object, e As EventArgs) Handles chkCrossPoint.CheckedChanged

        If Not Loadflag = 2 Then Exit Sub

        Call EnabledControl(4)
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub chkMaster_CheckedChanged(sender As Object, e As EventArgs)

        ' Kind 10 likewise has no case, so every detail control is disabled.
        Call EnabledControl(10)

    End Sub


    Private Sub cmbAudioControl_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAudioControl.KeyDown
        Try

            ' After loading, arrow keys are swallowed because they would otherwise step
            ' SelectedIndex and mark the form changed; before that they pass through. The other
            ' combos below repeat this handler.
            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbAudioControl_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbAudioControl.MouseWheel
        Try

            ' Setting Handled on the HandledMouseEventArgs stops the wheel from changing the
            ' selection; unlike the key handler, this applies even before loading finishes. If the
            ' arguments are not of that type, the cast throws and the catch ignores it.
            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try

    End Sub

    'イントラ
    Private Sub cmbAudioControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAudioControl.SelectedIndexChanged

        ' Any audio choice made after loading enables the mute option again.
        If Loadflag = 2 Then
            Call mSetDiffFlag(DiffFlag, btnApply)
            rdoMute.Enabled = True
        End If


    End Sub

    'ロックされたらデータをコントロールにセットする
    Private Sub frmTallyDetail_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        ' Paint runs repeatedly, so this guard limits the copy to the first paint after Load.
        If Loadflag = 2 Then Exit Sub

        ' SetDataMe overwrites the defaults from ValueControl with the stored entry, and
        ' EnabledControl then enables just that entry's group. Both run while Loadflag is still 0,
        ' so no handler marks a change.
        Call SetDataMe(gTally_Data)
        Call EnabledControl(stTallyDataTBL(gTally_Data).Kind)

        ' From here on, user changes count; the diff state is cleared afterwards so the form opens
        ' as unchanged.
        Loadflag = 2
        Call mClearDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbOutCh_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutCh.KeyDown

        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbOutCh_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutCh.MouseWheel

        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try

    End Sub


    Private Sub cmbInCh_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbInCh.KeyDown

        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbInCh_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbInCh.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSwitchingMode_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSwitchingMode.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbSwitchingMode_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSwitchingMode.MouseWheel

        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbSwitchingMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSwitchingMode.SelectedIndexChanged

        ' Selection changes in each list only mark the form changed after loading; MySet reads the
        ' actual values.
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbVASwitchingMode_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVASwitchingMode.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbVASwitchingMode_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVASwitchingMode.MouseWheel

        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbVASwitchingMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVASwitchingMode.SelectedIndexChanged

        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbVAOutCh_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVAOutCh.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub cmbVAOutCh_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVAOutCh.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbVAOutCh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVAOutCh.SelectedIndexChanged

        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub
    Private Sub cmbVAInCh_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbVAInCh.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbVAInCh_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbVAInCh.MouseWheel

        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbVAInCh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVAInCh.SelectedIndexChanged

        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub

    Private Sub cmbCrossPoint_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbCrossPoint.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbCrossPoint_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCrossPoint.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try


    End Sub

    Private Sub cmbCrossPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrossPoint.SelectedIndexChanged

        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub
    'プリセットメモリ
    Private Sub cmbMemory_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMemory.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbMemory_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMemory.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try


    End Sub

    Private Sub cmbMemory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMemory.SelectedIndexChanged

        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub
    '外部制御
    Private Sub cmbCommandNo_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbCommandNo.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try


    End Sub
    Private Sub cmbCommandNo_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCommandNo.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try


    End Sub

    Private Sub cmbOthers_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOthers.KeyDown
        Try

            If Not Loadflag = 2 Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True    '　カーソルキーイベント 無効
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOthers_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOthers.MouseWheel
        Try

            Dim ee As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
            ee.Handled = True                   ' マウスホイールイベント 無効

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With unsaved changes, OK asks for confirmation. Cancel in that prompt leaves the form open;
    ''' otherwise the change is saved through MySet, a completion message is shown and the form
    ''' closes. Without changes, OK just closes.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Before the first Paint finishes, OK does nothing.
        If Not Loadflag = 2 Then Exit Sub
        If DiffFlag = True Then
            If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
            Call MySet()
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Me.Close()
        Else

            Me.Close()
            Exit Sub

        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' Closing here skips MySet, so gTally_Data keeps whatever the last Apply or OK stored.
        Me.Close()

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click

        ' While gTimeOutFlag is set, Apply shows an error and saves nothing.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Apply saves through MySet but leaves the form open.
        Call MySet()

    End Sub

    Private Sub cmbOutCh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutCh.SelectedIndexChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbInCh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInCh.SelectedIndexChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    Private Sub cmbCommandNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCommandNo.SelectedIndexChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    ''' <summary>
    ''' Each display and audio direction option marks the form changed after loading; MySet reads
    ''' which one is checked.
    ''' </summary>
    Private Sub rdoDisplay1_CheckedChanged(sender As Object, e As EventArgs) Handles rdoDisplay1.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoDisplay2_CheckedChanged(sender As Object, e As EventArgs) Handles rdoDisplay2.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoDisplay3_CheckedChanged(sender As Object, e As EventArgs) Handles rdoDisplay3.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoDisplay4_CheckedChanged(sender As Object, e As EventArgs) Handles rdoDisplay4.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoUp_CheckedChanged(sender As Object, e As EventArgs) Handles rdoUp.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoDown_CheckedChanged(sender As Object, e As EventArgs) Handles rdoDown.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub rdoMute_CheckedChanged(sender As Object, e As EventArgs) Handles rdoMute.CheckedChanged
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub cmbOthers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOthers.SelectedIndexChanged

        ' For kind 12, MySet stores the SelectedIndex of this list as Node1.
        If Not Loadflag = 2 Then Exit Sub
        Call mSetDiffFlag(DiffFlag, btnApply)

    End Sub
End Class
End Namespace
