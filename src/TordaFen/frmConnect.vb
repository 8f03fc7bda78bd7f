' Edits the connection settings kept in shared globals. The user picks TCP (four IP octets and a
' port) or RS-232C (a COM port plus baud, data bit, parity and stop bit). Load copies the globals
' into the controls and only then sets LoadFlag to 2, which arms the focus, key and option
' handlers; it also raises gTaskFlag(TASK_CONNECT), which Disposed clears. OK runs CheckMe, writes
' the controls back to the globals, maps the four serial combos to a stComFormat index through
' mGetBaudRate, sets frmConnectFlag, calls mSaveMe and closes; Cancel closes with frmConnectFlag
' still False from Load.
Imports System.Security.Permissions
Namespace TordaFen
Public Class frmConnect
    ''' <summary>
    ''' Stays 0 while Load fills the controls and becomes 2 at its end; every handler that checks it
    ''' does nothing until then, so changes Load makes in code aren't treated as user input.
    ''' </summary>
    Private LoadFlag As Integer

    ''' <summary>
    ''' Name of the first serial port the system reports, or empty when there is none; Load uses it
    ''' to preselect the COM combo.
    ''' </summary>
    Dim stComName As String = ""

    ''' <summary>
    ''' Turns Enter into Tab navigation: Enter without Alt or Ctrl moves focus forward and
    ''' Shift+Enter moves it backward. When a Button is active the key goes to the base handling, so
    ''' Enter still presses it. Any exception is swallowed, and the method then returns False unless
    ''' a branch had already set the result.
    ''' </summary>
    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        Dim ctl As Control
        Dim bRtn As Boolean = False

        ctl = Me.ActiveControl

        Try
            ' アクティブコントロールを取得
            If Not ctl Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)

                If ctl.GetType() Is GetType(Button) Then
                    bRtn = MyBase.ProcessDialogKey(keyData)
                    Return bRtn
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' Masking with Keys.KeyCode strips the modifiers, so Shift+Enter still matches; it
            ' passes the Alt/Ctrl test and calls ProcessTabKey(False), moving back one control.
            If (keyData And Keys.KeyCode) = Keys.Return _
        AndAlso (keyData And (Keys.Alt Or Keys.Control)) = 0 Then
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                bRtn = True
            Else
                'EnterキーをTabキーに、かつコードから自動的にフォーカスを移すように
                bRtn = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
        End Try
        Return bRtn
    End Function
    Private Sub frmConnect_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_CONNECT) = False
    End Sub
    ''' <summary>
    ''' Returns only the first name the port list yields, since the loop exits at once; with no
    ''' ports, s keeps its empty start value.
    ''' </summary>
    Private Function GetSerialPortNames() As String
        Dim s As String = ""
        For Each s In My.Computer.Ports.SerialPortNames
            Exit For
        Next
        Return s
    End Function
    Private Sub frmConnect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lint As Integer

        Me.LoadFlag = 0

        stComName = GetSerialPortNames()

        frmConnectFlag = False

        ' stConnectFlag True means RS-232C and False means TCP, matching how OK_Button_Click
        ' stores it. The panels are set here directly because the option handlers ignore changes
        ' while LoadFlag is 0.
        If stConnectFlag = True Then
            optTCP.Checked = False
            pnlTCP.Enabled = False
            optRS232C.Checked = True
            pnlRS232C.Enabled = True
        Else
            optTCP.Checked = True
            pnlTCP.Enabled = True
            optRS232C.Checked = False
            pnlRS232C.Enabled = False
        End If

        txIp1.Text = stIP(0)
        txIp2.Text = stIP(1)
        txIp3.Text = stIP(2)
        txIp4.Text = stIP(3)
        txPortNo.Text = stPort

        ' stBaudRate indexes the stComFormat table, and each entry holds the combo index for each
        ' of the four serial settings rather than raw values.
        cmbBps.SelectedIndex = stComFormat(stBaudRate).Bps
        cmbDataBit.SelectedIndex = stComFormat(stBaudRate).DataBit
        cmbParity.SelectedIndex = stComFormat(stBaudRate).Parity
        cmbStopBit.SelectedIndex = stComFormat(stBaudRate).StopBit

        ' stComPort is 1-based, since OK stores SelectedIndex + 1, so 0 or less means nothing
        ' saved. The combo then picks the item equal to the first system port name and falls back
        ' to item 0 when there is no port or no match. A saved 3 selects index 2.
        If stComPort <= 0 Then
            If stComName <> "" Then
                Dim iComPort As Integer = 0
                For lint = 0 To cmbCom.Items.Count - 1
                    If cmbCom.Items(lint).ToString() = stComName Then
                        iComPort = lint
                        Exit For
                    End If
                Next
                cmbCom.SelectedIndex = iComPort
            Else
                cmbCom.SelectedIndex = 0
            End If

        Else
            cmbCom.SelectedIndex = stComPort - 1
        End If

        ' From here on the guarded handlers respond to the user.
        LoadFlag = 2

        gTaskFlag(TASK_CONNECT) = True


    End Sub

    ''' <summary>
    ''' Validates only the TCP inputs, so with RS-232C chosen it always returns True. Each failure
    ''' shows the same resource message and returns False through the default pRet.
    ''' </summary>
    Private Function CheckMe() As Boolean
        Dim pRet As Boolean = False
        If optTCP.Checked = True Then
            If mCheckIP(txIp1, txIp2, txIp3, txIp4) = False Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Function
            End If

            If IsNumeric(txPortNo.Text) = False Then
                txPortNo.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Function
            End If

            Dim iPort As Integer = Val(txPortNo.Text)

            ' Accepted ports are 6000 through 6999, 1100 and 23. For example, 6500 passes, while
            ' 5000 or 7000 is rejected and focus returns to the port field.
            If (iPort >= 6000 And iPort <= 6999) Or iPort = 1100 Or iPort = 23 Then
            Else
                txPortNo.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Function
            End If
        End If
        pRet = True
        Return pRet
    End Function
    ''' <summary>
    ''' Finds the first stComFormat entry whose four combo indexes all equal the arguments and
    ''' returns its position, so Load can later restore the combos from that entry; if no entry
    ''' matches it returns 12.
    ''' </summary>
    Public Function mGetBaudRate(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal StopBit As Integer) As Integer
        Dim lOutput As Integer = 12
        For iCounter As Integer = 0 To stComFormat.Count - 1
            If pBps = stComFormat(iCounter).Bps Then
                If pDataBit = stComFormat(iCounter).DataBit Then
                    If pParity = stComFormat(iCounter).Parity Then
                        If StopBit = stComFormat(iCounter).StopBit Then
                            lOutput = iCounter
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        Return lOutput
    End Function
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If CheckMe() Then

            If optTCP.Checked = True Then stConnectFlag = False Else stConnectFlag = True

            ' The IP and port are stored from the controls' Value even when RS-232C is chosen, and
            ' in that case CheckMe has not checked them.
            stIP(0) = Convert.ToInt32(txIp1.Value)
            stIP(1) = Convert.ToInt32(txIp2.Value)
            stIP(2) = Convert.ToInt32(txIp3.Value)
            stIP(3) = Convert.ToInt32(txIp4.Value)
            stPort = Convert.ToInt64(txPortNo.Value)


            ' Stored 1-based so that Load can treat 0 as unset.
            stComPort = cmbCom.SelectedIndex + 1
            stBaudRate = mGetBaudRate(cmbBps.SelectedIndex, cmbDataBit.SelectedIndex, cmbParity.SelectedIndex, cmbStopBit.SelectedIndex)

            ' Set before mSaveMe and Close so the caller can tell an accepted dialog from a
            ' cancelled one.
            frmConnectFlag = True

            mSaveMe()
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True enables only the RS-232C panel and False only the TCP panel, so exactly one group is
    ''' editable.
    ''' </summary>
    Private Sub EnabledContorl(ByVal pMode As Boolean)
        If pMode Then
            pnlRS232C.Enabled = True
            pnlTCP.Enabled = False
        Else
            pnlRS232C.Enabled = False
            pnlTCP.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both option handlers fire when the pair toggles and reach the same panel state, so their
    ''' order doesn't matter.
    ''' </summary>
    Private Sub optTCP_CheckedChanged(sender As Object, e As EventArgs) Handles optTCP.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optTCP.Checked Then
            EnabledContorl(False)

        Else
            EnabledContorl(True)

        End If

    End Sub

    Private Sub optRS232C_CheckedChanged(sender As Object, e As EventArgs) Handles optRS232C.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRS232C.Checked Then
            EnabledContorl(True)

        Else
            EnabledContorl(False)

        End If
    End Sub

    ''' <summary>
    ''' Selects the field's whole text on entry so typing replaces it; child control 1 of the field
    ''' is cast to TextBox as the editable part, and the other four fields repeat this.
    ''' </summary>
    Private Sub txIp1_Enter(sender As Object, e As EventArgs) Handles txIp1.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim t As TextBox = txIp1.Controls(1)
        t.SelectAll()
    End Sub

    Private Sub txIp2_Enter(sender As Object, e As EventArgs) Handles txIp2.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim t As TextBox = txIp2.Controls(1)
        t.SelectAll()
    End Sub

    Private Sub txIp3_Enter(sender As Object, e As EventArgs) Handles txIp3.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim t As TextBox = txIp3.Controls(1)
        t.SelectAll()
    End Sub

    Private Sub txIp4_Enter(sender As Object, e As EventArgs) Handles txIp4.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim t As TextBox = txIp4.Controls(1)
        t.SelectAll()
    End Sub

    Private Sub txPortNo_Enter(sender As Object, e As EventArgs) Handles txPortNo.Enter
        If LoadFlag <> 2 Then Exit Sub
        Dim t As TextBox = txPortNo.Controls(1)
        t.SelectAll()
    End Sub
    ''' <summary>
    ''' Each IP and port field passes itself to the shared mNumericUpDownLostFocus routine when it
    ''' loses focus.
    ''' </summary>
    Private Sub txIp1_LostFocus(sender As Object, e As EventArgs) Handles txIp1.LostFocus
        mNumericUpDownLostFocus(txIp1)
    End Sub

    Private Sub txIp2_LostFocus(sender As Object, e As EventArgs) Handles txIp2.LostFocus
        mNumericUpDownLostFocus(txIp2)
    End Sub

    Private Sub txIp3_LostFocus(sender As Object, e As EventArgs) Handles txIp3.LostFocus
        mNumericUpDownLostFocus(txIp3)
    End Sub

    Private Sub txIp4_LostFocus(sender As Object, e As EventArgs) Handles txIp4.LostFocus
        mNumericUpDownLostFocus(txIp4)
    End Sub

    Private Sub txPortNo_LostFocus(sender As Object, e As EventArgs) Handles txPortNo.LostFocus
        mNumericUpDownLostFocus(txPortNo)
    End Sub

    ''' <summary>
    ''' Swallows the arrow keys so the selection can't change by keyboard; the other four serial
    ''' combos repeat the same guard.
    ''' </summary>
    Private Sub cmbCom_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbCom.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub


    ''' <summary>
    ''' Marks the wheel event handled so scrolling over the combo leaves its selection unchanged; if
    ''' the arguments aren't HandledMouseEventArgs, the cast throws and the error is ignored.
    ''' </summary>
    Private Sub cmbCom_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCom.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbBps_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbBps.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub


    Private Sub cmbBps_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbBps.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDataBit_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDataBit.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub


    Private Sub cmbDataBit_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDataBit.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbParity_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbParity.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbParity_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbParity.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbStopBit_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbStopBit.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub


    Private Sub cmbStopBit_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbStopBit.MouseWheel
        Try
            DirectCast(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Takes no action on selection change, because the combo indexes are read only when OK is
    ''' pressed.
    ''' </summary>
    Private Sub cmbDataBit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataBit.SelectedIndexChanged

    End Sub

    Private Sub cmbParity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParity.SelectedIndexChanged

    End Sub

    Private Sub cmbStopBit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStopBit.SelectedIndexChanged

    End Sub
End Class
End Namespace
