' Provides a settings dialog for up to eight audio output channels of a device: it reads the
' current values when the form loads and sends each later user change back as a command string
' through mSendMessage. Load sends a chain of @G queries and stops at the first empty reply. It
' then removes tab pages according to stMachineType, stIXMETOR804FDOpt and stOutputMax, and copies
' the gAudioOutput fields into the controls. LoadFlag stays 0 during that copying, and every
' change handler needs it to be 2, so no command goes out until load has finished; after that each
' handler calls one of the Sxx send helpers with a 1-based channel. The sampling-rate combos turn
' positions into device codes through the shared wSamplingFreq table, and gTaskFlag(31) is raised
' at the end of load and cleared on disposal.
Namespace TELVATO
''' <summary>
''' Controls numbered 1 to 8 correspond to gAudioOutput(0) to gAudioOutput(7) and to channel
''' arguments 1 to 8 in every command this form sends.
''' </summary>
Public Class frmAudioOutput

    Private wSamplingFreq(6) As Integer
    ''' <summary>
    ''' 0 while the form is loading and 2 once load completes; every handler and the OK button
    ''' return at once unless it is 2. If load leaves early on an empty reply, it stays 0, so no
    ''' change is ever sent and OK does not close the form.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Holds the reply to the latest load query; the code only tests it for emptiness.
    ''' </summary>
    Private wMsg As String

    Private Sub frmSetAudioOutput_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the flag that the load handler sets as its last step.
        gTaskFlag(31) = False
    End Sub

    ''' <summary>
    ''' Rebuilds the item list of the given combo and writes wSamplingFreq in step with it, so item
    ''' i is later sent as code wSamplingFreq(i). Outside type 10 it lists six entries with codes 0
    ''' to 5; on type 10 it lists six or seven entries with codes up to 6.
    ''' </summary>
    Private Sub LoadcmbSamplingFreq(ByVal pCmbobox As ComboBox)

        Dim wCnt As Integer = 0

        With pCmbobox
            ' Clearing first lets the method run again on the same combo without duplicating
            ' items, and wCnt starts at 0 on each call, so the table is rewritten from index 0.
            .Items.Clear()

            If stMachineType <> 10 Then
                .Items.Add(My.Resources.STR122)
                wSamplingFreq(wCnt) = 0
                wCnt += 1
                .Items.Add("32kHz")
                wSamplingFreq(wCnt) = 1
                wCnt += 1
                .Items.Add("44.1kHz")
                wSamplingFreq(wCnt) = 2
                wCnt += 1
                .Items.Add("48kHz")
                wSamplingFreq(wCnt) = 3
                wCnt += 1
                .Items.Add("96kHz")
                wSamplingFreq(wCnt) = 4
                wCnt += 1
                .Items.Add("192kHz")
                wSamplingFreq(wCnt) = 5
                wCnt += 1
            Else
                ' On type 10 every code is one higher than in the other branch. The entry with
                ' code 1 is listed only when stIXMETOR804FDOpt is nonzero. Without it, index 1 shows
                ' "32kHz" but sends code 2. With it, index 1 sends code 1 and "32kHz" moves to
                ' index 2.
                .Items.Add(My.Resources.STR123)
                wSamplingFreq(wCnt) = 0
                wCnt += 1

                ' Example: with the option set, codes 0,1,2,3,4,5,6 sit at indices 0 to 6; with it
                ' unset, codes 0,2,3,4,5,6 sit at indices 0 to 5 and wSamplingFreq(6) is not
                ' written.
                If stIXMETOR804FDOpt <> 0 Then
                    .Items.Add(My.Resources.STR124)
                    wSamplingFreq(wCnt) = 1
                    wCnt += 1
                End If

                .Items.Add("32kHz")
                wSamplingFreq(wCnt) = 2
                wCnt += 1
                .Items.Add("44.1kHz")
                wSamplingFreq(wCnt) = 3
                wCnt += 1
                .Items.Add("48kHz")
                wSamplingFreq(wCnt) = 4
                wCnt += 1
                .Items.Add("96kHz")
                wSamplingFreq(wCnt) = 5
                wCnt += 1
                .Items.Add("192kHz")
                wSamplingFreq(wCnt) = 6
                wCnt += 1

            End If

        End With

    End Sub

    ''' <summary>
    ''' Reverse lookup that returns the first combo index whose code equals pNo, or 0 when nothing
    ''' matches. Example on type 10 without the option: stored code 3 is found at index 2, which
    ''' shows 44.1kHz, and code 1 is not listed, so it returns index 0. Having no As clause, the
    ''' function returns an Object.
    ''' </summary>
    Private Function chkcmbSamplingFreq(ByVal pNo As Integer)

        Dim i As Integer
        Dim wCnt As Object

        wCnt = 0
        ' Scans all seven slots even when fewer entries are listed. An unwritten slot 6 that holds
        ' 0 is never returned, because index 0 also holds code 0 and is found first.
        For i = 0 To 6
            If wSamplingFreq(i) = pNo Then
                wCnt = i
                Exit For
            End If
        Next

        Return (wCnt)

    End Function

    ''' <summary>
    ''' The steps run in a required order: the queries come before any control is filled, tab pages
    ''' are removed before values are copied, and LoadFlag becomes 2 only at the end, so the
    ''' SelectedIndex and Value assignments below raise their change events without sending
    ''' anything.
    ''' </summary>
    Private Sub frmAudioOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim wRtn As Boolean

        LoadFlag = 0

        ' When gGIVFlag is False, no query is sent and the tab control is disabled, but LoadFlag
        ' still becomes 2 and gTaskFlag(31) is still set.
        If gGIVFlag = True Then

            TabControl1.Enabled = True

            '初期設定
            wMsg = mSendMessage("@GDO", True, 3, False) 'BUSY=3

            ' An empty reply to any of these queries ends the whole load here, which leaves
            ' LoadFlag at 0 and gTaskFlag(31) as it was.
            If wMsg = "" Then
                Exit Sub
            End If

            wMsg = mSendMessage("@GAT", True, 3, False) 'BUSY=3

            If wMsg = "" Then
                Exit Sub
            End If

            wMsg = mSendMessage("@GLO", True, 3, False) 'BUSY=3

            If wMsg = "" Then
                Exit Sub
            End If

            wMsg = mSendMessage("@GSF", True, 3, False) 'BUSY=3

            If wMsg = "" Then
                Exit Sub
            End If

            wMsg = mSendMessage("@GMD", True, 3, False) 'BUSY=3

            If wMsg = "" Then
                Exit Sub
            End If

            ' @GFD is sent here, so the SetGFDSamplingFreq calls during load pass False and do not
            ' send it again.
            wMsg = mSendMessage("@GFD", True, 3, False) 'BUSY=3

            If wMsg = "" Then
                Exit Sub
            End If

            'digital デジタルの処理
            If stMachineType = 10 Then

                ' The @GAO query and the digital output selectors on tabs 1-4 apply only when
                ' stIXMETOR804FDOpt is nonzero.
                If stIXMETOR804FDOpt <> 0 Then

                    '出力種類のGetを行う
                    wMsg = mSendMessage("@GAO", True, 3, False) 'BUSY=3
                    If wMsg = "" Then
                        Exit Sub
                    End If
                    lblDigitalOutput1.Visible = True
                    cmbDigitalOutput1.Visible = True

                    lblDigitalOutput2.Visible = True
                    cmbDigitalOutput2.Visible = True

                    lblDigitalOutput3.Visible = True
                    cmbDigitalOutput3.Visible = True

                    lblDigitalOutput4.Visible = True
                    cmbDigitalOutput4.Visible = True

                Else
                    lblDigitalOutput1.Visible = False
                    cmbDigitalOutput1.Visible = False

                    lblDigitalOutput2.Visible = False
                    cmbDigitalOutput2.Visible = False

                    lblDigitalOutput3.Visible = False
                    cmbDigitalOutput3.Visible = False

                    lblDigitalOutput4.Visible = False
                    cmbDigitalOutput4.Visible = False

                End If

                ' Pages are removed from the highest index down so each RemoveAt still hits the
                ' intended page; removing index 4 first would shift the old page 5 into index 4.
                ' Option 2 keeps pages 0 to 5, option 0 keeps pages 0 to 3, and any other value
                ' keeps all eight.
                Select Case stIXMETOR804FDOpt
                    Case 2
                        '7,8ch不要
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)

                    Case 0

                        '5,6,7,8ch不要
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)

                End Select

            Else

                ' Outside type 10, the digital selectors are hidden and pages 4 to 7 are removed
                ' before stOutputMax trims any further.
                lblDigitalOutput1.Visible = False
                cmbDigitalOutput1.Visible = False

                lblDigitalOutput2.Visible = False
                cmbDigitalOutput2.Visible = False

                lblDigitalOutput3.Visible = False
                cmbDigitalOutput3.Visible = False

                lblDigitalOutput4.Visible = False
                cmbDigitalOutput4.Visible = False

                '5,6,7,8ch不要
                TabControl1.TabPages.RemoveAt(7)
                TabControl1.TabPages.RemoveAt(6)
                TabControl1.TabPages.RemoveAt(5)
                TabControl1.TabPages.RemoveAt(4)


                'input=4chの場合出力数分
                'input=2ChUNITの場合2chのみ
                Select Case stOutputMax
                    ' stOutputMax 1 leaves only page 0, 2 leaves pages 0 and 1, and 3 leaves pages
                    ' 0 to 2; any other value keeps all four.
                    Case 1
                        '4,3,2ch不要
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)
                        TabControl1.TabPages.RemoveAt(1)

                    Case 2
                        '4,3ch不要
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)

                    Case 3
                        '4ch不要
                        TabControl1.TabPages.RemoveAt(3)
                End Select

            End If

            '1CH

            numLipSync1.Value = gAudioOutput(0).LipSync

            ' The list has to be built before SelectedIndex is set, because chkcmbSamplingFreq
            ' reads the wSamplingFreq entries that this call writes.
            LoadcmbSamplingFreq(cmbSamplingFreq1)
            cmbSamplingFreq1.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(0).SamplingFreq)

            ' False reuses the @GFD reply from the queries above; the Boolean result is not
            ' checked.
            wRtn = SetGFDSamplingFreq(1, cmbSamplingFreq1, lblSampling1, False)

            cmbOutputConnector1.SelectedIndex = gAudioOutput(0).Connecter
            cmbMultiAudio1.SelectedIndex = gAudioOutput(0).MultiAudio
            cmdTestTone1.SelectedIndex = gAudioOutput(0).TestTone
            ' Tone index 0 disables the speaker choice. Load never enables it for other indices,
            ' so it keeps the designer's Enabled state in that case.
            If cmdTestTone1.SelectedIndex = 0 Then
                cmbSpeeker1.Enabled = False
            End If
            cmbSpeeker1.SelectedIndex = gAudioOutput(0).Speeker

            If stMachineType = 10 Then
                ' Assigned even when the option is 0 and the selectors are hidden; because
                ' LoadFlag is still 0, no @SAO is sent.
                cmbDigitalOutput1.SelectedIndex = gAudioOutput(0).DigitalOutput
            End If

            '2CH

            numLipSync2.Value = gAudioOutput(1).LipSync

            LoadcmbSamplingFreq(cmbSamplingFreq2)
            cmbSamplingFreq2.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(1).SamplingFreq)

            wRtn = SetGFDSamplingFreq(2, cmbSamplingFreq2, lblSampling2, False)

            cmbOutputConnector2.SelectedIndex = gAudioOutput(1).Connecter
            cmbMultiAudio2.SelectedIndex = gAudioOutput(1).MultiAudio
            cmdTestTone2.SelectedIndex = gAudioOutput(1).TestTone
            If cmdTestTone2.SelectedIndex = 0 Then
                cmbSpeeker2.Enabled = False
            End If

            cmbSpeeker2.SelectedIndex = gAudioOutput(1).Speeker

            If stMachineType = 10 Then
                cmbDigitalOutput2.SelectedIndex = gAudioOutput(1).DigitalOutput
            End If

            '3CH

            numLipSync3.Value = gAudioOutput(2).LipSync

            LoadcmbSamplingFreq(cmbSamplingFreq3)
            cmbSamplingFreq3.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(2).SamplingFreq)

            wRtn = SetGFDSamplingFreq(3, cmbSamplingFreq3, lblSampling3, False)

            cmbOutputConnector3.SelectedIndex = gAudioOutput(2).Connecter
            cmbMultiAudio3.SelectedIndex = gAudioOutput(2).MultiAudio
            cmdTestTone3.SelectedIndex = gAudioOutput(2).TestTone
            If cmdTestTone3.SelectedIndex = 0 Then
                cmbSpeeker3.Enabled = False
            End If
            cmbSpeeker3.SelectedIndex = gAudioOutput(2).Speeker

            If stMachineType = 10 Then
                cmbDigitalOutput3.SelectedIndex = gAudioOutput(2).DigitalOutput
            End If

            '4CH

            numLipSync4.Value = gAudioOutput(3).LipSync

            LoadcmbSamplingFreq(cmbSamplingFreq4)
            cmbSamplingFreq4.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(3).SamplingFreq)

            wRtn = SetGFDSamplingFreq(4, cmbSamplingFreq4, lblSampling4, False)

            cmbOutputConnector4.SelectedIndex = gAudioOutput(3).Connecter
            cmbMultiAudio4.SelectedIndex = gAudioOutput(3).MultiAudio
            cmdTestTone4.SelectedIndex = gAudioOutput(3).TestTone
            If cmdTestTone4.SelectedIndex = 0 Then
                cmbSpeeker4.Enabled = False
            End If
            cmbSpeeker4.SelectedIndex = gAudioOutput(3).Speeker

            If stMachineType = 10 Then
                cmbDigitalOutput4.SelectedIndex = gAudioOutput(3).DigitalOutput
            End If

            'デジタル
            If stMachineType = 10 Then

                ' Channels 5 to 8 have only a digital output selector to fill: 5 and 6 when the
                ' option is 2 or more, and 7 and 8 when it is 4 or more.
                If stIXMETOR804FDOpt >= 2 Then
                    '5CH

                    cmbDigitalOutput5.SelectedIndex = gAudioOutput(4).DigitalOutput

                    '6CH

                    cmbDigitalOutput6.SelectedIndex = gAudioOutput(5).DigitalOutput

                End If

                If stIXMETOR804FDOpt >= 4 Then

                    '7CH

                    cmbDigitalOutput7.SelectedIndex = gAudioOutput(6).DigitalOutput

                    '8CH

                    cmbDigitalOutput8.SelectedIndex = gAudioOutput(7).DigitalOutput

                End If

            End If

        Else
            TabControl1.Enabled = False
        End If

        ' Set last so the handlers send commands only for changes made after load.
        LoadFlag = 2

        ' Raised only when load runs to this point; the Disposed handler clears it again.
        gTaskFlag(31) = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Closing is refused until load has finished, so after an early exit from load this button
        ' does nothing.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        Me.Close()

    End Sub

    Public Function SDOSend(ByVal pCh As Integer, ByVal pValue As ComboBox)

        Dim wAns As String
        Dim wRtnValue As Object = ""

        wAns = mSendMessage("@SDO," & pCh & "," & pValue.SelectedIndex, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function

    Public Function SLOSend(ByVal pCh As Integer, ByVal pValue As NumericUpDown)

        Dim wAns As String
        Dim wRtnValue As Object = ""

        wAns = mSendMessage("@SLO," & pCh & "," & pValue.Value, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function

    Public Function SSFSend(ByVal pCh As Integer, ByVal pValue As Integer)

        Dim wAns As String
        Dim wRtnValue As Object = ""


        wAns = mSendMessage("@SSF," & pCh & "," & pValue, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function

    Public Function SetGFDSamplingFreq(ByVal pNo As Integer, ByVal pCombobox As ComboBox, ByVal pLabel As Label, ByVal pFlag As Boolean) As Boolean

        Dim wAns As String
        Dim wRtnBln As Boolean = False
        Dim wRst As Integer

        ' Index 1 counts only on type 10 with the option set, where it carries code 1; on type 10
        ' without the option, index 1 is the 32kHz entry, so it clears the label.
        If pCombobox.SelectedIndex = 0 Or (stMachineType = 10 And stIXMETOR804FDOpt <> 0 And pCombobox.SelectedIndex = 1) Then

            If pFlag = True Then
                wAns = mSendMessage("@GFD", True, 3, False)

                If wAns = "" Then
                    Return wRtnBln
                End If
            End If

            ' Status numbers do not follow the combo codes: status 3 always shows "*48kHz",
            ' whereas combo code 3 means 48kHz outside type 10 and 44.1kHz on type 10. A status
            ' outside 1 to 5, including 0, blanks the label.
            Select Case gAudioOutput(pNo - 1).SamplingFreqStatus
                Case 1
                    pLabel.Text = "*32kHz"

                Case 2
                    pLabel.Text = "*44.1kHz"

                Case 3
                    pLabel.Text = "*48kHz"

                Case 4
                    pLabel.Text = "*96kHz"

                Case 5
                    pLabel.Text = "*192kHz"

                Case Else
                    pLabel.Text = ""

            End Select
        Else
            pLabel.Text = ""
        End If

        wRtnBln = True
        Return wRtnBln

    End Function

    Private Sub cmbSamplingFreq1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSamplingFreq1.SelectedIndexChanged

        Dim wRtn As String
        Dim wRtnBln As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' Example on type 10 with the option set: index 2 is 32kHz and sends "@SSF,1,2"; without
        ' the option, index 2 is 44.1kHz and sends "@SSF,1,3".
        wRtn = SSFSend(1, wSamplingFreq(cmbSamplingFreq1.SelectedIndex))
        If wRtn = "" Then
            Exit Sub
        End If

        wRtnBln = SetGFDSamplingFreq(1, cmbSamplingFreq1, lblSampling1, True)

    End Sub

    Public Function SATSend(ByVal pCh As Integer, ByVal pValue As Integer, ByVal pSpeeker As Integer)

        Dim wAns As String
        Dim wRtnValue As Object = ""

        wAns = mSendMessage("@SAT," & pCh & "," & pValue & "," & pSpeeker, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function


    ''' <summary>
    ''' Updates the speaker combo's Enabled state before sending, and the speaker index is sent even
    ''' while that combo is disabled. The tone combo is disabled during the send and then selected
    ''' again, because disabling a focused control moves focus elsewhere.
    ''' </summary>
    Private Sub cmdTestTone1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTestTone1.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmdTestTone1
        wObj.Enabled = False

        If wObj.SelectedIndex = 0 Then
            cmbSpeeker1.Enabled = False
        Else
            cmbSpeeker1.Enabled = True
        End If

        wRtn = SATSend(1, wObj.SelectedIndex, cmbSpeeker1.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbSpeeker1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeeker1.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbSpeeker1
        wObj.Enabled = False

        wRtn = SATSend(1, cmdTestTone1.SelectedIndex, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Public Function SMDSend(ByVal pCh As Integer, ByVal pValue As Integer)

        Dim wAns As String
        Dim wRtnValue As Object = ""

        wAns = mSendMessage("@SMD," & pCh & "," & pValue, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function

    ''' <summary>
    ''' Same disable, send, re-enable and reselect sequence used by every single-control handler on
    ''' this form.
    ''' </summary>
    Private Sub cmbMultiAudio1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMultiAudio1.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbMultiAudio1
        wObj.Enabled = False

        wRtn = SMDSend(1, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Passes the combo itself, and SDOSend reads its SelectedIndex.
    ''' </summary>
    Private Sub cmbOutputConnector1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOutputConnector1.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbOutputConnector1
        wObj.Enabled = False

        wRtn = SDOSend(1, cmbOutputConnector1)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub numLipSync2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numLipSync2.ValueChanged

        Dim wRtn As String
        Dim wObj As NumericUpDown

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = numLipSync2
        wObj.Enabled = False

        wRtn = SLOSend(2, numLipSync2)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub numLipSync3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numLipSync3.ValueChanged

        Dim wRtn As String
        Dim wObj As NumericUpDown

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = numLipSync3
        wObj.Enabled = False

        wRtn = SLOSend(3, numLipSync3)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub numLipSync4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numLipSync4.ValueChanged

        Dim wRtn As String
        Dim wObj As NumericUpDown

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = numLipSync4
        wObj.Enabled = False

        wRtn = SLOSend(4, numLipSync4)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Channel 2 version; because wSamplingFreq is shared, it uses the same index-to-code mapping
    ''' as the other rate combos.
    ''' </summary>
    Private Sub cmbSamplingFreq2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSamplingFreq2.SelectedIndexChanged
        Dim wRtn As String
        Dim wRtnBln As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        wRtn = SSFSend(2, wSamplingFreq(cmbSamplingFreq2.SelectedIndex))
        If wRtn = "" Then
            Exit Sub
        End If

        wRtnBln = SetGFDSamplingFreq(2, cmbSamplingFreq2, lblSampling2, True)

    End Sub

    Private Sub cmbSamplingFreq3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSamplingFreq3.SelectedIndexChanged
        Dim wRtn As String
        Dim wRtnBln As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        wRtn = SSFSend(3, wSamplingFreq(cmbSamplingFreq3.SelectedIndex))
        If wRtn = "" Then
            Exit Sub
        End If

        wRtnBln = SetGFDSamplingFreq(3, cmbSamplingFreq3, lblSampling3, True)

    End Sub

    Private Sub cmbSamplingFreq4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSamplingFreq4.SelectedIndexChanged
        Dim wRtn As String
        Dim wRtnBln As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        wRtn = SSFSend(4, wSamplingFreq(cmbSamplingFreq4.SelectedIndex))
        If wRtn = "" Then
            Exit Sub
        End If

        wRtnBln = SetGFDSamplingFreq(4, cmbSamplingFreq4, lblSampling4, True)

    End Sub

    Private Sub cmbOutputConnector2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOutputConnector2.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbOutputConnector2
        wObj.Enabled = False

        wRtn = SDOSend(2, cmbOutputConnector2)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbOutputConnector3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOutputConnector3.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbOutputConnector3
        wObj.Enabled = False

        wRtn = SDOSend(3, cmbOutputConnector3)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbOutputConnector4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbOutputConnector4.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbOutputConnector4
        wObj.Enabled = False

        wRtn = SDOSend(4, cmbOutputConnector4)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbMultiAudio2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMultiAudio2.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbMultiAudio2
        wObj.Enabled = False

        wRtn = SMDSend(2, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbMultiAudio3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMultiAudio3.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbMultiAudio3
        wObj.Enabled = False

        wRtn = SMDSend(3, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbMultiAudio4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMultiAudio4.SelectedIndexChanged
        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbMultiAudio4
        wObj.Enabled = False

        wRtn = SMDSend(4, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmdTestTone2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTestTone2.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmdTestTone2
        wObj.Enabled = False

        If wObj.SelectedIndex = 0 Then
            cmbSpeeker2.Enabled = False
        Else
            cmbSpeeker2.Enabled = True
        End If

        wRtn = SATSend(2, wObj.SelectedIndex, cmbSpeeker2.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmdTestTone3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTestTone3.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmdTestTone3
        wObj.Enabled = False

        If wObj.SelectedIndex = 0 Then
            cmbSpeeker3.Enabled = False
        Else
            cmbSpeeker3.Enabled = True
        End If


        wRtn = SATSend(3, wObj.SelectedIndex, cmbSpeeker3.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmdTestTone4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTestTone4.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmdTestTone4
        wObj.Enabled = False

        If wObj.SelectedIndex = 0 Then
            cmbSpeeker4.Enabled = False
        Else
            cmbSpeeker4.Enabled = True
        End If

        wRtn = SATSend(4, wObj.SelectedIndex, cmbSpeeker4.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Sends channel 2's speaker index together with cmdTestTone2's current index.
    ''' </summary>
    Private Sub cmbSpeeker2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeeker2.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbSpeeker2
        wObj.Enabled = False

        wRtn = SATSend(2, cmdTestTone2.SelectedIndex, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbSpeeker3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeeker3.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbSpeeker3
        wObj.Enabled = False

        wRtn = SATSend(3, cmdTestTone3.SelectedIndex, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbSpeeker4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSpeeker4.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbSpeeker4
        wObj.Enabled = False

        wRtn = SATSend(4, cmdTestTone4.SelectedIndex, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Load's Value assignment also raises this event, so the LoadFlag check has to come before the
    ''' send.
    ''' </summary>
    Private Sub numLipSync1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numLipSync1.ValueChanged

        Dim wRtn As String
        Dim wObj As NumericUpDown

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = numLipSync1
        wObj.Enabled = False

        wRtn = SLOSend(1, numLipSync1)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Public Function SAOSend(ByVal pCh As Integer, ByVal pValue As Integer)

        Dim wAns As String
        Dim wRtnValue As Object = ""

        wAns = mSendMessage("@SAO," & pCh & "," & pValue, True, 3, False)
        If wAns = "" Then
            Return (wRtnValue)
        End If

        wRtnValue = wAns

        Return (wRtnValue)

    End Function

    ''' <summary>
    ''' Selectors 1 to 4 are visible only on type 10 with the option nonzero; the handler itself
    ''' does not check those settings.
    ''' </summary>
    Private Sub cmbDigitalOutput1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput1.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput1
        wObj.Enabled = False

        wRtn = SAOSend(1, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbDigitalOutput2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput2.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput2
        wObj.Enabled = False

        wRtn = SAOSend(2, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbDigitalOutput3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput3.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput3
        wObj.Enabled = False

        wRtn = SAOSend(3, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    Private Sub cmbDigitalOutput4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput4.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput4
        wObj.Enabled = False

        wRtn = SAOSend(4, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Channel 5 has only this selector, and load filled it when the option is 2 or more.
    ''' </summary>
    Private Sub cmbDigitalOutput5_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput5.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput5
        wObj.Enabled = False

        wRtn = SAOSend(5, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Channel 6, filled at load under the same condition as channel 5.
    ''' </summary>
    Private Sub cmbDigitalOutput6_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput6.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput6
        wObj.Enabled = False

        wRtn = SAOSend(6, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Channel 7, filled at load only when the option is 4 or more.
    ''' </summary>
    Private Sub cmbDigitalOutput7_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput7.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput7
        wObj.Enabled = False

        wRtn = SAOSend(7, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

    ''' <summary>
    ''' Channel 8, filled at load under the same condition as channel 7.
    ''' </summary>
    Private Sub cmbDigitalOutput8_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbDigitalOutput8.SelectedIndexChanged

        Dim wRtn As String
        Dim wObj As ComboBox

        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        wObj = cmbDigitalOutput8
        wObj.Enabled = False

        wRtn = SAOSend(8, wObj.SelectedIndex)

        wObj.Enabled = True
        wObj.Select()

        wObj = Nothing

    End Sub

End Class
End Namespace
