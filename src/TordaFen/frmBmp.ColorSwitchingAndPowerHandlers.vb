' Handles a bitmap settings form's background colour trackbars, the output-channel page switch
' that reuses four group boxes for outputs 1 to 4 or 5 to 8, the power-on bitmap selectors for
' outputs 5 to 8, and the picture-in-picture aspect selector. Most handlers act only when LoadFlag
' is 2. Code that rewrites controls sets LoadFlag to 1 first, so the changes it makes do not send
' messages again. Colour changes are written into gBitmapConfig, indexed by output channel and
' bitmap number, and DisplayControlBackupColor then reloads the controls from that array. Which
' group boxes appear depends on stOutputMax, stMachineType and, on some models,
' gVideoFunction.ModeSelect together with stWindowMax.
Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    ' Viewメッセージ格納用
    ' 送信メッセージ格納用

    '2007/02/25追加 Start-----------------------------------------------

    '機能　：フォーム表示するとき何度もイベントが発生してしまう現象に対処するため、初期データのロードをしているときは送信しない


    '2007/02/25追加 End-----------------------------------------------

#Region " Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Rebuilds the preview colour from all three bars and stores the red byte in gBitmapConfig for
    ''' the current channel and bitmap. It then calls SBBSend and reloads the controls from the
    ''' stored entry. For example, bars at 200, 100 and 50, with numOutCh at 1 and wBitmapNo2 giving
    ''' 3, set entry (0, 2).Red to 200.
    ''' </summary>
    Private Sub trkbarRed_ValueChanged(sender As Object, e As EventArgs) Handles trkbarRed.ValueChanged
        ' Skips the change while controls are being filled by code (LoadFlag other than 2) and, on
        ' the next line, while gSendFlag is set.
        If LoadFlag <> 2 Then Exit Sub
        If gSendFlag Then Exit Sub

        ' Setting LoadFlag to 1 stops the green and blue handlers from reacting when
        ' DisplayControlBackupColor moves their bars during this update.
        LoadFlag = 1
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblRed.Text = CStr(trkbarRed.Value)
        '２２５０になくてはいけないのですが先にマージ
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Red = pnl0.BackColor.R
        rMsg = SBBSend()
        ' Reads the entry back so that bars, labels and panel all match what is stored; that
        ' method also returns LoadFlag to 2 in its Finally block.
        DisplayControlBackupColor()
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Same steps as the red handler, but stores the green byte.
    ''' </summary>
    Private Sub trkbarGreen_ValueChanged(sender As Object, e As EventArgs) Handles trkbarGreen.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        If gSendFlag Then Exit Sub

        LoadFlag = 1
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblGreen.Text = CStr(trkbarGreen.Value)
        '２２５０になくてはいけないのですが先にマージ
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Green = pnl0.BackColor.G
        rMsg = SBBSend()
        DisplayControlBackupColor()
        LoadFlag = 2
    End Sub

    Private Sub pic2_Click(sender As Object, e As EventArgs) Handles pic2.Click

    End Sub

    ''' <summary>
    ''' Same steps as the red handler, but stores the blue byte.
    ''' </summary>
    Private Sub trkbarBlue_ValueChanged(sender As Object, e As EventArgs) Handles trkbarBlue.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        If gSendFlag Then Exit Sub

        LoadFlag = 1
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblBlue.Text = CStr(trkbarBlue.Value)
        '２２５０になくてはいけないのですが先にマージ
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Blue = pnl0.BackColor.B
        rMsg = SBBSend()
        DisplayControlBackupColor()
        LoadFlag = 2
    End Sub

#End Region

