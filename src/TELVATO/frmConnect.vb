' Lets the user pick a TCP/IP or RS-232C connection and edit the IP address, port, COM port and
' serial settings held in shared module-level variables. Load copies those variables into the
' controls, and OK validates the input, writes it back, sets frmConnectFlag, calls mSaveMe and
' closes the form. LoadFlag stays 0 while Load fills the controls, so the radio and Enter handlers
' do nothing until it becomes 2. gTaskFlag(5) is set when loading ends and cleared when the form
' is disposed.
Namespace TELVATO
Public Class frmConnect

    '----------------------------------------------------------------------
    ' クラス名  :frmConnect
    '
    ' 機能      :通信設定フォーム
    '----------------------------------------------------------------------

    Private LoadFlag As Int32
    ''' <summary>
    ''' Holds the first serial port name the system reports, or an empty string when there is none.
    ''' </summary>
    Private stComName As String = ""

    ''' <summary>
    ''' Enter without Ctrl or Alt moves focus to the next control, and Shift+Enter moves it back;
    ''' any other key goes to the base handling.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        'Enter でタブ

        If (keyData And Keys.KeyCode) = Keys.Enter AndAlso _
            (keyData And (Keys.Control Or Keys.Alt)) = 0 Then

            '同時に Shift が押されていたら

            '   戻る方向にタブ
            Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
            ' Returning True marks the key as handled, so the base dialog-key processing never
            ' sees this Enter.
            Return True
        End If

        Return MyBase.ProcessDialogKey(keyData)

    End Function

    Private Sub frmConnect_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the flag that Load sets as its last step.
        gTaskFlag(5) = False
    End Sub

    ''' <summary>
    ''' Returns only the first name from SerialPortNames, or an empty string when the system has no
    ''' serial ports.
    ''' </summary>
    Private Function GetSerialPortNames() As String
        Dim sReturn As String
        Dim i As String

        sReturn = ""
        For Each i In My.Computer.Ports.SerialPortNames
            sReturn = i
            Exit For
        Next

        GetSerialPortNames = sReturn

    End Function

    Private Sub frmConnect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim J As Int32
        Dim K As Int32

        ' While LoadFlag is 0, setting the radio buttons below does not run the CheckedChanged
        ' handlers, so the panel states are set directly here.
        LoadFlag = 0

        stComName = GetSerialPortNames()


        '各読込処理
        frmConnectFlag = False


        ' stConnectFlag True means RS-232C and False means TCP/IP.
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

        ' The four fields of the stComFormat entry at stBaudRate are stored as combo-box indexes,
        ' not as line values, and mGetBaudRate relies on the same meaning.
        cmbBps.SelectedIndex = stComFormat(stBaudRate).Bps
        cmbDataBit.SelectedIndex = stComFormat(stBaudRate).DataBit
        cmbParity.SelectedIndex = stComFormat(stBaudRate).Parity
        cmbStopBit.SelectedIndex = stComFormat(stBaudRate).StopBit

        ' stComPort is 1-based, and 0 or less means no port is stored. In that case the item
        ' matching the detected port is chosen, or index 0 if no item matches or no port exists;
        ' for example, stComPort 3 selects index 2.
        If stComPort <= 0 Then
            If stComName <> "" Then
                J = 0
                For K = 0 To cmbCom.Items.Count - 1
                    If cmbCom.Items(K).ToString = stComName Then
                        J = K
                        Exit For
                    End If
                Next
                cmbCom.SelectedIndex = J
            Else
                cmbCom.SelectedIndex = 0
            End If

        Else
            cmbCom.SelectedIndex = stComPort - 1
        End If

        LoadFlag = 2

        ' ロード完成
        gTaskFlag(5) = True
    End Sub

    ''' <summary>
    ''' Returns False without its own message when mCheckIP rejects the address. The port must be
    ''' numeric and in the range 1 to 65535, or the port box is focused and STR004 is shown.
    ''' </summary>
    Private Function CheckMe() As Boolean
        Dim ReturnCode As Boolean
        Dim I As Int32

        ReturnCode = False
        With Me
            If mCheckIP(.txIp1.Value, .txIp2.Value, .txIp3.Value, .txIp4.Value) = False Then

            ElseIf IsNumeric(.txPortNo.Text) = False Then
                .txPortNo.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)

            Else
                I = CInt(Val(.txPortNo.Text))
                If I < 1 Or 65535 < I Then
                    .txPortNo.Select()
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)

                Else
                    ReturnCode = True
                End If
            End If
        End With
        CheckMe = ReturnCode

    End Function
    ''' <summary>
    ''' Searches stComFormat for the first entry whose four index fields all equal the arguments and
    ''' returns its position; for example, a match at entry 4 returns 4.
    ''' </summary>
    Function mGetBaudRate(ByVal pBps As Int32, ByVal pDataBit As Int32, ByVal pParity As Int32, ByVal StopBit As Int32) As Int32
        '通信設定情報返却処理
        Dim I As Int32
        Dim ReturnCode As Int32

        ' Returned when no entry matches.
        ReturnCode = 12

        For I = 0 To stComFormat.Count - 1
            If pBps = stComFormat(I).Bps Then
                If pDataBit = stComFormat(I).DataBit Then
                    If pParity = stComFormat(I).Parity Then
                        If StopBit = stComFormat(I).StopBit Then
                            ReturnCode = I
                            Exit For
                        End If
                    End If
                End If
            End If
        Next

        mGetBaudRate = ReturnCode
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If CheckMe() Then

            If optTCP.Checked = True Then
                stConnectFlag = False
            Else
                stConnectFlag = True
            End If

            stIP(0) = txIp1.Text
            stIP(1) = txIp2.Text
            stIP(2) = txIp3.Text
            stIP(3) = txIp4.Text
            stPort = txPortNo.Text
            ' Inverse of Load, so combo index 2 is stored as port 3.
            stComPort = cmbCom.SelectedIndex + 1
            ' Stores the stComFormat position that matches the four combo selections.
            BaudRate = mGetBaudRate(cmbBps.SelectedIndex, cmbDataBit.SelectedIndex, cmbParity.SelectedIndex, cmbStopBit.SelectedIndex)

            ' Load resets this flag to False, so it is True only after a successful OK and stays
            ' False on Cancel.
            frmConnectFlag = True

            ' The settings are saved before the form closes.
            mSaveMe()
            Me.Close()

        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True enables only the RS-232C panel and False enables only the TCP panel, so exactly one
    ''' panel is ever enabled.
    ''' </summary>
    Private Sub EnabledContorl(ByVal pMode As Boolean)

        If pMode = True Then
            pnlRS232C.Enabled = True
            pnlTCP.Enabled = False
        Else
            pnlRS232C.Enabled = False
            pnlTCP.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' A switch raises this handler and the RS-232C one, and both reach the same panel state, so
    ''' their order does not matter.
    ''' </summary>
    Private Sub optTCP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTCP.CheckedChanged

        If LoadFlag <> 2 Then Exit Sub
        If optTCP.Checked = True Then
            'TCP/IP
            EnabledContorl(False)

        Else
            'RS232C
            EnabledContorl(True)

        End If
    End Sub

    Private Sub optRS232C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRS232C.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRS232C.Checked = True Then
            EnabledContorl(True)
        Else
            EnabledContorl(False)
        End If

    End Sub

    Private Sub txIp1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp1.Enter
        If LoadFlag <> 2 Then Exit Sub
        ' Casts child control 1 of the input control to TextBox and selects its whole text, so
        ' typing replaces the old value; the same pattern repeats below.
        CType(txIp1.Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub txIp2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp2.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(txIp2.Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub txIp3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp3.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(txIp3.Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub txIp4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp4.Enter
        If LoadFlag <> 2 Then Exit Sub
        CType(txIp4.Controls(1), TextBox).SelectAll()
    End Sub
    Private Sub txPortNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPortNo.Enter
        If LoadFlag <> 2 Then Exit Sub

        CType(txPortNo.Controls(1), TextBox).SelectAll()

    End Sub
    Private Sub txPortNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txPortNo.ValueChanged

    End Sub

    Private Sub txIp1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txIp1.ValueChanged

    End Sub
End Class
End Namespace
