' Handles user edits on the frmIP form's address fields and its serial-format and connect combo
' boxes, and keeps lookup data on the connect choices available for each machine type. Nearly
' every handler first checks that LoadFlag equals LoadStatus.CompleteMakeControl, so filling
' controls while the form is built does not count as an edit. After that point, each edit calls
' mSetDiffFlag with DiffFlag and btnApply, and some numeric fields also raise stResetFlag. The
' combo boxes block arrow keys and the mouse wheel, so their selection changes only through the
' list itself. RegistSCIConnectParameters must run before FindIndexSCIConnectParameters, which
' throws while the list is Nothing; the remaining helpers fill combo items by machine type and
' build the "@SCT" command text for a port.
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the control itself, so one shared routine handles leaving every numeric field in this
    ''' group; the same pattern repeats for each txSub, txGwa and txIp field below.
    ''' </summary>
    Private Sub txSub11_LostFocus(sender As Object, e As EventArgs) Handles txSub11.LostFocus
        mNumericUpDownLostFocus(txSub11)
    End Sub

    ''' <summary>
    ''' ValueChanged catches changes made with the spin buttons or by code, which KeyPress does not
    ''' see. The LoadFlag guard stops values written during form construction from calling
    ''' mSetDiffFlag for edits the user never made.
    ''' </summary>
    Private Sub txSub11_ValueChanged(sender As Object, e As EventArgs) Handles txSub11.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    ''' <summary>
    ''' Each Enter handler in this file calls the same parameterless routine, so focus behaviour is
    ''' the same for every field and is changed in one place.
    ''' </summary>
    Private Sub txSub12_Enter(sender As Object, e As EventArgs) Handles txSub12.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    ''' <summary>
    ''' KeyPress fires for every character key, even one that leaves the value the same. So typing
    ''' alone counts as an edit, before the value is committed and ValueChanged fires.
    ''' </summary>
    Private Sub txSub12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub12.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            ' Only txSub12 to txSub14 and txGwa11 to txGwa14 set stResetFlag on a keystroke; the
            ' txIp2x, txSub2x and txGwa2x handlers further down only call mSetDiffFlag.
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub12_LostFocus(sender As Object, e As EventArgs) Handles txSub12.LostFocus
        mNumericUpDownLostFocus(txSub12)
    End Sub

    Private Sub txSub12_ValueChanged(sender As Object, e As EventArgs) Handles txSub12.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    Private Sub txSub13_Enter(sender As Object, e As EventArgs) Handles txSub13.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txSub13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub13.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub13_LostFocus(sender As Object, e As EventArgs) Handles txSub13.LostFocus
        mNumericUpDownLostFocus(txSub13)
    End Sub

    Private Sub txSub13_ValueChanged(sender As Object, e As EventArgs) Handles txSub13.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    Private Sub txSub14_Enter(sender As Object, e As EventArgs) Handles txSub14.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txSub14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub14.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub14_LostFocus(sender As Object, e As EventArgs) Handles txSub14.LostFocus
        mNumericUpDownLostFocus(txSub14)
    End Sub

    Private Sub txSub14_ValueChanged(sender As Object, e As EventArgs) Handles txSub14.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The txGwa1x fields repeat the txSub1x pattern exactly, including setting stResetFlag in
    ''' KeyPress.
    ''' </summary>
    Private Sub txGwa11_Enter(sender As Object, e As EventArgs) Handles txGwa11.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    ''' <summary>
    ''' stResetFlag is set before mSetDiffFlag runs, so that call already sees the raised flag.
    ''' </summary>
    Private Sub txGwa11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa11.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa11_LostFocus(sender As Object, e As EventArgs) Handles txGwa11.LostFocus
        mNumericUpDownLostFocus(txGwa11)
    End Sub

    Private Sub txGwa11_ValueChanged(sender As Object, e As EventArgs) Handles txGwa11.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa12_Enter(sender As Object, e As EventArgs) Handles txGwa12.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa12.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa12_LostFocus(sender As Object, e As EventArgs) Handles txGwa12.LostFocus
        mNumericUpDownLostFocus(txGwa12)
    End Sub

    Private Sub txGwa12_ValueChanged(sender As Object, e As EventArgs) Handles txGwa12.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa13_Enter(sender As Object, e As EventArgs) Handles txGwa13.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa13.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa13_LostFocus(sender As Object, e As EventArgs) Handles txGwa13.LostFocus
        mNumericUpDownLostFocus(txGwa13)
    End Sub

    Private Sub txGwa13_ValueChanged(sender As Object, e As EventArgs) Handles txGwa13.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa14_Enter(sender As Object, e As EventArgs) Handles txGwa14.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa14.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            stResetFlag = True      '検査ステップ初期化要求 チェックOKの時
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa14_LostFocus(sender As Object, e As EventArgs) Handles txGwa14.LostFocus
        mNumericUpDownLostFocus(txGwa14)
    End Sub

    Private Sub txGwa14_ValueChanged(sender As Object, e As EventArgs) Handles txGwa14.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The txIp2x group starts the second set of address fields; its KeyPress handlers only call
    ''' mSetDiffFlag and do not touch stResetFlag.
    ''' </summary>
    Private Sub txIp21_Enter(sender As Object, e As EventArgs) Handles txIp21.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    ''' <summary>
    ''' Like the other KeyPress handlers, this one does nothing before the form reaches
    ''' CompleteMakeControl, so keys typed during loading leave DiffFlag alone.
    ''' </summary>
    Private Sub txIp21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp21.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp21_LostFocus(sender As Object, e As EventArgs) Handles txIp21.LostFocus
        mNumericUpDownLostFocus(txIp21)
    End Sub

    Private Sub txIp21_ValueChanged(sender As Object, e As EventArgs) Handles txIp21.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp22_Enter(sender As Object, e As EventArgs) Handles txIp22.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txIp22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp22.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp22_LostFocus(sender As Object, e As EventArgs) Handles txIp22.LostFocus
        mNumericUpDownLostFocus(txIp22)
    End Sub

    Private Sub txIp22_ValueChanged(sender As Object, e As EventArgs) Handles txIp22.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp23_Enter(sender As Object, e As EventArgs) Handles txIp23.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txIp23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp23.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub


    Private Sub txIp23_LostFocus(sender As Object, e As EventArgs) Handles txIp23.LostFocus
        mNumericUpDownLostFocus(txIp23)
    End Sub

    Private Sub txIp23_ValueChanged(sender As Object, e As EventArgs) Handles txIp23.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp24_Enter(sender As Object, e As EventArgs) Handles txIp24.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txIp24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txIp24.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txIp24_LostFocus(sender As Object, e As EventArgs) Handles txIp24.LostFocus
        mNumericUpDownLostFocus(txIp24)
    End Sub

    Private Sub txIp24_ValueChanged(sender As Object, e As EventArgs) Handles txIp24.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' The txSub2x fields follow the same four-handler pattern as txIp2x: Enter, KeyPress,
    ''' LostFocus and ValueChanged.
    ''' </summary>
    Private Sub txSub21_Enter(sender As Object, e As EventArgs) Handles txSub21.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txSub21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub21.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub21_LostFocus(sender As Object, e As EventArgs) Handles txSub21.LostFocus
        mNumericUpDownLostFocus(txSub21)
    End Sub

    Private Sub txSub21_ValueChanged(sender As Object, e As EventArgs) Handles txSub21.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub22_Enter(sender As Object, e As EventArgs) Handles txSub22.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txSub22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub22.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub22_LostFocus(sender As Object, e As EventArgs) Handles txSub22.LostFocus
        mNumericUpDownLostFocus(txSub22)
    End Sub

    Private Sub txSub22_ValueChanged(sender As Object, e As EventArgs) Handles txSub22.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' VB names are case-insensitive, so the lowercase spelling txsub23 still binds to the declared
    ''' control, whatever casing that declaration uses.
    ''' </summary>
    Private Sub txsub23_Enter(sender As Object, e As EventArgs) Handles txsub23.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txsub23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txsub23.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txsub23_LostFocus(sender As Object, e As EventArgs) Handles txsub23.LostFocus
        mNumericUpDownLostFocus(txsub23)
    End Sub

    Private Sub txsub23_ValueChanged(sender As Object, e As EventArgs) Handles txsub23.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub24_Enter(sender As Object, e As EventArgs) Handles txSub24.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txSub24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txSub24.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txSub24_LostFocus(sender As Object, e As EventArgs) Handles txSub24.LostFocus
        mNumericUpDownLostFocus(txSub24)
    End Sub

    Private Sub txSub24_ValueChanged(sender As Object, e As EventArgs) Handles txSub24.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    ''' <summary>
    ''' The txGwa2x fields complete the second set and behave the same as txSub2x.
    ''' </summary>
    Private Sub txGwa21_Enter(sender As Object, e As EventArgs) Handles txGwa21.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa21.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa21_LostFocus(sender As Object, e As EventArgs) Handles txGwa21.LostFocus
        mNumericUpDownLostFocus(txGwa21)
    End Sub

    Private Sub txGwa21_ValueChanged(sender As Object, e As EventArgs) Handles txGwa21.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa22_Enter(sender As Object, e As EventArgs) Handles txGwa22.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa22.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa22_LostFocus(sender As Object, e As EventArgs) Handles txGwa22.LostFocus
        mNumericUpDownLostFocus(txGwa22)
    End Sub

    Private Sub txGwa22_ValueChanged(sender As Object, e As EventArgs) Handles txGwa22.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa23_Enter(sender As Object, e As EventArgs) Handles txGwa23.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa23.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa23_LostFocus(sender As Object, e As EventArgs) Handles txGwa23.LostFocus
        mNumericUpDownLostFocus(txGwa23)
    End Sub

    Private Sub txGwa23_ValueChanged(sender As Object, e As EventArgs) Handles txGwa23.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa24_Enter(sender As Object, e As EventArgs) Handles txGwa24.Enter
        MyControlSelect_Enter()     '(V6.0.1.3変更)
    End Sub

    Private Sub txGwa24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txGwa24.KeyPress
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub txGwa24_LostFocus(sender As Object, e As EventArgs) Handles txGwa24.LostFocus
        mNumericUpDownLostFocus(txGwa24)
    End Sub

    Private Sub txGwa24_ValueChanged(sender As Object, e As EventArgs) Handles txGwa24.ValueChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    ''' <summary>
    ''' The same KeyDown, MouseWheel and SelectedIndexChanged triple repeats for every serial-format
    ''' combo box in both port groups, and for cmbOutBSCIConnect.
    ''' </summary>
    Private Sub cmbBps1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            ' Marking the arrow keys handled stops the closed combo box from stepping its
            ' selection, so a stray arrow press cannot change a format value. Other keys still
            ' reach the control. Or evaluates all four comparisons, which is harmless here.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Unlike KeyDown, this handler does not check LoadFlag, so the wheel is blocked even while the
    ''' form is loading.
    ''' </summary>
    Private Sub cmbBps1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps1.MouseWheel
        Try
            ' Setting Handled on HandledMouseEventArgs stops the ComboBox from scrolling its
            ' selection. If e is some other MouseEventArgs, the cast throws, the Catch swallows
            ' it, and the wheel acts as normal.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' A new selection counts as an edit only after loading; selections set while the form is
    ''' filled do not call mSetDiffFlag.
    ''' </summary>
    Private Sub cmbBps1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps1.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key block as cmbBps1, applied to the data-bit selector of the first port group.
    ''' </summary>
    Private Sub cmbDataBit1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbDataBit1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbDataBit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit1.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key block for the parity selector; the order of its items is set by
    ''' SetParityCheckComboBox for NR10.
    ''' </summary>
    Private Sub cmbParity1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbParity1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbParity1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity1.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    ''' <summary>
    ''' Same arrow-key block for the stop-bit selector of the first port group.
    ''' </summary>
    Private Sub cmbStopBit1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbStopBit1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbStopBit1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbStopBit1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbStopBit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit1.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    ''' <summary>
    ''' The second port group's combo boxes repeat the first group's handlers unchanged; a behaviour
    ''' change must be made in both groups.
    ''' </summary>
    Private Sub cmbBps2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbBps2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbBps2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBps2.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbDataBit2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbDataBit2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbDataBit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit2.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbParity2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbParity2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbParity2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity2.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub cmbStopBit2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbStopBit2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbStopBit2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbStopBit2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cmbStopBit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit2.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub
    ''' <summary>
    ''' The connect selector uses the same arrow-key block as the format combo boxes.
    ''' </summary>
    Private Sub cmbOutBSCIConnect_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutBSCIConnect.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other MouseWheel handlers, this one checks the type first instead of relying on a
    ''' caught cast failure. A non-handled event args simply passes through.
    ''' </summary>
    Private Sub cmbOutBSCIConnect_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutBSCIConnect.MouseWheel
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub

    Private Sub cmbOutBSCIConnect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutBSCIConnect.SelectedIndexChanged
        If LoadFlag = LoadStatus.CompleteMakeControl Then
            mSetDiffFlag(DiffFlag, btnApply)
        End If
    End Sub

    Private Sub TabSocket_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabSocket.SelectedIndexChanged

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Subscribes the handler stored in EqualizeDisplayToIN6ControlsEventHandler to all four 1B
    ''' selectors. AddHandler does not check for an existing subscription, so calling this method
    ''' twice makes the handler run twice for each change.
    ''' </summary>
    Private Sub AddEventHandlerInIXMETOR6203()
        AddHandler cmbBps1B.SelectedIndexChanged, EqualizeDisplayToIN6ControlsEventHandler
        AddHandler cmbDataBit1B.SelectedIndexChanged, EqualizeDisplayToIN6ControlsEventHandler
        AddHandler cmbParity1B.SelectedIndexChanged, EqualizeDisplayToIN6ControlsEventHandler
        AddHandler cmbStopBit1B.SelectedIndexChanged, EqualizeDisplayToIN6ControlsEventHandler
    End Sub
    ''' <summary>
    ''' Mirrors the four 1B selections onto the matching 2B combo boxes, so the second set shows the
    ''' same format as the first.
    ''' </summary>
    Private Sub EqualizeDisplayToIN6Controls()
        ' Only the four IXMETOR8304/8306/8308/8310 machine types are mirrored; any other type
        ' leaves the 2B combo boxes unchanged.
        Select Case stMachineType
            Case MType.IXMETOR8304, MType.IXMETOR8306, MType.IXMETOR8308, MType.IXMETOR8310

                ' Each assignment copies the index, not the text, so this only gives matching
                ' values when the 1B and 2B combo boxes hold the same items in the same order. An
                ' index of -1 clears the target's selection, and any real change raises that combo
                ' box's own SelectedIndexChanged.
                cmbBps2B.SelectedIndex = cmbBps1B.SelectedIndex
                cmbDataBit2B.SelectedIndex = cmbDataBit1B.SelectedIndex
                cmbParity2B.SelectedIndex = cmbParity1B.SelectedIndex
                cmbStopBit2B.SelectedIndex = cmbStopBit1B.SelectedIndex
        End Select

    End Sub

    ''' <summary>
    ''' Regist parameters to be able to change SCI connect to list.
    ''' </summary>
    Private Sub RegistSCIConnectParameters()
        ' Creates the list only when it is missing, so an existing list is appended to rather than
        ' cleared; registering twice for the same machine type doubles its entries.
        If SCIConnectParameters Is Nothing Then
            InitSCIConnectParameters()
        End If
        ' Positions in this list depend on the machine type. For ATL00IXMETOR8306EV and
        ' ATL00IXMETOR8310EV, index 2 is SCI_CONNECT_5P6P. For ATL00IXMETOR8308EV, 5P6P is skipped, so
        ' index 2 is SCI_CONNECT_7P8P. Any other machine type leaves the list empty.
        Select Case stMachineType
            Case MType.ATL00IXMETOR8310EV
                SCIConnectParameters.Add(SCI_CONNECT_1P2P)
                SCIConnectParameters.Add(SCI_CONNECT_3P4P)
                SCIConnectParameters.Add(SCI_CONNECT_5P6P)
                SCIConnectParameters.Add(SCI_CONNECT_7P8P)
            Case MType.ATL00IXMETOR8308EV
                SCIConnectParameters.Add(SCI_CONNECT_1P2P)
                SCIConnectParameters.Add(SCI_CONNECT_3P4P)
                SCIConnectParameters.Add(SCI_CONNECT_7P8P)
            Case MType.ATL00IXMETOR8306EV
                SCIConnectParameters.Add(SCI_CONNECT_1P2P)
                SCIConnectParameters.Add(SCI_CONNECT_3P4P)
                SCIConnectParameters.Add(SCI_CONNECT_5P6P)
            Case MType.ATL00IXMETOR8304EV
                SCIConnectParameters.Add(SCI_CONNECT_1P2P)
                SCIConnectParameters.Add(SCI_CONNECT_3P4P)
        End Select
    End Sub
    ''' <summary>
    ''' The setup that setting SCI parameters to be able to modify SCI connect.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitSCIConnectParameters()
        ' Assigning a new list drops any values registered earlier, so calling this after
        ' RegistSCIConnectParameters leaves the list empty until it is registered again.
        SCIConnectParameters = New List(Of Integer)
    End Sub

    ''' <summary>
    ''' Search index of the SCI connect parameter
    ''' </summary>
    ''' <param name="sciConnnectParameter">SCI connect parameter</param>
    ''' <returns>Index of SCI parameters</returns>
    ''' <remarks>If this function returns -1, the setup of the parameter does not done yet.</remarks>
    Private Function FindIndexSCIConnectParameters(ByVal sciConnnectParameter As Integer)
        ' The list must be created first, by RegistSCIConnectParameters or
        ' InitSCIConnectParameters. Without it, callers get a NullReferenceException rather than
        ' -1.
        If SCIConnectParameters Is Nothing Then
            Throw New NullReferenceException
        End If

        ' A result of -1 means the value is not in the list. That covers both a value the current
        ' machine type does not register and a machine type that registers nothing at all.
        If Not SCIConnectParameters.Contains(sciConnnectParameter) Then
            Return -1
        End If

        ' Contains has already confirmed a match, so this loop always sets index. The first match
        ' wins, so duplicates from repeated registration still return the earliest position.
        ' Example: for ATL00IXMETOR8308EV the list is 1P2P, 3P4P, 7P8P, so SCI_CONNECT_7P8P gives 2
        ' and SCI_CONNECT_5P6P gives -1.
        Dim index As Integer = -1
        ' The loop walks the list from index 0 upward. It is a linear scan, which is cheap because
        ' the list holds at most four values per registration.
        For i As Integer = 0 To SCIConnectParameters.Count - 1
            If SCIConnectParameters.Item(i) = sciConnnectParameter Then
                index = i
                Exit For
            End If
        Next
        ' The function declares no return type, so with Option Strict off it returns an Object
        ' that wraps the Integer; callers comparing it with -1 rely on late-bound conversion.
        Return index
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Proceeds only when stDemoFlag or gGIVFlag is True; with both False the click does
        ' nothing.
        If stDemoFlag = False And gGIVFlag = False Then
            Exit Sub
        End If
        ' Even when the first check passes, a raised gTimeOutFlag blocks the dialog.
        If gTimeOutFlag = True Then
            Exit Sub
        End If
        ' Uses the My.Forms default instance, so the dialog is modal and any state it keeps lives
        ' only until the Dispose below.
        Dim f As frmtransmissionmode = My.Forms.frmtransmissionmode
        f.ShowDialog()
        ' Disposing the default instance makes the next access to My.Forms.frmtransmissionmode
        ' create a fresh form. Without it, the next ShowDialog would reuse the closed form.
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Fills a baud-rate combo box only for NR10; for any other machine type, the items already in
    ''' the box are kept unchanged.
    ''' </summary>
    Private Sub SetBaudrateComboBox(ByVal comboBox As ComboBox)
        Select Case stMachineType
            Case MType.NR10
                With comboBox
                    ' Clearing first keeps repeated calls from stacking duplicate entries, and
                    ' leaves no item selected, so the caller must set SelectedIndex afterwards.
                    .Items.Clear()
                    ' The rates go in ascending order, so SelectedIndex maps to a rate by
                    ' position. For example, index 0 is 4800, index 1 is 9600 and index 6 is
                    ' 115200; inserting a rate shifts every later index.
                    .Items.Add("4800")
                    .Items.Add("9600")
                    .Items.Add("14400")
                    .Items.Add("19200")
                    .Items.Add("38400")
                    .Items.Add("57600")
                    .Items.Add("115200")
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Fills a parity combo box only for NR10, and otherwise leaves the box as it was.
    ''' </summary>
    Private Sub SetParityCheckComboBox(ByVal comboBox As ComboBox)
        Select Case stMachineType
            Case MType.NR10
                With comboBox
                    .Items.Clear()
                    ' Item positions carry meaning: index 0 is the none entry, 1 is odd and 2 is
                    ' even. The text comes from resources, so it can be localised, and code must
                    ' compare by index, not by text.
                    .Items.Add(My.Resources.ParityNone)
                    .Items.Add(My.Resources.ParityOdd)
                    .Items.Add(My.Resources.ParityEven)
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Builds the text of a format-update command for one port from its stored communication
    ''' format.
    ''' </summary>
    Private Function GetUpdateFormatCommand(ByVal port As Integer) As String
        ' GetComFormat supplies the four values for this port, so the command reflects whatever
        ' that routine returns, not the current combo box selections.
        Dim format As tagComFormat = GetComFormat(port)
        ' The fields are joined with commas in a fixed order: port, Bps, DataBit, Parity, StopBit.
        ' For example, port 2 with Bps 9600, DataBit 8, Parity 0 and StopBit 1 gives
        ' "@SCT,2,9600,8,0,1". The & operator turns each value into its string form, so no padding
        ' or separator checks are done.
        Return "@SCT," & port & "," & format.Bps & "," & format.DataBit & "," & format.Parity & "," & format.StopBit
    End Function

End Class
End Namespace
