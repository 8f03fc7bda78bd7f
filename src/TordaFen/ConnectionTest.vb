Namespace TordaFen
Public Class ConnectionTest
    Implements IConnectionTest
    '!!!Connection Tests!!!
    Function mSendMessage(pMsg As String, pWaitFlag As Boolean, pTime As Integer, pChkFlag As Boolean, pMsgFlag As Boolean) As String Implements IConnectionTest.mSendMessage

        '送信
        mSendMessage = pMsg
        mCheckMessage(pMsg, True)
    End Function

    Private Sub mCheckMessage(ByVal pMsg As String, ByVal pMsgFlag As Boolean) Implements IConnectionTest.mCheckMessage
        Dim lCount As Integer
        Dim bParam(256) As Integer
        Dim sParam(256) As String
        Dim work_ch1(128) As Integer
        Dim work_ch2(128) As Integer
        Dim work_buf1(31) As Integer
        Dim work_buf2(31) As Integer
        Dim i_work As Integer
        Dim work_str As String
        Dim lLoop As Integer
        Dim lCount_ch As Integer
        Dim lScn As Integer
        work_str = ""
        For lLoop = 0 To 3
            work_str = work_str & Mid(pMsg, InStr(pMsg, "@") + lLoop, 1)
        Next

        For lCount = 0 To 255
            bParam(lCount) = 0
            sParam(lCount) = ""
        Next

        If InStr(work_str, "@SSW") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            If bParam(0) < 10 Then
                For lLoop = 0 To lCount_ch - 1
                    frmMainPanel.DisplayVideo(work_ch2(lLoop), stVideoCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                    stVideoCh(work_ch2(lLoop) - 1) = work_ch1(lLoop)
                Next

                For lLoop = 0 To lCount_ch - 1
                    frmMainPanel.DisplayAudio(work_ch2(lLoop), stAudioCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                    stAudioCh(work_ch2(lLoop) - 1) = work_ch1(lLoop)
                Next
            End If

            Call mClearInfoMessage()
            frmMainPanel.tmExec.Enabled = False
            Exit Sub
        End If

        If InStr(work_str, "@SSV") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            If bParam(0) < 10 Then
                For lLoop = 0 To lCount_ch - 1
                    frmMainPanel.DisplayVideo(work_ch2(lLoop), stVideoCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                Next
            End If
            Call mClearInfoMessage()
            frmMainPanel.tmExec.Enabled = False

            Exit Sub
        End If

        If InStr(work_str, "@SSA") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            If bParam(0) < 10 Then
                For lLoop = 0 To lCount_ch - 1
                    frmMainPanel.DisplayAudio(work_ch2(lLoop), stAudioCh(work_ch2(lLoop) - 1), work_ch1(lLoop))
                Next
            End If
            Call mClearInfoMessage()
            frmMainPanel.tmExec.Enabled = False
            Exit Sub
        End If

        If InStr(work_str, "@SBR") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).Britness = bParam(1)
            Exit Sub
        End If

        If InStr(work_str, "@GCO") <> 0 Or InStr(work_str, "@SCO") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).ContrastRed = bParam(1)
            gVideoInput.VideoInput(bParam(0) - 1).ContrastGreen = bParam(2)
            gVideoInput.VideoInput(bParam(0) - 1).ContrastBlue = bParam(3)
            Exit Sub
        End If

        If InStr(work_str, "@SHU") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).Hue = bParam(1)
            Exit Sub
        End If

        If InStr(work_str, "@SST") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).Saturation = bParam(1)
            Exit Sub
        End If
        If InStr(work_str, "@SSU") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).SetupLevel = bParam(1)
            Exit Sub
        End If
        If InStr(work_str, "@SDT") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).DegitalInputSurveillance = bParam(1)
            Exit Sub
        End If

        If InStr(work_str, "@SHE") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).HDCP = bParam(1)
            Exit Sub
        End If

        If InStr(work_str, "@GIQ") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                gVideoInput.VideoInput(lLoop).Equlaizer = bParam(lLoop)
            Next
            Exit Sub
        End If

        If InStr(work_str, "@SIQ") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(work_ch1(lLoop) - 1).Equlaizer = work_ch2(lLoop)
            Next
            Exit Sub
        End If

        If InStr(work_str, "@GAI") <> 0 Then
            Select Case stMachineType
                Case 10
                    Exit Sub

                Case 11
                    Exit Sub

                Case 4 To 9
                    lCount = mGetParam(pMsg, bParam)
                    For lLoop = 0 To lCount - 1
                        gVideoInput.VideoInput(lLoop + 5).Kind = bParam(lLoop)
                    Next

                Case 14, 15
                    lCount = mGetParam(pMsg, bParam)
                    For lLoop = 0 To lCount - 1
                        gVideoInput.VideoInput(lLoop + 3).Kind = bParam(lLoop)
                    Next

                Case 12, 13
                    lCount = mGetParam(pMsg, bParam)
                    If lCount = 3 Then
                        For lLoop = 0 To lCount - 1
                            gVideoInput.VideoInput(lLoop + 4).Kind = bParam(lLoop)
                        Next
                    ElseIf lCount = 2 Then
                        For lLoop = 0 To lCount - 1
                            gVideoInput.VideoInput(lLoop + 5).Kind = bParam(lLoop)
                        Next
                    Else
                        Exit Sub
                    End If
            End Select

            Exit Sub

        End If

        If InStr(work_str, "@GID") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                gVideoInput.VideoInput(lLoop).InputSurveillance = bParam(lLoop)

            Next
            Exit Sub
        End If

        If InStr(work_str, "@GIN") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(4).Digital = bParam(0)
            Exit Sub
        End If

        If InStr(work_str, "@GBR") <> 0 Or InStr(work_str, "@GCO") <> 0 _
           Or InStr(work_str, "@GHU") <> 0 Or InStr(work_str, "@GST") <> 0 _
           Or InStr(work_str, "@GSU") <> 0 Or InStr(work_str, "@GDT") <> 0 _
           Or InStr(work_str, "@GHE") <> 0 Or InStr(work_str, "@GIQ") <> 0 _
           Or InStr(work_str, "@GAI") <> 0 Or InStr(work_str, "@GID") <> 0 _
           Or InStr(work_str, "@GIN") <> 0 Or InStr(work_str, "@GSW") <> 0 Then
            Exit Sub
        End If


        If InStr(work_str, "@SSL") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            For lLoop = 0 To lCount_ch - 1
                If stAudioLevel(work_ch1(lLoop) - 1) <> work_ch2(lLoop) Then
                    stAudioLevel(work_ch1(lLoop) - 1) = work_ch2(lLoop)
                    frmMainPanel.DisplayAudioMain(work_ch1(lLoop))
                End If
            Next

            Call mClearInfoMessage()
            Exit Sub
        End If

        If InStr(work_str, "@SAM") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            For lLoop = 0 To lCount_ch - 1
                frmMainPanel.DisplayMute(work_ch1(lLoop), work_ch2(lLoop))
                stMute(work_ch1(lLoop) - 1) = work_ch2(lLoop)
            Next

            Call mClearInfoMessage()
            Exit Sub
        End If


        If InStr(work_str, "@SMD") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    i_work = bParam(lLoop)
                Else
                    If i_work >= 1 Then
                        gAudioOutput(i_work - 1).MultiAudio = bParam(lLoop)
                    End If
                End If
            Next
            Exit Sub
        End If


        If InStr(work_str, "@SAT") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            lCount_ch = 0
            For lLoop = 0 To CInt((lCount / 3 - 1))
                i_work = bParam(lCount_ch)
                lCount_ch = lCount_ch + 1
                If i_work >= 1 Then
                    gAudioOutput(lLoop).TestTone = bParam(lCount_ch)
                    lCount_ch = lCount_ch + 1
                    gAudioOutput(lLoop).Speeker = bParam(lCount_ch)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            Exit Sub
        End If

        If InStr(work_str, "@SDO") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    i_work = bParam(lLoop)
                Else
                    If i_work >= 1 Then
                        gAudioOutput(i_work - 1).Connecter = bParam(lLoop)
                    End If
                End If
            Next
            Exit Sub
        End If

        If InStr(work_str, "@SLO") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    i_work = bParam(lLoop)
                Else
                    If i_work >= 1 Then
                        gAudioOutput(i_work - 1).LipSync = bParam(lLoop)
                    End If
                End If
            Next
            Exit Sub
        End If

        If InStr(work_str, "@SSF") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    i_work = bParam(lLoop)
                Else
                    If i_work >= 1 Then
                        gAudioOutput(i_work - 1).SamplingFreq = bParam(lLoop)
                    End If
                End If
            Next
            Exit Sub
        End If


        If InStr(work_str, "@SFD") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            Select Case stMachineType

                Case 11
                    Exit Sub

                Case 4 To 10
                    For lLoop = 0 To lCount - 1
                        gAudioOutput(lLoop).SamplingFreqStatus = bParam(lLoop)
                    Next
                    Exit Sub

                Case 13, 15
                    gAudioOutput(0).SamplingFreqStatus = bParam(0)

                Case 12, 14
                    gAudioOutput(0).SamplingFreqStatus = bParam(0)
                    gAudioOutput(1).SamplingFreqStatus = bParam(1)
                Case 16
                    For lLoop = 0 To lCount - 1
                        If lLoop Mod 2 = 0 Then
                            i_work = bParam(lLoop)
                        Else
                            If i_work >= 1 Then
                                gAudioOutput(i_work - 1).SamplingFreqStatus = bParam(lLoop)
                            End If
                        End If
                    Next
            End Select
            Exit Sub
        End If

        If InStr(work_str, "@GAO") <> 0 Or InStr(work_str, "@GMD") <> 0 _
           Or InStr(work_str, "@GAT") <> 0 Or InStr(work_str, "@GDO") <> 0 _
           Or InStr(work_str, "@GLO") <> 0 Or InStr(work_str, "@GSF") <> 0 _
           Or InStr(work_str, "@GFD") <> 0 Then
            Exit Sub
        End If

        If InStr(work_str, "@SSO") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gAudioInput(work_ch1(lLoop) - 1).Level = work_ch2(lLoop)
            Next
            Call mClearInfoMessage()
            Exit Sub
        End If
        If InStr(work_str, "@SAS") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gAudioInput(work_ch1(lLoop) - 1).InputSource = work_ch2(lLoop)
            Next
            Call mClearInfoMessage()
            Exit Sub
        End If
        If InStr(work_str, "@SSD") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                gAudioInput(lLoop).InputSourceStatus = bParam(lLoop)
            Next
            Call mClearInfoMessage()
            Exit Sub
        End If
        If InStr(work_str, "@SLY") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gAudioInput(work_ch1(lLoop) - 1).LipSync = work_ch2(lLoop)
            Next
            Call mClearInfoMessage()
            Exit Sub
        End If

        If InStr(work_str, "@GSO") <> 0 Or InStr(work_str, "@GAS") <> 0 _
           Or InStr(work_str, "@GSD") <> 0 Or InStr(work_str, "@GLY") <> 0 Then
            Exit Sub
        End If

        If InStr(work_str, "@SED") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next

            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(work_ch1(lLoop) - 1).EDID = work_ch2(lLoop)
            Next

            Exit Sub
        End If
        If InStr(work_str, "@SVF") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(work_ch1(lLoop) - 1).PC = work_ch2(lLoop)
            Next
            Exit Sub
        End If
        If InStr(work_str, "@SHF") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(work_ch1(lLoop) - 1).AV = work_ch2(lLoop)
            Next
            Exit Sub
        End If
        If InStr(work_str, "@SDI") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            If lCount Mod 2 <> 0 Then
                GoTo Error_Msg
            End If
            lCount_ch = 0
            For lLoop = 0 To lCount - 1
                If lLoop Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
            Next
            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(work_ch1(lLoop) - 1).DeepColor = work_ch2(lLoop)
            Next
            Exit Sub
        End If
        If InStr(work_str, "@SAF") <> 0 Then
            lCount = mGetParam(pMsg, bParam)
            For lLoop = 0 To 6
                gVideoInput.VideoInput(bParam(0) - 1).Audio(lLoop) = -1
                gVideoInput.VideoInput(bParam(0) - 1).Freq(lLoop) = -1
            Next
            lCount_ch = 0
            lScn = 0
            For lLoop = 1 To lCount - 1
                If lScn Mod 2 = 0 Then
                    work_ch1(lCount_ch) = bParam(lLoop)
                Else
                    work_ch2(lCount_ch) = bParam(lLoop)
                    lCount_ch = lCount_ch + 1
                End If
                lScn = lScn + 1
            Next
            For lLoop = 0 To lCount_ch - 1
                gVideoInput.VideoInput(bParam(0) - 1).Audio(lLoop) = work_ch1(lLoop)
                gVideoInput.VideoInput(bParam(0) - 1).Freq(lLoop) = work_ch2(lLoop)
            Next
            Exit Sub
        End If
        If InStr(work_str, "@SSP") <> 0 Then
            lCount = mGetParam(pMsg, bParam)

            gVideoInput.VideoInput(bParam(0) - 1).SpeakerCount = bParam(1)
            gVideoInput.VideoInput(bParam(0) - 1).SpeakerPositionCount = lCount - 2
            For lLoop = 2 To lCount - 1
                gVideoInput.VideoInput(bParam(0) - 1).SpeakerPosition(lLoop - 2) = bParam(lLoop)
            Next

            Exit Sub
        End If
        If InStr(work_str, "@SES") <> 0 Then
            lCount = mGetParamString(pMsg, sParam)

            Output(Val(sParam(0)) - 1).EdidMoniterStatus(0) = ""
            Output(Val(sParam(0)) - 1).EdidMoniterStatus(1) = ""
            Output(Val(sParam(0)) - 1).EdidMoniterStatus(2) = ""
            Output(Val(sParam(0)) - 1).EdidMoniterStatus(3) = ""
            Output(Val(sParam(0)) - 1).EdidMoniterStatus(4) = ""
            Output(Val(sParam(0)) - 1).EdidMoniterStatus(5) = ""

            For lLoop = 2 To lCount - 1
                Output(Val(sParam(0)) - 1).EdidMoniterStatus(lLoop - 2) = sParam(lLoop)
            Next

            Exit Sub
        End If
        If InStr(work_str, "@GED") <> 0 Or InStr(work_str, "@GVF") <> 0 _
           Or InStr(work_str, "@GHF") <> 0 Or InStr(work_str, "@GDI") <> 0 _
           Or InStr(work_str, "@GAF") <> 0 Or InStr(work_str, "@GSP") <> 0 _
           Or InStr(work_str, "@GES") <> 0 Then
            Exit Sub
        End If

        Exit Sub

Error_Msg:
        Call MsgBox("Test_Error")

    End Sub
End Class
End Namespace
