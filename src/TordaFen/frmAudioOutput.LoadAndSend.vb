' Fills the audio-output settings form from a series of "@G…" queries sent through mSendMessage,
' and sends user changes back as comma-separated "@S…" commands. When gGIVFlag is set, Load runs
' LoadMe, which issues the queries and stops at the first empty reply. LoadMe then trims tab pages
' and hides controls according to stMachineType, stOutputMax and stIXMETOR804FDOpt, and copies
' each channel's entry of the shared gAudioOutput array into its controls. LoadFlag stays at Start
' while LoadMe sets control values, so the change handlers send nothing during loading; only once
' it is Loaded do the handlers transmit and the OK button close the form. The Send functions
' return the reply text, or an empty string when there is none, and callers treat an empty string
' as failure.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmAudioOutput
    Inherits Form

#Region "Form Load/Exit/Call[OK_Button_Click]"
	''' <summary>
	''' Returns True only when every query succeeds and all controls have been set. Any empty reply
	''' exits early with the False set below, leaving the form partly filled; the Load handler then
	''' disables the tabs.
	''' </summary>
	Private Function LoadMe() As Boolean
		LoadMe = False
		TabControl1.Enabled = True

		' Every machine type outside the four-type group queries @GDO; the group skips it and
		' instead queries @GCS further down.
		Select Case stMachineType
			Case eType.IXMETOR_SHD_001, eType.IXMETOR_SHD_001_MR, eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
			Case Else
				wMsg = mSendMessage("@GDO", True, 3, False, True)
				If wMsg = "" Then Exit Function
		End Select

		' These queries run for every machine type and must all succeed before any gAudioOutput
		' value is read into the controls below.
		wMsg = mSendMessage("@GAT", True, 3, False, True)
		If wMsg = "" Then Exit Function
		wMsg = mSendMessage("@GLO", True, 3, False, True)
		If wMsg = "" Then Exit Function
		wMsg = mSendMessage("@GSF", True, 3, False, True)
		If wMsg = "" Then Exit Function

		wMsg = mSendMessage("@GMD", True, 3, False, True)
		If wMsg = "" Then Exit Function

		wMsg = mSendMessage("@GFD", True, 3, False, True)
		If wMsg = "" Then Exit Function

		Select Case stMachineType
			Case eType.IXMETOR_SHD_001, eType.IXMETOR_SHD_001_MR, eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
				wMsg = mSendMessage("@GCS", True, 3, False, True)
				If wMsg = "" Then Exit Function
		End Select

		' Only IXMETOR_804 adds the @GAO query.
		Select Case stMachineType
			Case eType.IXMETOR_804
				wMsg = mSendMessage("@GAO", True, 3, False, True)
				If wMsg = "" Then Exit Function
		End Select

        ' S-series machines make two more queries. The reply of each is checked the same way, so a
        ' failure here also aborts the load.
        If IsIXMETOR_SSeries() Then
            wMsg = mSendMessage("@GUC", True, 3, False, True)
            If wMsg = "" Then Exit Function

            wMsg = mSendMessage("@GCH", True, 3, False, True)
            If wMsg = "" Then Exit Function
        End If

        ' The analog-output panel is shown only for the four-type group. For the same group the
        ' form height is grown by the panel's height at the end of LoadMe.
        Select Case stMachineType
			Case eType.IXMETOR_SHD_001, eType.IXMETOR_SHD_001_MR, eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
				PanelAnalogOutput.Visible = True
			Case Else
				PanelAnalogOutput.Visible = False
		End Select

		' The designer form carries at least twelve tab pages (index 11 is removed below). Each
		' branch deletes the pages a model lacks. Removal always runs from the highest index down,
		' so the lower indices still refer to the same pages while earlier deletions happen.
		Select Case stMachineType
			Case eType.IXMETOR_804
				TabControl1.TabPages.Item(0).Text = My.Resources.STR_OUT & "1A"
				TabControl1.TabPages.Item(1).Text = My.Resources.STR_OUT & "2A"
				TabControl1.TabPages.Item(2).Text = My.Resources.STR_OUT & "3A"
				TabControl1.TabPages.Item(3).Text = My.Resources.STR_OUT & "4A"
				TabControl1.TabPages.Item(4).Text = My.Resources.STR_OUT & "1B"
				TabControl1.TabPages.Item(5).Text = My.Resources.STR_OUT & "2B"
				TabControl1.TabPages.Item(6).Text = My.Resources.STR_OUT & "3B"
				TabControl1.TabPages.Item(7).Text = My.Resources.STR_OUT & "4B"

				' A non-zero option value means the model has extra digital outputs, so the
				' per-channel digital-output selectors on the first four pages are shown.
				If stIXMETOR804FDOpt <> 0 Then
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

				' FD removes pages 8–11 and keeps 8 pages (1A–4B). TD removes 6–11 and keeps 6
				' pages (1A–2B). None removes 4–11 and keeps 4 pages. Any other option value
				' leaves all pages in place.
				Select Case stIXMETOR804FDOpt
					Case eOptionType.FD
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(9)
						TabControl1.TabPages.RemoveAt(8)
					Case eOptionType.TD
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(9)
						TabControl1.TabPages.RemoveAt(8)
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
					Case eOptionType.None
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(9)
						TabControl1.TabPages.RemoveAt(8)
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
						TabControl1.TabPages.RemoveAt(5)
						TabControl1.TabPages.RemoveAt(4)
				End Select
			Case eType.IXMETOR_HD_001, eType.IXMETOR_HD_001_MR, eType.IXMETOR_HD_002, eType.IXMETOR_SD_001, eType.IXMETOR_SD_002, eType.IXMETOR_3G_001
				TabControl1.TabPages.Item(0).Text = My.Resources.STR_OUT & "1"
				TabControl1.TabPages.Item(1).Text = My.Resources.STR_OUT & "2"
				TabControl1.TabPages.Item(2).Text = My.Resources.STR_OUT & "3"
				TabControl1.TabPages.Item(3).Text = My.Resources.STR_OUT & "4"

				lblDigitalOutput1.Visible = False
				cmbDigitalOutput1.Visible = False
				lblDigitalOutput2.Visible = False
				cmbDigitalOutput2.Visible = False
				lblDigitalOutput3.Visible = False
				cmbDigitalOutput3.Visible = False
				lblDigitalOutput4.Visible = False
				cmbDigitalOutput4.Visible = False

				' These models first drop to four pages. The selection below then trims further by
				' stOutputMax: for example, 2 removes indices 3 and 2 and leaves "1" and "2".
				' Values other than 1–3 keep all four pages.
				TabControl1.TabPages.RemoveAt(11)
				TabControl1.TabPages.RemoveAt(10)
				TabControl1.TabPages.RemoveAt(9)
				TabControl1.TabPages.RemoveAt(8)
				TabControl1.TabPages.RemoveAt(7)
				TabControl1.TabPages.RemoveAt(6)
				TabControl1.TabPages.RemoveAt(5)
				TabControl1.TabPages.RemoveAt(4)

				Select Case stOutputMax
					Case 4
					Case 3
						TabControl1.TabPages.RemoveAt(3)
					Case 2
						TabControl1.TabPages.RemoveAt(3)
						TabControl1.TabPages.RemoveAt(2)
					Case 1
						TabControl1.TabPages.RemoveAt(3)
						TabControl1.TabPages.RemoveAt(2)
						TabControl1.TabPages.RemoveAt(1)
				End Select

			Case eType.IXMETOR_SHD_001, eType.IXMETOR_SHD_001_MR, eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
				' For this group pages 8–11 hold channels 9–12. With 8 outputs, pages 4–7 go and
				' 0–3 plus 8–11 remain. With 6, pages 10–11 and 4–7 go and channels 1–4, 9 and 10
				' remain. 4 leaves pages 0–3 and 3 leaves 0–2. Other values remove nothing.
				Select Case stOutputMax
					Case 8
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
						TabControl1.TabPages.RemoveAt(5)
						TabControl1.TabPages.RemoveAt(4)
					Case 6
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
						TabControl1.TabPages.RemoveAt(5)
						TabControl1.TabPages.RemoveAt(4)
					Case 4
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(9)
						TabControl1.TabPages.RemoveAt(8)
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
						TabControl1.TabPages.RemoveAt(5)
						TabControl1.TabPages.RemoveAt(4)
					Case 3
						TabControl1.TabPages.RemoveAt(11)
						TabControl1.TabPages.RemoveAt(10)
						TabControl1.TabPages.RemoveAt(9)
						TabControl1.TabPages.RemoveAt(8)
						TabControl1.TabPages.RemoveAt(7)
						TabControl1.TabPages.RemoveAt(6)
						TabControl1.TabPages.RemoveAt(5)
						TabControl1.TabPages.RemoveAt(4)
						TabControl1.TabPages.RemoveAt(3)
				End Select

				' The digital-output and connector selectors on the kept pages are hidden for this
				' group. Some of them are still assigned values below, so the hidden controls keep
				' matching gAudioOutput.
				lblDigitalOutput1.Visible = False
				cmbDigitalOutput1.Visible = False
				lblDigitalOutput2.Visible = False
				cmbDigitalOutput2.Visible = False
				lblDigitalOutput3.Visible = False
				cmbDigitalOutput3.Visible = False
				lblDigitalOutput4.Visible = False
				cmbDigitalOutput4.Visible = False
				lblDigitalOutput9.Visible = False
				cmbDigitalOutput9.Visible = False
				lblDigitalOutput10.Visible = False
				cmbDigitalOutput10.Visible = False
				lblDigitalOutput11.Visible = False
				cmbDigitalOutput11.Visible = False
				lblDigitalOutput12.Visible = False
				cmbDigitalOutput12.Visible = False

				lblSample.Visible = False
				cmbOutputConnector1.Visible = False
				Label11.Visible = False
				cmbOutputConnector2.Visible = False
				Label18.Visible = False
				cmbOutputConnector3.Visible = False
				Label25.Visible = False
				cmbOutputConnector4.Visible = False
				Label34.Visible = False
				cmbOutputConnector9.Visible = False
				Label43.Visible = False
				cmbOutputConnector10.Visible = False
				Label52.Visible = False
				cmbOutputConnector11.Visible = False
				Label61.Visible = False
				cmbOutputConnector12.Visible = False
		End Select

        ' This runs for every machine type, after the tabs are trimmed and before the per-channel
        ' values below are applied.
        IXMETOR_SSeriesAudioOutputFormLoader.Load(Me)

        ' Channel 1 maps to gAudioOutput(0). The same pattern repeats for channels 2–4 with
        ' indices 1–3. Setting SelectedIndex here raises the change handlers, but LoadFlag is
        ' still Start, so they send nothing.
        numLipSync1.Value = gAudioOutput(0).LipSync

        Call LoadcmbSamplingFreq(cmbSamplingFreq1)
        cmbSamplingFreq1.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(0).SamplingFreq)

        ' With pFlag False, no new @GFD query is made; the label is filled from the status already
        ' fetched by the @GFD query above.
        Call SetGFDSamplingFreq(1, cmbSamplingFreq1, lblSampling1, False)

        cmbOutputConnector1.SelectedIndex = gAudioOutput(0).Connecter

        cmbMultiAudio1.SelectedIndex = gAudioOutput(0).MultiAudio

        cmdTestTone1.SelectedIndex = gAudioOutput(0).TestTone
        ' The speaker selector is disabled while the test tone is off. The speaker value is still
        ' loaded, so it is ready when the tone is switched on.
        If cmdTestTone1.SelectedIndex = eAudioTestToneOnOff.eOFF Then
            cmbSpeeker1.Enabled = False
        End If
        cmbSpeeker1.SelectedIndex = gAudioOutput(0).Speeker

        ' Channels 1 and 2 load their digital-output value only on IXMETOR_804, while channels 3
        ' and 4 load it for every machine type.
        Select Case stMachineType
            Case eType.IXMETOR_804 : cmbDigitalOutput1.SelectedIndex = gAudioOutput(0).DigitalOutput
        End Select

        numLipSync2.Value = gAudioOutput(1).LipSync

        Call LoadcmbSamplingFreq(cmbSamplingFreq2)
        cmbSamplingFreq2.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(1).SamplingFreq)

        Call SetGFDSamplingFreq(2, cmbSamplingFreq2, lblSampling2, False)

        cmbOutputConnector2.SelectedIndex = gAudioOutput(1).Connecter

        cmbMultiAudio2.SelectedIndex = gAudioOutput(1).MultiAudio

        cmdTestTone2.SelectedIndex = gAudioOutput(1).TestTone
        If cmdTestTone2.SelectedIndex = eAudioTestToneOnOff.eOFF Then
            cmbSpeeker2.Enabled = False
        End If
        cmbSpeeker2.SelectedIndex = gAudioOutput(1).Speeker

        Select Case stMachineType
            Case eType.IXMETOR_804 : cmbDigitalOutput2.SelectedIndex = gAudioOutput(1).DigitalOutput
        End Select

        numLipSync3.Value = gAudioOutput(2).LipSync

        Call LoadcmbSamplingFreq(cmbSamplingFreq3)
        cmbSamplingFreq3.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(2).SamplingFreq)

        Call SetGFDSamplingFreq(3, cmbSamplingFreq3, lblSampling3, False)

        cmbOutputConnector3.SelectedIndex = gAudioOutput(2).Connecter

        cmbMultiAudio3.SelectedIndex = gAudioOutput(2).MultiAudio

        cmdTestTone3.SelectedIndex = gAudioOutput(2).TestTone
        If cmdTestTone3.SelectedIndex = eAudioTestToneOnOff.eOFF Then
            cmbSpeeker3.Enabled = False
        End If
        cmbSpeeker3.SelectedIndex = gAudioOutput(2).Speeker

        cmbDigitalOutput3.SelectedIndex = gAudioOutput(2).DigitalOutput

        numLipSync4.Value = gAudioOutput(3).LipSync

        Call LoadcmbSamplingFreq(cmbSamplingFreq4)
        cmbSamplingFreq4.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(3).SamplingFreq)

        Call SetGFDSamplingFreq(4, cmbSamplingFreq4, lblSampling4, False)

        cmbOutputConnector4.SelectedIndex = gAudioOutput(3).Connecter

        cmbMultiAudio4.SelectedIndex = gAudioOutput(3).MultiAudio

        cmdTestTone4.SelectedIndex = gAudioOutput(3).TestTone
        If cmdTestTone4.SelectedIndex = eAudioTestToneOnOff.eOFF Then
            cmbSpeeker4.Enabled = False
        End If
        cmbSpeeker4.SelectedIndex = gAudioOutput(3).Speeker

        cmbDigitalOutput4.SelectedIndex = gAudioOutput(3).DigitalOutput

        Select Case stMachineType
            Case eType.IXMETOR_804
                ' Because of the >= tests, a higher option value also loads the lower pair: FD
                ' fills outputs 5–8 and TD fills only 5–6, matching the pages kept above.
                If stIXMETOR804FDOpt >= eOptionType.TD Then
                    cmbDigitalOutput5.SelectedIndex = gAudioOutput(4).DigitalOutput
                    cmbDigitalOutput6.SelectedIndex = gAudioOutput(5).DigitalOutput
                End If
                If stIXMETOR804FDOpt >= eOptionType.FD Then
                    cmbDigitalOutput7.SelectedIndex = gAudioOutput(6).DigitalOutput
                    cmbDigitalOutput8.SelectedIndex = gAudioOutput(7).DigitalOutput
                End If
            ' For these two models, pages 9–12 use gAudioOutput(4) to (7) and SetGFDSamplingFreq
            ' numbers 5–8, so pNo minus one again gives the array index. Channels 11 and 12 are
            ' loaded only when stOutputMax is 8.
            Case eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
                numLipSync9.Value = gAudioOutput(4).LipSync

                Call LoadcmbSamplingFreq(cmbSamplingFreq9)
                cmbSamplingFreq9.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(4).SamplingFreq)

                Call SetGFDSamplingFreq(5, cmbSamplingFreq9, lblSampling9, False)

                cmbOutputConnector9.SelectedIndex = gAudioOutput(4).Connecter

                cmbMultiAudio9.SelectedIndex = gAudioOutput(4).MultiAudio

                cmdTestTone9.SelectedIndex = gAudioOutput(4).TestTone
                If cmdTestTone9.SelectedIndex = eAudioTestToneOnOff.eOFF Then
                    cmbSpeeker9.Enabled = False
                End If
                cmbSpeeker9.SelectedIndex = gAudioOutput(4).Speeker

                cmbDigitalOutput9.SelectedIndex = gAudioOutput(4).DigitalOutput

                numLipSync10.Value = gAudioOutput(5).LipSync

                Call LoadcmbSamplingFreq(cmbSamplingFreq10)
                cmbSamplingFreq10.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(5).SamplingFreq)

                Call SetGFDSamplingFreq(6, cmbSamplingFreq10, lblSampling10, False)

                cmbOutputConnector10.SelectedIndex = gAudioOutput(5).Connecter

                cmbMultiAudio10.SelectedIndex = gAudioOutput(5).MultiAudio

                cmdTestTone10.SelectedIndex = gAudioOutput(5).TestTone
                If cmdTestTone10.SelectedIndex = eAudioTestToneOnOff.eOFF Then
                    cmbSpeeker10.Enabled = False
                End If
                cmbSpeeker10.SelectedIndex = gAudioOutput(5).Speeker

                cmbDigitalOutput10.SelectedIndex = gAudioOutput(5).DigitalOutput

                Select Case stOutputMax
                    Case 8
                        numLipSync11.Value = gAudioOutput(6).LipSync

                        Call LoadcmbSamplingFreq(cmbSamplingFreq11)
                        cmbSamplingFreq11.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(6).SamplingFreq)

                        Call SetGFDSamplingFreq(7, cmbSamplingFreq11, lblSampling11, False)

                        cmbOutputConnector11.SelectedIndex = gAudioOutput(6).Connecter

                        cmbMultiAudio11.SelectedIndex = gAudioOutput(6).MultiAudio

                        cmdTestTone11.SelectedIndex = gAudioOutput(6).TestTone
                        If cmdTestTone11.SelectedIndex = eAudioTestToneOnOff.eOFF Then
                            cmbSpeeker11.Enabled = False
                        End If
                        cmbSpeeker11.SelectedIndex = gAudioOutput(6).Speeker

                        cmbDigitalOutput11.SelectedIndex = gAudioOutput(6).DigitalOutput

                        numLipSync12.Value = gAudioOutput(7).LipSync

                        Call LoadcmbSamplingFreq(cmbSamplingFreq12)
                        cmbSamplingFreq12.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(7).SamplingFreq)

                        Call SetGFDSamplingFreq(8, cmbSamplingFreq12, lblSampling12, False)

                        cmbOutputConnector12.SelectedIndex = gAudioOutput(7).Connecter

                        cmbMultiAudio12.SelectedIndex = gAudioOutput(7).MultiAudio

                        cmdTestTone12.SelectedIndex = gAudioOutput(7).TestTone
                        If cmdTestTone12.SelectedIndex = eAudioTestToneOnOff.eOFF Then
                            cmbSpeeker12.Enabled = False
                        End If
                        cmbSpeeker12.SelectedIndex = gAudioOutput(7).Speeker

                        cmbDigitalOutput12.SelectedIndex = gAudioOutput(7).DigitalOutput
                End Select
        End Select

        ' The stored analog-output value is one-based and the combo index is zero-based; for
        ' example, a stored 1 selects index 0.
        cmbAnalogOutput.SelectedIndex = gAnalogOutput - 1

        Select Case stMachineType
            Case eType.IXMETOR_SHD_001, eType.IXMETOR_SHD_001_MR, eType.IXMETOR_SHD_002, eType.IXMETOR_SSD_001
                Me.Height += PanelAnalogOutput.Height
        End Select

        LoadMe = True

	End Function
	''' <summary>
	''' LoadFlag is set to Start first, so every change handler fired while the controls are filled
	''' returns at once.
	''' </summary>
	Private Sub frmAudioOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		LoadFlag = eFormLoadStats.Start

		' Without gGIVFlag nothing is queried and the tabs stay disabled. LoadFlag still reaches
		' Loaded, so the OK button can close the form; gTaskFlag is set only on the gGIVFlag path.
		If gGIVFlag = True Then
			InitAnalogOutputCombobox()

			' When LoadMe fails, the tabs are disabled as when no initial data is available.
			If Not LoadMe() Then TabControl1.Enabled = False
			LoadFlag = eFormLoadStats.Loaded
			gTaskFlag(eTaskFlags.eAudio_Output) = True
		Else
			TabControl1.Enabled = False
			LoadFlag = eFormLoadStats.Loaded
		End If
	End Sub
	''' <summary>
	''' Closing is ignored until the load handler has set LoadFlag to Loaded.
	''' </summary>
	Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
		If LoadFlag = eFormLoadStats.Loaded Then
			Me.Close()
		End If
	End Sub
