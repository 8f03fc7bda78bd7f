' Holds the brightness, RGB contrast and gamma controls for one output window, chosen by channel
' number and Main or PinP. UpdateDisplay fills the controls from the Output array with their
' ValueChanged handlers detached, then attaches them again. After that, each user change is sent
' at once as an @SOB, @SOC or @SGM command for this panel's window number. The reset button sends
' @ODC and, on success, reads the values back into the controls, again with handlers detached, so
' that loading values never sends a command.
Namespace TordaFen
Public Class IXMETOR701AMPMainAndPinPPictureAdjustmentPanel
    ''' <summary>
    ''' 現在処理対象になっているチャネル番号（ユーザー制御項目として用意する）
    ''' </summary>
    Property ChannelNumber As Integer = 1

    ''' <summary>
    ''' ウィンドウの属性
    ''' </summary>
    Property PinPWindow As PinPWindow

    ''' <summary>
    ''' 必要なパラメータのデータを収集する
    ''' </summary>
    Public Sub UpdateDisplay()
        ' Handlers are detached first, so the values LoadEffect assigns do not raise ValueChanged
        ' and get sent straight back as commands.
        RemoveEventHandler()

        Call LoadEffect()

        SetEventHandler()
    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub Initialize()
        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' エフェクトを読み込む
    ''' </summary>
    Private Sub LoadEffect()
        Try
            ' Controls are filled only when gGIVFlag is True; otherwise they keep their current
            ' values. If an assignment throws, the controls not yet set keep their old values and
            ' the empty Catch ends the load without notice.
            If gGIVFlag = True Then
                Me.numBrightness1.Value = Output(WindowIndex).Brightness
                Me.numContrastR1.Value = Output(WindowIndex).ContrastR
                Me.numConrastG.Value = Output(WindowIndex).ContrastG
                Me.numConrastB.Value = Output(WindowIndex).ContrastB
                ' Gamma is held in tenths in Output, so a stored 22 shows as 2.2; SGMSend
                ' multiplies by 10 again when sending.
                Me.numOutputGamma1.Value = Output(WindowIndex).Gamma / 10
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' number（チャネル番号に対するウィンドウ番号）
    ''' </summary>
    Private ReadOnly Property WindowIndex() As Integer
        Get
            Dim wi As Integer
            ' Main and PinP windows of a channel are interleaved: channel 2 gives 2 for Main and 3
            ' for PinP, and channel 1 gives 0 and 1.
            Select Case PinPWindow
                Case PinPWindow.Main
                    wi = 0 + (ChannelNumber - 1) * 2
                Case PinPWindow.PinP
                    wi = 1 + (ChannelNumber - 1) * 2
                Case Else
                    ' Any other PinPWindow value throws here; inside the value handlers this is
                    ' caught and nothing is sent.
                    Throw New NotImplementedException
            End Select
            Return wi
        End Get
    End Property
    Private Function GetNumber() As Integer
        ' The one-based window number used in every command, so channel 2 PinP gives 4.
        Return WindowIndex + 1
    End Function

    ''' <summary>
    ''' Output variable CH number
    ''' </summary>
    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property


    ''' <summary>
    ''' イベントハンドラを削除する
    ''' </summary>
    Private Sub RemoveEventHandler()

        RemoveHandler numBrightness1.ValueChanged, AddressOf numBri_ValueChanged
        RemoveHandler numContrastR1.ValueChanged, AddressOf numContrast_ValueChanged
        RemoveHandler numConrastG.ValueChanged, AddressOf numContrast_ValueChanged
        RemoveHandler numConrastB.ValueChanged, AddressOf numContrast_ValueChanged
        RemoveHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        RemoveHandler btnEffect1.Click, AddressOf btnEffect_Click
    End Sub

    ''' <summary>
    ''' イベントハンドラをセットする
    ''' </summary>
    Private Sub SetEventHandler()
        ' Removing first keeps each handler attached once even when this runs repeatedly, since
        ' RemoveHandler on a delegate that is not attached does nothing; a double attachment would
        ' send every change twice.
        RemoveEventHandler()

        AddHandler numBrightness1.ValueChanged, AddressOf numBri_ValueChanged
        AddHandler numContrastR1.ValueChanged, AddressOf numContrast_ValueChanged
        AddHandler numConrastG.ValueChanged, AddressOf numContrast_ValueChanged
        AddHandler numConrastB.ValueChanged, AddressOf numContrast_ValueChanged
        AddHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        AddHandler btnEffect1.Click, AddressOf btnEffect_Click
    End Sub


    ''' <summary>
    ''' イベント処理
    ''' </summary>
    Private Sub numBri_ValueChanged(sender As Object, e As EventArgs)
        Try
            Dim num As NumericUpDown = DirectCast(sender, NumericUpDown)
            ' The command is sent the moment the value changes, so each step of the spinner
            ' produces its own @SOB.
            Dim index As Integer = GetNumber()

            ' The control is disabled for the duration of the send and then re-enabled and given
            ' focus back.
            num.Enabled = False
            Me.SOBSend(index, num)  ' 明るさ設定
            num.Enabled = True
            num.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numContrast_ValueChanged(sender As Object, e As EventArgs)
        Try
            Dim num As NumericUpDown = DirectCast(sender, NumericUpDown)
            ' A change in any one of the three contrast controls sends all three values together
            ' in one @SOC.
            Call SOCSend(GetNumber(), numContrastR1, numConrastG, numConrastB)  'コントラスト設定
            num.Enabled = True
            num.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numOutputGamma_ValueChanged(sender As Object, e As EventArgs)
        Try
            Dim num As NumericUpDown = DirectCast(sender, NumericUpDown)
            Dim index As Integer = GetNumber()
            num.Enabled = False
            Call SGMSend(index, num)    'ガンマ設定
            num.Enabled = True
            num.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' カメラ設定初期化
    ''' @ODCを実行します
    ''' </summary>
    ''' <remarks>
    ''' -@ODCを送信します
    ''' -GOB / GOCを使用し、値を読み出してコントロールの値へ反映します
    ''' </remarks>
    Private Sub btnEffect_Click(sender As Object, e As EventArgs)
        '確認
        If MsgBox(My.Resources.STR041, vbQuestion Or vbOKCancel) = vbCancel Then Exit Sub

        Dim num As Button = DirectCast(sender, Button)
        ' The @ODC target is this panel's window, as for the other commands.
        Dim ch As Integer = GetNumber()

        Dim numBri As NumericUpDown = numBrightness1
        Dim numConR As NumericUpDown = numContrastR1
        Dim numConG As NumericUpDown = numConrastG
        Dim numConB As NumericUpDown = numConrastB
        Dim numGam As NumericUpDown = numOutputGamma1

        num.Enabled = False
        ' InStr returns the match position, so any non-zero position counts as True; ODCSend
        ' returns an empty string on an error reply, so no confirmation is shown then.
        If InStr(ODCSend(ch, numBri, numConR, numConG, numConB, numGam), "@ODC") Then
            MsgBox(My.Resources.STR042, vbInformation + vbOKOnly)
        End If
        num.Enabled = True
        num.Select()
    End Sub

    ''' <summary>
    ''' @SOBを送信します
    ''' </summary>
    Private Function SOBSend(pCh As Integer, pnumBri As NumericUpDown) As String
        Dim retVal As String = ""
        Dim sndMsg As String = ""

        ' For window 4 at brightness 50 the command text is "@SOB,4,50".
        sndMsg = mSendMessage("@SOB," _
                              & pCh & "," _
                              & pnumBri.Value, True, 3, True, True)
        ' A reply containing "@ERR,1" shows the failure in the status strip for 3000 and returns
        ' an empty string; any other reply, including an empty one, is returned as it came.
        If InStr(sndMsg, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000) ' "コマンドが異常終了しました。"
            Return ""
        End If

        retVal = sndMsg
        Return retVal
    End Function
    ''' <summary>
    ''' @SOCを送信します
    ''' </summary>
    Private Function SOCSend(pCh As Integer, pnumConR As NumericUpDown, pnumConG As NumericUpDown, pnumConB As NumericUpDown) As String
        Dim retVal As String = ""
        Dim sndMsg As String = ""
        sndMsg = mSendMessage("@SOC," _
                              & pCh & "," _
                              & pnumConR.Value & "," _
                              & pnumConG.Value & "," _
                              & pnumConB.Value, True, 3, True, True)
        If InStr(sndMsg, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000) ' "コマンドが異常終了しました。"
            Return ""
        End If
        retVal = sndMsg
        Return retVal
    End Function
    ''' <summary>
    ''' @SGMを送信します
    ''' </summary>
    Private Function SGMSend(pCh As Integer, pnumGamma As NumericUpDown) As String
        Dim retVal As String = ""
        Dim sndMsg As String = ""
        sndMsg = mSendMessage("@SGM," _
                              & pCh & "," _
                              & Convert.ToInt32(pnumGamma.Value * 10), True, 3, True, True)
        If InStr(sndMsg, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000) ' "コマンドが異常終了しました。"
            Return ""
        End If
        retVal = sndMsg
        Return retVal
    End Function

    ''' <summary>
    ''' @ODCを送信します
    ''' </summary>
    Private Function ODCSend(pCh As Integer, pBri As NumericUpDown, pConR As NumericUpDown, pConG As NumericUpDown, pConB As NumericUpDown, pGamma As NumericUpDown) As String
        Dim retVal As String = ""
        Dim sndMsg As String = ""
        ' On an error reply the method returns before touching the handlers, so nothing is read
        ' back and the controls keep their values.
        sndMsg = mSendMessage("@ODC," & pCh, True, 3, True, True)
        If InStr(sndMsg, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000) ' "コマンドが異常終了しました。"
            Return ""
        End If
        retVal = sndMsg
        ' Handlers are detached so the read-back values are not sent again. They are reattached
        ' after the reads, even when a reply comes back empty.
        Call RemoveEventHandler()

        '真の値を読み出し、反映する
        sndMsg = mSendMessage("@GOB", True, 3, True, True)
        ' Each read runs only when the previous reply was non-empty, so brightness is set after
        ' @GOB alone, while contrast and gamma are set only once both @GOC and @GGM have replied.
        If sndMsg <> "" Then
            ' Because pCh is WindowIndex + 1, Output(pCh - 1) is the same slot LoadEffect reads
            ' for this panel.
            pBri.Value = Output(pCh - 1).Brightness
            sndMsg = mSendMessage("@GOC," & pCh, True, 3, True, True)
            If sndMsg <> "" Then
                sndMsg = mSendMessage("@GGM", True, 3, True, True)
                If sndMsg <> "" Then
                    pConR.Value = Output(pCh - 1).ContrastR
                    pConG.Value = Output(pCh - 1).ContrastG
                    pConB.Value = Output(pCh - 1).ContrastB
                    ' The stored tenths are divided back to the displayed scale, matching
                    ' LoadEffect.
                    pGamma.Value = Output(pCh - 1).Gamma / 10
                End If
            End If
        End If
        ' Reattachment happens whichever read came back empty, so the controls send changes again
        ' afterwards.
        Call SetEventHandler()
        Return retVal
    End Function

    Private Sub Label108_Click(sender As Object, e As EventArgs) Handles Label108.Click

    End Sub

    Private Sub IXMETOR701AMPMainAndPinPPictureAdjustmentPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
