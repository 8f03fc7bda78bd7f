' Handles the per-input settings controls on the video EDID form. Each handler builds an
' @-prefixed, comma-separated command from control values and hands it to mSendMessage, which
' returns the reply text; the combo handlers instead pass the input number and the selected index
' to SEDSend, SVFSend, SHFSend or SDISend. All handlers except the audio buttons act only when
' LoadFlag is 2. SetTagCount lowers LoadFlag to 1 while it changes the speaker checkboxes, so
' those guarded handlers ignore the events it raises. The copy, speaker and audio paths stop
' before sending when gTimeOutFlag is set or the user answers Cancel, and they count a reply as
' success only if it contains the exact command sent.
Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

#Region "●EDID設定 COPY"
    Private Function EdidCopySend(ByVal pCh As Integer, ByVal pNo As Integer, ByVal pNameString As String) As String
        'エラーコード：00
        Const ERR_NO As Integer = 10
        Dim rMsg As String, SendMSG As String
        SendMSG = ""
        ' As in SSPSend, a timeout or Cancel returns an empty string without sending anything.
        EdidCopySend = ""
        rMsg = ""

        '■Timeoutフラグは下記で導入
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If
        '送信メッセージ作成
        If MsgBox(My.Resources.STR115, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Function
        ' Len returns 0 for both Nothing and an empty string, so a missing name also takes the
        ' short three-field form.
        If Len(pNameString) = 0 Then
            SendMSG = "@RME," & pCh & "," & pNo
        Else
            SendMSG = "@RME," & pCh & "," & pNo & "," & pNameString
        End If

        ' The reply is stored as the function result before it is checked, so callers get the raw
        ' reply even when the error box is shown.
        rMsg = mSendMessage(SendMSG, True, ERR_NO, True, True)
        EdidCopySend = rMsg
        ' InStr returns 0 when the sent text is not found anywhere in the reply, and that includes
        ' an empty reply. So success means the device echoed the whole command somewhere in its
        ' answer.
        If InStr(rMsg, SendMSG) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR055, MsgBoxStyle.Critical)
        End If
    End Function

    ''' <summary>
    ''' SelectedIndex is 0-based, so the first entry in numOutputNo becomes channel 1. The copy
    ''' number and the name text are passed through unchanged.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim rMsg As String
        ' This guard keeps the button from sending anything unless LoadFlag is exactly 2.
        If LoadFlag <> 2 Then Exit Sub
        rMsg = EdidCopySend(numOutputNo.SelectedIndex + 1, CInt(numCopyNo.Value), txName.Text)
    End Sub
#End Region

#Region "●EDID 出力状態取得 入力 2"
    ''' <summary>
    ''' Passes input number 2 together with lblEDIDInfo2 to SetEdidStatus. The handlers for inputs 3
    ''' and 4 below do the same with their own number and label.
    ''' </summary>
    Private Sub btnGet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet2.Click
        If LoadFlag <> 2 Then Exit Sub
        SetEdidStatus(2, lblEDIDInfo2)
    End Sub
#End Region

#Region "●EDID 出力状態取得 入力 3"
    Private Sub btnGet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet3.Click
        If LoadFlag <> 2 Then Exit Sub
        SetEdidStatus(3, lblEDIDInfo3)
    End Sub
#End Region

#Region "●EDID 出力状態取得 入力 4"
    Private Sub btnGet4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet4.Click
        If LoadFlag <> 2 Then Exit Sub
        SetEdidStatus(4, lblEDIDInfo4)
    End Sub
#End Region

#Region "●スピーカー設定相互変換"
    '指定入力のスピーカ設定を変更する
    Private Function SSPSend(ByVal pCh As Integer, ByVal pCount As NumericUpDown, ByVal pChk1 As CheckBox, ByVal pChk2 As CheckBox, ByVal pChk3 As CheckBox, _
                             ByVal pChk4 As CheckBox, ByVal pChk5 As CheckBox, ByVal pChk6 As CheckBox, ByVal pChk7 As CheckBox, ByVal pChk8 As CheckBox, _
                             ByVal pChk9 As CheckBox, ByVal pChk10 As CheckBox, ByVal pChk11 As CheckBox) As String
        'エラーコード：05
        Const ERR_NO As Integer = 3
        Dim rMsg As String, SendMSG As String
        SendMSG = ""
        ' Any early return, such as Cancel, yields an empty string.
        SSPSend = ""
        rMsg = ""

        ' SSPSend has no timeout test of its own; each btnReg handler checks gTimeOutFlag before
        ' calling it.
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Function
        ' The command holds the channel and the count from pCount, then one field for each checked
        ' box. pChk1 to pChk11 add indexes 0 to 10 in that order, so the order of the If blocks
        ' fixes the field order.
        SendMSG = "@SSP," & pCh & "," & pCount.Value

        ' Example: channel 1, count 3, with pChk1, pChk2 and pChk5 checked gives "@SSP,1,3,0,1,4".
        ' With no box checked the command is just "@SSP,1,3".
        If pChk1.Checked = True Then
            SendMSG += ",0"
        End If
        If pChk2.Checked = True Then
            SendMSG += ",1"
        End If
        If pChk3.Checked = True Then
            SendMSG += ",2"
        End If
        If pChk4.Checked = True Then
            SendMSG += ",3"
        End If
        If pChk5.Checked = True Then
            SendMSG += ",4"
        End If
        If pChk6.Checked = True Then
            SendMSG += ",5"
        End If
        If pChk7.Checked = True Then
            SendMSG += ",6"
        End If
        If pChk8.Checked = True Then
            SendMSG += ",7"
        End If
        If pChk9.Checked = True Then
            SendMSG += ",8"
        End If
        If pChk10.Checked = True Then
            SendMSG += ",9"
        End If
        If pChk11.Checked = True Then
            SendMSG += ",10"
        End If

        ' Error code 3 is the same literal the audio buttons pass to mSendMessage.
        rMsg = mSendMessage(SendMSG, True, ERR_NO, True, True)
        SSPSend = rMsg
        ' This uses the same echo test as EdidCopySend: the reply must contain the full command,
        ' including every checkbox field.
        If InStr(rMsg, SendMSG) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            ' SSPSend was assigned the reply before this check, so the caller still receives the
            ' reply text after a failure.
            Exit Function
        End If

    End Function
    ''' <summary>
    ''' Passes input 1's count control and its eleven checkboxes chkSp00_1 to chkSp10_1 in column
    ''' order, which SSPSend turns into indexes 0 to 10.
    ''' </summary>
    Private Sub btnReg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg1.Click
        If LoadFlag <> 2 Then Exit Sub
        ' The timeout test sits here rather than in SSPSend, so every caller of SSPSend must
        ' repeat it.
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        rMsg = SSPSend(1, numSpeekers1, chkSp00_1, chkSp01_1, chkSp02_1, chkSp03_1, chkSp04_1, chkSp05_1, chkSp06_1, chkSp07_1, chkSp08_1, chkSp09_1, chkSp10_1)
    End Sub

#End Region

#Region "EDID セット 入力2"
    Private Sub cmbEDID2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEDID2.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        ' The combo stays disabled while SEDSend runs, so its selection cannot change again until
        ' the call returns. It is then enabled again and given focus. The 0-based SelectedIndex
        ' goes to SEDSend as is, and the input number is fixed at 2.
        With cmbEDID2
            .Enabled = False
            rMsg = SEDSend(2, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "EDID セット 入力3"
    ''' <summary>
    ''' Same pattern as input 2, with the input number fixed at 3.
    ''' </summary>
    Private Sub cmbEDID3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEDID3.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbEDID3
            .Enabled = False
            rMsg = SEDSend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "EDID セット 入力4"
    Private Sub cmbEDID4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEDID4.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbEDID4
            .Enabled = False
            rMsg = SEDSend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "EDID セット 入力5"
    ''' <summary>
    ''' Same pattern for input 5. There is no EDID combo for input 1 here.
    ''' </summary>
    Private Sub cmbEDID5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEDID5.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbEDID5
            .Enabled = False
            rMsg = SEDSend(5, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "PC 画面 入力2"
    ''' <summary>
    ''' Same disable, send and re-enable pattern as the EDID combos, but through SVFSend for input
    ''' 2.
    ''' </summary>
    Private Sub cmbPC2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPC2.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbPC2
            .Enabled = False
            rMsg = SVFSend(2, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "PC 画面 入力3"
    Private Sub cmbPC3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPC3.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbPC3
            .Enabled = False
            rMsg = SVFSend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "PC 画面 入力4"
    Private Sub cmbPC4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPC4.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbPC4
            .Enabled = False
            rMsg = SVFSend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "PC 画面 入力5"
    ''' <summary>
    ''' The PC combos cover inputs 2 to 5, each passing its fixed input number to SVFSend.
    ''' </summary>
    Private Sub cmbPC5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPC5.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbPC5
            .Enabled = False
            rMsg = SVFSend(5, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "I/O AV設定 入力2"
    ''' <summary>
    ''' Uses the same pattern through SHFSend, passing input 2 and the raw selected index.
    ''' </summary>
    Private Sub cmbAV2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAV2.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbAV2
            .Enabled = False
            rMsg = SHFSend(2, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "I/O AV設定 入力3"
    Private Sub cmbAV3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAV3.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbAV3
            .Enabled = False
            rMsg = SHFSend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "I/O AV設定 入力4"
    Private Sub cmbAV4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAV4.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbAV4
            .Enabled = False
            rMsg = SHFSend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "I/O AV設定 入力5"
    Private Sub cmbAV5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAV5.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbAV5
            .Enabled = False
            rMsg = SHFSend(5, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "DeepColor 入力2"
    ''' <summary>
    ''' Uses the same pattern through SDISend for input 2. The DeepColor combos cover inputs 2 to 5.
    ''' </summary>
    Private Sub cmbDeepColor2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeepColor2.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbDeepColor2
            .Enabled = False
            rMsg = SDISend(2, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "DeepColor 入力3"
    Private Sub cmbDeepColor3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeepColor3.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbDeepColor3
            .Enabled = False
            rMsg = SDISend(3, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "DeepColor 入力4"
    Private Sub cmbDeepColor4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeepColor4.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbDeepColor4
            .Enabled = False
            rMsg = SDISend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "DeepColor 入力5"
    Private Sub cmbDeepColor5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeepColor5.SelectedIndexChanged
        Dim rMsg As String
        If LoadFlag <> 2 Then Exit Sub
        With cmbDeepColor5
            .Enabled = False
            rMsg = SDISend(5, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "●スピーカー設定相互変換"
    ''' <summary>
    ''' Same as btnReg1_Click but for input 2, using numSpeekers2 and the chkSp.._2 boxes. The
    ''' handlers for inputs 3 to 5 follow this pattern.
    ''' </summary>
    Private Sub btnReg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg2.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        rMsg = SSPSend(2, numSpeekers2, chkSp00_2, chkSp01_2, chkSp02_2, chkSp03_2, chkSp04_2, chkSp05_2, chkSp06_2, chkSp07_2, chkSp08_2, chkSp09_2, chkSp10_2)
    End Sub
    Private Sub btnReg3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg3.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        rMsg = SSPSend(3, numSpeekers3, chkSp00_3, chkSp01_3, chkSp02_3, chkSp03_3, chkSp04_3, chkSp05_3, chkSp06_3, chkSp07_3, chkSp08_3, chkSp09_3, chkSp10_3)
    End Sub
    Private Sub btnReg4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg4.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        rMsg = SSPSend(4, numSpeekers4, chkSp00_4, chkSp01_4, chkSp02_4, chkSp03_4, chkSp04_4, chkSp05_4, chkSp06_4, chkSp07_4, chkSp08_4, chkSp09_4, chkSp10_4)
    End Sub
    Private Sub btnReg5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg5.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        rMsg = SSPSend(5, numSpeekers5, chkSp00_5, chkSp01_5, chkSp02_5, chkSp03_5, chkSp04_5, chkSp05_5, chkSp06_5, chkSp07_5, chkSp08_5, chkSp09_5, chkSp10_5)
    End Sub

    ''' <summary>
    ''' Sums the Tag values of the checked boxes in row pCh-1 of stBox across its 11 columns, so pCh
    ''' is 1-based. For example, checked boxes tagged 2 and 1 give 3. Each Tag is converted to a
    ''' number by late binding, so it must hold a numeric value.
    ''' </summary>
    Private Function TagCount(ByVal pCh As Integer) As Integer
        Dim j As Integer, wCnt As Integer
        wCnt = 0
        For j = 0 To 10
            If stBox(pCh - 1, j).Checked = True Then
                wCnt += stBox(pCh - 1, j).Tag
            End If
        Next
        ' Only a positive sum is written back. With nothing checked, stSpeekers keeps its old
        ' value while 0 is still returned.
        If wCnt > 0 Then stSpeekers(pCh - 1).Value = wCnt
        TagCount = wCnt
    End Function

    ''' <summary>
    ''' Enables or disables each box of input pCh so that the checked tags cannot be raised past 8.
    ''' A box stays enabled if its Tag fits in the remaining budget, or if it is already checked so
    ''' it can still be cleared; otherwise it is disabled.
    ''' </summary>
    Private Sub SetTagCount(ByVal pCh As Integer)
        Dim savedLoadFlag As Integer, j As Integer, wCnt As Integer
        savedLoadFlag = LoadFlag
        ' Setting LoadFlag to 1 makes every handler guarded by LoadFlag <> 2 ignore the events
        ' raised while the count and Enabled states change. The saved value is restored at the
        ' end, so callers keep whatever state they had.
        LoadFlag = 1
        ' The remaining budget is 8 minus the checked total. For example, a total of 6 leaves 2,
        ' so an unchecked box tagged 2 stays enabled while one tagged 3 is disabled.
        wCnt = 8 - TagCount(pCh)
        For j = 0 To 10
            If wCnt >= stBox(pCh - 1, j).Tag Then
                stBox(pCh - 1, j).Enabled = True
            Else
                ' Checked boxes stay enabled even when their Tag exceeds the budget, so the user
                ' can always uncheck them to free room.
                If stBox(pCh - 1, j).Checked = True Then
                    stBox(pCh - 1, j).Enabled = True
                Else
                    stBox(pCh - 1, j).Enabled = False
                End If
            End If
        Next
        LoadFlag = savedLoadFlag
    End Sub
#End Region

#Region "スピーカー構成 入力1"
    ''' <summary>
    ''' Locks numSpeekers1, reruns SetTagCount for input 1, then repaints pnlSp1 so the new Enabled
    ''' states show at once.
    ''' </summary>
    Private Sub cmbMode1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        numSpeekers1.Enabled = False
        SetTagCount(1)
        pnlSp1.Refresh()
    End Sub
#End Region

#Region "スピーカー構成 入力2"
    Private Sub cmbMode2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        numSpeekers2.Enabled = False
        SetTagCount(2)
        pnlSp2.Refresh()
    End Sub
#End Region

#Region "スピーカー構成 入力3"
    Private Sub cmbMode3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        ' Input 3 differs from the other inputs by also making pnlSp3 visible before the recount.
        pnlSp3.Visible = True
        numSpeekers3.Enabled = False
        SetTagCount(3)
        pnlSp3.Refresh()
    End Sub
#End Region

#Region "スピーカー構成 入力4"
    Private Sub cmbMode4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        numSpeekers4.Enabled = False
        SetTagCount(4)
        pnlSp4.Refresh()
    End Sub
#End Region

#Region "スピーカー構成 入力5"
    Private Sub cmbMode5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        numSpeekers5.Enabled = False
        SetTagCount(5)
        pnlSp5.Refresh()
    End Sub
#End Region

#Region "●AUDIO設定 送信メッセージ作成"
    ''' <summary>
    ''' Turns an audio field number pFormat and a list selection pValue into the pair
    ''' "pFormat,code".
    ''' </summary>
    Private Function SAFSetString(ByVal pFormat As Integer, ByVal pValue As Integer) As String
        Dim iFormat As Integer
        ' Field 0 shifts each selection up by one (0 to 7 become 1 to 8). Fields 1 to 3 pass their
        ' listed values through unchanged. Field 4 passes 0 to 3 and maps 4 to 5. Fields 5 and 6
        ' keep 0 and map 1 to 7 onto 2 to 8. Examples: (0,2) gives "0,3", (4,4) gives "4,5", and
        ' (5,1) gives "5,2".
        Select Case pFormat
            Case 0
                '[0]ビットレート
                'i00:32kb/s, i01:44kb/s, i02:48kb/s, i03:88kb/s, i04:96kb/s, i05:176kb/s, i06:192kb/s
                Select Case pValue
                    ' A pValue with no matching case, such as -1 when nothing is selected, leaves
                    ' iFormat at its default 0. An unlisted pFormat also yields code 0.
                    Case 0
                        iFormat = 1
                    Case 1
                        iFormat = 2
                    Case 2
                        iFormat = 3
                    Case 3
                        iFormat = 4
                    Case 4
                        iFormat = 5
                    Case 5
                        iFormat = 6
                    Case 6
                        iFormat = 7
                    Case 7
                        iFormat = 8
                End Select

            Case 1
                '[1]Audio入力
                '   i00: I2S, i01: SPDIF（COAX）, i02: SPDIF（OPT), i03: PCM
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 1
                    Case 2
                        iFormat = 2
                    Case 3
                        iFormat = 3
                End Select

            Case 2
                'サンプリング周波数
                'i00:32khz, i01:44.1khz, i02:88.2khz, i03:96khz, i04:176khz, i05:192khz
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 1
                    Case 2
                        iFormat = 2
                    Case 3
                        iFormat = 3
                    Case 4
                        iFormat = 4
                    Case 5
                        iFormat = 5
                End Select

            Case 3
                'I2S
                'i00:16bit, i01:18bit, i02:20bit, i03:24bit
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 1
                    Case 2
                        iFormat = 2
                    Case 3
                        iFormat = 3
                End Select

            Case 4
                'SPDIF
                'i00:16ch, i01:20bit, i02:24bit, 
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 1
                    Case 2
                        iFormat = 2
                    Case 3
                        iFormat = 3
                    Case 4
                        iFormat = 5
                End Select

            Case 5
                'PCM-4CH
                '[5]PCM4ビット
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 2
                    Case 2
                        iFormat = 3
                    Case 3
                        iFormat = 4
                    Case 4
                        iFormat = 5
                    Case 5
                        iFormat = 6
                    Case 6
                        iFormat = 7
                    Case 7
                        iFormat = 8
                End Select
            Case 6
                'PCM-16CH
                '[6]PCM16ビット
                Select Case pValue
                    Case 0
                        iFormat = 0
                    Case 1
                        iFormat = 2
                    Case 2
                        iFormat = 3
                    Case 3
                        iFormat = 4
                    Case 4
                        iFormat = 5
                    Case 5
                        iFormat = 6
                    Case 6
                        iFormat = 7
                    Case 7
                        iFormat = 8
                End Select
        End Select
        ' pFormat is repeated as the field number, so the order of the caller's calls sets the
        ' field order in the command.
        Return pFormat & "," & iFormat
    End Function

#End Region

#Region "●AUDIO設定入力1"
    Private Sub btnRegAudio1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio1.Click
        Dim rMsg As String, SendMSG() As String, send As String
        ' ReDim gives indexes 0 to 6, one slot for each field that SAFSetString fills.
        ReDim SendMSG(6)
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        SendMSG(0) = SAFSetString(0, cmbFreq11.SelectedIndex)
        SendMSG(1) = SAFSetString(1, cmbFreq12.SelectedIndex)
        SendMSG(2) = SAFSetString(2, cmbFreq13.SelectedIndex)
        SendMSG(3) = SAFSetString(3, cmbFreq14.SelectedIndex)
        SendMSG(4) = SAFSetString(4, cmbFreq15.SelectedIndex)
        SendMSG(5) = SAFSetString(5, cmbFreq16.SelectedIndex)
        SendMSG(6) = SAFSetString(6, cmbFreq17.SelectedIndex)


        ' With every list at index 0, the command is "@SAF,1,0,1,1,0,2,0,3,0,4,0,5,0,6,0", because
        ' only field 0 shifts its code.
        send = "@SAF," & 1 & "," & SendMSG(0) & _
        "," & SendMSG(1) & "," & SendMSG(2) & _
        "," & SendMSG(3) & "," & SendMSG(4) & _
        "," & SendMSG(5) & "," & SendMSG(6)

        ' Error code 3 is the same value SSPSend passes. Success again requires the reply to
        ' contain the whole joined command.
        rMsg = mSendMessage(send, True, 3, True, True)
        If InStr(rMsg, send) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If


    End Sub
#End Region

#Region "●AUDIO設定入力2"
    ''' <summary>
    ''' Same flow as input 1, but it reads cmbFreq21 to cmbFreq27 and sends input number 2.
    ''' </summary>
    Private Sub btnRegAudio2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio2.Click
        Dim rMsg As String, SendMSG() As String, send As String
        ReDim SendMSG(6)
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        SendMSG(0) = SAFSetString(0, cmbFreq21.SelectedIndex)
        SendMSG(1) = SAFSetString(1, cmbFreq22.SelectedIndex)
        SendMSG(2) = SAFSetString(2, cmbFreq23.SelectedIndex)
        SendMSG(3) = SAFSetString(3, cmbFreq24.SelectedIndex)
        SendMSG(4) = SAFSetString(4, cmbFreq25.SelectedIndex)
        SendMSG(5) = SAFSetString(5, cmbFreq26.SelectedIndex)
        SendMSG(6) = SAFSetString(6, cmbFreq27.SelectedIndex)


        ' The input number is the second field, ahead of the seven pairs. Changing it here without
        ' changing the combos would send input 2's values under another number.
        send = "@SAF," & 2 & "," & SendMSG(0) & _
        "," & SendMSG(1) & "," & SendMSG(2) & _
        "," & SendMSG(3) & "," & SendMSG(4) & _
        "," & SendMSG(5) & "," & SendMSG(6)
        rMsg = mSendMessage(send, True, 3, True, True)
        If InStr(rMsg, send) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub
#End Region

#Region "●AUDIO設定入力3"
    ''' <summary>
    ''' Same flow for input 3, reading cmbFreq31 to cmbFreq37.
    ''' </summary>
    Private Sub btnRegAudio3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio3.Click
        Dim rMsg As String, SendMSG() As String, send As String
        ReDim SendMSG(6)
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        SendMSG(0) = SAFSetString(0, cmbFreq31.SelectedIndex)
        SendMSG(1) = SAFSetString(1, cmbFreq32.SelectedIndex)
        SendMSG(2) = SAFSetString(2, cmbFreq33.SelectedIndex)
        SendMSG(3) = SAFSetString(3, cmbFreq34.SelectedIndex)
        SendMSG(4) = SAFSetString(4, cmbFreq35.SelectedIndex)
        SendMSG(5) = SAFSetString(5, cmbFreq36.SelectedIndex)
        SendMSG(6) = SAFSetString(6, cmbFreq37.SelectedIndex)


        send = "@SAF," & 3 & "," & SendMSG(0) & _
        "," & SendMSG(1) & "," & SendMSG(2) & _
        "," & SendMSG(3) & "," & SendMSG(4) & _
        "," & SendMSG(5) & "," & SendMSG(6)

        rMsg = mSendMessage(send, True, 3, True, True)
        ' The reply must echo the full command, including the input number and all fourteen pair
        ' values, to count as success.
        If InStr(rMsg, send) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If


    End Sub
#End Region

#Region "●AUDIO設定入力4"
    ''' <summary>
    ''' Same flow for input 4, reading cmbFreq41 to cmbFreq47. Each field number and its combo must
    ''' stay paired, as SAFSetString applies a different mapping to each field.
    ''' </summary>
    Private Sub btnRegAudio4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegAudio4.Click
        Dim rMsg As String, SendMSG() As String, send As String
        ReDim SendMSG(6)
        If gTimeOutFlag = True Then
            '■Timeoutの場合
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        SendMSG(0) = SAFSetString(0, cmbFreq41.SelectedIndex)
        SendMSG(1) = SAFSetString(1, cmbFreq42.SelectedIndex)
        SendMSG(2) = SAFSetString(2, cmbFreq43.SelectedIndex)
        SendMSG(3) = SAFSetString(3, cmbFreq44.SelectedIndex)
        SendMSG(4) = SAFSetString(4, cmbFreq45.SelectedIndex)
        SendMSG(5) = SAFSetString(5, cmbFreq46.SelectedIndex)
        SendMSG(6) = SAFSetString(6, cmbFreq47.SelectedIndex)


        send = "@SAF," & 4 & "," & SendMSG(0) & _
        "," & SendMSG(1) & "," & SendMSG(2) & _
        "," & SendMSG(3) & "," & SendMSG(4) & _
        "," & SendMSG(5) & "," & SendMSG(6)


        ' The reply is kept only for the echo check; this handler returns nothing to a caller.
        rMsg = mSendMessage(send, True, 3, True, True)
        If InStr(rMsg, send) <> 0 Then
            '送受信メッセージの一致チェック（エラーでない場合）
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Sub
        End If


    End Sub
#End Region

End Class
End Namespace
