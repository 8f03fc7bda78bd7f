' Implements the per-output settings handlers of the video output form for outputs (channels) 1 to
' 4. When a control changes while LoadFlag equals 2, its handler disables the control and calls a
' matching ...Send helper. The helper builds a comma-separated command of the form
' "@XXX,<channel>,<values>" from the control's current state and passes it to mSendMessage. The
' handler then re-enables the control and gives it focus again. ODCSend works in the other
' direction: it queries brightness and contrast for one output and copies the matching Output
' element back into the controls. The helpers share the form-level rMsg, and SHRSend restores
' LoadFlag around its send.
Namespace TELVATO
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'SOC:Set Output Contrast
    '@SOC,? 出力コントラストの設定入出力
    'SOC,<Output>,<ContrastR>,<ContrastG>,<ContrastB>

    Private Function SOCSend(pCh As Integer, pnumConR As NumericUpDown, pnumConG As NumericUpDown, pnumConB As NumericUpDown) As String
        ' Starting from an empty result means the error branch returns "" to the caller.
        SOCSend = ""
        ' Sends all three contrast values together, so any one changed spinner resends the full
        ' triple. For example, output 1 with R=100, G=90, B=80 produces "@SOC,1,100,90,80".
        rMsg = mSendMessage("@SOC," & pCh & "," & pnumConR.Value & "," & pnumConG.Value & "," & pnumConB.Value, True, 3, True)
        ' InStr returns 0 when the text is absent, so a reply containing "@ERR,1" anywhere reports
        ' the error in red on the main panel's status strip, with 3000 as the display argument.
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ' On success the function returns the form-level wMsg, not the reply held in rMsg.
            SOCSend = wMsg
        End If
    End Function

    ''' <summary>
    ''' The R, G and B handlers for an output all call SOCSend with the same three controls, so
    ''' whichever one changes, the device receives the current values of all three.
    ''' </summary>
    Private Sub numConR1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConR1.ValueChanged
        ' The handlers act only when LoadFlag equals 2; any other value makes them return without
        ' sending anything.
        If LoadFlag <> 2 Then Exit Sub
        With numConR1
            ' Disabling the control for the duration of the send blocks further input on it until
            ' the call returns.
            .Enabled = False
            SOCSend(1, numConR1, numConG1, numConB1)
            .Enabled = True
            ' Disabling a focused control moves focus elsewhere, so Select puts focus back on the
            ' control that was just edited.
            .Select()
        End With
    End Sub

    Private Sub numConG1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConG1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConG1
            .Enabled = False
            SOCSend(1, numConR1, numConG1, numConB1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConB1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConB1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConB1
            .Enabled = False
            SOCSend(1, numConR1, numConG1, numConB1)
            .Enabled = True
            .Select()
        End With
    End Sub

    '*****************************************************************************
    'ODC:Output Data Capture
    '@ODC,? 出力のブライト/コントラストコマンドを取得入出力
    'ODC,<Output>
    '@GOB? 明るさ出力、保留されたオブジェクトへの現在のデータの読み出し
    '@GOC,? コントラスト出力、保留されたオブジェクトへの現在のデータの読み出し
    '*****************************************************************************
    Private Function ODCSend(pCh As Integer, _
                            pBri As NumericUpDown, _
                            pConR As NumericUpDown, _
                            pConG As NumericUpDown, _
                            pConB As NumericUpDown) As String
        ' The default of "" is what callers get when the first query reports an error.
        ODCSend = ""
        ' The brightness and contrast reads only run if this ODC request does not come back with
        ' "@ERR,1".
        rMsg = mSendMessage("@ODC," & pCh, True, 3, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ' The return value is set before the follow-up queries, so a later jump to ODCSendEnd
            ' still returns wMsg.
            ODCSend = wMsg
            ' "@GOB" carries no channel number. An empty reply jumps to ODCSendEnd and leaves all
            ' four controls unchanged.
            rMsg = mSendMessage("@GOB", True, 3, True)
            If rMsg = "" Then GoTo ODCSendEnd
            ' Output is zero-based, so channel 1 reads Output(0) and channel 4 reads Output(3).
            ' NumericUpDown.Value throws if the stored number is outside the control's Minimum and
            ' Maximum.
            pBri.Value = Output(pCh - 1).Brightness
            ' Unlike GOB, the contrast query names the channel. An empty reply skips the three
            ' contrast assignments but keeps the brightness already written.
            rMsg = mSendMessage("@GOC," & pCh, True, 3, True)
            If rMsg = "" Then GoTo ODCSendEnd
            ' Assigning a different Value raises ValueChanged. If LoadFlag is still 2, that runs
            ' the contrast handler, which sends an SOC with the triple as updated so far.
            pConR.Value = Output(pCh - 1).ContrastR
            pConG.Value = Output(pCh - 1).ContrastG
            pConB.Value = Output(pCh - 1).ContrastB
        End If
ODCSendEnd:
    End Function
    ''' <summary>
    ''' Reads the current brightness and contrast of output 1 back into numBri1 and numConR1,
    ''' numConG1, numConB1.
    ''' </summary>
    Private Sub btnEffect1_Click(sender As System.Object, e As System.EventArgs) Handles btnEffect1.Click
        If LoadFlag <> 2 Then Exit Sub
        With btnEffect1
            .Enabled = False
            ODCSend(1, numBri1, numConR1, numConG1, numConB1)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Brightness for outputs 2 to 4 goes through SOBSend with the output number and that output's
    ''' own spinner.
    ''' </summary>
    Private Sub numBri2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numBri2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numBri2
            .Enabled = False
            SOBSend(2, numBri2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numBri3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numBri3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numBri3
            .Enabled = False
            SOBSend(3, numBri3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numBri4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numBri4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numBri4
            .Enabled = False
            SOBSend(4, numBri4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Output 2 contrast handlers pass numConR2, numConG2 and numConB2, so each sends the full
    ''' output 2 triple.
    ''' </summary>
    Private Sub numConR2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConR2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConR2
            .Enabled = False
            SOCSend(2, numConR2, numConG2, numConB2)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Output 3 uses its own R3/G3/B3 set; mixing controls from another output would send that
    ''' output's values under channel 3.
    ''' </summary>
    Private Sub numConR3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConR3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConR3
            .Enabled = False
            SOCSend(3, numConR3, numConG3, numConB3)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Output 4 contrast is sent from numConR4, numConG4 and numConB4 with channel 4.
    ''' </summary>
    Private Sub numConR4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConR4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConR4
            .Enabled = False
            SOCSend(4, numConR4, numConG4, numConB4)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConB2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConB2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConB2
            .Enabled = False
            SOCSend(2, numConR2, numConG2, numConB2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConB3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConB3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConB3
            .Enabled = False
            SOCSend(3, numConR3, numConG3, numConB3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConB4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConB4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConB4
            .Enabled = False
            SOCSend(4, numConR4, numConG4, numConB4)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConG2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConG2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConG2
            .Enabled = False
            SOCSend(2, numConR2, numConG2, numConB2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConG3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConG3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConG3
            .Enabled = False
            SOCSend(3, numConR3, numConG3, numConB3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numConG4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numConG4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numConG4
            .Enabled = False
            SOCSend(4, numConR4, numConG4, numConB4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Output 2 readback fills numBri2 and the output 2 contrast spinners from Output(1).
    ''' </summary>
    Private Sub btnEffect2_Click(sender As System.Object, e As System.EventArgs) Handles btnEffect2.Click
        If LoadFlag <> 2 Then Exit Sub
        With btnEffect2
            .Enabled = False
            ODCSend(2, numBri2, numConR2, numConG2, numConB2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnEffect3_Click(sender As System.Object, e As System.EventArgs) Handles btnEffect3.Click
        If LoadFlag <> 2 Then Exit Sub
        With btnEffect3
            .Enabled = False
            ODCSend(3, numBri3, numConR3, numConG3, numConB3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnEffect4_Click(sender As System.Object, e As System.EventArgs) Handles btnEffect4.Click
        If LoadFlag <> 2 Then Exit Sub
        With btnEffect4
            .Enabled = False
            ' Output 4 readback fills its controls from Output(3).
            ODCSend(4, numBri4, numConR4, numConG4, numConB4)
            .Enabled = True
            .Select()
        End With
    End Sub

    '***********************************************************
    'EQM相当
    '@SEQ,? 出力のイコライザの設定
    'SEQ,<Output>,<Equalizer>
    '***********************************************************
    Private Function SEQSend(pCh As Integer, pControl As ComboBox) As String
        ' Sends the combo box's SelectedIndex as the equalizer value. For example, output 2 with
        ' the fourth entry selected sends "@SEQ,2,3". With nothing selected the index is -1, and
        ' "-1" is sent.
        SEQSend = mSendMessage("@SEQ," & pCh & "," & pControl.SelectedIndex, True, 3, True)
    End Function
    Private Sub cmbEqualizer1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqualizer1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbEqualizer1
            .Enabled = False
            SEQSend(1, cmbEqualizer1)
            .Enabled = True
            .Select()
        End With
    End Sub

    '@SDM,? display mode 設定入出力
    '@SDM,<Output>,<DispMode>
    Private Function SDMSend(pCh As Integer, pControl As ComboBox) As String
        ' The display mode is the zero-based SelectedIndex of the combo box, sent unchanged.
        SDMSend = mSendMessage("@SDM," & pCh & "," & pControl.SelectedIndex, True, 3, True)
    End Function
    Private Sub cmbOutputMode1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputMode1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbOutputMode1
            .Enabled = False
            ' The reply is kept in the shared rMsg, overwriting whatever an earlier command left
            ' there.
            rMsg = SDMSend(1, cmbOutputMode1)
            .Enabled = True
            .Select()
        End With
    End Sub


    Private Function SUYSend(pCh As Integer, pControl As ComboBox) As String
        ' The helper also stores the reply in rMsg itself before returning it.
        rMsg = mSendMessage("@SUY," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SUYSend = rMsg
    End Function
    Private Sub cmbSyncOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSyncOutput1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbSyncOutput1
            .Enabled = False
            rMsg = SUYSend(1, cmbSyncOutput1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Function SBOSend(pCh As Integer, pControl As ComboBox) As String
        ' The SBO value is the combo box's SelectedIndex, so the order of the list items must
        ' match the values the device expects.
        rMsg = mSendMessage("@SBO," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SBOSend = rMsg
    End Function
    Private Sub cmbVideoOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoOutput1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoOutput1
            .Enabled = False
            rMsg = SBOSend(1, cmbVideoOutput1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Function SFFSend(pCh As Integer, pControl As ComboBox) As String
        ' The switching mode is sent as the SelectedIndex of the output's switching combo box.
        rMsg = mSendMessage("@SFF," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SFFSend = rMsg
    End Function
    Private Sub cmbVideoSwitching1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoSwitching1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoSwitching1
            .Enabled = False
            rMsg = SFFSend(1, cmbVideoSwitching1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Function SFTSend(pCh As Integer, pControl As NumericUpDown) As String
        ' The switching speed comes from NumericUpDown.Value, a Decimal that is turned into text
        ' as it is concatenated.
        rMsg = mSendMessage("@SFT," & pCh & "," & pControl.Value, True, 3, True)
        SFTSend = rMsg
    End Function
    Private Sub numSwitchingSpeed1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSwitchingSpeed1.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numSwitchingSpeed1
            .Enabled = False
            rMsg = SFTSend(1, numSwitchingSpeed1)
            .Enabled = True
            .Select()
        End With
    End Sub

    'SWC 色(ワイプカラー)
    '@SWC? Switching 切替え設定入出力
    'SWC,<Output>,<WipeColorR>,<WipeColorG>,<WipeColorB>
    Private Function SWCSend(pCh As Integer, pControl As PictureBox, pSwitching As ComboBox) As String
        SWCSend = ""
        ' Color.R, G and B are each 0 to 255. For example, white for output 1 produces
        ' "@SWC,1,255,255,255". The result is taken from rMsg after the send.
        rMsg = mSendMessage("@SWC," & pCh & "," & pControl.BackColor.R & "," & pControl.BackColor.G & "," & pControl.BackColor.B, True, 3, True)
        SWCSend = rMsg
    End Function

    Private Sub btnWipColor1_Click(sender As System.Object, e As System.EventArgs) Handles btnWipColor1.Click
        If LoadFlag <> 2 Then Exit Sub
        btnWipColor1.Enabled = False
        ' The dialog opens on the colour currently shown in the picture box.
        ColorDialog1.Color = picWipColor1.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            ' The picture box takes the new colour before the send, so it shows the chosen colour
            ' regardless of the reply.
            picWipColor1.BackColor = ColorDialog1.Color
            SWCSend(1, picWipColor1, cmbVideoSwitching1)
        End If
        ' The button is re-enabled whether the dialog was accepted or cancelled. These colour
        ' handlers do not call Select afterwards.
        btnWipColor1.Enabled = True
    End Sub
    '@SEN? HDMI output mode 設定入出力
    '@SEN,<Output>,<HDMIOutMode>
    Private Function SENSend(pCh As Integer, pControl As ComboBox) As String
        ' The HDMI output mode is the SelectedIndex of the HDCP output mode combo box.
        rMsg = mSendMessage("@SEN," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SENSend = rMsg
    End Function

    Private Sub cmbHDCPOutputMode1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbHDCPOutputMode1
            .Enabled = False
            rMsg = SENSend(1, cmbHDCPOutputMode1)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Function SDCSend(pCh As Integer, pControl As ComboBox) As String
        ' The deep colour setting is sent as the combo box's SelectedIndex for the given output.
        rMsg = mSendMessage("@SDC," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SDCSend = rMsg
    End Function
    Private Sub cmbDeepColorOutput1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDeepColorOutput1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbDeepColorOutput1
            .Enabled = False
            rMsg = SDCSend(1, cmbDeepColorOutput1)
            .Enabled = True
            .Select()
        End With
    End Sub
    '@SCE? CEC connect 設定入出力
    '@SCE,<Output>,<CECConnect>
    Private Function SCESend(pCh As Integer, pControl As ComboBox) As String
        ' The CEC connect setting is sent as the SelectedIndex of the output's CEC combo box.
        rMsg = mSendMessage("@SCE," & pCh & "," & pControl.SelectedIndex, True, 3, True)
        SCESend = rMsg
    End Function
    Private Sub cmbCECConnect1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCECConnect1.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbCECConnect1
            .Enabled = False
            rMsg = SCESend(1, cmbCECConnect1)
            .Enabled = True
            .Select()
        End With
    End Sub
    'HAU:HdcpAuth
    '@HAU,? HDCPの再認証入出力
    '@HAU,<Output>
    Private Function HAUSend(pCh As Integer) As String
        HAUSend = ""
        ' Asks for confirmation first. Cancel returns "" and sends nothing.
        If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = vbCancel Then Exit Function
        Dim tMsg As String
        Dim ret As String
        tMsg = "@HAU," & pCh
        ' The fourth argument to mSendMessage is False here, where every other helper in this form
        ' passes True.
        ret = mSendMessage(tMsg, True, 3, False)
        HAUSend = ret
        ' Success is detected when the reply contains the exact text that was sent, for example
        ' "@HAU,1". Otherwise no message box appears, but the reply is still returned.
        If InStr(ret, tMsg) <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
    End Function
    Private Sub btnHDCP1_Click(sender As System.Object, e As System.EventArgs) Handles btnHDCP1.Click
        If LoadFlag <> 2 Then Exit Sub
        With btnHDCP1
            .Enabled = False
            rMsg = HAUSend(1)
            .Enabled = True
            .Select()
        End With
    End Sub
    'SHR:Set Hdcp Retry 
    'HDCP auth retry 設定入出力
    '@SHR,<Output>,<Retry>
    '@SHR,<Output>
    Private Function SHRSend(pCh As Integer, pCount As Integer) As String
        ' LoadFlag is saved before the send and written back afterwards. Whatever value it holds
        ' when mSendMessage returns is replaced by the value it had on entry.
        Dim sv As Integer = LoadFlag
        rMsg = mSendMessage("@SHR," & pCh & "," & pCount, True, 3, True)
        LoadFlag = sv
        SHRSend = rMsg
    End Function
    Private Sub optRetryAlways1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Checking "always" disables the count spinner. Unchecking it leaves the spinner as it is;
        ' the count option's handler manages the spinner in that case.
        If optRetryAlways1.Checked = True Then
            numHDCPRetryCount1.Enabled = False
        End If
        ' The value -1 selects retry-always. CheckedChanged fires on both check and uncheck, so
        ' this command is also sent when the option loses its check.
        rMsg = SHRSend(1, -1)

    End Sub
    Private Sub optRetryCount1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        ' Only the count option enables the spinner. It also disables the spinner when the option
        ' is unchecked.
        If optRetryCount1.Checked = True Then
            numHDCPRetryCount1.Enabled = True
        Else
            numHDCPRetryCount1.Enabled = False
        End If
        ' The spinner's Decimal Value is converted to the Integer parameter on the call, so a
        ' count of 3 sends "@SHR,1,3".
        rMsg = SHRSend(1, numHDCPRetryCount1.Value)
    End Sub

    Private Sub optRetryNone1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone1.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRetryNone1.Checked = True Then
            numHDCPRetryCount1.Enabled = False
        End If
        ' The value 0 selects no retry. Moving between the three options raises CheckedChanged on
        ' the option losing its check and on the one gaining it, so two SHR commands are sent.
        rMsg = SHRSend(1, 0)
    End Sub


    ''' <summary>
    ''' Equalizer handlers for outputs 2 to 4 differ from output 1 only in the channel number and
    ''' combo box passed to SEQSend.
    ''' </summary>
    Private Sub cmbEqualizer2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqualizer2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbEqualizer2
            .Enabled = False
            SEQSend(2, cmbEqualizer2)
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbEqualizer3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqualizer3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbEqualizer3
            .Enabled = False
            SEQSend(3, cmbEqualizer3)
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbEqualizer4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbEqualizer4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbEqualizer4
            .Enabled = False
            SEQSend(4, cmbEqualizer4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Display mode for output 2 is sent from cmbOutputMode2 with channel 2.
    ''' </summary>
    Private Sub cmbOutputMode2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputMode2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbOutputMode2
            .Enabled = False
            rMsg = SDMSend(2, cmbOutputMode2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputMode3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputMode3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbOutputMode3
            .Enabled = False
            rMsg = SDMSend(3, cmbOutputMode3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputMode4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputMode4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbOutputMode4
            .Enabled = False
            rMsg = SDMSend(4, cmbOutputMode4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Sync output for outputs 2 to 4 uses SUYSend with each output's own combo box.
    ''' </summary>
    Private Sub cmbSyncOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSyncOutput2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbSyncOutput2
            .Enabled = False
            rMsg = SUYSend(2, cmbSyncOutput2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbSyncOutput3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSyncOutput3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbSyncOutput3
            .Enabled = False
            rMsg = SUYSend(3, cmbSyncOutput3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbSyncOutput4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSyncOutput4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbSyncOutput4
            .Enabled = False
            rMsg = SUYSend(4, cmbSyncOutput4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Video output settings for outputs 2 to 4 go through SBOSend with matching channel numbers.
    ''' </summary>
    Private Sub cmbVideoOutput2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoOutput2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoOutput2
            .Enabled = False
            rMsg = SBOSend(2, cmbVideoOutput2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbVideoOutput3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoOutput3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoOutput3
            .Enabled = False
            rMsg = SBOSend(3, cmbVideoOutput3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbVideoOutput4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoOutput4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoOutput4
            .Enabled = False
            rMsg = SBOSend(4, cmbVideoOutput4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Switching mode for outputs 2 to 4 is sent from each output's own switching combo box.
    ''' </summary>
    Private Sub cmbVideoSwitching2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoSwitching2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoSwitching2
            .Enabled = False
            rMsg = SFFSend(2, cmbVideoSwitching2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbVideoSwitching3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoSwitching3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoSwitching3
            .Enabled = False
            rMsg = SFFSend(3, cmbVideoSwitching3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbVideoSwitching4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideoSwitching4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbVideoSwitching4
            .Enabled = False
            rMsg = SFFSend(4, cmbVideoSwitching4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Switching speed for outputs 2 to 4 sends each spinner's current Value through SFTSend.
    ''' </summary>
    Private Sub numSwitchingSpeed2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSwitchingSpeed2.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numSwitchingSpeed2
            .Enabled = False
            rMsg = SFTSend(2, numSwitchingSpeed2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numSwitchingSpeed3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSwitchingSpeed3.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numSwitchingSpeed3
            .Enabled = False
            rMsg = SFTSend(3, numSwitchingSpeed3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numSwitchingSpeed4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSwitchingSpeed4.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        With numSwitchingSpeed4
            .Enabled = False
            rMsg = SFTSend(4, numSwitchingSpeed4)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Wipe colour for output 2 uses the shared ColorDialog1 and the output 2 picture box.
    ''' </summary>
    Private Sub btnWipColor2_Click(sender As System.Object, e As System.EventArgs) Handles btnWipColor2.Click
        If LoadFlag <> 2 Then Exit Sub
        btnWipColor2.Enabled = False
        ColorDialog1.Color = picWipColor2.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            picWipColor2.BackColor = ColorDialog1.Color
            SWCSend(2, picWipColor2, cmbVideoSwitching2)
        End If
        btnWipColor2.Enabled = True
    End Sub

    ''' <summary>
    ''' Output 3 follows the same pattern: dialog, update picWipColor3, then send on channel 3.
    ''' </summary>
    Private Sub btnWipColor3_Click(sender As System.Object, e As System.EventArgs) Handles btnWipColor3.Click
        If LoadFlag <> 2 Then Exit Sub
        btnWipColor3.Enabled = False
        ColorDialog1.Color = picWipColor3.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            picWipColor3.BackColor = ColorDialog1.Color
            SWCSend(3, picWipColor3, cmbVideoSwitching3)
        End If
        btnWipColor3.Enabled = True
    End Sub
    ''' <summary>
    ''' Output 4 sends its colour from picWipColor4 on channel 4.
    ''' </summary>
    Private Sub btnWipColor4_Click(sender As System.Object, e As System.EventArgs) Handles btnWipColor4.Click
        If LoadFlag <> 2 Then Exit Sub
        btnWipColor4.Enabled = False
        ColorDialog1.Color = picWipColor4.BackColor
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            picWipColor4.BackColor = ColorDialog1.Color
            SWCSend(4, picWipColor4, cmbVideoSwitching4)
        End If
        btnWipColor4.Enabled = True
    End Sub

    ''' <summary>
    ''' HDMI output mode for outputs 2 to 4 uses SENSend with each output's combo box.
    ''' </summary>
    Private Sub cmbHDCPOutputMode2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbHDCPOutputMode2
            .Enabled = False
            rMsg = SENSend(2, cmbHDCPOutputMode2)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbHDCPOutputMode3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode3.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbHDCPOutputMode3
            .Enabled = False
            rMsg = SENSend(3, cmbHDCPOutputMode3)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbHDCPOutputMode4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHDCPOutputMode4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With cmbHDCPOutputMode4
            .Enabled = False
            rMsg = SENSend(4, cmbHDCPOutputMode4)
            .Enabled = True
            .Select()
        End With
    End Sub


    ''' <summary>
    ''' Retry-always for output 2 disables numHDCPRetryCount2 and sends -1 on channel 2.
    ''' </summary>
    Private Sub optRetryAlways2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways2.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRetryAlways2.Checked = True Then
            numHDCPRetryCount2.Enabled = False
        End If
        rMsg = SHRSend(2, -1)
    End Sub
    ''' <summary>
    ''' Retry-always for output 3 sends -1 on channel 3, including when the option is being
    ''' unchecked.
    ''' </summary>
    Private Sub optRetryAlways3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryAlways3.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        If optRetryAlways3.Checked = True Then
            numHDCPRetryCount3.Enabled = False
        End If
        rMsg = SHRSend(3, -1)
    End Sub
End Class
End Namespace