#Region "Add functions in IXMETOR-S-Series"
    ''' <summary>
    ''' The display toggle runs first, so the group boxes already show the new range before the
    ''' channel assignments are requested from the unit and SetChannelAssign runs.
    ''' </summary>
    Private Sub btnOutputChannelSwitching_Click(sender As Object, e As EventArgs) Handles btnOutputChannelSwitching.Click
        ChangeDisplayInOutputChannelSwitching()
        RequestBitmapAssignToUnit()
        SetChannelAssign()
    End Sub

    ''' <summary>
    ''' Copies the stored colour for the current channel and bitmap into the panel, the three bars
    ''' and their labels. LoadFlag is held at 1 while the bars are set, because setting Value raises
    ''' ValueChanged. The Finally block returns it to 2 even if setting a value throws.
    ''' </summary>
    Private Sub DisplayControlBackupColor()
        Dim bgColor As tagBitmapConfig = gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1)
        Try
            LoadFlag = 1
            pnl0.BackColor = Color.FromArgb(bgColor.Red, bgColor.Green, bgColor.Blue)
            trkbarRed.Value = bgColor.Red
            trkbarGreen.Value = bgColor.Green
            trkbarBlue.Value = bgColor.Blue
            lblRed.Text = CStr(bgColor.Red)
            lblGreen.Text = CStr(bgColor.Green)
            lblBlue.Text = CStr(bgColor.Blue)
        Finally
            LoadFlag = 2
        End Try
    End Sub

#End Region

#Region "Add functions in IXMETOR-S-Series"
    ''' <summary>
    ''' 0 while outputs 1 to 4 are shown (the Integer default) and 1 while outputs 5 to 8 are shown;
    ''' ChangeDisplayInOutputChannelSwitching flips it.
    ''' </summary>
    Private Property OutputChannelSwitchingStatus As Integer

    ''' <summary>
    ''' Shows the switch button only when more than four outputs exist: stOutputMax 8 shows it and 4
    ''' hides it.
    ''' </summary>
    Private Sub ChangeVisibleOutputChannelSwitchingButton()
        If stOutputMax > 4 Then
            btnOutputChannelSwitching.Visible = True
        Else
            btnOutputChannelSwitching.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the four group boxes between outputs 1 to 4 and 5 to 8. It labels the button and
    ''' boxes with the range now displayed, sets box visibility for that range and flips
    ''' OutputChannelSwitchingStatus. Any status other than 0 or 1 leaves everything unchanged.
    ''' </summary>
    Private Sub ChangeDisplayInOutputChannelSwitching()
        Select Case OutputChannelSwitchingStatus
            Case 0
                btnOutputChannelSwitching.Text = My.Resources.STR_OUT + " 5 - 8"
                grpOut1.Text = My.Resources.STR_OUT + "5"
                grpOut2.Text = My.Resources.STR_OUT + "6"
                grpOut3.Text = My.Resources.STR_OUT + "7"
                grpOut4.Text = My.Resources.STR_OUT + "8"

                ChangeVisibleFiveToEightOutputChannel()

                OutputChannelSwitchingStatus = 1
            Case 1
                btnOutputChannelSwitching.Text = My.Resources.STR_OUT + " 1 - 4"
                grpOut1.Text = My.Resources.STR_OUT + "1"
                grpOut2.Text = My.Resources.STR_OUT + "2"
                grpOut3.Text = My.Resources.STR_OUT + "3"
                grpOut4.Text = My.Resources.STR_OUT + "4"

                ChangeVisibleOneToFourOutputChannel()

                OutputChannelSwitchingStatus = 0
        End Select
    End Sub

    ''' <summary>
    ''' grpOut1 is not touched here, and grpOut2 and grpOut3 follow stOutputMax alone.
    ''' </summary>
    Private Sub ChangeVisibleOneToFourOutputChannel()
        If stOutputMax >= 2 Then
            grpOut2.Visible = True
        Else
            grpOut2.Visible = False
        End If
        If stOutputMax >= 3 Then
            grpOut3.Visible = True
        Else
            grpOut3.Visible = False
        End If

        ' On the 6203 and 6206 the limit for grpOut4 is stWindowMax when ModeSelect is 1, and
        ' stOutputMax otherwise. IIf evaluates both values and returns Object, hence the CType.
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                If CType(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax), Integer) >= 4 Then
                    grpOut4.Visible = True
                Else
                    grpOut4.Visible = False
                End If
            Case Else
                If stOutputMax >= 4 Then
                    grpOut4.Visible = True
                Else
                    grpOut4.Visible = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' In this view box n stands for output n + 4, so each box appears only when the count reaches
    ''' that output number.
    ''' </summary>
    Private Sub ChangeVisibleFiveToEightOutputChannel()
        If stOutputMax >= 5 Then
            grpOut1.Visible = True
        Else
            grpOut1.Visible = False
        End If
        If stOutputMax >= 6 Then
            grpOut2.Visible = True
        Else
            grpOut2.Visible = False
        End If
        ' Only the 6206 uses the window count for box 3, while both the 6203 and 6206 use it for
        ' box 4. Example: with ModeSelect 1, stOutputMax 8 and stWindowMax 6, box 4 is hidden on
        ' both models. Box 3 is hidden on the 6206 (6 < 7) but shown on the 6203 (8 ≥ 7).
        Select Case stMachineType
            Case IXMETOR_6206
                If CType(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax), Integer) >= 7 Then
                    grpOut3.Visible = True
                Else
                    grpOut3.Visible = False
                End If
            Case Else
                If stOutputMax >= 7 Then
                    grpOut3.Visible = True
                Else
                    grpOut3.Visible = False
                End If
        End Select

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                If CType(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax), Integer) >= 8 Then
                    grpOut4.Visible = True
                Else
                    grpOut4.Visible = False
                End If
            Case Else
                If stOutputMax >= 8 Then
                    grpOut4.Visible = True
                Else
                    grpOut4.Visible = False
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Sends the new power-on bitmap for output 5 through SPBSend, using the bitmap number that
    ''' wBitmapNo maps from the selected index. The combo is disabled while SPBSend runs, then
    ''' re-enabled and given focus. Any exception is discarded.
    ''' </summary>
    Private Sub cmbPowerOnBitmap5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPowerOnBitmap5.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            With cmbPowerOnBitmap5
                .Enabled = False
                SPBSend(5, wBitmapNo(.SelectedIndex))
                .Enabled = True
                .Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the output 5 handler, for output 6.
    ''' </summary>
    Private Sub cmbPowerOnBitmap6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPowerOnBitmap6.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            With cmbPowerOnBitmap6
                .Enabled = False
                SPBSend(6, wBitmapNo(.SelectedIndex))
                .Enabled = True
                .Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the output 5 handler, for output 7.
    ''' </summary>
    Private Sub cmbPowerOnBitmap7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPowerOnBitmap7.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            With cmbPowerOnBitmap7
                .Enabled = False
                SPBSend(7, wBitmapNo(.SelectedIndex))
                .Enabled = True
                .Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the output 5 handler, for output 8.
    ''' </summary>
    Private Sub cmbPowerOnBitmap8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPowerOnBitmap8.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            With cmbPowerOnBitmap8
                .Enabled = False
                SPBSend(8, wBitmapNo(.SelectedIndex))
                .Enabled = True
                .Select()
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pnlPower_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlPower.Paint

    End Sub

    Private Sub RequestBitmapAssignToUnit()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                For i As Integer = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    rMsg = mSendMessage("@GBA," + CStr(i + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                Next
            Case Else
                For i As Integer = 0 To stOutputMax - 1
                    rMsg = mSendMessage("@GBA," + CStr(i + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Marks the wheel event handled so that scrolling over the combo does not change the power-on
    ''' bitmap and trigger a send. If e is not a HandledMouseEventArgs, the cast throws and the
    ''' error is ignored.
    ''' </summary>
    Private Sub cmbPowerOnBitmap8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPowerOnBitmap8.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbPowerOnBitmap7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPowerOnBitmap7.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbPowerOnBitmap6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPowerOnBitmap6.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbPowerOnBitmap5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbPowerOnBitmap5.MouseWheel

        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Arrow keys are swallowed only once LoadFlag is 2, so the selection cannot step by keyboard
    ''' and send on each step; other keys pass through.
    ''' </summary>
    Private Sub cmbPowerOnBitmap8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPowerOnBitmap8.KeyDown

        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbPowerOnBitmap7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPowerOnBitmap7.KeyDown

        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbPowerOnBitmap6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPowerOnBitmap6.KeyDown

        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    Private Sub cmbPowerOnBitmap5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPowerOnBitmap5.KeyDown

        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Only the four listed 6200-series models restrict outputs; every other model allows any
    ''' output number.
    ''' </summary>
    Private Function IsCanOutput(outputNumber As Object) As Boolean
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Return IsCanOutputInIXMETOR6208Series(outputNumber)
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Outside ModeSelect 2 every output is allowed. In ModeSelect 2 only outputs 1, 3, 5 and 7
    ''' pass: outputNumber 3 gives True, while 4 and 9 give False.
    ''' </summary>
    Private Function IsCanOutputInIXMETOR6208Series(outputNumber As Object) As Boolean
        If gVideoFunction.ModeSelect <> 2 Then
            Return True
        End If

        Select Case outputNumber
            Case 1, 3, 5, 7
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Enables or disables both bitmap number selectors, the aspect and position combos and the
    ''' three group boxes with the one flag.
    ''' </summary>
    Private Sub ChangeEnabledBackgroundColorAndPositionAndAspectControls(enabled As Boolean)
        numBitmapNo0.Enabled = enabled
        numBitmapNo1.Enabled = enabled
        cmbAspect.Enabled = enabled
        cmbPosition.Enabled = enabled
        GroupBox1.Enabled = enabled
        GroupBox5.Enabled = enabled
        GroupBox6.Enabled = enabled
    End Sub

    ''' <summary>
    ''' Sends the aspect only when LoadFlag is 2; exceptions from the send are discarded.
    ''' </summary>
    Private Sub cmbPinPAspect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPinPAspect.SelectedIndexChanged
        Try
            If LoadFlag <> 2 Then Exit Sub
            SendPinPAspect()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On S-series units visibility is left as it is; on other models the aspect label and combo
    ''' appear only for the 701AMP.
    ''' </summary>
    Private Sub ChangeVisiblePinPAspectControls()
        If IsIXMETOR_SSeries() Then
            Exit Sub
        End If

        Select Case stMachineType
            Case IXMETOR_701AMP
                lblpinPAspect.Visible = True
                cmbPinPAspect.Visible = True
            Case Else
                lblpinPAspect.Visible = False
                cmbPinPAspect.Visible = False
        End Select
    End Sub

    Private Function SendPinPAspect() As String
        If IsIXMETOR_SSeries() Then
            Return MSDSBitmapSettingsFormLoader.SendPinPAspect(Me, True)
        End If

        Dim no As Integer = numOutCh.Value + 1
        wMsg = "@SBT," & no & "," & wBitmapNo2(numBitmapNo1.SelectedIndex) & "," & cmbPinPAspect.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' The function returns the command text that was sent, not the reply; rMsg ends up holding
        ' the reply to "@GBT".
        SendPinPAspect = wMsg

        rMsg = mSendMessage("@GBT," & no, True, 3, True, True)
    End Function
#End Region

End Class
End Namespace
