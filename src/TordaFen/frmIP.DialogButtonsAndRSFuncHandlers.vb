' Event handlers for a network and RS-232 settings dialog. Combo boxes that pick a LAN function or
' a PJLink mode turn the matching send address, port and password boxes on or off. Edits to fields
' call mSetDiffFlag with DiffFlag and btnApply to record that the dialog has unsaved changes.
' Arrow keys and the mouse wheel are swallowed on the combo boxes. OK, Cancel and Apply decide
' whether to save through btnSet_Click or close. Most handlers do nothing until LoadFlag reaches
' LoadStatus.CompleteMakeControl, and gTimeOutFlag blocks saving after an RS-232 timeout.
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    '-------------------------
    ' PJLink・RS設定コントロールイベント
    '-------------------------
    'Port①設定コントロール
    'LAN①設定コントロール
    Private Sub cmbLAN_Func11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLAN_Func11.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        ' Index 0 and 1 of cmbLAN_Func11 decide which of the group 11 send controls are usable.
        ' Unlike the RS and text handlers below, this one calls mSetDiffFlag without checking
        ' LoadFlag, so a selection made while the dialog is being built also reaches mSetDiffFlag.
        Select Case cmbLAN_Func11.SelectedIndex
            Case 0 'LANTrans
                ' With index 0 selected nothing in this group is used for sending, so all four
                ' address octet boxes, the PJLink combo, the port box and the password box are
                ' disabled together.
                txSendIp111.Enabled = False
                txSendIp112.Enabled = False
                txSendIp113.Enabled = False
                txSendIp114.Enabled = False
                cmbPJLink11.Enabled = False
                txSendPort11.Enabled = False
                txPass11.Enabled = False
            Case 1  'PJLink
                ' With index 1 the four send address octets and the PJLink mode combo become
                ' editable, and the port and password state then follows the PJLink combo.
                txSendIp111.Enabled = True
                txSendIp112.Enabled = True
                txSendIp113.Enabled = True
                txSendIp114.Enabled = True
                cmbPJLink11.Enabled = True
                ' In PJLink mode the port box stays disabled and the password box is enabled
                ' when cmbPJLink11 is on Fix. Otherwise the port is editable and the password
                ' disabled, as in cmbPJLink11's own handler when Priority is chosen.
                If cmbPJLink11.SelectedIndex = 1 Then 'Fix
                    txSendPort11.Enabled = False
                    txPass11.Enabled = True
                Else
                    txSendPort11.Enabled = True
                    txPass11.Enabled = False
                End If
            ' Any other index leaves every Enabled state as it was. This includes -1 when nothing
            ' is selected.
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Swallows arrow keys on cmbLAN_Func10 so the keyboard cannot step through its items. The
    ''' selection can then only change by opening the list.
    ''' </summary>
    Private Sub cmbLAN_Func10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func10.KeyDown
        Try
            ' Before the dialog has finished building its controls the keys are left alone, so
            ' arrow keys behave normally during loading.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                ' Setting Handled stops the combo box from acting on the arrow key. Any other key,
                ' such as Tab or a letter, still passes through.
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Stops wheel scrolling from changing the selection while the pointer is over the combo.
    ''' Unlike the KeyDown handler, this one is not gated on LoadFlag. WinForms passes a
    ''' HandledMouseEventArgs for wheel events, and if the cast fails the exception is swallowed and
    ''' the wheel acts as usual.
    ''' </summary>
    Private Sub cmbLAN_Func10_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func10.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Same enable rules as the cmbLAN_Func11 handler, applied to the group 10 controls. Any change
    ''' to the 11 logic should be copied here and to the other numbered groups.
    ''' </summary>
    Private Sub cmbLAN_Func10_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbLAN_Func10.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        ' Index 0 disables every send control of group 10, index 1 enables the address and PJLink
        ' combo, and any other index changes nothing.
        Select Case cmbLAN_Func10.SelectedIndex
            Case 0 'LANTrans
                txSendIp101.Enabled = False
                txSendIp102.Enabled = False
                txSendIp103.Enabled = False
                txSendIp104.Enabled = False
                cmbPJLink10.Enabled = False
                txSendPort10.Enabled = False
                txPass10.Enabled = False
            Case 1  'PJLink
                txSendIp101.Enabled = True
                txSendIp102.Enabled = True
                txSendIp103.Enabled = True
                txSendIp104.Enabled = True
                cmbPJLink10.Enabled = True
                ' As in the 11 block, PJLink mode keeps the port disabled and enables the password
                ' on Fix, and otherwise makes the port editable and disables the password.
                If cmbPJLink10.SelectedIndex = 1 Then 'Fix
                    txSendPort10.Enabled = False
                    txPass10.Enabled = True
                Else
                    txSendPort10.Enabled = True
                    txPass10.Enabled = False
                End If
            ' No selection (-1) or an unexpected index leaves the controls as they are.
            Case Else

        End Select
    End Sub

    'PJLink①設定コントロール
    Private Sub cmbPJLink9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink9.KeyDown
        ' Identical to the other combo KeyDown handlers. The only difference is the control it is
        ' wired to through Handles.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbPJLink9. It works like the other MouseWheel handlers and also
    ''' ignores LoadFlag.
    ''' </summary>
    Private Sub cmbPJLink9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink9.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Chooses how the group 9 port and password are handled from the PJLink mode, taking
    ''' cmbLAN_Func9 into account. Whichever of the two combos changed last decides the final
    ''' Enabled state.
    ''' </summary>
    Private Sub cmbPJLink9_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPJLink9.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        ' Index 0 is treated as Priority and index 1 as Fix. Other indexes fall through to an
        ' empty case.
        Select Case cmbPJLink9.SelectedIndex
            Case 0 'Priority
                ' Priority makes the port editable and disables the password whatever cmbLAN_Func9
                ' shows. So after the LAN combo disables the port with index 0, picking Priority
                ' here turns it back on.
                txSendPort9.Enabled = True
                txPass9.Enabled = False
            Case 1  'Fix
                ' Both branches lock the port to 4352, the standard PJLink TCP port. They differ
                ' only in the password box. For example, LAN function 1 with Fix gives port "4352"
                ' disabled and password enabled, while LAN function 0 with Fix gives port "4352"
                ' disabled and password disabled.
                If cmbLAN_Func9.SelectedIndex = 0 Then
                    txSendPort9.Enabled = False
                    ' The port text is overwritten, so any number typed while in Priority mode is
                    ' lost when Fix is chosen. Switching back to Priority does not restore it.
                    txSendPort9.Text = "4352"
                    txPass9.Enabled = False
                Else
                    txSendPort9.Enabled = False
                    txSendPort9.Text = "4352"
                    txPass9.Enabled = True
                End If
            ' For -1 or any other index the port and password keep their current state and text.
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbPJLink10. It follows the same LoadFlag gate and Handled rule as
    ''' the other combo KeyDown handlers.
    ''' </summary>
    Private Sub cmbPJLink10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink10.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbPJLink10. Any cast failure is ignored.
    ''' </summary>
    Private Sub cmbPJLink10_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink10.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Group 10 copy of the PJLink mode rules. Fix forces the port text to "4352" and enables the
    ''' password only when cmbLAN_Func10 is not on index 0.
    ''' </summary>
    Private Sub cmbPJLink10_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPJLink10.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink10.SelectedIndex
            Case 0 'Priority
                txSendPort10.Enabled = True
                txPass10.Enabled = False
            Case 1  'Fix
                ' Reads the current LAN function of the same group, so this result depends on
                ' cmbLAN_Func10 having been filled before the PJLink combo changes.
                If cmbLAN_Func10.SelectedIndex = 0 Then
                    txSendPort10.Enabled = False
                    txSendPort10.Text = "4352"
                    txPass10.Enabled = False
                Else
                    txSendPort10.Enabled = False
                    txSendPort10.Text = "4352"
                    txPass10.Enabled = True
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbPJLink11. It is gated on LoadFlag like the others.
    ''' </summary>
    Private Sub cmbPJLink11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink11.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbPJLink11.
    ''' </summary>
    Private Sub cmbPJLink11_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink11.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Group 11 copy of the PJLink mode rules. The cmbLAN_Func11 handler reads
    ''' cmbPJLink11.SelectedIndex with the same meaning: 1 is Fix, anything else acts like Priority
    ''' there.
    ''' </summary>
    Private Sub cmbPJLink11_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPJLink11.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink11.SelectedIndex
            Case 0 'Priority
                txSendPort11.Enabled = True
                txPass11.Enabled = False
            Case 1  'Fix
                If cmbLAN_Func11.SelectedIndex = 0 Then
                    txSendPort11.Enabled = False
                    txSendPort11.Text = "4352"
                    txPass11.Enabled = False
                Else
                    txSendPort11.Enabled = False
                    txSendPort11.Text = "4352"
                    txPass11.Enabled = True
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbPJLink12.
    ''' </summary>
    Private Sub cmbPJLink12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink12.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbPJLink12.
    ''' </summary>
    Private Sub cmbPJLink12_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink12.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Group 12 copy of the PJLink mode rules, checking cmbLAN_Func12 to decide whether the
    ''' password box opens under Fix.
    ''' </summary>
    Private Sub cmbPJLink12_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPJLink12.SelectedIndexChanged
        'データ変更フラグON
        Call mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink12.SelectedIndex
            Case 0 'Priority
                txSendPort12.Enabled = True
                txPass12.Enabled = False
            Case 1  'Fix
                If cmbLAN_Func12.SelectedIndex = 0 Then
                    txSendPort12.Enabled = False
                    txSendPort12.Text = "4352"
                    txPass12.Enabled = False
                Else
                    txSendPort12.Enabled = False
                    txSendPort12.Text = "4352"
                    txPass12.Enabled = True
                End If
            Case Else
        End Select
    End Sub

    '-------------------------
    ' コントロール文字数制限イベント
    '-------------------------
    'Port①設定コントロール
    '内部IPアドレス1
    Private Sub txIP11_TextChanged(sender As Object, e As EventArgs)
        ' Edits made while controls are still being built are ignored, so loading values into
        ' these boxes neither raises stResetFlag nor marks the dialog changed.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            ' Only the group 1 address, subnet and gateway boxes raise stResetFlag. The matching
            ' group 2 handlers further down only mark the dialog changed.
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス2
    Private Sub txIP12_TextChanged(sender As Object, e As EventArgs)
        ' Same rule as the first octet: after loading, any edit to this octet raises stResetFlag
        ' and calls mSetDiffFlag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス3
    Private Sub txIP13_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス4
    Private Sub txIP14_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク1
    Private Sub txSub11_TextChanged(sender As Object, e As EventArgs)
        ' Subnet octets follow the same rule as the address octets. After loading, an edit raises
        ' stResetFlag before the changed flag is set.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク2
    Private Sub txSub12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク3
    Private Sub txSub13_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク4
    Private Sub txSub14_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ1
    Private Sub txGwa11_TextChanged(sender As Object, e As EventArgs)
        ' Gateway octets also raise stResetFlag, so a change to any of the twelve group 1 octet
        ' boxes has the same effect.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ2
    Private Sub txGwa12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ3
    Private Sub txGwa13_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ4
    Private Sub txGwa14_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True  'PC取得IPリセットフラグ
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'ウェイト
    Private Sub wWait()
        ' The loop variable is an Object, so each step is late bound and boxed rather than a plain
        ' integer increment.
        Dim i As Object
        ' Runs 65,536 empty iterations (0 through 65535) as a busy wait. The delay depends on
        ' processor speed rather than a fixed time, and the UI thread is blocked while it runs.
        For i = 0 To 65535
        Next
    End Sub

    '-------------------------
    ' 設定ボタンイベント
    '-------------------------
    'OKボタンクリックイベント
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Nothing happens until the dialog has finished building its controls, so an early click
        ' neither saves nor closes.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            ' An RS-232 timeout blocks saving. The dialog stays open after the error message, so
            ' the user can still press Cancel.
            If gTimeOutFlag Then
                'RS232タイムアウト
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' With unsaved changes the user must confirm before saving. Cancel in that prompt
            ' leaves the dialog open with the changes intact.
            If DiffFlag Then
                'データ変更確認メッセージ
                If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            Else
                ' With no changes there is nothing to save, so the dialog closes at once without
                ' calling btnSet_Click.
                Me.Close()
                Exit Sub
            End If

            ' btnSet_Click returns a Boolean. Only True shows the completion message and closes
            ' the dialog, so a failed save keeps the dialog and its edits open.
            If btnSet_Click() = True Then
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                Me.Close()
            End If
        End If
    End Sub

    'Cancelボタンクリックイベント
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Closes without calling btnSet_Click, so unsaved edits are dropped. Like OK, it is
        ' ignored before loading completes.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            Me.Close()
        End If
    End Sub

    'Applyボタンクリックイベント
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' Applies the settings but keeps the dialog open. It does the same timeout check as OK,
        ' but with no confirmation prompt and no DiffFlag check.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            If gTimeOutFlag Then
                'RS232タイムアウト
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' The Boolean result is discarded here, so Apply gives no completion message of its
            ' own and the dialog stays open whether the save succeeded or not.
            btnSet_Click()
        End If
    End Sub

    '-------------------------
    ' データ変更フラグイベント
    '-------------------------
    'Port①設定コントロール
    '内部IPアドレス1
    Private Sub txIP21_TextChanged(sender As Object, e As EventArgs)
        ' Group 2 address, subnet and gateway boxes only mark the dialog changed. Unlike group 1
        ' they leave stResetFlag alone.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス2
    Private Sub txIP22_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス3
    Private Sub txIP23_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '内部IPアドレス4
    Private Sub txIP24_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク1
    Private Sub txSub21_TextChanged(sender As Object, e As EventArgs)
        ' Same as the other group 2 octets: after loading, an edit only calls mSetDiffFlag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク2
    Private Sub txSub22_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク3
    Private Sub txSub23_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'サブネットマスク4
    Private Sub txSub24_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ1
    Private Sub txGwa21_TextChanged(sender As Object, e As EventArgs)
        ' Gateway octets of group 2 follow the same rule as its address and subnet boxes.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ2
    Private Sub txGwa22_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ3
    Private Sub txGwa23_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'デフォルトゲートウエイ4
    Private Sub txGwa24_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    'PJLinkForm専用
    'RS232機能 基本コマンドコントロール
    Private Sub cmbRS_Func1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func1.KeyDown
        ' Arrow key suppression for the RS-232 function combos works the same way as for the LAN
        ' and PJLink combos.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Wheel suppression for cmbRS_Func1. Its wheel events are consumed regardless of LoadFlag.
    ''' </summary>
    Private Sub cmbRS_Func1_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func1.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the LAN and PJLink combo handlers, the RS function handlers only mark the dialog
    ''' changed after loading and enable or disable nothing.
    ''' </summary>
    Private Sub cmbRS_Func1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func1.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for controls wired to it elsewhere. When it runs, it
    ''' only records a change after loading.
    ''' </summary>
    Private Sub cmbRS_Para1_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same key suppression as cmbRS_Func1, for the second RS function combo.
    ''' </summary>
    Private Sub cmbRS_Func2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func2_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func2.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Selecting a different RS function only sets the changed state. No other control reacts to it
    ''' here.
    ''' </summary>
    Private Sub cmbRS_Func2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func2.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbRS_Para2_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbRS_Func1B.
    ''' </summary>
    Private Sub cmbRS_Func1B_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func1B.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func1B_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func1B.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    ''' <summary>
    ''' Changed flag for cmbRS_Func1B, gated on LoadFlag like the other RS handlers.
    ''' </summary>
    Private Sub cmbRS_Func1B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func1B.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbRS_Para3_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbRS_Func2B.
    ''' </summary>
    Private Sub cmbRS_Func2B_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func2B.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func2B_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func2B.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func2B.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbRS_Para4_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbRS_Func3B.
    ''' </summary>
    Private Sub cmbRS_Func3B_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func3B.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func3B_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func3B.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func3B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func3B.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbRS_Para5_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Arrow key suppression for cmbRS_Func4B.
    ''' </summary>
    Private Sub cmbRS_Func4B_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbRS_Func4B.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            'コントロールまでキャンセルさせないようにする
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down _
                Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func4B_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbRS_Func4B.MouseWheel
        Try
            'コントロールまでキャンセルさせないようにする
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            'nop
        End Try
    End Sub

    Private Sub cmbRS_Func4B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRS_Func4B.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbRS_Para6_SelectedIndexChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '-------------------------
    ' PJLink(PJLink Form専用)
    '-------------------------
    'LAN設定コントロール
    Private Sub txPort1_TextChanged(sender As Object, e As EventArgs)
        ' PJLink form port box. After loading, any text change calls mSetDiffFlag.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス1
    Private Sub txSendIP11_TextChanged(sender As Object, e As EventArgs)
        ' Each of the four send address octets of group 1 records a change independently, so
        ' editing one octet is enough to enable saving.
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス2
    Private Sub txSendIP12_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス3
    Private Sub txSendIP13_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス4
    Private Sub txSendIP14_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Also fires when the port text is set in code. So a PJLink mode handler that writes "4352"
    ''' after loading, if wired to this box, also marks the dialog changed.
    ''' </summary>
    Private Sub txSendPort1_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPass1_Enter(sender As Object, e As EventArgs) Handles txPass1.Enter
        ' Runs on every focus entry, including during loading, because it is not gated on
        ' LoadFlag.
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Records a change on every key press, even one that leaves the text the same. TextChanged
    ''' below also records real edits, so the two together cover typing and text set in code.
    ''' </summary>
    Private Sub txPass1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass1.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Catches password changes that come without a key press, such as a paste or text assigned in
    ''' code after loading.
    ''' </summary>
    Private Sub txPass1_TextChanged(sender As Object, e As EventArgs) Handles txPass1.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Second PJLink port box. It follows the same changed flag rule as the first.
    ''' </summary>
    Private Sub txPort2_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス1
    Private Sub txSendIP21_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス2
    Private Sub txSendIP22_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス3
    Private Sub txSendIP23_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    '外部IPアドレス4
    Private Sub txSendIP24_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSendPort2_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Focus entry for the second password box is handled the same way as for the first.
    ''' </summary>
    Private Sub txPass2_Enter(sender As Object, e As EventArgs) Handles txPass2.Enter
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' Together with the TextChanged handler below, this marks the dialog changed for any typing in
    ''' the second password box.
    ''' </summary>
    Private Sub txPass2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPass2.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txPass2_TextChanged(sender As Object, e As EventArgs) Handles txPass2.TextChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Third PJLink port box. After loading, its edits only call mSetDiffFlag.
    ''' </summary>
    Private Sub txPort3_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' First send address octet of the third PJLink group. It records a change in the same way as
    ''' the octets of groups 1 and 2.
    ''' </summary>
    Private Sub txSendIP31_TextChanged(sender As Object, e As EventArgs)
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            'データ変更フラグON
            Call mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

End Class
End Namespace
