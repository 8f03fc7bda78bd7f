' Controls which tabs of the main panel are shown, and redraws its routing indicators and audio
' output controls from state held elsewhere in the class. Each Display...TabFlag method reads one
' stCheck entry and shows or hides a fixed tab page through _tabPageManager. The Command variant
' also redraws nine command entries when its tab is visible. The clear methods turn every video
' and audio indicator gray, so later calls can light only the active ones. DisplayAudioMain copies
' one output's stored level onto its trackbar and dB label.
Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

#Region "TabPageに合わせて変更の必要があります・・"
    ''' <summary>
    ''' Finds a tab page by its naming rule: pNo 3 looks for a page named "Tab3". The loop scans
    ''' every page without stopping, so if several pages share that name the last index wins. It
    ''' returns -1 when nothing matches, including when the control has no pages.
    ''' </summary>
    Private Function GetTabIndex(ByVal pNo As Integer) As Integer
        Dim SearchText As String
        Dim I As Integer
        Dim bRet As Integer

        bRet = -1

        ''タブコントロールのタブ数だけ繰り返す
        For I = 0 To Me.TabControl1.TabCount - 1
            ''検索条件と一致するタブが見つかったらTrue
            SearchText = "Tab" & pNo
            If Me.TabControl1.TabPages(I).Name = SearchText Then
                ''一致するタブのインデックス番号を代入して抜ける
                bRet = I
            End If
        Next I

        Return bRet
    End Function

    Public Sub DisplayVideoClear()
        ' Resets ten indicators for each of the four video outputs to gray, the neutral state. Any
        ' indicator added to the form must also be listed here, or it keeps its previous color
        ' after a clear.
        Me.picVCh1OFFOut1.BackColor = Color.Gray
        Me.picVCh11Out1.BackColor = Color.Gray
        Me.picVCh12Out1.BackColor = Color.Gray
        Me.picVCh13Out1.BackColor = Color.Gray
        Me.picVCh14Out1.BackColor = Color.Gray
        Me.picVCh15Out1.BackColor = Color.Gray
        Me.picVCh16Out1.BackColor = Color.Gray
        Me.picVCh17Out1.BackColor = Color.Gray
        Me.picVCh18Out1.BackColor = Color.Gray
        Me.picVCh19Out1.BackColor = Color.Gray
        Me.picVCh1OFFOut1.BackColor = Color.Gray
        Me.picVCh11Out2.BackColor = Color.Gray
        Me.picVCh12Out2.BackColor = Color.Gray
        Me.picVCh13Out2.BackColor = Color.Gray
        Me.picVCh14Out2.BackColor = Color.Gray
        Me.picVCh15Out2.BackColor = Color.Gray
        Me.picVCh16Out2.BackColor = Color.Gray
        Me.picVCh17Out2.BackColor = Color.Gray
        Me.picVCh18Out2.BackColor = Color.Gray
        Me.picVCh19Out2.BackColor = Color.Gray
        Me.picVCh1OFFOut2.BackColor = Color.Gray
        Me.picVCh11Out3.BackColor = Color.Gray
        Me.picVCh12Out3.BackColor = Color.Gray
        Me.picVCh13Out3.BackColor = Color.Gray
        Me.picVCh14Out3.BackColor = Color.Gray
        Me.picVCh15Out3.BackColor = Color.Gray
        Me.picVCh16Out3.BackColor = Color.Gray
        Me.picVCh17Out3.BackColor = Color.Gray
        Me.picVCh18Out3.BackColor = Color.Gray
        Me.picVCh19Out3.BackColor = Color.Gray
        Me.picVCh1OFFOut3.BackColor = Color.Gray
        Me.picVCh11Out4.BackColor = Color.Gray
        Me.picVCh12Out4.BackColor = Color.Gray
        Me.picVCh13Out4.BackColor = Color.Gray
        Me.picVCh14Out4.BackColor = Color.Gray
        Me.picVCh15Out4.BackColor = Color.Gray
        Me.picVCh16Out4.BackColor = Color.Gray
        Me.picVCh17Out4.BackColor = Color.Gray
        Me.picVCh18Out4.BackColor = Color.Gray
        Me.picVCh19Out4.BackColor = Color.Gray
        Me.picVCh1OFFOut4.BackColor = Color.Gray
    End Sub

    Public Sub DisplayAudioClear()
        ' Applies the same gray reset to the audio side: ten indicators for each of outputs 1 to
        ' 4.
        Me.picACh1OFFOut1.BackColor = Color.Gray
        Me.picACh11Out1.BackColor = Color.Gray
        Me.picACh12Out1.BackColor = Color.Gray
        Me.picACh13Out1.BackColor = Color.Gray
        Me.picACh14Out1.BackColor = Color.Gray
        Me.picACh15Out1.BackColor = Color.Gray
        Me.picACh16Out1.BackColor = Color.Gray
        Me.picACh17Out1.BackColor = Color.Gray
        Me.picACh18Out1.BackColor = Color.Gray
        Me.picACh19Out1.BackColor = Color.Gray
        Me.picACh1OFFOut2.BackColor = Color.Gray
        Me.picACh11Out2.BackColor = Color.Gray
        Me.picACh12Out2.BackColor = Color.Gray
        Me.picACh13Out2.BackColor = Color.Gray
        Me.picACh14Out2.BackColor = Color.Gray
        Me.picACh15Out2.BackColor = Color.Gray
        Me.picACh16Out2.BackColor = Color.Gray
        Me.picACh17Out2.BackColor = Color.Gray
        Me.picACh18Out2.BackColor = Color.Gray
        Me.picACh19Out2.BackColor = Color.Gray
        Me.picACh1OFFOut3.BackColor = Color.Gray
        Me.picACh11Out3.BackColor = Color.Gray
        Me.picACh12Out3.BackColor = Color.Gray
        Me.picACh13Out3.BackColor = Color.Gray
        Me.picACh14Out3.BackColor = Color.Gray
        Me.picACh15Out3.BackColor = Color.Gray
        Me.picACh16Out3.BackColor = Color.Gray
        Me.picACh17Out3.BackColor = Color.Gray
        Me.picACh18Out3.BackColor = Color.Gray
        Me.picACh19Out3.BackColor = Color.Gray
        Me.picACh1OFFOut4.BackColor = Color.Gray
        Me.picACh11Out4.BackColor = Color.Gray
        Me.picACh12Out4.BackColor = Color.Gray
        Me.picACh13Out4.BackColor = Color.Gray
        Me.picACh14Out4.BackColor = Color.Gray
        Me.picACh15Out4.BackColor = Color.Gray
        Me.picACh16Out4.BackColor = Color.Gray
        Me.picACh17Out4.BackColor = Color.Gray
        Me.picACh18Out4.BackColor = Color.Gray
        Me.picACh19Out4.BackColor = Color.Gray
    End Sub

#End Region

#Region "TabPage(Command)"
    Public Sub DisplayCommandTabFlag()
        Dim tabIndex As Integer = GetTabIndex(0)

        Dim iPower As Integer

        '''' 機能 【TAB表示】 TAB表示の場合
        If stCheck(48) = False Then         '''' Command MODE=>OFF
            ' Page 0 is hidden whenever stCheck(48) is False, and its command entries are not
            ' redrawn in that case.
            Me._tabPageManager.ChangeTabPageVisible(0, False)
        Else
            Me._tabPageManager.ChangeTabPageVisible(0, True)

            ' Runs from 0 to 8 inclusive, so gToggle and gToggleStatus need at least nine entries
            ' each. Each pass redraws one command's state and then its status.
            For iPower = 0 To 8 '0-8
                DisplayCommand(iPower, gToggle(iPower))
                DisplayCommandStatus(iPower, gToggleStatus(iPower))
            Next
        End If
    End Sub
#End Region

#Region "TabPage(CrossPoint)"
    Public Sub DisplayCrossPointTabFlag()
        Dim tabIndex As Integer = GetTabIndex(1)

        '''' 機能 【TAB表示】 TAB表示の場合
        If stCheck(47) = False Then
            ' Tab page 1 follows stCheck(47) alone, and nothing on it is redrawn here.
            Me._tabPageManager.ChangeTabPageVisible(1, False)
        Else
            Me._tabPageManager.ChangeTabPageVisible(1, True)
        End If
    End Sub
