' Settings form for two audio outputs of a connected device. On load it queries the device's audio
' state with a series of @G… commands and fills its combo boxes and lip-sync fields from
' gAudioOutput; after that it sends each user change back as an @S… command. LoadFlag gates every
' handler: it is 0 while loading, so filling the controls sends nothing, 2 once the form is ready,
' and 1 while a lip-sync value is being sent. Each Send function builds "@CMD,channel,value",
' passes it to mSendMessage and returns the reply when it is non-empty, or "" otherwise. Controls
' and tabs are shown, hidden or removed by stMachineType ranges, and gTaskFlag(TASK_AUDIO_OUTPUT)
' is True from a successful load until the form is disposed.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO.Ports.SerialPort
Imports System.ComponentModel

Namespace TordaFen
Public Class frmAudioOutput700
    Dim _tabPageManager As TabPageManager

    Dim wSamplingFreq(7) As Integer
    ''' <summary>
    ''' Handler gate. It is 0 while the form loads and 2 when change handlers may send; it is also
    ''' set to 2 after a skipped or failed load, with the tabs disabled. It is 1 while a lip-sync
    ''' send is under way. Handlers send only when it is 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Holds the last reply from the LoadMe queries; an empty reply ends loading. The Send
    ''' functions declare their own local wMsg, which hides this field.
    ''' </summary>
    Dim wMsg As String

    ''' <summary>
    ''' Clears the task flag that a successful load sets, so it stays True only while this form
    ''' exists.
    ''' </summary>
    Private Sub frmAudioOutput700_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_AUDIO_OUTPUT) = False
    End Sub

    ''' <summary>
    ''' Refills the given combo with eight entries, the first two from resources and then six fixed
    ''' rates, and writes the matching device code for each index into wSamplingFreq. Calling it for
    ''' each sampling combo rewrites the same table with the same values. Clearing the items resets
    ''' SelectedIndex to -1, so the caller must set the selection afterwards.
    ''' </summary>
    Private Sub LoadcmbSamplingFreq(ByVal pCmbobox As ComboBox)
        Dim wNo As Integer
        Dim wCmb As ComboBox

        wCmb = pCmbobox

        wNo = 0
        With wCmb
            .Items.Clear()
            .Items.Add(My.Resources.STR123)
            wSamplingFreq(wNo) = 0
            wNo = wNo + 1
            .Items.Add(My.Resources.STR124)
            wSamplingFreq(wNo) = 1
            wNo = wNo + 1
            .Items.Add("32kHz")
            wSamplingFreq(wNo) = 2
            wNo = wNo + 1
            .Items.Add("44.1kHz")
            wSamplingFreq(wNo) = 3
            wNo = wNo + 1
            .Items.Add("48kHz")
            wSamplingFreq(wNo) = 4
            wNo = wNo + 1
            .Items.Add("88.2kHz")
            wSamplingFreq(wNo) = 5
            wNo = wNo + 1
            .Items.Add("96kHz")
            wSamplingFreq(wNo) = 6
            wNo = wNo + 1
            .Items.Add("192kHz")
            wSamplingFreq(wNo) = 7
            wNo = wNo + 1
        End With
    End Sub

    ''' <summary>
    ''' Reverse lookup that returns the combo index whose code in wSamplingFreq equals pNo, taking
    ''' the first match. With the table filled 0..7, device code 5 gives index 5 (88.2kHz). A code
    ''' outside 0..7, such as 9, matches nothing and gives index 0. If the table is still unfilled,
    ''' every code maps to index 0.
    ''' </summary>
    Private Function chkcmbSamplingFreq(pNo As Integer)
        Dim wNo As Integer
        Dim wRet

        wRet = 0
        For wNo = 0 To 7
            If wSamplingFreq(wNo) = pNo Then
                wRet = wNo
                Exit For
            End If
        Next
        chkcmbSamplingFreq = wRet
    End Function

    ''' <summary>
    ''' Queries the device in a fixed order and stops at the first empty reply, returning False
    ''' without filling the controls. Only when every query answers does it adjust the visible
    ''' controls, remove tabs and copy gAudioOutput into the controls, returning True. It runs while
    ''' LoadFlag is 0, so the SelectedIndex and Value assignments below raise change events that
    ''' return without sending.
    ''' </summary>
    Private Function LoadMe() As Boolean
        Dim wCmb As ComboBox

        LoadMe = False

        'タブの表示
        TabControl1.Enabled = True

        'Output Audio Connecter 取得(@GDO)
        wMsg = mSendMessage("@GDO", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        'Audio Output取得(@GAT)
        wMsg = mSendMessage("@GAT", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        'Lip Sync取得(@GLO) 
        wMsg = mSendMessage("@GLO", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        'Sample Rate取得(@GSF) 
        wMsg = mSendMessage("@GSF", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        'Multi Audio取得(@GMD) 
        wMsg = mSendMessage("@GMD", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        '音源取得(@GFD) 
        wMsg = mSendMessage("@GFD", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        'Out Audio優先取得(@GAO)
        wMsg = mSendMessage("@GAO", True, 3, False, True)
        If wMsg = "" Then GoTo EndProc

        ' @GCH is queried only for machine types from IXMETOR_701UHD to IXMETOR_802UHD. This is
        ' the same range whose priority controls are shown and filled below, and it matches by the
        ' constants' numeric values.
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                'Out Audio設定(@GCH)
                wMsg = mSendMessage("@GCH", True, 3, False, True)
                If wMsg = "" Then GoTo EndProc
        End Select

        '表示部設定
        ChangeVisibleControlsInOutAudioPriority()

        'RP3はAudio Video Mix Mode,Output AES-3 1ch,Output AES-3 2chはないので、
        'TAb取り除く
        Select Case stMachineType
            ' Index 3 must be removed before index 2. Removing 2 first would shift the page at 3
            ' down to 2, and RemoveAt(3) would then hit a different page or run past the end.
            Case IXMETOR_701, IXMETOR_501, IXMETOR_701UHD, IXMETOR_801UHD
                TabControl1.TabPages.RemoveAt(3)
                TabControl1.TabPages.RemoveAt(2)
        End Select

        'Audio 1
        numLipSync1A.Value = gAudioOutput(0).LipSync

        '音源
        LoadcmbSamplingFreq(cmbSamplingFreq1A)
        ' Converts the stored device code to a combo index; for example, a code of 4 selects the
        ' "48kHz" entry at index 4.
        cmbSamplingFreq1A.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(0).SamplingFreq)
        ' With pFlag False the label is drawn from gAudioOutput as it stands, without another @GFD
        ' query, since LoadMe has just issued one.
        SetGFDSamplingFreq(1, cmbSamplingFreq1A, lblSampling1, False)


        ' The connector, multi-audio and test-tone codes are used directly as combo indexes, so
        ' each combo's item order must match the device's numbering.
        cmbOutputConnector1A.SelectedIndex = gAudioOutput(0).Connecter
        cmbMultiAudio1A.SelectedIndex = gAudioOutput(0).MultiAudio
        cmdTestTone1A.SelectedIndex = gAudioOutput(0).TestTone
        ' Test tone index 0 leaves the speaker combo disabled, the same rule the tone change
        ' handler applies later. The speaker value is still loaded so that a later tone change can
        ' send it.
        If cmdTestTone1A.SelectedIndex = 0 Then
            cmbSpeeker1A.Enabled = False
        End If
        cmbSpeeker1A.SelectedIndex = gAudioOutput(0).Speeker
        Select Case stMachineType
            ' The Audio 1 digital outputs come from gAudioOutput entries 0 and 1, and the Audio 2
            ' ones from entries 2 and 3. The digital-output handlers send these as @SAO channels 1
            ' to 4, so entry = channel − 1.
            Case IXMETOR_702 To IXMETOR_501, IXMETOR_701UHD To IXMETOR_802UHD
                cmbDigitalOutput1A.SelectedIndex = gAudioOutput(0).DigitalOutput
                cmbDigitalOutput1B.SelectedIndex = gAudioOutput(1).DigitalOutput
        End Select
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                cmbOutAudioPriority1.SelectedIndex = gAudioOutput(0).OutAudioPriority
        End Select

        'Audio 2
        numLipSync2A.Value = gAudioOutput(1).LipSync

        '音源
        LoadcmbSamplingFreq(cmbSamplingFreq2A)
        cmbSamplingFreq2A.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(1).SamplingFreq)
        SetGFDSamplingFreq(2, cmbSamplingFreq2A, lblSampling2, False)

        cmbOutputConnector2A.SelectedIndex = gAudioOutput(1).Connecter
        cmbMultiAudio2A.SelectedIndex = gAudioOutput(1).MultiAudio
        cmdTestTone2A.SelectedIndex = gAudioOutput(1).TestTone
        If cmdTestTone2A.SelectedIndex = 0 Then
            cmbSpeeker2A.Enabled = False
        End If
        cmbSpeeker2A.SelectedIndex = gAudioOutput(1).Speeker
        Select Case stMachineType
            Case IXMETOR_702 To IXMETOR_501, IXMETOR_701UHD To IXMETOR_802UHD
                cmbDigitalOutput2A.SelectedIndex = gAudioOutput(2).DigitalOutput
                cmbDigitalOutput2B.SelectedIndex = gAudioOutput(3).DigitalOutput
        End Select
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                cmbOutAudioPriority2.SelectedIndex = gAudioOutput(1).OutAudioPriority
        End Select

        ' Reached only when every query has answered; each GoTo EndProc skips this line, leaving
        ' the result False.
        LoadMe = True
EndProc:

    End Function

    Private Sub frmAudioOutput700_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Every path through this handler ends with LoadFlag at 2, but only a successful LoadMe
        ' sets the task flag.
        _tabPageManager = New TabPageManager(TabControl1)

        ' LoadFlag stays at 0 through LoadMe, so control changes made while filling the form do
        ' not send.
        LoadFlag = 0

        'Giv初期データ取得セットFlagチェック
        If gGIVFlag = False Then
            ' Without the initial device data the form stays open with its tabs disabled. LoadFlag
            ' still becomes 2, which lets OK close it.
            TabControl1.Enabled = False
            LoadFlag = 2
            Exit Sub
        End If

        ' When LoadMe fails, the tabs are disabled as when no initial data is available. Otherwise,
        ' from here on every control change is sent to the device.
        If Not LoadMe() Then
            TabControl1.Enabled = False
            LoadFlag = 2
            Exit Sub
        End If
        LoadFlag = 2
        ' Set only on a successful load; the Disposed handler clears it.
        gTaskFlag(TASK_AUDIO_OUTPUT) = True
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The form closes only when LoadFlag is 2. While a lip-sync send has set it to 1, the
        ' click is ignored.
        If LoadFlag = 2 Then
            Me.Close()
        End If
        Exit Sub

    End Sub

    '  ---------------------------------------------------------------------
    '            送信処理
    ' --------------------------------------------------------------------->
    '音声出力先全てを制御 設定送信(@SDO) **
    Function SDOSend(pCh As Integer, pValue As ComboBox)
        ' Sends @SDO with the channel and the combo's SelectedIndex, for example "@SDO,2,1". It
        ' returns the reply text when that is non-empty and "" otherwise; the other Send functions
        ' follow the same pattern.
        Dim wMsg As String
        Dim wRc

        wRc = ""
        wMsg = mSendMessage("@SDO" & "," & pCh & "," & pValue.SelectedIndex, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SDOSend = wRc
    End Function

    'Lip Sync設定(@SLO)
    Function SLOSend(pCh As Integer, pValue As NumericUpDown)
        ' Sends the NumericUpDown's current Value as the lip-sync setting for the channel, for
        ' example "@SLO,1,40".
        Dim wMsg As String
        Dim wRc

        wRc = ""
        wMsg = mSendMessage("@SLO" & "," & pCh & "," & pValue.Value, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SLOSend = wRc
    End Function

    'Sample Rate 設定(@SSF)
    Function SSFSend(pCh As Integer, pValue As Integer)
        ' pValue is the device code from wSamplingFreq, not the combo index, although the two are
        ' equal as the table is filled. For example, "@SSF,1,3" sets 44.1kHz on channel 1.
        Dim wMsg As String
        Dim wRc

        wRc = ""
        wMsg = mSendMessage("@SSF" & "," & pCh & "," & pValue, True, 3, False, True)

        If wMsg <> "" Then wRc = wMsg   'error
        SSFSend = wRc
    End Function

    '再表示
    Public Function SetGFDSamplingFreq(pNo As Integer, pCombobox As ComboBox, pLabel As Label, pFlag As Boolean) As Boolean

        ' Shows the detected rate, prefixed with "*", only when the combo holds one of its first
        ' two entries, the resource-text items; any other selection clears the label. With pFlag
        ' True it first re-sends @GFD, and on an empty reply it returns False with the label
        ' unchanged. pNo is the 1-based output, read from gAudioOutput(pNo - 1).
        SetGFDSamplingFreq = False
        If pCombobox.SelectedIndex = 0 Or pCombobox.SelectedIndex = 1 Then
            If pFlag Then
                '音源(@GFD) 再取得
                If mSendMessage("@GFD", True, 3, False, True) = "" Then Exit Function
            End If

            '(音源) 
            Select Case gAudioOutput(pNo - 1).SamplingFreqStatus
                ' Status numbering starts at 32kHz = 1, one lower than the combo codes (32kHz =
                ' 2). So status 3 shows "*48kHz", whereas combo code 3 is 44.1kHz. Status 0 or any
                ' value above 6 blanks the label.
                Case 1
                    pLabel.Text = "*32kHz"
                Case 2
                    pLabel.Text = "*44.1kHz"
                Case 3
                    pLabel.Text = "*48kHz"
                Case 4
                    pLabel.Text = "*88.2kHz"
                Case 5
                    pLabel.Text = "*96kHz"
                Case 6
                    pLabel.Text = "*192kHz"
                Case Else
                    pLabel.Text = ""
            End Select
        Else
            pLabel.Text = ""
        End If

        SetGFDSamplingFreq = True
    End Function

    'Test Tone設定(@SAT)
    Function SATSend(pCh As Integer, pValue As Integer, pSpeeker As Integer)
        ' Test tone and speaker always go together in one @SAT, for example "@SAT,1,2,0". A change
        ' to either combo therefore resends the other combo's current value.
        Dim wMsg As String
        Dim wRc

        wRc = ""
        wMsg = mSendMessage("@SAT" & "," & pCh & "," & pValue & "," & pSpeeker, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SATSend = wRc
    End Function

    '<---------------------------------------------------------------------
    '            送信処理 終了
    ' ---------------------------------------------------------------------
    '  *キー操作は今のところ不要と思われるが、要望があったら解除
    '***Audio-1***
    Private Sub cmdTestTone1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdTestTone1A.KeyDown
        ' Once loaded, arrow keys are swallowed so they cannot step the selection; each step would
        ' otherwise raise SelectedIndexChanged and send a command. Before that, keys pass through
        ' unchanged. The other combo KeyDown handlers work the same way.
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Blocks wheel scrolling after load in the same way. The cast assumes HandledMouseEventArgs;
    ''' if e is another type, the cast throws, the empty Catch drops it, and the wheel goes through.
    ''' </summary>
    Private Sub cmdTestTone1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmdTestTone1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdTestTone1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone1A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String

        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmdTestTone1A
            ' Disabling the combo during the send blocks further input until the reply arrives.
            ' Select() afterwards gives focus back, since disabling the combo takes it away.
            cmb1.Enabled = False
            ' The speaker choice is enabled only for a non-zero tone, matching LoadMe. This is
            ' decided before the send goes out.
            If cmb1.SelectedIndex = 0 Then
                cmbSpeeker1A.Enabled = False
            Else
                cmbSpeeker1A.Enabled = True
            End If
            wMsg = SATSend(1, cmb1.SelectedIndex, cmbSpeeker1A.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSpeeker1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSpeeker1A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbSpeeker1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSpeeker1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSpeeker1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker1A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String

        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbSpeeker1A
            cmb1.Enabled = False
            ' Sends the current tone together with the newly chosen speaker on channel 1.
            wMsg = SATSend(1, cmdTestTone1A.SelectedIndex, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ' ---------------------------------------------------------------------
    '            送信処理
    ' --------------------------------------------------------------------->
    '複数チャンネルオーディオ制御設定（マルチモノ出力）(@SMD) **
    Function SMDSend(pCh As Integer, pValue As Integer)
        ' Sends the multi-audio mode index for the channel, for example "@SMD,2,1" for Audio 2.
        Dim wMsg As String
        Dim wRc

        wRc = ""
        wMsg = mSendMessage("@SMD" & "," & pCh & "," & pValue, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SMDSend = wRc
    End Function

    '<---------------------------------------------------------------------
    '            送信処理 終了
    ' ---------------------------------------------------------------------
    Private Sub cmbMultiAudio1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMultiAudio1A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbMultiAudio1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMultiAudio1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMultiAudio1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio1A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String

        Try
            If LoadFlag <> 2 Then Exit Sub
            cmb1 = cmbMultiAudio1A
            cmb1.Enabled = False
            wMsg = SMDSend(1, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbOutputConnector1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputConnector1A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbOutputConnector1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbOutputConnector1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector1A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbOutputConnector1A
            cmb1.Enabled = False
            ' SDOSend takes the combo itself and reads its SelectedIndex, whereas the other
            ' senders receive the index.
            wMsg = SDOSend(1, cmbOutputConnector1A)
            cmb1.Enabled = True
            cmb1.Select()


        Catch ex As Exception
        End Try
    End Sub


    '***Audio-2***

    Private Sub numLipSync2A_Enter(sender As Object, e As EventArgs) Handles numLipSync2A.Enter
        If LoadFlag = 2 Then
            ' On Enter this selects all of the box's text. It relies on the edit box being the
            ' second child control of the NumericUpDown.
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If

    End Sub

    Private Sub numLipSync2A_LostFocus(sender As Object, e As EventArgs) Handles numLipSync2A.LostFocus
        ' Passes lost-focus handling to the shared mNumericUpDownLostFocus, whatever LoadFlag is.
        Call mNumericUpDownLostFocus(numLipSync2A)
    End Sub

    Private Sub numLipSync2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles numLipSync2A.MouseWheel
        ' This works the reverse way to the combo wheel handlers: the wheel is blocked only when
        ' LoadFlag is not 2, that is while loading or while a lip-sync send has set it to 1. Once
        ' idle, the wheel may change the value, and each step sends @SLO. The TypeOf test avoids
        ' the failing cast that the combo handlers catch.
        If LoadFlag <> 2 Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If

    End Sub

    Private Sub numLipSync2A_Validating(sender As Object, e As CancelEventArgs) Handles numLipSync2A.Validating
        ' While a lip-sync send is under way (LoadFlag 1), cancelling validation keeps focus on
        ' this box.
        If LoadFlag = 1 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub numLipSync2A_ValueChanged(sender As Object, e As EventArgs) Handles numLipSync2A.ValueChanged
        Dim num1 As NumericUpDown
        Dim wMsg As String

        If LoadFlag <> 2 Then Exit Sub

        num1 = numLipSync2A
        ' Setting LoadFlag to 1 marks the send. During it, other handlers return without sending,
        ' this control's Validating cancels and OK cannot close the form. The flag goes back to 2
        ' once SLOSend returns.
        LoadFlag = 1
        wMsg = SLOSend(2, numLipSync2A)
        LoadFlag = 2
    End Sub

    Private Sub cmbSamplingFreq2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSamplingFreq2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbSamplingFreq2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSamplingFreq2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSamplingFreq2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq2A.SelectedIndexChanged
        Dim wRc As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            ' Sends the code looked up in wSamplingFreq. A SelectedIndex of -1 would fail the
            ' array lookup, and the Catch would then end the handler with nothing sent.
            wRc = SSFSend(2, wSamplingFreq(cmbSamplingFreq2A.SelectedIndex))

            ' Only a non-empty reply goes on to refresh the label with a fresh @GFD query (pFlag
            ' True); an empty reply leaves the label as it was.
            If wRc = "" Then Exit Sub
            SetGFDSamplingFreq(2, cmbSamplingFreq2A, lblSampling2, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbOutputConnector2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputConnector2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbOutputConnector2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbOutputConnector2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector2A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbOutputConnector2A
            cmb1.Enabled = False
            ' The Audio 2 connector is channel 2 of @SDO, read back from gAudioOutput(1).Connecter
            ' in LoadMe.
            wMsg = SDOSend(2, cmbOutputConnector2A)
            cmb1.Enabled = True
            cmb1.Select()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMultiAudio2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMultiAudio2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbMultiAudio2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMultiAudio2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMultiAudio2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio2A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub
            cmb1 = cmbMultiAudio2A
            cmb1.Enabled = False
            wMsg = SMDSend(2, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub


    Private Sub cmdTestTone2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdTestTone2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmdTestTone2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmdTestTone2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdTestTone2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone2A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmdTestTone2A
            cmb1.Enabled = False
            If cmb1.SelectedIndex = 0 Then
                cmbSpeeker2A.Enabled = False
            Else
                cmbSpeeker2A.Enabled = True
            End If
            ' Channel 2 of @SAT, with the same tone and speaker rule as Audio 1.
            wMsg = SATSend(2, cmb1.SelectedIndex, cmbSpeeker2A.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSpeeker2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSpeeker2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbSpeeker2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSpeeker2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSpeeker2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker2A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbSpeeker2A
            cmb1.Enabled = False
            wMsg = SATSend(2, cmdTestTone2A.SelectedIndex, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub


    '***Lip Sync***

    Private Sub numLipSync1A_Enter(sender As Object, e As EventArgs) Handles numLipSync1A.Enter
        If LoadFlag = 2 Then
            ' This selects all the text on entry. It casts the second child of the entered
            ' NumericUpDown to TextBox.
            CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
        End If

    End Sub

    Private Sub numLipSync1A_LostFocus(sender As Object, e As EventArgs) Handles numLipSync1A.LostFocus
        Call mNumericUpDownLostFocus(numLipSync1A)
    End Sub

    Private Sub numLipSync1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles numLipSync1A.MouseWheel
        If LoadFlag <> 2 Then
            If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
        End If

    End Sub

    Private Sub numLipSync1A_Validating(sender As Object, e As CancelEventArgs) Handles numLipSync1A.Validating
        If LoadFlag = 1 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub numLipSync1A_ValueChanged(sender As Object, e As EventArgs) Handles numLipSync1A.ValueChanged
        Dim num1 As NumericUpDown
        Dim wMsg As String

        ' Same flag handling as numLipSync2A_ValueChanged, on channel 1.
        If LoadFlag <> 2 Then Exit Sub

        num1 = numLipSync1A
        LoadFlag = 1
        wMsg = SLOSend(1, numLipSync1A)

        LoadFlag = 2
    End Sub

    ' ---------------------------------------------------------------------
    '            送信処理
    ' ---------------------------------------------------------------------->
    '   AES3ボタンコントロール(@SAO)
    Function SAOSend(pCh As Integer, pValue As Integer)
        Dim wMsg As String
        Dim wRc

        wRc = ""
        ' pCh selects one of four digital outputs, as the handlers below use them: 1 = 1A, 2 = 1B,
        ' 3 = 2A and 4 = 2B. For example, changing cmbDigitalOutput2A to index 1 sends "@SAO,3,1".
        wMsg = mSendMessage("@SAO" & "," & pCh & "," & pValue, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SAOSend = wRc
    End Function

    '<---------------------------------------------------------------------
    '            送信処理 終了
    ' ---------------------------------------------------------------------
    Private Sub cmbDigitalOutput1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDigitalOutput1A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbDigitalOutput1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDigitalOutput1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDigitalOutput1A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbDigitalOutput1A
            cmb1.Enabled = False
            wMsg = SAOSend(1, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput2A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDigitalOutput2A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbDigitalOutput2A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDigitalOutput2A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput2A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDigitalOutput2A.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbDigitalOutput2A
            cmb1.Enabled = False
            ' Audio 2's first digital output is channel 3, matching gAudioOutput(2), which LoadMe
            ' loads into this combo.
            wMsg = SAOSend(3, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput1B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDigitalOutput1B.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbDigitalOutput1B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDigitalOutput1B.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput1B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDigitalOutput1B.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbDigitalOutput1B
            cmb1.Enabled = False
            ' 1B is channel 2, the slot between 1A and 2A, matching gAudioOutput(1).
            wMsg = SAOSend(2, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    '####################################################################################################################
    Private Sub cmbSamplingFreq1A_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSamplingFreq1A.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbSamplingFreq1A_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSamplingFreq1A.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSamplingFreq1A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq1A.SelectedIndexChanged
        Dim wRc As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            ' Audio 1 reads the same shared wSamplingFreq table as Audio 2.
            wRc = SSFSend(1, wSamplingFreq(cmbSamplingFreq1A.SelectedIndex))

            If wRc = "" Then Exit Sub
            ' pFlag True re-queries @GFD before lblSampling1 is redrawn.
            SetGFDSamplingFreq(1, cmbSamplingFreq1A, lblSampling1, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput2B_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDigitalOutput2B.KeyDown
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then e.Handled = True
    End Sub

    Private Sub cmbDigitalOutput2B_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDigitalOutput2B.MouseWheel
        Try
            If LoadFlag <> 2 Then Exit Sub
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbDigitalOutput2B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDigitalOutput2B.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub

            cmb1 = cmbDigitalOutput2B
            cmb1.Enabled = False
            ' Channel 4, the last slot, matching gAudioOutput(3).
            wMsg = SAOSend(4, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ' ---------------------------------------------------------------------
    '            表示部設定
    ' ---------------------------------------------------------------------
    'Out Audio優先欄の表示処理。
    Private Sub ChangeVisibleControlsInOutAudioPriority()

        ' Shows the two priority labels and combos only for the range from IXMETOR_701UHD to
        ' IXMETOR_802UHD. This is the same range for which LoadMe queries @GCH and fills these
        ' combos; every other type hides all four controls.
        Select Case stMachineType
            Case IXMETOR_701UHD To IXMETOR_802UHD
                lblOutAudioPriority1.Visible = True
                cmbOutAudioPriority1.Visible = True
                lblOutAudioPriority2.Visible = True
                cmbOutAudioPriority2.Visible = True
            Case Else
                lblOutAudioPriority1.Visible = False
                cmbOutAudioPriority1.Visible = False
                lblOutAudioPriority2.Visible = False
                cmbOutAudioPriority2.Visible = False
        End Select
    End Sub

    ' ---------------------------------------------------------------------
    '            送信処理
    ' ---------------------------------------------------------------------->
    'Out Audio優先制御設定(@SCH) **
    Function SCHSend(pCh As Integer, pValue As Integer)
        Dim wMsg As String
        Dim wRc

        wRc = ""
        ' Sends the priority combo index for output 1 or 2, for example "@SCH,1,0".
        wMsg = mSendMessage("@SCH" & "," & pCh & "," & pValue, True, 3, False, True)
        If wMsg <> "" Then wRc = wMsg   'error
        SCHSend = wRc
    End Function

    '<---------------------------------------------------------------------
    '            送信処理 終了
    ' ---------------------------------------------------------------------

    Private Sub cmbOutAudioPriority2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutAudioPriority2.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            ' The priority combos have no KeyDown or MouseWheel handlers, so arrow keys and the
            ' wheel can change them, and each change sends @SCH.
            If LoadFlag <> 2 Then Exit Sub
            cmb1 = cmbOutAudioPriority2
            cmb1.Enabled = False
            wMsg = SCHSend(2, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbOutAudioPriority1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutAudioPriority1.SelectedIndexChanged
        Dim cmb1 As ComboBox
        Dim wMsg As String
        Try
            If LoadFlag <> 2 Then Exit Sub
            cmb1 = cmbOutAudioPriority1
            cmb1.Enabled = False
            ' Output 1 priority, which LoadMe read back from gAudioOutput(0).OutAudioPriority.
            wMsg = SCHSend(1, cmb1.SelectedIndex)
            cmb1.Enabled = True
            cmb1.Select()
            cmb1 = Nothing
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