#End Region

#Region "Send Function [SDOSend] [SLOSend] [SSFSend] [SATSend] [SMDSend]"


    Function SDOSend(ByVal pCh As Integer, ByVal pValue As ComboBox)
        If IsIXMETOR_SSeries() Then
            Return IXMETOR_SSeriesAudioOutputFormLoader.ChangeOutputConnector(pCh, pValue)
        Else
            Dim wReturn As String
            Dim ret = ""
            wReturn = mSendMessage("@SDO," & pCh & "," & pValue.SelectedIndex, True, 3, False, True)
            If wReturn <> "" Then
                ret = wReturn
            End If

            Return ret
        End If
    End Function
	Function SLOSend(pCh As Integer, pValue As NumericUpDown)
		Dim wReturn As String
		Dim ret = ""

		wReturn = mSendMessage("@SLO," & pCh & "," & pValue.Value, True, 3, False, True)
		If wReturn <> "" Then
			ret = wReturn
		End If

		SLOSend = ret
	End Function

    ''' <summary>
    ''' pValue is the frequency value the caller has already taken from wSamplingFreq, not the combo
    ''' index.
    ''' </summary>
    Function SSFSend(ByVal pCh As Integer, ByVal pValue As Integer)
        Dim wReturn As String
        Dim ret = ""
        wReturn = mSendMessage("@SSF," & pCh & "," & pValue, True, 3, False, True)
        If wReturn <> "" Then ret = wReturn

        Return ret
    End Function

	''' <summary>
	''' pNo is one-based and selects gAudioOutput(pNo - 1). The label shows a detected rate, marked
	''' with a leading "*", only when index 0 is selected, or index 1 on an IXMETOR_804 with an
	''' option other than None. In every other case the label is cleared. Returns False only when a
	''' re-query asked for by pFlag gets an empty reply; the label is then left unchanged.
	''' </summary>
	Function SetGFDSamplingFreq(pNo As Integer, pCombobox As ComboBox, pLabel As Label, pFlag As Boolean) As Boolean
		SetGFDSamplingFreq = False

		If pCombobox.SelectedIndex = 0 Or (stMachineType = eType.IXMETOR_804 And stIXMETOR804FDOpt <> eOptionType.None And pCombobox.SelectedIndex = 1) Then
			If pFlag = True Then
				' pFlag is True after a user change, so the status is fetched again before the
				' label is rebuilt from gAudioOutput.
				If mSendMessage("@GFD", True, 3, False, True) = "" Then Exit Function
			End If

			' An unlisted status value clears the label instead of showing stale text.
			Select Case gAudioOutput(pNo - 1).SamplingFreqStatus
				Case eSamplingFrequencyStatus.e32kHz
					pLabel.Text = "*32kHz"
				Case eSamplingFrequencyStatus.e44_1kHz
					pLabel.Text = "*44.1kHz"
				Case eSamplingFrequencyStatus.e48kHz
					pLabel.Text = "*48kHz"
				Case eSamplingFrequencyStatus.e96kHz
					pLabel.Text = "*96kHz"
				Case eSamplingFrequencyStatus.e192kHz
					pLabel.Text = "*192kHz"
				Case Else
					pLabel.Text = ""
			End Select
		Else
			pLabel.Text = ""
		End If
		SetGFDSamplingFreq = True
	End Function

	''' <summary>
	''' Once loaded, arrow keys are swallowed so the selection can't be stepped through by keyboard,
	''' which would send a command per step. Before loading, the keys pass through.
	''' </summary>
	Private Sub cmbSamplingFreq1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSamplingFreq1.KeyDown
		If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

		If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' Setting Handled stops the wheel from changing the selection. The cast relies on WinForms
	''' passing HandledMouseEventArgs; the empty Catch ignores any other argument type.
	''' </summary>
	Private Sub cmbSamplingFreq1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSamplingFreq1.MouseWheel
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
			CType(e, HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' After loading, the selected index is mapped through wSamplingFreq and sent for channel 1.
	''' Only a non-empty reply leads to the label refresh, which uses pFlag True to re-query the
	''' detected rate.
	''' </summary>
	Private Sub cmbSamplingFreq1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq1.SelectedIndexChanged
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

			wMsg = SSFSend(1, wSamplingFreq(cmbSamplingFreq1.SelectedIndex))
			If wMsg = "" Then Exit Sub

			Call SetGFDSamplingFreq(1, cmbSamplingFreq1, lblSampling1, True)
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Both the tone state and the speaker index go in one command. Each handler that changes
	''' either one therefore sends the other's current value as well.
	''' </summary>
	Function SATSend(pCh As Integer, pValue As Integer, pSpeeker As Integer)
		Dim wReturn As String
		Dim ret = ""

		wReturn = mSendMessage("@SAT," & pCh & "," & pValue & "," & pSpeeker, True, 3, False, True)
		If wReturn <> "" Then
			ret = wReturn
		End If

		SATSend = ret
	End Function

	Private Sub cmdTestTone1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmdTestTone1.KeyDown
		If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

		If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
			e.Handled = True
		End If
	End Sub
	Private Sub cmdTestTone1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmdTestTone1.MouseWheel
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
			CType(e, HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' The combo is disabled during the send to block further changes, then enabled and refocused.
	''' The speaker selector is enabled only while the tone is on, matching the rule used in LoadMe.
	''' </summary>
	Private Sub cmdTestTone1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone1.SelectedIndexChanged
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmdTestTone1
                .Enabled = False
                If .SelectedIndex = eAudioTestToneOnOff.eOFF Then
                    cmbSpeeker1.Enabled = False
                Else
                    cmbSpeeker1.Enabled = True
                End If
                Call SATSend(1, .SelectedIndex, cmbSpeeker1.SelectedIndex)
                .Enabled = True
                .Select()
            End With

        Catch ex As Exception
		End Try
	End Sub

	Private Sub cmbSpeeker1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSpeeker1.KeyDown
		If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

		If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
			e.Handled = True
		End If
	End Sub
	Private Sub cmbSpeeker1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbSpeeker1.MouseWheel
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub
			CType(e, HandledMouseEventArgs).Handled = True
		Catch ex As Exception

		End Try
	End Sub
	''' <summary>
	''' A speaker change resends the current test-tone index together with the new speaker index for
	''' channel 1, using the same disable, send and refocus sequence as the tone handler.
	''' </summary>
	Private Sub cmbSpeeker1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker1.SelectedIndexChanged
		Try
			If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

            With cmbSpeeker1
                .Enabled = False
                Call SATSend(1, cmdTestTone1.SelectedIndex, .SelectedIndex)
                .Enabled = True
                .Select()

            End With
		Catch ex As Exception
		End Try
	End Sub

	Function SMDSend(pCh As Integer, pValue As Integer)
		Dim wReturn As String
		Dim ret = ""

		wReturn = mSendMessage("@SMD," & pCh & "," & pValue, True, 3, False, True)
		If wReturn <> "" Then
			ret = wReturn
		End If

		SMDSend = ret
	End Function

	''' <summary>
	''' Arrow keys are suppressed after loading, as for the other selectors, so keyboard stepping
	''' can't change the multi-audio setting.
	''' </summary>
	Private Sub cmbMultiAudio1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMultiAudio1.KeyDown
		If LoadFlag <> eFormLoadStats.Loaded Then Exit Sub

		If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Then
			e.Handled = True
		End If
	End Sub
#End Region

End Class
End Namespace
