' A panel that edits one output channel's picture settings (brightness, red/green/blue contrast
' and gamma) and sends each change to the device as a text command through mSendMessage. Setting
' ChannelNumber or constructing the panel runs Reload, which detaches the control handlers, fills
' the controls from the shared Output array, sets enabled states by machine type and mode, then
' reattaches the handlers. Each numeric edit sends its own command at once. The effect button
' sends @ODC after confirmation, then rereads settings from the device and copies Output(pCh - 1)
' back into the controls with handlers detached.
Namespace TordaFen
Public Class PanelOutputImageEffect2
    ''' <summary>
    ''' Channel numbers are 1-based here: the enable logic handles 1 to 8, and ODCSend reads
    ''' Output(pCh - 1).
    ''' </summary>
    Private Property _Channel As Integer = 1
    'チャンネル設定
    Public Property ChannelNumber As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            ' The setter reloads at once, so the shown values and enabled states follow the new
            ' channel.
            _Channel = value
            Initialize()
        End Set
    End Property
    'インデックス番号
    Public ReadOnly Property Index As Integer
        Get
            Return ChannelNumber.OrdinaryNumberToIndex()
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        ' Loads values for the default channel 1 once the designer controls exist.
        Initialize()
    End Sub

    Public Sub Reload()
        ' Handlers come off first so that assigning Value in LoadEffect raises no ValueChanged and
        ' sends no command; they go back on last.
        RemoveEventHandler()
        LoadEffect()
        ChangeEnableControls()
        SetEventHandler()
    End Sub

    Private Sub Initialize()
        Reload()
    End Sub

    Private Sub LoadEffect()
        Try
            ' When gGIVFlag is not True, the controls keep their previous values.
            If gGIVFlag = True Then
                ' Any exception is swallowed, so a stored value outside a NumericUpDown's range
                ' stops loading at that field and leaves the remaining controls unchanged.
                numBri.Value = Output(Index).Brightness
                numConR.Value = Output(Index).ContrastR
                numConG.Value = Output(Index).ContrastG
                numConB.Value = Output(Index).ContrastB
                ' Gamma is stored in tenths, so a stored 22 shows as 2.2; SGMSend multiplies by 10
                ' again.
                numOutputGamma1.Value = Output(Index).Gamma / 10
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler numBri.ValueChanged, AddressOf numBri_ValueChanged
        RemoveHandler numConR.ValueChanged, AddressOf numConR_ValueChanged
        RemoveHandler numConG.ValueChanged, AddressOf numConG_ValueChanged
        RemoveHandler numConB.ValueChanged, AddressOf numConB_ValueChanged
        RemoveHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        RemoveHandler btnEffect.Click, AddressOf btnEffect_Click
    End Sub

    Private Sub SetEventHandler()
        AddHandler numBri.ValueChanged, AddressOf numBri_ValueChanged
        AddHandler numConR.ValueChanged, AddressOf numConR_ValueChanged
        AddHandler numConG.ValueChanged, AddressOf numConG_ValueChanged
        AddHandler numConB.ValueChanged, AddressOf numConB_ValueChanged
        AddHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        AddHandler btnEffect.Click, AddressOf btnEffect_Click
    End Sub

    Private Sub ChangeEnableControls()
        ' Only the 6208 family changes enabled states; for any other machine type the controls
        ' keep their current state.
        Select Case stMachineType
            Case ProductCode.IXMETOR6208, ProductCode.IXMETOR6208DL, ProductCode.IXMETOR6208VG, ProductCode.IXMETOR6208E
                'IXMETOR-6208-MS-EDID / IXMETOR-6208-DL-MS-EDID / IXMETOR-6208E-MS-EDID
                ChangeEnableControlsInIXMETOR6208Series()

            Case Else

        End Select
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208Series()
        ' ModeSelect values other than 0, 1 or 2 leave enabled states unchanged.
        Select Case gVideoFunction.ModeSelect
            Case 0
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
            Case 1
                ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
            Case 2
                ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
            Case Else
        End Select
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOff()
        ' Only mode 0 also enables the panel itself; the other modes touch the child controls
        ' alone.
        Me.Enabled = True
        numBri.Enabled = True
        numConR.Enabled = True
        numConG.Enabled = True
        numConB.Enabled = True
        numOutputGamma1.Enabled = True
        btnEffect.Enabled = True
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelectOverray()
        ' Both channel groups enable every control in overlay mode; a channel outside 1 to 8 keeps
        ' its state.
        Select Case ChannelNumber
            Case 1, 5
                numBri.Enabled = True
                numConR.Enabled = True
                numConG.Enabled = True
                numConB.Enabled = True
                numOutputGamma1.Enabled = True
                btnEffect.Enabled = True

            Case 2, 3, 4, 6, 7, 8
                numBri.Enabled = True
                numConR.Enabled = True
                numConG.Enabled = True
                numConB.Enabled = True
                numOutputGamma1.Enabled = True
                btnEffect.Enabled = True


            Case Else

        End Select
    End Sub

    Private Sub ChangeEnableControlsInIXMETOR6208SeriesModeSelect4K()
        Select Case ChannelNumber
            ' In 4K mode odd channels stay editable and even channels are locked, e.g. channel 4
            ' disables all six controls.
            Case 1, 3, 5, 7
                numBri.Enabled = True
                numConR.Enabled = True
                numConG.Enabled = True
                numConB.Enabled = True
                numOutputGamma1.Enabled = True
                btnEffect.Enabled = True

            Case 2, 4, 6, 8
                numBri.Enabled = False
                numConR.Enabled = False
                numConG.Enabled = False
                numConB.Enabled = False
                numOutputGamma1.Enabled = False
                btnEffect.Enabled = False

            Case Else

        End Select
    End Sub

    Private Sub numBri_ValueChanged(sender As Object, e As EventArgs)
        Try
            ' The control is disabled while the command is in flight. If the send throws, the
            ' catch skips re-enabling, so the control stays disabled.
            numBri.Enabled = False
            SOBSend(ChannelNumber, numBri)
            numBri.Enabled = True
            numBri.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numConR_ValueChanged(sender As Object, e As EventArgs)
        Try
            numConR.Enabled = False
            ' Any single contrast edit sends all three current values, so red, green and blue
            ' always travel together.
            SOCSend(ChannelNumber, numConR, numConG, numConB)
            numConR.Enabled = True
            numConR.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numConG_ValueChanged(sender As Object, e As EventArgs)
        Try
            numConG.Enabled = False
            SOCSend(ChannelNumber, numConR, numConG, numConB)
            numConG.Enabled = True
            numConG.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numConB_ValueChanged(sender As Object, e As EventArgs)
        Try
            numConB.Enabled = False
            SOCSend(ChannelNumber, numConR, numConG, numConB)
            numConB.Enabled = True
            numConB.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub numOutputGamma_ValueChanged(sender As Object, e As EventArgs)
        Try
            numOutputGamma1.Enabled = False
            SGMSend(ChannelNumber, numOutputGamma1)
            numOutputGamma1.Enabled = True
            numOutputGamma1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEffect_Click(sender As Object, e As EventArgs)
        ' Proceeds on any answer except Cancel.
        If MsgBox(My.Resources.STR041, vbOKCancel + vbQuestion) <> vbCancel Then
            With btnEffect
                .Enabled = False
                ' InStr returns a nonzero position when the reply contains "@ODC". ODCSend returns
                ' "" on @ERR,1, so no success message appears then.
                If InStr(ODCSend(ChannelNumber, numBri, numConR, numConG, numConB), "@ODC") Then
                    MsgBox(My.Resources.STR042, vbInformation)
                End If
                .Enabled = True
                .Select()
            End With
        End If
    End Sub

    Private Function SOBSend(pCh As Integer, pnumBri As NumericUpDown) As String
        Dim receive As String = ""
        Dim recv As String
        ' For example, channel 3 with brightness 50 gives "@SOB,3,50".
        Dim sendData As String = "@SOB," & pCh & "," & pnumBri.Value
        recv = mSendMessage(sendData, True, 3, True, True)
        ' On @ERR,1 a red status message is shown and "" is returned instead of the reply.
        If InStr(recv, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            receive = recv
        End If
        Return receive
    End Function

    Private Function SOCSend(pCh As Integer, pnumConR As NumericUpDown, pnumConG As NumericUpDown, pnumConB As NumericUpDown) As String
        Dim receive As String = ""
        ' For example, "@SOC,2,100,90,80" for channel 2 with R=100, G=90, B=80.
        Dim sendData As String = "@SOC," & pCh & "," & pnumConR.Value & "," & pnumConG.Value & "," & pnumConB.Value
        Dim recv = mSendMessage(sendData, True, 3, True, True)
        If InStr(recv, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            receive = recv
        End If
        Return receive
    End Function

    Private Function SGMSend(pCh As Integer, pnumGamma As NumericUpDown) As String
        Dim receive As String = ""
        ' The displayed gamma is scaled back to tenths, e.g. 2.2 becomes 22 and gives "@SGM,1,22".
        ' Convert.ToInt32 rounds any finer fraction to the nearest integer, with ties going to the
        ' even value.
        Dim sendData As String = "@SGM," & pCh & "," & Convert.ToInt32(pnumGamma.Value * 10)
        Dim recv = mSendMessage(sendData, True, 3, True, True)
        If InStr(recv, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            receive = recv
        End If
        Return receive
    End Function

    Private Function ODCSend(pCh As Integer, pBri As NumericUpDown, pConR As NumericUpDown, pConG As NumericUpDown, pConB As NumericUpDown) As String
        Dim receive As String = ""
        ' The command carries only the channel; the control parameters are used only to refresh
        ' the display afterwards.
        Dim sendData As String = "@ODC," & pCh
        Dim buf = mSendMessage(sendData, True, 3, True, True)
        If InStr(buf, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            receive = buf

            '
            ' 画質調整データ読み込み
            '
            RemoveEventHandler()
            ' Handlers are detached so that writing the refreshed values sends nothing back; the
            ' Finally block reattaches them even when an exception occurs.
            Try

            '明るさ調整
            buf = mSendMessage("@GOB", True, 3, True, True)
            If buf <> "" Then
                pBri.Value = Output(pCh - 1).Brightness
                '色設定
                buf = mSendMessage("@GOC," & pCh, True, 3, True, True)
                If buf <> "" Then
                    buf = mSendMessage("@GGM", True, 3, True, True)
                    If buf <> "" Then
                        pConR.Value = Output(pCh - 1).ContrastR
                        pConG.Value = Output(pCh - 1).ContrastG
                        pConB.Value = Output(pCh - 1).ContrastB
                        ' Gamma goes to the numOutputGamma1 field directly rather than to a
                        ' parameter, again divided by 10.
                        numOutputGamma1.Value = Output(pCh - 1).Gamma / 10
                    End If
                End If
            End If
            Catch ex As Exception
            Finally
            SetEventHandler()
            End Try
        End If
        Return receive
    End Function

    ''' <summary>
    ''' Empty; loading happens in the constructor and the ChannelNumber setter.
    ''' </summary>
    Private Sub PanelOutputImageEffect2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
