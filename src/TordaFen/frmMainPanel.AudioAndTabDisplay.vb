' Shows audio output levels, crosspoint indicator colours and the visibility of the command,
' crosspoint and memory tabs on the main panel form, all driven by shared state such as
' stMachineType, the stCheck flags and the stAudioLevel array. The tab methods pick a tab by fixed
' index (0 command, 1 crosspoint, 2 memory) and show or hide it through _tabPageManager. The model
' type can override the stCheck flag for that tab. DisplayAudioMain updates one output's trackbar
' and label, while RefreshAudioMain resynchronises all four. Both map a dB level to a trackbar
' position by adding an offset, and both hand S-series models to IXMETOR_SSeriesMainFormLoader.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Added to a dB level to get the trackbar position, while the label keeps the raw dB figure;
    ''' for example, -20 dB gives position 40. IXMETOR_701AMP uses 100 instead, so the same -20 dB
    ''' gives position 80.
    ''' </summary>
    Public Const TRACKBAR_OFFSET As Integer = 60
    ''' <summary>
    ''' Greys every crosspoint indicator for outputs 1 to 4. Each output has an OFF box plus boxes
    ''' 11 to 19, which makes ten per output and forty in all, with none left in its earlier colour.
    ''' </summary>
    Public Sub DisplayAudioClear()
        picAChOFFOut1.BackColor = System.Drawing.Color.Gray

        picACh11Out1.BackColor = System.Drawing.Color.Gray
        picACh12Out1.BackColor = System.Drawing.Color.Gray
        picACh13Out1.BackColor = System.Drawing.Color.Gray
        picACh14Out1.BackColor = System.Drawing.Color.Gray
        picACh15Out1.BackColor = System.Drawing.Color.Gray
        picACh16Out1.BackColor = System.Drawing.Color.Gray
        picACh17Out1.BackColor = System.Drawing.Color.Gray
        picACh18Out1.BackColor = System.Drawing.Color.Gray
        picACh19Out1.BackColor = System.Drawing.Color.Gray

        picAChOFFOut2.BackColor = System.Drawing.Color.Gray

        picACh11Out2.BackColor = System.Drawing.Color.Gray
        picACh12Out2.BackColor = System.Drawing.Color.Gray
        picACh13Out2.BackColor = System.Drawing.Color.Gray
        picACh14Out2.BackColor = System.Drawing.Color.Gray
        picACh15Out2.BackColor = System.Drawing.Color.Gray
        picACh16Out2.BackColor = System.Drawing.Color.Gray
        picACh17Out2.BackColor = System.Drawing.Color.Gray
        picACh18Out2.BackColor = System.Drawing.Color.Gray
        picACh19Out2.BackColor = System.Drawing.Color.Gray

        picAChOFFOut3.BackColor = System.Drawing.Color.Gray

        picACh11Out3.BackColor = System.Drawing.Color.Gray
        picACh12Out3.BackColor = System.Drawing.Color.Gray
        picACh13Out3.BackColor = System.Drawing.Color.Gray
        picACh14Out3.BackColor = System.Drawing.Color.Gray
        picACh15Out3.BackColor = System.Drawing.Color.Gray
        picACh16Out3.BackColor = System.Drawing.Color.Gray
        picACh17Out3.BackColor = System.Drawing.Color.Gray
        picACh18Out3.BackColor = System.Drawing.Color.Gray
        picACh19Out3.BackColor = System.Drawing.Color.Gray

        picAChOFFOut4.BackColor = System.Drawing.Color.Gray

        picACh11Out4.BackColor = System.Drawing.Color.Gray
        picACh12Out4.BackColor = System.Drawing.Color.Gray
        picACh13Out4.BackColor = System.Drawing.Color.Gray
        picACh14Out4.BackColor = System.Drawing.Color.Gray
        picACh15Out4.BackColor = System.Drawing.Color.Gray
        picACh16Out4.BackColor = System.Drawing.Color.Gray
        picACh17Out4.BackColor = System.Drawing.Color.Gray
        picACh18Out4.BackColor = System.Drawing.Color.Gray
        picACh19Out4.BackColor = System.Drawing.Color.Gray
    End Sub
    ''' <summary>
    ''' Sets the visibility of tab 0 from the machine type and stCheck(48). When the tab is shown,
    ''' it also redraws the command buttons and their status.
    ''' </summary>
    Public Sub DisplayCommandTabFlag()
        Dim i As Integer
        Select Case stMachineType
            ' These four models always hide the tab, whatever stCheck(48) holds.
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                _tabPageManager.ChangeTabPageVisible(0, False)
            ' The EX32 branch is empty, so the tab keeps whatever visibility it already had.
            Case IXMETOR_EX32
            Case DFS_UHD01
                _tabPageManager.ChangeTabPageVisible(0, False)
            Case Else
                ' GetTabIndex is called with the same index before the visibility is changed, and
                ' this happens on both the hide path and the show path.
                GetTabIndex(0)
                If stCheck(48) = False Then
                    _tabPageManager.ChangeTabPageVisible(0, False)
                Else
                    _tabPageManager.ChangeTabPageVisible(0, True)

                    ' Walks eleven command slots, 0 to 10. Each slot passes its own gToggle and
                    ' gToggleStatus entries, so both arrays must hold at least eleven items.
                    For i = 0 To 10 '部分機種EX32以外で時制御無しといる
                        If stMachineType = IXMETOR_EX32 Then
                            LoadPanelEX32(i)
                        Else
                            Call DisplayCommand(i, gToggle(i))
                            Call DisplayCommandStatus(i, gToggleStatus(i))
                        End If
                    Next
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Like the command tab, but for tab 1 under stCheck(47). Only DFS_UHD01 forces the tab hidden.
    ''' </summary>
    Public Sub DisplayCrossPointTabFlag()
        Select Case stMachineType
            Case DFS_UHD01
                _tabPageManager.ChangeTabPageVisible(1, False)
            Case Else
                GetTabIndex(1)
                If stCheck(47) = False Then
                    _tabPageManager.ChangeTabPageVisible(1, False)
                Else
                    _tabPageManager.ChangeTabPageVisible(1, True)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Tab 2 depends only on stCheck(45), with no check of the machine type.
    ''' </summary>
    Public Sub DisplayMemoryTabFlag()
        GetTabIndex(2)
        If stCheck(45) = False Then
            _tabPageManager.ChangeTabPageVisible(2, False)
        Else
            _tabPageManager.ChangeTabPageVisible(2, True)
        End If
    End Sub

    ''' <summary>
    ''' Updates the trackbar and dB label of one output, where pMode runs from 1 to 4. Any other
    ''' pMode changes nothing.
    ''' </summary>
    Public Sub DisplayAudioMain(ByVal pMode As Integer)
        Dim offset As Integer

        ' With stCheck(50) off, the method returns without touching any control.
        If stCheck(50) Then

            Try
                ' S-series models are drawn entirely by the loader, and none of the controls below
                ' are touched here.
                If IsIXMETOR_SSeries() Then
                    IXMETOR_SSeriesMainFormLoader.DisplayAudioMain(pMode)

                Else
                    Select Case stMachineType
                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                            ' On these four models, two banks of four levels share the same four
                            ' trackbars. The first bank reads stAudioLevel(pMode - 1); otherwise
                            ' the index is shifted by 4.
                            If AudioOutputSwitchingStatus = AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput Then
                                Select Case pMode
                                    Case 1 'CH1 Ch1-8
                                        ' Setting TrackBar.Value outside its Minimum and Maximum
                                        ' throws ArgumentOutOfRangeException. Here such an
                                        ' exception reaches the Catch below and is dropped
                                        ' silently, leaving the controls unchanged.
                                        trkBarOut1.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                        trkBarOut1.Refresh()
                                        lblOut1.Text = stAudioLevel(pMode - 1) & "dB"
                                    Case 2 'CH2 Ch9-16
                                        trkBarOut2.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                        trkBarOut2.Refresh()
                                        lblOut2.Text = stAudioLevel(pMode - 1) & "dB"
                                    Case 3 'CH3
                                        trkBarOut3.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                        trkBarOut3.Refresh()
                                        lblOut3.Text = stAudioLevel(pMode - 1) & "dB"
                                    Case 4 'CH4
                                        trkBarOut4.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                        trkBarOut4.Refresh()
                                        lblOut4.Text = stAudioLevel(pMode - 1) & "dB"
                                End Select
                            Else

                                Select Case pMode
                                    Case 1 'CH1 Ch5-8
                                        ' Second bank: for example, pMode 2 reads stAudioLevel(5),
                                        ' so a level of -10 dB puts the trackbar at 50.
                                        trkBarOut1.Value = stAudioLevel(pMode - 1 + 4) + TRACKBAR_OFFSET
                                        trkBarOut1.Refresh()
                                        lblOut1.Text = stAudioLevel(pMode - 1 + 4) & "dB"
                                    Case 2 'CH2 Ch13-16
                                        trkBarOut2.Value = stAudioLevel(pMode - 1 + 4) + TRACKBAR_OFFSET
                                        trkBarOut2.Refresh()
                                        lblOut2.Text = stAudioLevel(pMode - 1 + 4) & "dB"
                                    Case 3 'CH3
                                        trkBarOut3.Value = stAudioLevel(pMode - 1 + 4) + TRACKBAR_OFFSET
                                        trkBarOut3.Refresh()
                                        lblOut3.Text = stAudioLevel(pMode - 1 + 4) & "dB"
                                    Case 4 'CH4
                                        trkBarOut4.Value = stAudioLevel(pMode - 1 + 4) + TRACKBAR_OFFSET
                                        trkBarOut4.Refresh()
                                        lblOut4.Text = stAudioLevel(pMode - 1 + 4) & "dB"
                                End Select
                            End If
                        Case IXMETOR_701AMP
                            ' This model uses a larger offset but a single bank, always reading
                            ' stAudioLevel(pMode - 1).
                            offset = 100
                            Select Case pMode
                                Case 1 'CH1 Ch1-8
                                    trkBarOut1.Value = stAudioLevel(pMode - 1) + offset
                                    trkBarOut1.Refresh()
                                    lblOut1.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 2 'CH2 Ch9-16
                                    trkBarOut2.Value = stAudioLevel(pMode - 1) + offset
                                    trkBarOut2.Refresh()
                                    lblOut2.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 3 'CH3
                                    trkBarOut3.Value = stAudioLevel(pMode - 1) + offset
                                    trkBarOut3.Refresh()
                                    lblOut3.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 4 'CH4
                                    trkBarOut4.Value = stAudioLevel(pMode - 1) + offset
                                    trkBarOut4.Refresh()
                                    lblOut4.Text = stAudioLevel(pMode - 1) & "dB"
                            End Select
                        ' All other models use TRACKBAR_OFFSET and the first four levels only.
                        Case Else
                            Select Case pMode
                                Case 1 'CH1
                                    trkBarOut1.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                    trkBarOut1.Refresh()
                                    lblOut1.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 2 'CH2
                                    trkBarOut2.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                    trkBarOut2.Refresh()
                                    lblOut2.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 3 'CH3
                                    trkBarOut3.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                    trkBarOut3.Refresh()
                                    lblOut3.Text = stAudioLevel(pMode - 1) & "dB"
                                Case 4 'CH4
                                    trkBarOut4.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                                    trkBarOut4.Refresh()
                                    lblOut4.Text = stAudioLevel(pMode - 1) & "dB"
                            End Select
                    End Select
                End If
            Catch ex As Exception
                '2014.05.16 メインパネル画面を開くと落ちることがある
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Brings all four trackbars and labels in line with stAudioLevel, using the same bank and
    ''' offset rules as DisplayAudioMain. A control is written and refreshed only when its shown
    ''' value differs, so repeated calls with unchanged levels cause no redraw.
    ''' </summary>
    Private Sub RefreshAudioMain()
        Dim myTrackBar() As TrackBar = New TrackBar() {trkBarOut1, _
                                                  trkBarOut2, _
                                                  trkBarOut3, _
                                                  trkBarOut4}
        Dim myLabel() As Label = New Label() {lblOut1, lblOut2, lblOut3, lblOut4}
        Dim offset As Integer
        Dim i As Integer

        ' Same gate as DisplayAudioMain: with stCheck(50) off, nothing is updated.
        If stCheck(50) Then
            ' The loader is called here whatever the model is. When its result converts to True,
            ' nothing more is done in this method.
            If Not CBool(IXMETOR_SSeriesMainFormLoader.RunRefreshAudioMain()) Then
                Select Case stMachineType
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        ' LoadFlag is 1 while the controls are being changed and becomes 2 once
                        ' they are done. The default branch below does not touch LoadFlag.
                        LoadFlag = 1
                        If AudioOutputSwitchingStatus = AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput Then
                            ' Index i covers both the trackbar and the level: element 0 is output
                            ' 1 and reads stAudioLevel(0).
                            For i = 0 To myTrackBar.Count - 1
                                If myTrackBar(i).Value <> stAudioLevel(i) + TRACKBAR_OFFSET Then
                                    myTrackBar(i).Value = stAudioLevel(i) + TRACKBAR_OFFSET
                                    myTrackBar(i).Refresh()
                                End If
                            Next

                            For i = 0 To myLabel.Count - 1
                                If myLabel(i).Text <> stAudioLevel(i) & "dB" Then
                                    myLabel(i).Text = stAudioLevel(i) & "dB"
                                End If
                            Next
                        Else
                            ' Second bank: trackbar i shows stAudioLevel(i + 4), so output 1 reads
                            ' level 4 and output 4 reads level 7.
                            For i = 0 To myTrackBar.Count - 1
                                If myTrackBar(i).Value <> stAudioLevel(i + 4) + TRACKBAR_OFFSET Then
                                    myTrackBar(i).Value = stAudioLevel(i + 4) + TRACKBAR_OFFSET
                                    myTrackBar(i).Refresh()
                                End If
                            Next

                            For i = 0 To myLabel.Count - 1
                                If myLabel(i).Text <> stAudioLevel(i + 4) & "dB" Then
                                    myLabel(i).Text = stAudioLevel(i + 4) & "dB"
                                End If
                            Next
                        End If
                        LoadFlag = 2
                    Case IXMETOR_701AMP
                        ' As for the 620x models, but every position uses offset 100, so a 0 dB
                        ' level places the trackbar at 100.
                        offset = 100
                        LoadFlag = 1
                        If AudioOutputSwitchingStatus = AudioOutputSwitchingStatusEnum.displayOneToFourAudioOutput Then
                            For i = 0 To myTrackBar.Count - 1
                                If myTrackBar(i).Value <> stAudioLevel(i) + offset Then
                                    myTrackBar(i).Value = stAudioLevel(i) + offset
                                    myTrackBar(i).Refresh()
                                End If
                            Next

                            For i = 0 To myLabel.Count - 1
                                If myLabel(i).Text <> stAudioLevel(i) & "dB" Then
                                    myLabel(i).Text = stAudioLevel(i) & "dB"
                                End If
                            Next
                        Else
                            For i = 0 To myTrackBar.Count - 1
                                If myTrackBar(i).Value <> stAudioLevel(i + 4) + offset Then
                                    myTrackBar(i).Value = stAudioLevel(i + 4) + offset
                                    myTrackBar(i).Refresh()
                                End If
                            Next

                            For i = 0 To myLabel.Count - 1
                                If myLabel(i).Text <> stAudioLevel(i + 4) & "dB" Then
                                    myLabel(i).Text = stAudioLevel(i + 4) & "dB"
                                End If
                            Next
                        End If
                        LoadFlag = 2
                    ' Other models always use the first bank and TRACKBAR_OFFSET, and they take no
                    ' notice of AudioOutputSwitchingStatus.
                    Case Else
                        For i = 0 To myTrackBar.Count - 1
                            If myTrackBar(i).Value <> stAudioLevel(i) + TRACKBAR_OFFSET Then
                                myTrackBar(i).Value = stAudioLevel(i) + TRACKBAR_OFFSET
                                myTrackBar(i).Refresh()
                            End If
                        Next

                        For i = 0 To myLabel.Count - 1
                            If myLabel(i).Text <> stAudioLevel(i) & "dB" Then
                                myLabel(i).Text = stAudioLevel(i) & "dB"
                            End If
                        Next
                End Select
            End If
        End If
    End Sub


End Class
End Namespace
