' Loads the video EDID form. It binds the speaker controls into arrays, builds the EDID lists, and
' trims the input and output tab pages to match the machine type and its option. When gGIVFlag is
' set, it queries output monitor status and copies each input's EDID, PC, AV, deep-color,
' audio-frequency and speaker settings from gVideoInput into the controls. SetEDID must run before
' any GetEDID call, because GetEDID searches the wEdidNo table that SetEDID fills. LoadFlag goes
' from 0 to 2 across the load, and gTaskFlag(TASK_VIDEO_EDID) is set by a successful load and
' cleared on dispose.
Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects the frequency entry for audio format pFormat on the 1-based input pCh. It scans the
    ''' input's seven Audio slots for the first slot whose code equals pFormat, then maps that
    ''' slot's Freq value to a combo index through the Select for that format.
    ''' </summary>
    Private Sub GetAudio(ByVal pCh As Integer, ByVal pFormat As Integer, ByVal pCombobox As ComboBox)


        ' Resetting to index 0 first means a format with no matching slot, or a Freq value outside
        ' the listed cases, leaves the first entry selected.
        pCombobox.SelectedIndex = 0

        ' Slots 0 to 6 are checked in order. Because of Exit For below, only the first slot
        ' holding pFormat is used.
        For cnt0 As Integer = 0 To 6
            If (gVideoInput.VideoInput(pCh - 1).Audio(cnt0) = pFormat) Then
                Select Case pFormat
                    Case 0
                        ' For format 0, the stored value is shifted down by one before mapping.
                        ' For example, Freq 1 gives index 0 and Freq 8 gives index 7, while Freq 0
                        ' becomes -1, matches nothing and keeps the default index 0.
                        Select Case (gVideoInput.VideoInput(pCh - 1).Freq(cnt0) - 1)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 1 : pCombobox.SelectedIndex = 1
                            Case 2 : pCombobox.SelectedIndex = 2
                            Case 3 : pCombobox.SelectedIndex = 3
                            Case 4 : pCombobox.SelectedIndex = 4
                            Case 5 : pCombobox.SelectedIndex = 5
                            Case 6 : pCombobox.SelectedIndex = 6
                            Case 7 : pCombobox.SelectedIndex = 7

                        End Select

                    Case 1
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 1 : pCombobox.SelectedIndex = 1
                            Case 2 : pCombobox.SelectedIndex = 2
                            Case 3 : pCombobox.SelectedIndex = 3
                        End Select
                    Case 2
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 1 : pCombobox.SelectedIndex = 1
                            Case 2 : pCombobox.SelectedIndex = 2
                            Case 3 : pCombobox.SelectedIndex = 3
                            Case 4 : pCombobox.SelectedIndex = 4
                            Case 5 : pCombobox.SelectedIndex = 5
                        End Select
                    Case 3
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 1 : pCombobox.SelectedIndex = 1
                            Case 2 : pCombobox.SelectedIndex = 2
                            Case 3 : pCombobox.SelectedIndex = 3
                        End Select
                    Case 4
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 1 : pCombobox.SelectedIndex = 1
                            Case 2 : pCombobox.SelectedIndex = 2
                            Case 3 : pCombobox.SelectedIndex = 3
                            ' Format 4 has no case for Freq 4, so code 5 lands on index 4. Freq 4
                            ' leaves the default index 0.
                            Case 5 : pCombobox.SelectedIndex = 4

                        End Select
                    Case 5
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            ' Formats 5 and 6 have no case for Freq 1. Codes 2 to 8 map to one
                            ' index below the code, so for example Freq 6 gives index 5.
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 2 : pCombobox.SelectedIndex = 1
                            Case 3 : pCombobox.SelectedIndex = 2
                            Case 4 : pCombobox.SelectedIndex = 3
                            Case 5 : pCombobox.SelectedIndex = 4
                            Case 6 : pCombobox.SelectedIndex = 5
                            Case 7 : pCombobox.SelectedIndex = 6
                            Case 8 : pCombobox.SelectedIndex = 7


                        End Select
                    Case 6
                        Select Case gVideoInput.VideoInput(pCh - 1).Freq(cnt0)
                            Case 0 : pCombobox.SelectedIndex = 0
                            Case 2 : pCombobox.SelectedIndex = 1
                            Case 3 : pCombobox.SelectedIndex = 2
                            Case 4 : pCombobox.SelectedIndex = 3
                            Case 5 : pCombobox.SelectedIndex = 4
                            Case 6 : pCombobox.SelectedIndex = 5
                            Case 7 : pCombobox.SelectedIndex = 6
                            Case 8 : pCombobox.SelectedIndex = 7
                        End Select
                End Select

                ' Stops at the first slot carrying this format, even if later slots also carry it.
                Exit For
            End If

        Next cnt0
    End Sub

    Private Sub frmVideoEdid_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Clears the flag that the end of Load sets, so code reading gTaskFlag sees the form as
        ' closed.
        gTaskFlag(TASK_VIDEO_EDID) = False
    End Sub



    ''' <summary>
    ''' Converts an EDID code into a combo index by a linear search of wEdidNo. An unknown code
    ''' returns 0, the same as code 0 itself. Example: on a non-IXMETOR_804FD machine, code 101 sits
    ''' at slot 5, so the function returns 5.
    ''' </summary>
    Private Function GetEDID(ByVal pValue As Integer) As Integer
        Dim ireturn As Integer = 0

        ' Returns at the first hit. Trailing slots left at 0 can therefore never shadow a real
        ' entry, since code 0 is always at slot 0.
        For cnt0 As Integer = 0 To wEdidNo.Count - 1
            If (wEdidNo(cnt0) = pValue) Then
                ireturn = cnt0
                Exit For
            End If

        Next cnt0

        Return ireturn

    End Function

    ''' <summary>
    ''' Rebuilds pCombobox's items and wEdidNo together so that item i always carries code
    ''' wEdidNo(i). Code 0 comes first, then model codes 1-4 (plus 5-6 or 5-8 on some IXMETOR_804FD
    ''' options), then codes 101-108. Every call writes the same values, so the one shared table
    ''' stays valid for all eight EDID combos.
    ''' </summary>
    Private Sub SetEDID(ByVal pCombobox As ComboBox)

        Dim cnt As Integer = 0

        ' Clearing first keeps repeated calls from appending duplicate items that would break the
        ' index-to-code pairing.
        pCombobox.Items.Clear()

        pCombobox.Items.Add(My.Resources.STR156)
        wEdidNo(cnt) = 0
        cnt += 1
        If (stMachineType = IXMETOR_804FD) Then
            pCombobox.Items.Add(My.Resources.STR169)
            wEdidNo(cnt) = 1
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR170)
            wEdidNo(cnt) = 2
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR171)
            wEdidNo(cnt) = 3
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR172)
            wEdidNo(cnt) = 4
            cnt += 1

            ' The PASS option adds nothing further and KEY adds codes 5 and 6. The option value 4
            ' adds codes 5 to 8, and any other value adds none.
            Select Case stIXMETOR804FDOpt
                Case IXMETOR804FD_OPT_PASS
                Case IXMETOR804FD_OPT_KEY
                    pCombobox.Items.Add(My.Resources.STR173)
                    wEdidNo(cnt) = 5
                    cnt += 1
                    pCombobox.Items.Add(My.Resources.STR174)
                    wEdidNo(cnt) = 6
                    cnt += 1
                Case 4
                    pCombobox.Items.Add(My.Resources.STR173)
                    wEdidNo(cnt) = 5
                    cnt += 1
                    pCombobox.Items.Add(My.Resources.STR174)
                    wEdidNo(cnt) = 6
                    cnt += 1
                    pCombobox.Items.Add(My.Resources.STR175)
                    wEdidNo(cnt) = 7
                    cnt += 1
                    pCombobox.Items.Add(My.Resources.STR176)
                    wEdidNo(cnt) = 8
                    cnt += 1


            End Select

        Else
            ' Non-IXMETOR_804FD machines get codes 1 to 4 with their own resource texts.
            pCombobox.Items.Add(My.Resources.STR157)
            wEdidNo(cnt) = 1
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR158)
            wEdidNo(cnt) = 2
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR159)
            wEdidNo(cnt) = 3
            cnt += 1
            pCombobox.Items.Add(My.Resources.STR160)
            wEdidNo(cnt) = 4
            cnt += 1
        End If

        ' Codes 101-108 always follow the model entries, so their positions shift. They occupy
        ' indices 5-12 with four model codes, 7-14 with KEY, and 9-16 with option 4, which fills
        ' all seventeen wEdidNo slots.
        pCombobox.Items.Add(My.Resources.STR161)
        wEdidNo(cnt) = 101
        cnt += 1
        pCombobox.Items.Add(My.Resources.STR162)
        wEdidNo(cnt) = 102
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR163)
        wEdidNo(cnt) = 103
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR164)
        wEdidNo(cnt) = 104
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR165)
        wEdidNo(cnt) = 105
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR166)
        wEdidNo(cnt) = 106
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR167)
        wEdidNo(cnt) = 107
        cnt += 1

        pCombobox.Items.Add(My.Resources.STR168)
        wEdidNo(cnt) = 108
        cnt += 1

    End Sub

    Private Function ChkSpeakerManual(ByVal pSpeakerCount As Integer, ByVal pData() As Boolean) As Boolean

    End Function

    Private Sub frmVideoEdid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim nRtn As Boolean
        lblInfo.Text = ""
        ' Keeps btnGet1_Click inert while the load runs. The flag becomes 2 only at the very end.
        LoadFlag = 0

        ' Clears all eight rows of eleven positions before the defaults are set. Only rows 0-7 are
        ' touched, although the array is declared with a ninth row.
        For iCnt As Integer = 0 To 7
            For cnt As Integer = 0 To 10
                stDefSpeakers(iCnt, cnt) = False
            Next
        Next


        ' Row r, column c set to True marks position c as on in default layout r. For example, row
        ' 3 enables positions 0, 1 and 2, and row 7 enables positions 0-3 and 6.
        stDefSpeakers(0, 2) = True
        stDefSpeakers(1, 0) = True
        stDefSpeakers(2, 0) = True
        stDefSpeakers(2, 1) = True
        stDefSpeakers(3, 0) = True
        stDefSpeakers(3, 1) = True
        stDefSpeakers(3, 2) = True
        stDefSpeakers(4, 0) = True
        stDefSpeakers(4, 1) = True
        stDefSpeakers(4, 3) = True
        stDefSpeakers(5, 0) = True
        stDefSpeakers(5, 1) = True
        stDefSpeakers(5, 2) = True
        stDefSpeakers(5, 3) = True
        stDefSpeakers(6, 0) = True
        stDefSpeakers(6, 1) = True
        stDefSpeakers(6, 2) = True
        stDefSpeakers(6, 3) = True
        stDefSpeakers(6, 4) = True
        stDefSpeakers(7, 0) = True
        stDefSpeakers(7, 1) = True
        stDefSpeakers(7, 2) = True
        stDefSpeakers(7, 3) = True
        stDefSpeakers(7, 6) = True

        ' stBox(input, position) holds the checkbox for inputs 0-7 and positions 0-10, so later
        ' code can reach a checkbox by number rather than by its designer name. stSpeekers(input)
        ' holds that input's speaker-count spinner.
        stBox(0, 0) = chkSp00_1
        stBox(0, 1) = chkSp01_1
        stBox(0, 2) = chkSp02_1
        stBox(0, 3) = chkSp03_1
        stBox(0, 4) = chkSp04_1
        stBox(0, 5) = chkSp05_1
        stBox(0, 6) = chkSp06_1
        stBox(0, 7) = chkSp07_1
        stBox(0, 8) = chkSp08_1
        stBox(0, 9) = chkSp09_1
        stBox(0, 10) = chkSp10_1
        stSpeekers(0) = numSpeekers1

        stBox(1, 0) = chkSp00_2
        stBox(1, 1) = chkSp01_2
        stBox(1, 2) = chkSp02_2
        stBox(1, 3) = chkSp03_2
        stBox(1, 4) = chkSp04_2
        stBox(1, 5) = chkSp05_2
        stBox(1, 6) = chkSp06_2
        stBox(1, 7) = chkSp07_2
        stBox(1, 8) = chkSp08_2
        stBox(1, 9) = chkSp09_2
        stBox(1, 10) = chkSp10_2
        stSpeekers(1) = numSpeekers2

        stBox(2, 0) = chkSp00_3
        stBox(2, 1) = chkSp01_3
        stBox(2, 2) = chkSp02_3
        stBox(2, 3) = chkSp03_3
        stBox(2, 4) = chkSp04_3
        stBox(2, 5) = chkSp05_3
        stBox(2, 6) = chkSp06_3
        stBox(2, 7) = chkSp07_3
        stBox(2, 8) = chkSp08_3
        stBox(2, 9) = chkSp09_3
        stBox(2, 10) = chkSp10_3
        stSpeekers(2) = numSpeekers3


        stBox(3, 0) = chkSp00_4
        stBox(3, 1) = chkSp01_4
        stBox(3, 2) = chkSp02_4
        stBox(3, 3) = chkSp03_4
        stBox(3, 4) = chkSp04_4
        stBox(3, 5) = chkSp05_4
        stBox(3, 6) = chkSp06_4
        stBox(3, 7) = chkSp07_4
        stBox(3, 8) = chkSp08_4
        stBox(3, 9) = chkSp09_4
        stBox(3, 10) = chkSp10_4
        stSpeekers(3) = numSpeekers4

        stBox(4, 0) = chkSp00_5
        stBox(4, 1) = chkSp01_5
        stBox(4, 2) = chkSp02_5
        stBox(4, 3) = chkSp03_5
        stBox(4, 4) = chkSp04_5
        stBox(4, 5) = chkSp05_5
        stBox(4, 6) = chkSp06_5
        stBox(4, 7) = chkSp07_5
        stBox(4, 8) = chkSp08_5
        stBox(4, 9) = chkSp09_5
        stBox(4, 10) = chkSp10_5
        stSpeekers(4) = numSpeekers5

        stBox(5, 0) = chkSp00_6
        stBox(5, 1) = chkSp01_6
        stBox(5, 2) = chkSp02_6
        stBox(5, 3) = chkSp03_6
        stBox(5, 4) = chkSp04_6
        stBox(5, 5) = chkSp05_6
        stBox(5, 6) = chkSp06_6
        stBox(5, 7) = chkSp07_6
        stBox(5, 8) = chkSp08_6
        stBox(5, 9) = chkSp09_6
        stBox(5, 10) = chkSp10_6
        stSpeekers(5) = numSpeekers6

        stBox(6, 0) = chkSp00_7
        stBox(6, 1) = chkSp01_7
        stBox(6, 2) = chkSp02_7
        stBox(6, 3) = chkSp03_7
        stBox(6, 4) = chkSp04_7
        stBox(6, 5) = chkSp05_7
        stBox(6, 6) = chkSp06_7
        stBox(6, 7) = chkSp07_7
        stBox(6, 8) = chkSp08_7
        stBox(6, 9) = chkSp09_7
        stBox(6, 10) = chkSp10_7
        stSpeekers(6) = numSpeekers7


        stBox(7, 0) = chkSp00_8
        stBox(7, 1) = chkSp01_8
        stBox(7, 2) = chkSp02_8
        stBox(7, 3) = chkSp03_8
        stBox(7, 4) = chkSp04_8
        stBox(7, 5) = chkSp05_8
        stBox(7, 6) = chkSp06_8
        stBox(7, 7) = chkSp07_8
        stBox(7, 8) = chkSp08_8
        stBox(7, 9) = chkSp09_8
        stBox(7, 10) = chkSp10_8
        stSpeekers(7) = numSpeekers8
        ' Enabled here for both paths. The Else branch at the end disables these areas again when
        ' gGIVFlag is False.
        tabEDID.Enabled = True

        TabOutput.Enabled = True
        GroupBox2.Enabled = True
        ' All eight combos are filled before the first GetEDID call below, which relies on wEdidNo
        ' and on the items being present.
        SetEDID(cmbEDID1)
        SetEDID(cmbEDID2)
        SetEDID(cmbEDID3)
        SetEDID(cmbEDID4)
        SetEDID(cmbEDID5)
        SetEDID(cmbEDID6)
        SetEDID(cmbEDID7)
        SetEDID(cmbEDID8)

        If (stMachineType = IXMETOR_804FD) Then
            ' Pages are removed from the highest index down, so the indices still to be removed
            ' stay valid. IXMETOR_804FD keeps EDID pages 0 to 4.
            tabEDID.TabPages.RemoveAt(8)
            tabEDID.TabPages.RemoveAt(7)
            tabEDID.TabPages.RemoveAt(6)
            tabEDID.TabPages.RemoveAt(5)


            Select Case stIXMETOR804FDOpt
                Case IXMETOR804FD_OPT_PASS
                    ' PASS keeps output pages 0-3 and KEY keeps pages 0-5. Any other option,
                    ' including 4, removes nothing and keeps all eight pages.
                    TabOutput.TabPages.RemoveAt(7)
                    TabOutput.TabPages.RemoveAt(6)
                    TabOutput.TabPages.RemoveAt(5)
                    TabOutput.TabPages.RemoveAt(4)

                Case IXMETOR804FD_OPT_KEY
                    TabOutput.TabPages.RemoveAt(7)
                    TabOutput.TabPages.RemoveAt(6)


            End Select

        Else
            ' Removing pages 11, 10 and 9 assumes at least twelve pages exist. That leaves pages
            ' 0-8 for the stInputMax loop to trim further.
            tabEDID.TabPages.RemoveAt(11)
            tabEDID.TabPages.RemoveAt(10)
            tabEDID.TabPages.RemoveAt(9)
            ' Units with fewer inputs (types 11-15) keep one page per input.
            Do While tabEDID.TabPages.Count > stInputMax
                tabEDID.TabPages.RemoveAt(tabEDID.TabPages.Count - 1)
            Loop
            ' Outputs are cut to four pages, then to stOutputMax. A stOutputMax of 1 keeps page 0
            ' only, 2 keeps pages 0-1, 3 keeps pages 0-2, and 4 keeps all four.
            TabOutput.TabPages.RemoveAt(7)
            TabOutput.TabPages.RemoveAt(6)
            TabOutput.TabPages.RemoveAt(5)
            TabOutput.TabPages.RemoveAt(4)

            Select Case stOutputMax - 1

                Case 0
                    TabOutput.TabPages.RemoveAt(3)
                    TabOutput.TabPages.RemoveAt(2)
                    TabOutput.TabPages.RemoveAt(1)
                Case 1
                    TabOutput.TabPages.RemoveAt(3)
                    TabOutput.TabPages.RemoveAt(2)
                Case 2
                    TabOutput.TabPages.RemoveAt(3)
                Case 3
            End Select

        End If


        ' Device status and stored settings are read only when gGIVFlag is True. Otherwise the
        ' editing areas are disabled further down.
        If (gGIVFlag = True) Then

            If (stMachineType = IXMETOR_804FD) Then
                ' Outputs 1-4 are always queried on IXMETOR_804FD. Outputs 5-6 are added for KEY
                ' and 5-8 for option 4, matching the output tabs kept above.
                SetEdidStatus(1, lblEDIDInfo1)
                SetEdidStatus(2, lblEDIDInfo2)
                SetEdidStatus(3, lblEDIDInfo3)
                SetEdidStatus(4, lblEDIDInfo4)

                Select Case stIXMETOR804FDOpt
                    Case IXMETOR804FD_OPT_PASS
                    Case IXMETOR804FD_OPT_KEY
                        SetEdidStatus(5, lblEDIDInfo5)
                        SetEdidStatus(6, lblEDIDInfo6)
                    Case 4
                        SetEdidStatus(5, lblEDIDInfo5)
                        SetEdidStatus(6, lblEDIDInfo6)
                        SetEdidStatus(7, lblEDIDInfo7)
                        SetEdidStatus(8, lblEDIDInfo8)


                End Select
            Else
                ' Non-IXMETOR_804FD machines query outputs 1 to stOutputMax. A value outside 1-4
                ' queries none.
                Select Case (stOutputMax - 1)

                    Case 3
                        SetEdidStatus(1, lblEDIDInfo1)
                        SetEdidStatus(2, lblEDIDInfo2)
                        SetEdidStatus(3, lblEDIDInfo3)
                        SetEdidStatus(4, lblEDIDInfo4)
                    Case 2
                        SetEdidStatus(1, lblEDIDInfo1)
                        SetEdidStatus(2, lblEDIDInfo2)
                        SetEdidStatus(3, lblEDIDInfo3)

                    Case 1
                        SetEdidStatus(1, lblEDIDInfo1)
                        SetEdidStatus(2, lblEDIDInfo2)

                    Case 0
                        SetEdidStatus(1, lblEDIDInfo1)
                End Select

            End If

            ' nRtn is stored, but the reads of gVideoInput below run whatever it holds.
            nRtn = GetEdidCommand()
            ' Input 1 is element 0. Its EDID code goes through GetEDID to find the combo position,
            ' while PC, AV and DeepColor are used directly as combo indices and must lie within
            ' each combo's item range.
            cmbEDID1.SelectedIndex = GetEDID(gVideoInput.VideoInput(0).EDID)
            cmbPC1.SelectedIndex = gVideoInput.VideoInput(0).PC
            cmbAV1.SelectedIndex = gVideoInput.VideoInput(0).AV
            cmbDeepColor1.SelectedIndex = gVideoInput.VideoInput(0).DeepColor

            ' One call per audio format 0 to 6, each targeting its own frequency combo for this
            ' input.
            GetAudio(1, 0, cmbFreq11)
            GetAudio(1, 1, cmbFreq12)
            GetAudio(1, 2, cmbFreq13)
            GetAudio(1, 3, cmbFreq14)
            GetAudio(1, 4, cmbFreq15)
            GetAudio(1, 5, cmbFreq16)
            GetAudio(1, 6, cmbFreq17)

            ' NumericUpDown rejects a Value outside its Minimum and Maximum with an exception, so
            ' SpeakerCount must fit the spinner's range.
            numSpeekers1.Value = gVideoInput.VideoInput(0).SpeakerCount
            ' Passes the 1-based input number and its eleven position checkboxes in position order
            ' 0 to 10.
            SetSpeakerPosition(1, chkSp00_1, chkSp01_1, chkSp02_1, chkSp03_1, chkSp04_1, chkSp05_1, chkSp06_1, chkSp07_1, chkSp08_1, chkSp09_1, chkSp10_1)

            cmbEDID2.SelectedIndex = GetEDID(gVideoInput.VideoInput(1).EDID)
            cmbPC2.SelectedIndex = gVideoInput.VideoInput(1).PC
            cmbAV2.SelectedIndex = gVideoInput.VideoInput(1).AV
            cmbDeepColor2.SelectedIndex = gVideoInput.VideoInput(1).DeepColor
            GetAudio(2, 0, cmbFreq21)
            GetAudio(2, 1, cmbFreq22)
            GetAudio(2, 2, cmbFreq23)
            GetAudio(2, 3, cmbFreq24)
            GetAudio(2, 4, cmbFreq25)
            GetAudio(2, 5, cmbFreq26)
            GetAudio(2, 6, cmbFreq27)
            numSpeekers2.Value = gVideoInput.VideoInput(1).SpeakerCount
            SetSpeakerPosition(2, chkSp00_2, chkSp01_2, chkSp02_2, chkSp03_2, chkSp04_2, chkSp05_2, chkSp06_2, chkSp07_2, chkSp08_2, chkSp09_2, chkSp10_2)

            cmbEDID3.SelectedIndex = GetEDID(gVideoInput.VideoInput(2).EDID)
            cmbPC3.SelectedIndex = gVideoInput.VideoInput(2).PC
            cmbAV3.SelectedIndex = gVideoInput.VideoInput(2).AV
            cmbDeepColor3.SelectedIndex = gVideoInput.VideoInput(2).DeepColor
            GetAudio(3, 0, cmbFreq31)
            GetAudio(3, 1, cmbFreq32)
            GetAudio(3, 2, cmbFreq33)
            GetAudio(3, 3, cmbFreq34)
            GetAudio(3, 4, cmbFreq35)
            GetAudio(3, 5, cmbFreq36)
            GetAudio(3, 6, cmbFreq37)
            numSpeekers3.Value = gVideoInput.VideoInput(2).SpeakerCount
            SetSpeakerPosition(3, chkSp00_3, chkSp01_3, chkSp02_3, chkSp03_3, chkSp04_3, chkSp05_3, chkSp06_3, chkSp07_3, chkSp08_3, chkSp09_3, chkSp10_3)

            cmbEDID4.SelectedIndex = GetEDID(gVideoInput.VideoInput(3).EDID)
            cmbPC4.SelectedIndex = gVideoInput.VideoInput(3).PC
            cmbAV4.SelectedIndex = gVideoInput.VideoInput(3).AV
            cmbDeepColor4.SelectedIndex = gVideoInput.VideoInput(3).DeepColor
            GetAudio(4, 0, cmbFreq41)
            GetAudio(4, 1, cmbFreq42)
            GetAudio(4, 2, cmbFreq43)
            GetAudio(4, 3, cmbFreq44)
            GetAudio(4, 4, cmbFreq45)
            GetAudio(4, 5, cmbFreq46)
            GetAudio(4, 6, cmbFreq47)
            numSpeekers4.Value = gVideoInput.VideoInput(3).SpeakerCount
            SetSpeakerPosition(4, chkSp00_4, chkSp01_4, chkSp02_4, chkSp03_4, chkSp04_4, chkSp05_4, chkSp06_4, chkSp07_4, chkSp08_4, chkSp09_4, chkSp10_4)

            cmbEDID5.SelectedIndex = GetEDID(gVideoInput.VideoInput(4).EDID)
            cmbPC5.SelectedIndex = gVideoInput.VideoInput(4).PC
            cmbAV5.SelectedIndex = gVideoInput.VideoInput(4).AV
            cmbDeepColor5.SelectedIndex = gVideoInput.VideoInput(4).DeepColor
            GetAudio(5, 0, cmbFreq51)
            GetAudio(5, 1, cmbFreq52)
            GetAudio(5, 2, cmbFreq53)
            GetAudio(5, 3, cmbFreq54)
            GetAudio(5, 4, cmbFreq55)
            GetAudio(5, 5, cmbFreq56)
            GetAudio(5, 6, cmbFreq57)
            numSpeekers5.Value = gVideoInput.VideoInput(4).SpeakerCount
            SetSpeakerPosition(5, chkSp00_5, chkSp01_5, chkSp02_5, chkSp03_5, chkSp04_5, chkSp05_5, chkSp06_5, chkSp07_5, chkSp08_5, chkSp09_5, chkSp10_5)


            ' For inputs 6-8, non-IXMETOR_804FD machines load only a PC combo. IXMETOR_804FD loads
            ' the full set, using the F-suffixed PC combo.
            If (stMachineType <> IXMETOR_804FD) Then
                cmbPC6.SelectedIndex = gVideoInput.VideoInput(5).PC
            Else
                cmbEDID6.SelectedIndex = GetEDID(gVideoInput.VideoInput(5).EDID)
                cmbPC6F.SelectedIndex = gVideoInput.VideoInput(5).PC
                cmbAV6.SelectedIndex = gVideoInput.VideoInput(5).AV
                cmbDeepColor6.SelectedIndex = gVideoInput.VideoInput(5).DeepColor
                GetAudio(6, 0, cmbFreq61)
                GetAudio(6, 1, cmbFreq62)
                GetAudio(6, 2, cmbFreq63)
                GetAudio(6, 3, cmbFreq64)
                GetAudio(6, 4, cmbFreq65)
                GetAudio(6, 5, cmbFreq66)
                GetAudio(6, 6, cmbFreq67)
                numSpeekers6.Value = gVideoInput.VideoInput(5).SpeakerCount
                SetSpeakerPosition(6, chkSp00_6, chkSp01_6, chkSp02_6, chkSp03_6, chkSp04_6, chkSp05_6, chkSp06_6, chkSp07_6, chkSp08_6, chkSp09_6, chkSp10_6)

            End If

            If (stMachineType <> IXMETOR_804FD) Then
                cmbPC7.SelectedIndex = gVideoInput.VideoInput(6).PC
            Else
                cmbEDID7.SelectedIndex = GetEDID(gVideoInput.VideoInput(6).EDID)
                cmbPC7F.SelectedIndex = gVideoInput.VideoInput(6).PC
                cmbAV7.SelectedIndex = gVideoInput.VideoInput(6).AV
                cmbDeepColor7.SelectedIndex = gVideoInput.VideoInput(6).DeepColor
                GetAudio(7, 0, cmbFreq71)
                GetAudio(7, 1, cmbFreq72)
                GetAudio(7, 2, cmbFreq73)
                GetAudio(7, 3, cmbFreq74)
                GetAudio(7, 4, cmbFreq75)
                GetAudio(7, 5, cmbFreq76)
                GetAudio(7, 6, cmbFreq77)
                numSpeekers7.Value = gVideoInput.VideoInput(6).SpeakerCount
                SetSpeakerPosition(7, chkSp00_7, chkSp01_7, chkSp02_7, chkSp03_7, chkSp04_7, chkSp05_7, chkSp06_7, chkSp07_7, chkSp08_7, chkSp09_7, chkSp10_7)

            End If



            If (stMachineType <> IXMETOR_804FD) Then
                cmbPC8.SelectedIndex = gVideoInput.VideoInput(7).PC
            Else
                cmbEDID8.SelectedIndex = GetEDID(gVideoInput.VideoInput(7).EDID)
                cmbPC8F.SelectedIndex = gVideoInput.VideoInput(7).PC
                cmbAV8.SelectedIndex = gVideoInput.VideoInput(7).AV
                cmbDeepColor8.SelectedIndex = gVideoInput.VideoInput(7).DeepColor
                GetAudio(8, 0, cmbFreq81)
                GetAudio(8, 1, cmbFreq82)
                GetAudio(8, 2, cmbFreq83)
                GetAudio(8, 3, cmbFreq84)
                GetAudio(8, 4, cmbFreq85)
                GetAudio(8, 5, cmbFreq86)
                GetAudio(8, 6, cmbFreq87)
                numSpeekers8.Value = gVideoInput.VideoInput(7).SpeakerCount
                SetSpeakerPosition(8, chkSp00_8, chkSp01_8, chkSp02_8, chkSp03_8, chkSp04_8, chkSp05_8, chkSp06_8, chkSp07_8, chkSp08_8, chkSp09_8, chkSp10_8)


            End If

            ' Input 9 exists only on non-IXMETOR_804FD machines and carries only a PC setting
            ' here.
            If (stMachineType <> IXMETOR_804FD) Then
                cmbPC9.SelectedIndex = gVideoInput.VideoInput(8).PC
            End If

        End If

        If (gGIVFlag = True) Then
            ' Model 10 lists outputs 1A-4A, plus 1B-2B for option 2 or 1B-4B for option 4. Other
            ' models list outputs 1 to stOutputMax.
            numOutputNo.Items.Clear()

            ' The output selector lists 1A-4A, then adds 1B-2B for KEY or 1B-4B for option 4. PASS
            ' adds nothing further.
            If (stMachineType = IXMETOR_804FD) Then
                numOutputNo.Items.Add("1A")
                numOutputNo.Items.Add("2A")
                numOutputNo.Items.Add("3A")
                numOutputNo.Items.Add("4A")
                Select Case stIXMETOR804FDOpt
                    Case IXMETOR804FD_OPT_PASS
                    Case IXMETOR804FD_OPT_KEY
                        numOutputNo.Items.Add("1B")
                        numOutputNo.Items.Add("2B")
                    Case 4
                        numOutputNo.Items.Add("1B")
                        numOutputNo.Items.Add("2B")
                        numOutputNo.Items.Add("3B")
                        numOutputNo.Items.Add("4B")

                End Select
            Else
                ' Labels run as plain numbers from "1" to stOutputMax.
                For o As Integer = 1 To stOutputMax
                    numOutputNo.Items.Add(CStr(o))
                Next
            End If

            ' A unit has at least one output, so index 0 exists.
            numOutputNo.SelectedIndex = 0

            ' Runs for every machine type after the selector is built, querying outputs 1 to
            ' stOutputMax. Values outside 1-4 query none.
            Select Case stOutputMax - 1
                Case 0
                    SetEdidStatus(1, lblEDIDInfo1)
                Case 1
                    SetEdidStatus(1, lblEDIDInfo1)
                    SetEdidStatus(2, lblEDIDInfo2)
                Case 2
                    SetEdidStatus(1, lblEDIDInfo1)
                    SetEdidStatus(2, lblEDIDInfo2)
                    SetEdidStatus(3, lblEDIDInfo3)
                Case 3
                    SetEdidStatus(1, lblEDIDInfo1)
                    SetEdidStatus(2, lblEDIDInfo2)
                    SetEdidStatus(3, lblEDIDInfo3)
                    SetEdidStatus(4, lblEDIDInfo4)
            End Select


            ' Marks the task as open. The Disposed handler clears it again.
            gTaskFlag(TASK_VIDEO_EDID) = True
        Else
            ' Without gGIVFlag, the user cannot edit settings that were never loaded from the
            ' device.
            tabEDID.Enabled = False
            TabOutput.Enabled = False
            GroupBox2.Enabled = False
        End If


        ' The timer starts on both paths. LoadFlag 2 is the value btnGet1_Click waits for.
        Timer1.Enabled = True
        LoadFlag = 2

    End Sub

    Private Sub SetEdidStatus(ByVal pCh As Integer, ByVal pLabel As Label)
        Dim reply As String
        Dim statusText As String


        If (gGIVFlag = False) Then

        ElseIf (gTimeOutFlag = True) Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else

            reply = mSendMessage("@GES," & pCh & ",0", True, 3, False, True)

            ' An empty reply leaves the label as it was.
            If (reply = "") Then Exit Sub

            ' The text is built from Output(pCh - 1), not from reply; reply only decides whether the
            ' label is updated. The text has four lines, each ending in CRLF.
            statusText = Output(pCh - 1).EdidMoniterStatus(0) & vbCrLf
            statusText = statusText & Output(pCh - 1).EdidMoniterStatus(1) & vbCrLf
            statusText = statusText & Output(pCh - 1).EdidMoniterStatus(2) & vbCrLf
            statusText = statusText & Output(pCh - 1).EdidMoniterStatus(3) & vbCrLf

            pLabel.Text = statusText

        End If


    End Sub

    Private Sub btnGet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet1.Click

        ' Ignores the click until Load has finished and set LoadFlag to 2.
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        SetEdidStatus(1, lblEDIDInfo1)

    End Sub

End Class
End Namespace
