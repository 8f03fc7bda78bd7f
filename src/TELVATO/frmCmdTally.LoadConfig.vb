' Loads the toggle, tally and display settings into this form when it opens, and ties the form's
' open/closed state to a shared task flag. On Load, the form can first send a fixed series of
' command strings through mSendMessage. It then copies the global arrays gToggleBlink,
' gToggleLight and gToggleStartupStatus into its radio buttons, numeric boxes and combo boxes,
' clears the difference flag, and sets gTaskFlag(34) to True as its last step; Disposed sets that
' flag back to False. stMachineType decides which commands are sent, which control groups are
' filled and which tab pages are removed.
Namespace TELVATO
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the same gTaskFlag entry that Load sets at its very end, so the flag reads True from
    ''' the end of Load until the form is disposed.
    ''' </summary>
    Private Sub frmCmdConf_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        '画面クローズ
        gTaskFlag(34) = False

    End Sub

    ''' <summary>
    ''' The order matters: queries first (only when gGIVFlag is True), then filling the controls,
    ''' then clearing the difference flag. Setting Checked, Value and SelectedIndex in LoadMe can
    ''' raise change events, and the clear afterwards discards any difference marked while the
    ''' controls were being filled.
    ''' </summary>
    Private Sub frmCmdConf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '初期処理

        LoadFlag = 0

        'コーションマスタから情報を取得
        If (gGIVFlag = True) Then GetCommandConfig()

        'テキストボックスクラスに情報を書き込み
        LoadMe()

        'フォームをロードした時は、差分フラグクリア
        'mLoadMe()のみ宣言すればよい
        Call mClearDiffFlag(DiffFlag, btnApply)

        ' LoadFlag moves from 0 to 2 only after LoadMe and mClearDiffFlag have run, so every value
        ' assigned while filling the controls happens while it still reads 0.
        LoadFlag = 2

        '画面クローズ可能
        gTaskFlag(34) = True

    End Sub

    ''' <summary>
    ''' Sends four queries in a fixed order, each with the arguments True, 3, False, and stops at
    ''' the first one whose reply is an empty string, so no later query is sent after an empty
    ''' reply. The reply text is only compared with the empty string; this method stores nothing
    ''' from it.
    ''' </summary>
    Private Sub GetCommandConfig()

        Dim wAns As String

        '送信
        wAns = mSendMessage("@GIT", True, 3, False)

        ' An empty reply to the first command skips all three settings queries that follow.
        If (wAns = "") Then Exit Sub

        'トグル点灯/消灯の設定を取得
        wAns = mSendMessage("@GUP,1,2,3,4,5,6,7,8,9", True, 3, False)
        If (wAns = "") Then Exit Sub

        'トグル点滅間隔を取得
        Select Case stMachineType
            ' Machine type 10 asks for entries 1 to 5 only; every other type also asks for 10 to
            ' 18, fourteen entries in all.
            Case 10 'RYT-30LS
                wAns = mSendMessage("@GTL,1,2,3,4,5", True, 3, False)
            Case Else
                wAns = mSendMessage("@GTL,1,2,3,4,5,10,11,12,13,14,15,16,17,18", True, 3, False)
        End Select
        If (wAns = "") Then Exit Sub

        'トグル起動状態を取得
        Select Case stMachineType
            ' Machine type 10 sends the single argument 0 instead of a numbered list.
            Case 10 'RYT-30LS
                wAns = mSendMessage("@GTF,0", True, 3, False)
            Case Else
                ' The list runs from 1 to 9 plus stOutputMax, so stOutputMax 2 sends 1 to 11. Any
                ' value other than 1, 2 or 3, including 0, gets the full list 1 to 13.
                Select Case stOutputMax
                    Case 1
                        wAns = mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10", True, 3, False)
                    Case 2
                        wAns = mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11", True, 3, False)
                    Case 3
                        wAns = mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11,12", True, 3, False)
                    Case Else
                        wAns = mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11,12,13", True, 3, False)
                End Select
        End Select
        If (wAns = "") Then Exit Sub

    End Sub

    ''' <summary>
    ''' Fills the controls from the global arrays, where element n drives the group lettered n+1
    ''' (index 0 is A, 8 is I), then trims the tab pages for the machine type. It is called only
    ''' from Load here; a second call would remove further pages from the already shortened tab
    ''' collection.
    ''' </summary>
    Private Sub LoadMe()

        ' NumericUpDown.Value throws ArgumentOutOfRangeException when the assigned number lies
        ' outside the control's Minimum to Maximum. This holds for every interval assignment
        ' below.
        numNonOperation.Value = gNonOperateTime
        '点灯/消灯を設定
        Select Case gToggleBlink(0)
            ' gToggleBlink mapping: -1 checks the blink option and 0 checks none. Any other value
            ' checks the timed option and is shown as the interval in numTimeA, which is enabled
            ' only in that case.
            Case -1
                optBlinkA.Checked = True
                numTimeA.Enabled = False
            Case 0
                optNoneA.Checked = True
                numTimeA.Enabled = False
            Case Else
                optBlinkTimeA.Checked = True
                numTimeA.Enabled = True
                numTimeA.Value = gToggleBlink(0)
        End Select

        ' gToggleLight 0 checks the Set option and 1 checks the Exe option. Any other value checks
        ' neither, so the radio buttons keep their designer state.
        Select Case gToggleLight(0)
            Case 0
                optSetA.Checked = True
            Case 1
                optExeA.Checked = True
        End Select


        ' SelectedIndex accepts -1 or an index below the item count; any other
        ' gToggleStartupStatus value throws.
        cmbExcA.SelectedIndex = gToggleStartupStatus(0)

        ' Groups B to E repeat group A's mapping on array elements 1 to 4.
        Select Case gToggleBlink(1)
            Case -1
                optBlinkB.Checked = True
                numTimeB.Enabled = False
            Case 0
                optNoneB.Checked = True
                numTimeB.Enabled = False
            Case Else
                optBlinkTimeB.Checked = True
                numTimeB.Enabled = True
                numTimeB.Value = gToggleBlink(1)
        End Select

        Select Case gToggleLight(1)
            Case 0
                optSetB.Checked = True
            Case 1
                optExeB.Checked = True
        End Select

        cmbExcB.SelectedIndex = gToggleStartupStatus(1)

        Select Case gToggleBlink(2)
            Case -1
                optBlinkC.Checked = True
                numTimeC.Enabled = False
            Case 0
                optNoneC.Checked = True
                numTimeC.Enabled = False
            Case Else
                optBlinkTimeC.Checked = True
                numTimeC.Enabled = True
                numTimeC.Value = gToggleBlink(2)
        End Select

        Select Case gToggleLight(2)
            Case 0
                optSetC.Checked = True
            Case 1
                optExeC.Checked = True
        End Select

        cmbExcC.SelectedIndex = gToggleStartupStatus(2)

        Select Case gToggleBlink(3)
            Case -1
                optBlinkD.Checked = True
                numTimeD.Enabled = False
            Case 0
                optNoneD.Checked = True
                numTimeD.Enabled = False
            Case Else
                optBlinkTimeD.Checked = True
                numTimeD.Enabled = True
                numTimeD.Value = gToggleBlink(3)
        End Select

        Select Case gToggleLight(3)
            Case 0
                optSetD.Checked = True
            Case 1
                optExeD.Checked = True
        End Select

        cmbExcD.SelectedIndex = gToggleStartupStatus(3)

        Select Case gToggleBlink(4)
            Case -1
                optBlinkE.Checked = True
                numTimeE.Enabled = False
            Case 0
                optNoneE.Checked = True
                numTimeE.Enabled = False
            Case Else
                optBlinkTimeE.Checked = True
                numTimeE.Enabled = True
                numTimeE.Value = gToggleBlink(4)
        End Select

        Select Case gToggleLight(4)
            Case 0
                optSetE.Checked = True
            Case 1
                optExeE.Checked = True
        End Select

        cmbExcE.SelectedIndex = gToggleStartupStatus(4)

        'RYT-30LS固定
        If (stMachineType <> 10) Then
            Select Case gToggleBlink(5)
                Case -1
                    optBlinkF.Checked = True
                    numTimeF.Enabled = False
                Case 0
                    optNoneF.Checked = True
                    numTimeF.Enabled = False
                Case Else
                    optBlinkTimeF.Checked = True
                    numTimeF.Enabled = True
                    numTimeF.Value = gToggleBlink(5)
            End Select
        End If

        ' The startup combo is set for every machine type, including 10. gToggleStartupStatus(5)
        ' to (8) must therefore be valid indices even when the blink group above was skipped.
        cmbExcF.SelectedIndex = gToggleStartupStatus(5)

        'RYT-30LS固定
        If (stMachineType <> 10) Then
            Select Case gToggleBlink(6)
                Case -1
                    optBlinkG.Checked = True
                    numTimeG.Enabled = False
                Case 0
                    optNoneG.Checked = True
                    numTimeG.Enabled = False
                Case Else
                    optBlinkTimeG.Checked = True
                    numTimeG.Enabled = True
                    numTimeG.Value = gToggleBlink(6)
            End Select
        End If

        cmbExcG.SelectedIndex = gToggleStartupStatus(6)

        'RYT-30LS固定
        If (stMachineType <> 10) Then
            Select Case gToggleBlink(7)
                Case -1
                    optBlinkH.Checked = True
                    numTimeH.Enabled = False
                Case 0
                    optNoneH.Checked = True
                    numTimeH.Enabled = False
                Case Else
                    optBlinkTimeH.Checked = True
                    numTimeH.Enabled = True
                    numTimeH.Value = gToggleBlink(7)
            End Select
        End If

        cmbExcH.SelectedIndex = gToggleStartupStatus(7)

        'RYT-30LS固定
        If (stMachineType <> 10) Then
            Select Case gToggleBlink(8)
                Case -1
                    optBlinkI.Checked = True
                    numTimeI.Enabled = False
                Case 0
                    optNoneI.Checked = True
                    numTimeI.Enabled = False
                Case Else
                    optBlinkTimeI.Checked = True
                    numTimeI.Enabled = True
                    numTimeI.Value = gToggleBlink(8)
            End Select
        End If

        cmbExcI.SelectedIndex = gToggleStartupStatus(8)

        If (stMachineType <> 10) Then
            Select Case gToggleLight(9)
                Case 0
                    optSetTallyA.Checked = True
                Case 1
                    optExeTallyA.Checked = True
            End Select

            Select Case gToggleLight(10)
                Case 0
                    optSetTallyB.Checked = True
                Case 1
                    optExeTallyB.Checked = True
            End Select

            Select Case gToggleLight(11)
                Case 0
                    optSetTallyC.Checked = True
                Case 1
                    optExeTallyC.Checked = True
            End Select

            Select Case gToggleLight(12)
                Case 0
                    optSetTallyD.Checked = True
                Case 1
                    optExeTallyD.Checked = True
            End Select

            Select Case gToggleLight(13)
                Case 0
                    optSetTallyE.Checked = True
                Case 1
                    optExeTallyE.Checked = True
            End Select

            Select Case gToggleLight(14)
                Case 0
                    optSetTallyF.Checked = True
                Case 1
                    optExeTallyF.Checked = True
            End Select

            Select Case gToggleLight(15)
                Case 0
                    optSetTallyG.Checked = True
                Case 1
                    optExeTallyG.Checked = True
            End Select

            Select Case gToggleLight(16)
                Case 0
                    optSetTallyH.Checked = True
                Case 1
                    optExeTallyH.Checked = True
            End Select

            Select Case gToggleLight(17)
                Case 0
                    optSetTallyI.Checked = True
                Case 1
                    optExeTallyI.Checked = True
            End Select
        End If


        'テンキー設定の読み込み
        Select Case stMachineType
            Case 10 'RYT-30LS
                wDisplayPosition(0) = 6
                wDisplayPosition(1) = 7
                wDisplayPosition(2) = 8
                wDisplayPosition(3) = 9
            Case Else
                wDisplayPosition(0) = 10
                wDisplayPosition(1) = 11
                wDisplayPosition(2) = 12
                wDisplayPosition(3) = 13
        End Select

        ' Uses the same -1/0/interval mapping as the toggle groups, applied to the four display
        ' entries in order.
        Select Case gToggleBlink(wDisplayPosition(0) - 1)
            Case -1
                optDisplayBlink1.Checked = True
                numDisplayTime1.Enabled = False
            Case 0
                optDisplayNone1.Checked = True
                numDisplayTime1.Enabled = False
            Case Else
                optDisplayTime1.Checked = True
                numDisplayTime1.Enabled = True
                numDisplayTime1.Value = gToggleBlink(wDisplayPosition(0) - 1)
        End Select

        Select Case gToggleBlink(wDisplayPosition(1) - 1)
            Case -1
                optDisplayBlink2.Checked = True
                numDisplayTime2.Enabled = False
            Case 0
                optDisplayNone2.Checked = True
                numDisplayTime2.Enabled = False
            Case Else
                optDisplayTime2.Checked = True
                numDisplayTime2.Enabled = True
                numDisplayTime2.Value = gToggleBlink(wDisplayPosition(1) - 1)
        End Select

        Select Case gToggleBlink(wDisplayPosition(2) - 1)
            Case -1
                optDisplayBlink3.Checked = True
                numDisplayTime3.Enabled = False
            Case 0
                optDisplayNone3.Checked = True
                numDisplayTime3.Enabled = False
            Case Else
                optDisplayTime3.Checked = True
                numDisplayTime3.Enabled = True
                numDisplayTime3.Value = gToggleBlink(wDisplayPosition(2) - 1)
        End Select

        Select Case gToggleBlink(wDisplayPosition(3) - 1)
            Case -1
                optDisplayBlink4.Checked = True
                numDisplayTime4.Enabled = False
            Case 0
                optDisplayNone4.Checked = True
                numDisplayTime4.Enabled = False
            Case Else
                optDisplayTime4.Checked = True
                numDisplayTime4.Enabled = True
                numDisplayTime4.Value = gToggleBlink(wDisplayPosition(3) - 1)
        End Select

        Dim machinetype As Integer
        machinetype = stMachineType
        ' Pages are removed from the highest index down, so each RemoveAt still names the page it
        ' had before any removal; in ascending order every removal would shift later pages one
        ' place left. Type 10 removes thirteen pages (21 to 13, then 8 to 5) and needs at least 22
        ' pages. Type 9 and any type not listed keep every page.
        Select Case machinetype
            Case 10
                TabControl1.TabPages.RemoveAt(21)
                TabControl1.TabPages.RemoveAt(20)
                TabControl1.TabPages.RemoveAt(19)
                TabControl1.TabPages.RemoveAt(18)
                TabControl1.TabPages.RemoveAt(17)
                TabControl1.TabPages.RemoveAt(16)
                TabControl1.TabPages.RemoveAt(15)
                TabControl1.TabPages.RemoveAt(14)
                TabControl1.TabPages.RemoveAt(13)
                TabControl1.TabPages.RemoveAt(8)
                TabControl1.TabPages.RemoveAt(7)
                TabControl1.TabPages.RemoveAt(6)
                TabControl1.TabPages.RemoveAt(5)
            Case 9
            Case 8
                ' Types 8, 6-7 and 4-5 remove one, two and three pages counting down from index
                ' 12. A lower type therefore keeps fewer of pages 10 to 12; type 4, for example,
                ' loses all three.
                TabControl1.TabPages.RemoveAt(12)
            Case 6, 7
                TabControl1.TabPages.RemoveAt(12)
                TabControl1.TabPages.RemoveAt(11)
            Case 4, 5
                TabControl1.TabPages.RemoveAt(12)
                TabControl1.TabPages.RemoveAt(11)
                TabControl1.TabPages.RemoveAt(10)
        End Select


    End Sub


End Class
End Namespace
