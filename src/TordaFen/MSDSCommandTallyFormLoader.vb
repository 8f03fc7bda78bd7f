' Moves command-tally settings between a frmCmdTally form and the connected device. LoadMe builds
' per-key tabs and extra start-up rows on the form, wires their controls into three shared lists
' of control groups, and fills those groups from global arrays. SendMe reads the same groups back
' and sends them as @SIT, @SUP, @STL and @STF commands. The lists and TargetForm are shared state,
' so LoadMe must run before SendMe or any change notification. The key count is 9 + stOutputMax,
' and every layout shift scales with stOutputMax.
Imports System.Reflection

Namespace TordaFen
    ''' <summary>
    ''' Has only shared members, so it tracks one form's controls at a time; loading another form
    ''' replaces the lists and TargetForm.
    ''' </summary>
    Public Class MSDSCommandTallyFormLoader
        ''' <summary>
        ''' CommandTallyBlinkTimeControlGroupのリスト
        ''' </summary>
        Private Shared Property CommandTallyBlinkTimeControlGroups As List(Of CommandTallyBlinkTimeControlGroup)

        ''' <summary>
        ''' CommandTallyConditionControlGroupのリスト
        ''' </summary>
        Private Shared Property CommandTallyConditionControlGroups As List(Of CommandTallyConditionControlGroup)

        ''' <summary>
        ''' StartUpCommandControlGroupのリスト
        ''' </summary>
        Private Shared Property StartUpCommandControlGroups As List(Of StartUpCommandControlGroup)

        ''' <summary>
        ''' 各種設定を管理するフォーム
        ''' </summary>
        Private Shared Property TargetForm As frmCmdTally

        ''' <summary>
        ''' 現在値の取得(このフォームで使用する値の取得のみ)
        ''' </summary>
        Public Shared Sub GetCommandConfig()
            'コマンドタリー操作　かつ After Send
            If IsIXMETOR_SSeries() AndAlso mSendMessage("@GIT", True, 3, False, True) <> "" Then
                'コマンドタリー
                If stCommandFlag Then
                    ' Queries keys 1–10, and key 11 as well when stOutputMax is 2; an empty reply
                    ' stops every later query, including @GTF.
                    If mSendMessage("@GUP,1,2,3,4,5,6,7,8,9,10" & IIf(stOutputMax = 2, ",11", ""), True, 3, False, True) = "" Then Exit Sub
                    '前右消灯パラメタ
                    If mSendMessage("@GTL,1,2,3,4,5", True, 3, False, True) = "" Then Exit Sub
                End If
                '前右点滅パラメタ
                If mSendMessage("@GTF,1,2,3,4,10" & IIf(stOutputMax = 2, ",11", ""), True, 3, False, True) = "" Then Exit Sub
            End If
        End Sub

        ''' <summary>
        ''' 現在値の設定
        ''' </summary>
        ''' <param name="form">値を設定するフォームのインスタンス</param>
        ''' <returns>処理を実行した場合にtrue、実行しなかった場合にfalse</returns>
        Public Shared Function SendMe(form As frmCmdTally) As Boolean
            ' Other models have nothing to send here, so this counts as success without sending
            ' any command.
            If Not IsIXMETOR_SSeries() Then
                SendMe = True
                Exit Function
            End If

            ' The invalid time is sent before the stCommandFlag check, so it goes out even when
            ' the remaining settings are skipped and False is returned.
            If Not SendMeInvalidTime(form) Then
                SendMe = False
                Exit Function
            End If

            ' Start-up, condition and blink settings are sent in that order; the first failed send
            ' stops the rest, so later groups keep whatever the device already held.
            If Not stCommandFlag Then
                SendMe = False
                Exit Function
            End If

            '設定
            If Not SendMeStartup() Then
                SendMe = False
                Exit Function
            End If
            If Not SendMeCommandTallyCondition() Then
                SendMe = False
                Exit Function
            End If
            If Not SendMeCommandTallyBlinkTime() Then
                SendMe = False
                Exit Function
            End If
            SendMe = True
            ' DiffFlag is cleared only after all sends succeed, so a failure leaves the form
            ' marked as changed; the flag is written by reflection on the default frmCmdTally
            ' instance.
            SetPrivateField("DiffFlag", False)
        End Function
        ''' <summary>
        ''' 無効時間を設定するコマンドを送信・更新
        ''' </summary>
        Private Shared Function SendMeInvalidTime(form As frmCmdTally) As Boolean
            ' The value is whole seconds times 1000 plus the millisecond part, e.g. 2 and 500 give
            ' "@SIT,2500", which reverses the split done in LoadMe; an empty reply counts as
            ' failure.
            If mSendMessage("@SIT," & CStr(form.numNonOperation.Value * 1000 + form.numNonOperation1.Value), True, 3, True, True) = "" Then
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' 起動時コマンド設定を送信・更新
        ''' </summary>
        Private Shared Function SendMeStartup() As Boolean
            Dim data As String
            data = "@SUP"
            ' Builds one pair per key: the key number (index+1), then the combo box's
            ' SelectedIndex, e.g. "@SUP,1,0,2,1,..."; an unselected box sends -1. The list must
            ' hold 9 + stOutputMax groups, which InitStartUpCommandControlGroups provides.
            For setuIndex = 0 To 8 + stOutputMax
                data = data & "," & setuIndex + 1 & "," & StartUpCommandControlGroups(setuIndex).GetStartUpValue()
            Next
            ' Any non-empty reply is taken as success.
            If mSendMessage(data, True, 3, True, True) <> "" Then Return True
            Return False
        End Function
        ''' <summary>
        ''' CommandTallyの設定を行う(消灯条件)
        ''' </summary>
        Private Shared Function SendMeCommandTallyCondition() As Boolean
            Dim data As Integer()
            ' Only slots 0–10 are used; the rest stay 0 and are never sent.
            ReDim data(53)
            ' Slots 0–9 are read unconditionally, so the list needs at least ten groups; with one
            ' group per tab that holds only when stOutputMax is at least 1.
            data(0) = CommandTallyConditionControlGroups(0).GetLEDValue()
            data(1) = CommandTallyConditionControlGroups(1).GetLEDValue()
            data(2) = CommandTallyConditionControlGroups(2).GetLEDValue()
            data(3) = CommandTallyConditionControlGroups(3).GetLEDValue()
            data(4) = CommandTallyConditionControlGroups(4).GetLEDValue()
            data(5) = CommandTallyConditionControlGroups(5).GetLEDValue()
            data(6) = CommandTallyConditionControlGroups(6).GetLEDValue()
            data(7) = CommandTallyConditionControlGroups(7).GetLEDValue()
            data(8) = CommandTallyConditionControlGroups(8).GetLEDValue()
            data(9) = CommandTallyConditionControlGroups(9).GetLEDValue()

            ' Key 11 is read and sent only when there are exactly two extra outputs, giving e.g.
            ' "@STL,1,0,2,1,...,10,0,11,1".
            If stOutputMax = 2 Then
                data(10) = CommandTallyConditionControlGroups(10).GetLEDValue()
            End If

            'CONDITION
            If mSendMessage("@STL,1," & data(0) & ",2," & data(1) & ",3," & data(2) & ",4," & data(3) & ",5," & data(4) & ",6," & data(5) & ",7," & data(6) & ",8," & data(7) & ",9," & data(8) & ",10," & data(9) & IIf(stOutputMax = 2, ",11," & data(10), ""), True, 3, True, True) <> "" Then Return True
            Return False
        End Function

        ''' <summary>
        ''' CommandTallyの設定を行う(表示/点滅)
        ''' </summary>
        Private Shared Function SendMeCommandTallyBlinkTime() As Boolean
            Dim data As Integer()
            ReDim data(53)

            ' Only keys 1–4 and the extra outputs carry blink settings, matching the panels
            ' InitTabControl leaves flagged as used. Group positions 0–3 go to keys 1–4, position
            ' 4 to key 10 and position 5 to key 11, stored in slots 9 and 10 so each slot index is
            ' the key number minus one.
            data(0) = CommandTallyBlinkTimeControlGroups(0).GetBlinkTimeValue()
            data(1) = CommandTallyBlinkTimeControlGroups(1).GetBlinkTimeValue()
            data(2) = CommandTallyBlinkTimeControlGroups(2).GetBlinkTimeValue()
            data(3) = CommandTallyBlinkTimeControlGroups(3).GetBlinkTimeValue()
            data(9) = CommandTallyBlinkTimeControlGroups(4).GetBlinkTimeValue()

            ' A sixth group exists only when there is a second extra output; the command string
            ' adds key 11 only when stOutputMax equals 2.
            If stOutputMax >= 2 Then
                data(10) = CommandTallyBlinkTimeControlGroups(5).GetBlinkTimeValue()
            End If

            ' E.g. blink, none, 5, blink, none gives "@STF,1,-1,2,0,3,5,4,-1,10,0"; an empty reply
            ' returns False.
            If mSendMessage("@STF,1," & data(0) & ",2," & data(1) & ",3," & data(2) & ",4," & data(3) & ",10," & data(9) & IIf(stOutputMax = 2, ",11," & data(10), ""), True, 3, True, True) <> "" Then Return True

            Return False
        End Function

        ''' <summary>
        ''' コマンドタリー起動時コマンドの不要なコントロールを非表示にする
        ''' </summary>
        ''' <param name="form">対象フォーム</param>
        Private Shared Sub ChangeVisibleComanndTallyControls(form As frmCmdTally)
            form.grpCommandTallyCommandF.Visible = True
            form.grpCommandTallyCommandG.Visible = True
            form.grpCommandTallyCommandH.Visible = True
            form.grpCommandTallyCommandI.Visible = True
            form.grpFlashTimeCommandE.Visible = False
            form.grpFlashTimeCommandF.Visible = False
            form.grpFlashTimeCommandG.Visible = False
            form.grpFlashTimeCommandH.Visible = False
            form.grpFlashTimeCommandI.Visible = False
        End Sub

        ''' <summary>
        ''' 現在値の読込
        ''' </summary>
        ''' <param name="form">処理対象のフォームインスタンス</param>
        Public Shared Sub LoadMe(form As frmCmdTally)
            ' Other models skip everything, so the form keeps its designer layout.
            If IsIXMETOR_SSeries() Then
                Try
                    '現在操作中のフォームを代入する
                    TargetForm = form
                    '入力関連の初期化(前右のみ)
                    mSetValue(form.numNonOperation, CInt(Fix(gNonOperateTime / 1000)))
                    ' Splits the stored millisecond total into seconds and remainder, e.g. 2500
                    ' gives 2 and 500; SendMeInvalidTime joins them again.
                    mSetValue(form.numNonOperation1, gNonOperateTime Mod 1000)
                    'ボタンのコマンドタリー時定矩初期化
                    InitTabControl(form, form.tabButton)
                    ' The tabs must exist first, because both group initialisers walk the newly
                    ' created tab pages.
                    InitCommandTallyBlinkTimeControlGroups(form.tabButton)
                    InitCommandTallyConditionControlGroups(form.tabButton)
                    ' Also adds the extra FN rows to GrpOn while building the start-up list.
                    InitStartUpCommandControlGroups(form)

                    '起動時コマンドで不要なコントロールを非表示にする
                    ChangeVisibleComanndTallyControls(form)
                    'フォームを大きくするぜ
                    ChangeSize(form)
                    'フォームの要素も動かすぜ
                    ChangeLocation(form)

                    ' Values are applied by list position, so gToggleBlink(4) goes to the fifth
                    ' blink group (key 10), not key 5; each global array must be at least as long
                    ' as its list, or indexing throws and the remaining setup is skipped.
                    For i = 0 To CommandTallyBlinkTimeControlGroups.Count - 1
                        CommandTallyBlinkTimeControlGroups(i).SetBlinkTimeValue(gToggleBlink(i))
                    Next

                    For i = 0 To CommandTallyConditionControlGroups.Count - 1
                        CommandTallyConditionControlGroups(i).SetLEDValue(gToggleLight(i))
                    Next

                    ' Group i is key i+1, so gToggleStartupStatus(i) is that key's combo box
                    ' index.
                    For i = 0 To StartUpCommandControlGroups.Count - 1
                        StartUpCommandControlGroups(i).SetStartUpValue(gToggleStartupStatus(i))
                    Next

                    ' Captions are set after the values; Label16 gets F7, Label15 F8 and Label12
                    ' F9, matching the order of the start-up groups.
                    form.Label4.Text = "F1"
                    form.Label7.Text = "F2"
                    form.Label8.Text = "F3"
                    form.Label9.Text = "F4"
                    form.Label10.Text = "F5"
                    form.Label11.Text = "F6"
                    form.Label16.Text = "F7"
                    form.Label15.Text = "F8"
                    form.Label12.Text = "F9"

                    ' With the command flag off, the start-up controls stay disabled, and SendMe
                    ' does not send them either.
                    form.GrpOn.Enabled = stCommandFlag

                Catch ex As Exception
                End Try
            End If
        End Sub

        ''' <summary>
        ''' タブのセットアップ
        ''' </summary>
        ''' <param name="form">タブの親フォーム</param>
        ''' <param name="tab">初期化を行うタブコントロール</param>
        Private Shared Sub InitTabControl(form As frmCmdTally, tab As TabControl)
            ' Every page is rebuilt on each load, so reloading does not stack extra tabs.
            tab.TabPages.Clear()

            For i = 0 To 8 + stOutputMax
                ' Captions run F1–F9, then FN1 and FN2 for the extra outputs, e.g. i = 9 gives
                ' "FN1" and i = 10 gives "FN2".
                tab.TabPages.Add("F" & IIf(9 <= i, "N" & i - 8, i + 1))

                Dim panel As New PanelTenKeyFlash
                panel.TenKeyNumber = i
                panel.BackColor = Color.White

                ' Blink time applies only to keys 1–4 (i 0–3) and the extra outputs (i 9 and 10);
                ' other panels are flagged so the blink initialiser ignores them.
                Dim refFlag1 = (0 <= i And i <= 3)
                Dim refFlag2 = (i = 9 Or i = 10)
                If Not (refFlag1 Or refFlag2) Then
                    panel.IsUsedCommandTallyBlinkTime = False
                End If

                ' InitCommandTallyConditionControlGroups later hooks the same event to
                ' NotifyUpdateValue, so one panel change runs both handlers.
                AddHandler panel.SettingRefreshEvent, AddressOf form.mSetDiffFlagEX32
                tab.TabPages(i).BackColor = Color.White
                tab.TabPages(i).Controls.Add(panel)
            Next
        End Sub

        ''' <summary>
        ''' CommandTallyBlinkTimeControlGroupの初期化を行う
        ''' </summary>
        ''' <param name="tab">処理を行うタブコントロール</param>
        Private Shared Sub InitCommandTallyBlinkTimeControlGroups(tab As TabControl)
            ' Creates a fresh list each call and appends in tab order, but only for pages where a
            ' blink radio button was found, so this list can be shorter than the tab count.
            CommandTallyBlinkTimeControlGroups = New List(Of CommandTallyBlinkTimeControlGroup)

            For Each page As TabPage In tab.TabPages
                Dim blinkRadioButton As RadioButton = Nothing
                Dim noneRadioButton As RadioButton = Nothing
                Dim BlinkTimeRadioButton As RadioButton = Nothing
                Dim BlinkTimeNumericUpDown As NumericUpDown = Nothing
                ' Named controls and a PanelTenKeyFlash can both match on one page; whichever is
                ' visited last sets the variables, and a panel flagged as unused for blink time
                ' sets nothing.
                For Each control As Control In page.GetInnerControllAll()
                    If control.Name.Contains("optDisplayBlink") Then
                        blinkRadioButton = control
                    ElseIf control.Name.Contains("optDisplayNone") Then
                        noneRadioButton = control
                    ElseIf control.Name.Contains("optBlinkTime") Then
                        BlinkTimeRadioButton = control
                    ElseIf control.Name.Contains("numDisplayTime") Then
                        BlinkTimeNumericUpDown = control

                    ElseIf TypeOf control Is PanelTenKeyFlash Then
                        Dim panel As PanelTenKeyFlash = control
                        If panel.IsUsedCommandTallyBlinkTime Then
                            blinkRadioButton = panel.optBlink
                            noneRadioButton = panel.optNone
                            BlinkTimeRadioButton = panel.optBlinkTime
                            BlinkTimeNumericUpDown = panel.numTime
                        End If
                    End If
                Next

                'もしblinkRadioButtonがNothingの場合、処理対象のコントロールに取りこぼしがあるということのため例外が発生する
                If blinkRadioButton IsNot Nothing Then
                    Dim group = New CommandTallyBlinkTimeControlGroup(blinkRadioButton, noneRadioButton, BlinkTimeRadioButton, BlinkTimeNumericUpDown)
                    CommandTallyBlinkTimeControlGroups.Add(group)
                End If
            Next
        End Sub

        ''' <summary>
        ''' CommandTallyConditionControlGroupの初期化を行う
        ''' </summary>
        ''' <param name="tab">処理を行うタブコントロール</param>
        Private Shared Sub InitCommandTallyConditionControlGroups(tab As TabControl)
            ' Adds one group per tab page even if no radio buttons were found, so this list's
            ' length equals the tab count, 9 + stOutputMax.
            CommandTallyConditionControlGroups = New List(Of CommandTallyConditionControlGroup)

            For Each page As TabPage In tab.TabPages
                Dim inRegisteredCommandRadioButton As RadioButton = Nothing
                Dim inExecutionCommandRadioButton As RadioButton = Nothing

                For Each control As Control In page.GetInnerControllAll()
                    If control.Name.Contains("optSet") Then
                        inRegisteredCommandRadioButton = control
                    ElseIf control.Name.Contains("optExe") Then
                        inExecutionCommandRadioButton = control
                    ElseIf TypeOf control Is PanelTenKeyFlash Then
                        Dim panel As PanelTenKeyFlash = control
                        inRegisteredCommandRadioButton = panel.optSet
                        inExecutionCommandRadioButton = panel.optExe
                        ' Panel changes reach the Apply button through NotifyUpdateValue.
                        AddHandler panel.SettingRefreshEvent, AddressOf NotifyUpdateValue
                    End If
                Next

                Dim group = New CommandTallyConditionControlGroup(inRegisteredCommandRadioButton, inExecutionCommandRadioButton)
                CommandTallyConditionControlGroups.Add(group)
            Next
        End Sub

        ''' <summary>
        ''' StartUpCommandControlGroupの初期化処理を行う
        ''' </summary>
        ''' <param name="form">対象のフォーム</param>
        Private Shared Sub InitStartUpCommandControlGroups(form As frmCmdTally)
            ' The nine designer rows come first, in F1–F9 order, so group index i is key i+1 for
            ' SendMeStartup.
            StartUpCommandControlGroups = New List(Of StartUpCommandControlGroup)

            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label4, form.cmbExcA))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label7, form.cmbExcB))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label8, form.cmbExcC))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label9, form.cmbExcD))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label10, form.cmbExcE))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label11, form.cmbExcF))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label16, form.cmbExcG))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label15, form.cmbExcH))
            StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(form.Label12, form.cmbExcI))

            AddStartUpCommandControl(form)
        End Sub

        ''' <summary>
        ''' 起動時コマンドのコントロールを追加する
        ''' </summary>
        ''' <param name="form">対象フォーム</param>
        Private Shared Sub AddStartUpCommandControl(form As frmCmdTally)
            ' Each new row sits one spacing below the previous one, starting from the F9 row; e.g.
            ' with Label12.Top 200 and a spacing of 27, FN1 lands at 227 and FN2 at 254.
            Dim bpLabelY As Integer = form.Label12.Top
            Dim bpComboBoxY As Integer = form.cmbExcI.Top

            ' Runs stOutputMax times, so the body never runs when stOutputMax is 0.
            For setuIndex = 9 To 8 + stOutputMax
                Dim label As New Label

                label.Top = bpLabelY + StartUpCommandLabelxGroupSpace(form)
                label.Left = form.Label12.Left
                label.Width = form.Label12.Width
                label.TextAlign = ContentAlignment.MiddleRight
                label.Text = "FN" & CStr(setuIndex - 8)

                Dim CmbCommand As New ComboBox
                CmbCommand.DropDownStyle = ComboBoxStyle.DropDownList
                CmbCommand.Width = form.cmbExcI.Width
                CmbCommand.Items.Clear()
                ' Three entries, so SendMeStartup sends index values 0–2 for these rows.
                CmbCommand.Items.Add(My.Resources.STR_INPUT_TYPE_AUTO)
                CmbCommand.Items.Add(My.Resources.STR_PLANE_A)
                CmbCommand.Items.Add(My.Resources.STR_PLANE_B)
                CmbCommand.Top = bpComboBoxY + StartUpCommandComboboxGroupSpace(form)
                CmbCommand.Left = form.cmbExcI.Left
                AddHandler CmbCommand.SelectedIndexChanged, AddressOf NotifyUpdateValue

                StartUpCommandControlGroups.Add(New StartUpCommandControlGroup(label, CmbCommand))

                form.GrpOn.Controls.Add(label)
                form.GrpOn.Controls.Add(CmbCommand)

                ' The next row is measured from this one.
                bpLabelY = label.Top
                bpComboBoxY = CmbCommand.Top
            Next
        End Sub

        ''' <summary>
        ''' フォームのサイズを変更
        ''' </summary>
        ''' <param name="form">変更対象フォーム</param>
        Private Shared Sub ChangeSize(form As frmCmdTally)
            ' Grows the group box and the form by one row spacing per extra output, e.g. a spacing
            ' of 27 with two outputs adds 54 pixels.
            Dim heightSpace = StartUpCommandComboboxGroupSpace(form) * stOutputMax
            form.GrpOn.Height += heightSpace
            form.Height += heightSpace
        End Sub

        ''' <summary>
        ''' フォームの要素を移動させる
        ''' </summary>
        ''' <param name="form">変更対象フォーム</param>
        Private Shared Sub ChangeLocation(form As frmCmdTally)
            ' Moves the non-operation time controls down by the same amount ChangeSize adds, so
            ' they stay below the new rows.
            Dim verticalSpace = StartUpCommandComboboxGroupSpace(form) * stOutputMax
            '手動制御
            form.Label13.Top += verticalSpace
            form.numNonOperation.Top += verticalSpace
            form.Label25.Top += verticalSpace
            form.numNonOperation1.Top += verticalSpace
            form.Label14.Top += verticalSpace
            form.Label24.Top += verticalSpace
        End Sub

        ''' <summary>
        ''' 起動時コマンド用のコンボボックスの間隔を取得する
        ''' </summary>
        ''' <param name="form">間隔を調べるフォーム</param>
        ''' <returns>間隔のピクセル数</returns>
        Private Shared Function StartUpCommandComboboxGroupSpace(form As frmCmdTally) As Integer
            '縦に並んだコンボボックス間の間隔
            Return form.cmbExcC.Bottom - form.cmbExcB.Bottom
        End Function

        ''' <summary>
        ''' 起動時コマンド用のラベル用の間隔を取得する
        ''' </summary>
        ''' <param name="form">間隔を調べるフォーム</param>
        ''' <returns>間隔のピクセル数</returns>
        Private Shared Function StartUpCommandLabelxGroupSpace(form As frmCmdTally) As Integer
            '縦に並んだラベル間の間隔
            Return form.Label8.Bottom - form.Label7.Bottom
        End Function

        ''' <summary>
        ''' 値が更新されたことを通知する
        ''' </summary>
        Private Shared Sub NotifyUpdateValue(sender As Object, e As EventArgs)
            ' Lets the parameterless version be attached as an event handler.
            NotifyUpdateValue()
        End Sub

        ''' <summary>
        ''' 値が更新されたことを通知する
        ''' </summary>
        Private Shared Sub NotifyUpdateValue()
            ' Reads DiffFlag from the default form instance by reflection and updates TargetForm's
            ' Apply button, so it relies on LoadMe having set TargetForm.
            Dim flag As Boolean = GetPrivateField("DiffFlag")
            mSetDiffFlag(flag, TargetForm.btnApply)
        End Sub

        ''' <summary>
        ''' フォームのprivateな値を設定する
        ''' </summary>
        ''' <param name="name">設定するフィールドの名称</param>
        ''' <param name="value">設定する値</param>
        Private Shared Sub SetPrivateField(name As String, value As Object)
            ' GetField returns Nothing when no non-public instance field has this name, and
            ' SetValue then throws.
            Dim field As FieldInfo = GetType(frmCmdTally).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            field.SetValue(My.Forms.frmCmdTally, value)
        End Sub

        ''' <summary>
        ''' フォームのprivateな値を取得する
        ''' </summary>
        ''' <param name="name">取得するフィールドの名称</param>
        ''' <returns>取得した値</returns>
        Private Shared Function GetPrivateField(name As String) As Object
            Dim t As Type = GetType(frmCmdTally)
            Dim fs As FieldInfo() = t.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each f In fs
                Console.WriteLine(f.Name)
            Next
            ' As in SetPrivateField, an unknown name leaves field as Nothing and GetValue throws.
            Dim field As FieldInfo = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            Return field.GetValue(My.Forms.frmCmdTally)
        End Function
    End Class
    ''' <summary>
    ''' Maps one key's blink, none and timed radio buttons, plus the time value, to a single
    ''' integer: -1 for blink, 0 for none, otherwise the time.
    ''' </summary>
    Public Class CommandTallyBlinkTimeControlGroup
        ''' <summary>
        ''' 点滅を示すボタン
        ''' </summary>
        Public Property BlinkRadioButton As RadioButton

        ''' <summary>
        ''' 非表示を示すボタン
        ''' </summary>
        Public Property NoneRadioButton As RadioButton

        ''' <summary>
        ''' 表示時間を設定するラベル
        ''' </summary>
        Public Property BlinkTimeRadioButton As RadioButton

        ''' <summary>
        ''' 表示時間を設定するボタン
        ''' </summary>
        Public Property BlinkTimeNumericUpDown As NumericUpDown

        ''' <summary>
        ''' CommandTallyConditionControlGroupの新しいインスタンスを生成する
        ''' </summary>
        ''' <param name="blinkRadioButton">点滅を示すボタン</param>
        ''' <param name="noneRadioButton">非表示を示すボタン</param>
        ''' <param name="blinkTimeRadioButton">表示時間を設定するラベル</param>
        ''' <param name="blinkTimeNumericUpDown">表示時間を設定するボタン</param>
        Public Sub New(blinkRadioButton As RadioButton, noneRadioButton As RadioButton, blinkTimeRadioButton As RadioButton, blinkTimeNumericUpDown As NumericUpDown)
            Me.BlinkRadioButton = blinkRadioButton
            Me.NoneRadioButton = noneRadioButton
            Me.BlinkTimeRadioButton = blinkTimeRadioButton
            Me.BlinkTimeNumericUpDown = blinkTimeNumericUpDown
        End Sub

        ''' <summary>
        ''' 設定されている値を取得する
        ''' </summary>
        ''' <returns>設定されている値</returns>
        Public Function GetBlinkTimeValue() As Integer
            ' Blink is checked before none; when neither is checked, the spinner value is
            ' returned.
            If BlinkRadioButton.Checked Then
                Return -1
            ElseIf NoneRadioButton.Checked Then
                Return 0
            Else
                Return Convert.ToInt32(BlinkTimeNumericUpDown.Value)
            End If
        End Function

        ''' <summary>
        ''' 設定を行う
        ''' </summary>
        ''' <param name="value">設定する値</param>
        Public Sub SetBlinkTimeValue(value As Integer)
            ' E.g. 5 checks the timed button and sets the spinner to 5; a value outside the
            ' spinner's range makes NumericUpDown throw.
            If value = -1 Then
                BlinkRadioButton.Checked = True
            ElseIf value = 0 Then
                NoneRadioButton.Checked = True
            Else
                BlinkTimeRadioButton.Checked = True
                BlinkTimeNumericUpDown.Value = value
            End If
        End Sub
    End Class
    ''' <summary>
    ''' Maps the registered/execution radio pair to 0 or 1.
    ''' </summary>
    Friend Class CommandTallyConditionControlGroup
        ''' <summary>
        ''' 登録時を示すボタン
        ''' </summary>
        Public Property InRegisteredCommandRadioButton As RadioButton

        ''' <summary>
        ''' 実行時を示すボタン
        ''' </summary>
        Public Property InExecutionCommandRadioButton As RadioButton

        ''' <summary>
        '''  CommandTallyConditionControlGroupの新しいインスタンスを生成する
        ''' </summary>
        ''' <param name="inRegisteredCommandRadioButton">登録時を示すラジオボタン</param>
        ''' <param name="inExecutionCommandRadioButton">実行時を示すラジオボタン</param>
        Public Sub New(inRegisteredCommandRadioButton As RadioButton, inExecutionCommandRadioButton As RadioButton)
            Me.InRegisteredCommandRadioButton = inRegisteredCommandRadioButton
            Me.InExecutionCommandRadioButton = inExecutionCommandRadioButton
        End Sub

        ''' <summary>
        ''' 設定されている値を取得する
        ''' </summary>
        ''' <returns>設定されている値</returns>
        Public Function GetLEDValue() As Integer
            ' Anything other than the registered button being checked reads as 1, including when
            ' no button is checked.
            If InRegisteredCommandRadioButton.Checked Then
                Return 0
            Else
                Return 1
            End If
        End Function

        ''' <summary>
        ''' 設定を行う
        ''' </summary>
        ''' <param name="value">設定する値</param>
        Public Sub SetLEDValue(value As Integer)
            ' Values other than 0 and 1 change nothing.
            If value = 0 Then
                InRegisteredCommandRadioButton.Checked = True
            ElseIf value = 1 Then
                InExecutionCommandRadioButton.Checked = True
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a key's caption label with its start-up combo box; the value is the selected item
    ''' index.
    ''' </summary>
    Friend Class StartUpCommandControlGroup
        ''' <summary>
        ''' 起動時コマンドを表すラベル
        ''' </summary>
        Public Property Label As Label

        ''' <summary>
        ''' 起動時のコマンド処理を設定するコンボボックス
        ''' </summary>
        Public Property ComboBox As ComboBox

        ''' <summary>
        ''' StartUpCommandControlGroupの新しいインスタンスを生成する
        ''' </summary>
        ''' <param name="label">起動時コマンドを表すラベル</param>
        ''' <param name="comboBox">起動時のコマンド処理を設定するコンボボックス</param>
        Public Sub New(label As Label, comboBox As ComboBox)
            Me.Label = label
            Me.ComboBox = comboBox
        End Sub

        ''' <summary>
        ''' 設定されている値を取得する
        ''' </summary>
        ''' <returns>設定されている値</returns>
        Public Function GetStartUpValue() As Integer
            ' Returns -1 when nothing is selected.
            Return Me.ComboBox.SelectedIndex
        End Function

        ''' <summary>
        ''' 設定を行う
        ''' </summary>
        ''' <param name="value">設定する値</param>
        Public Sub SetStartUpValue(value As Integer)
            ' An index outside the item range makes ComboBox throw; -1 clears the selection.
            Me.ComboBox.SelectedIndex = value
        End Sub

    End Class
End Namespace
