' Runs a capture dialog that talks to a connected unit through mSendMessage text commands. When
' gGIVFlag is set, Load queries @GBD and @GBV and then bounds the channel and image-number inputs
' by stOutputMax and GBDCount. Otherwise the controls are disabled. OK switches the chosen output
' channel on with @SFZ, waits for the user, sends @CAP and switches the channel off again.
' LoadFlag gates both buttons, and gTaskFlag(9) marks the form as open until it is disposed.
Namespace TELVATO
Partial Public Class frmBmpCap
    ''' <summary>
    ''' Holds 0 while Load runs and 2 once it finishes, and both button handlers ignore clicks
    ''' unless it is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    Dim rMsg, wMsg As String

    ''' <summary>
    ''' Load sets gTaskFlag(9) only after a complete load, but disposal clears it in every case.
    ''' </summary>
    Private Sub frmBitmapCapture_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'タスクフラグをクリアする
        gTaskFlag(9) = False
    End Sub

    Private Sub frmBitmapCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ret As String
        Dim strWork As String

        '初期化中フラグをセットする
        LoadFlag = 0

        '検測中の表示
        lblInfo.Text = My.Resources.STR001

        If gGIVFlag Then
            Me.Panel1.Enabled = True
            OK_Button.Enabled = True

            strWork = "@GBD"
            ret = mSendMessage(strWork, True, 3, True)
            ' An empty reply leaves Load before LoadFlag reaches 2 and before gTaskFlag(9) is set,
            ' so neither OK nor Cancel will respond afterwards.
            If ret = "" Then Exit Sub

            ret = mSendMessage("@GBV", True, 3, True)
            If ret = "" Then Exit Sub

            numOutCh.Maximum = stOutputMax
            numBmpNo.Maximum = GBDCount
        Else
            OK_Button.Enabled = False
            Me.Panel1.Enabled = False
        End If
        '初期化中フラグをリセット（CANCELボタンが押せる状態に)
        LoadFlag = 2

        'タスクフラグをセットする
        gTaskFlag(9) = True

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim ret As String
        Dim usTime As Integer
        Dim wMsg As String

        '初期化中はボタンが押せないようにする
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'タイムアウト発生後はムシ！
        If (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '処理時間を設定する
        usTime = 360 'default time

        'データが存在しない場合
        If numBmpNo.Value > GBDCount Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            numBmpNo.Select()
            Exit Sub
        End If

        '光量をONにする
        wMsg = "@SFZ," + numOutCh.Value.ToString + ",1"
        ret = mSendMessage(wMsg, True, 3, False)
        ' InStr returns 0 when the reply lacks @SFZ, including an empty reply, and that counts as
        ' failure.
        If InStr(ret, "@SFZ") = 0 Then
            MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
            Exit Sub
        End If

        'エンター待ち状態を設定する
        If MsgBox(My.Resources.STR033, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton1) = MsgBoxResult.Cancel Then
            ' On Cancel the channel is switched back off so it is not left on without a capture.
            wMsg = "@SFZ," + numOutCh.Value.ToString + ",0"
            ret = mSendMessage(wMsg, True, 3, False)
            If InStr(ret, "@SFZ") = 0 Then
                MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
                Exit Sub
            End If
            Exit Sub
        End If

         '検測中の表示
        lblInfo.Visible = True
        ' Lets lblInfo paint before the blocking capture call.
        Application.DoEvents()

        wMsg = "@CAP," + numOutCh.Value.ToString + "," + numBmpNo.Value.ToString
        ret = mSendMessage(wMsg, True, usTime, False)
        ' Success requires the reply to echo the exact command, e.g. @CAP,2,3. Only @ERR,13 gets
        ' its own message, and every other reply shows STR032.
        If InStr(ret, wMsg) = 0 Then
            If InStr(ret, "@ERR,13") <> 0 Then               'Not enough memory
                MsgBox(My.Resources.STR031, MsgBoxStyle.Critical)
            ElseIf InStr(ret, "@ERR,14") <> 0 Then
                MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
            Else
                MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
            End If
            'Catch bmp NG
        Else
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        End If
        ' Runs after both success and failure, so the channel is switched off after every capture
        ' attempt. If this fails, an error is shown and the label is still hidden.
        wMsg = "@SFZ," + numOutCh.Value.ToString + ",0"
        ret = mSendMessage(wMsg, True, 3, False)
        If InStr(ret, "@SFZ") = 0 Then
            MsgBox(My.Resources.STR032, MsgBoxStyle.Critical)
        End If
        lblInfo.Visible = False

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        '初期化中はボタンが押せないようにする
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        Me.Close()
    End Sub

End Class
End Namespace