#End Region

#Region "TabPage(Memory)"
    Public Sub DisplayMemoryTabFlag()
        Dim tabIndex As Integer = GetTabIndex(2)

        '''' 機能 【TAB表示】 TAB表示の場合
        If stCheck(45) = False Then
            ' Tab page 2 follows stCheck(45) in the same way.
            Me._tabPageManager.ChangeTabPageVisible(2, False)
        Else
            Me._tabPageManager.ChangeTabPageVisible(2, True)
        End If
    End Sub
#End Region

#Region "Audio"
    ''' <summary>
    ''' pMode is the output number 1 to 4 and selects the matching trackbar and label. stAudioLevel
    ''' is read at pMode - 1, so it is zero-based. Any other pMode changes nothing.
    ''' </summary>
    Public Sub DisplayAudioMain(ByVal pMode As Integer)

        Dim iCnt As Integer

        ' When stCheck(50) is False, the audio controls are left untouched.
        If stCheck(50) = False Then Exit Sub

        ' A TrackBar throws ArgumentOutOfRangeException when Value falls outside Minimum..Maximum,
        ' and the empty Catch swallows it. The label is written after the trackbar, so an
        ' out-of-range level leaves both the bar and the label showing their previous values.
        Try
            ''''オーディオOUT
            Select Case pMode

                ' Example: pMode 1 reads stAudioLevel(0). The trackbar gets that level plus
                ' TRACKBAR_OFFSET, while the label shows the raw level with "dB" appended, so a
                ' level of -10 displays as "-10dB".
                Case 1
                    ''''トラックバー表示
                    trkBarOut1.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                    trkBarOut1.Refresh()
                    ''''ラベル表示
                    lblOut1.Text = stAudioLevel(pMode - 1) & "dB"

                Case 2
                    ''''トラックバー表示
                    trkBarOut2.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                    trkBarOut2.Refresh()
                    ''''ラベル表示
                    lblOut2.Text = stAudioLevel(pMode - 1) & "dB"

                Case 3
                    ''''トラックバー表示
                    trkBarOut3.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                    trkBarOut3.Refresh()
                    ''''ラベル表示
                    lblOut3.Text = stAudioLevel(pMode - 1) & "dB"

                Case 4
                    ''''トラックバー表示
                    trkBarOut4.Value = stAudioLevel(pMode - 1) + TRACKBAR_OFFSET
                    trkBarOut4.Refresh()
                    ''''ラベル表示
                    lblOut4.Text = stAudioLevel(pMode - 1) & "dB"

            End Select

        Catch ex As Exception
            ''''エラー処理
        End Try

    End Sub
#End Region

End Class
End Namespace
