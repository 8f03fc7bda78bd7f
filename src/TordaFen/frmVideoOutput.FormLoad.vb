Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Private Sub frmOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag stays 0 during load and becomes 2 at the end. SetcmbResolution uses it to
        ' ignore change events fired while loading.
        LoadFlag = EnumLoadFlag.InLoad

        ' The device is only queried when gGIVFlag is set. Otherwise the lists are filled from the
        ' values already held.
        If gGIVFlag Then
            GetVideoFunctionModeCommand()
            GetOutputCommand()
        End If

        'Load Resolution
        LoadcmbResolution2(cmbResolution1)
        LoadcmbResolution2(cmbResolution2)
        LoadcmbResolution2(cmbResolution3)
        LoadcmbResolution2(cmbResolution4)

        'Load CEC Control
        LoadCECConnec(cmbCECConnect1)
        LoadCECConnec(cmbCECConnect2)
        LoadCECConnec(cmbCECConnect3)
        LoadCECConnec(cmbCECConnect4)

        LoadCECConnec(cmbCECConnect5)
        LoadCECConnec(cmbCECConnect6)
        LoadCECConnec(cmbCECConnect7)
        LoadCECConnec(cmbCECConnect8)

        LoadCECConnec(cmbCECConnect1A)
        LoadCECConnec(cmbCECConnect1B)
        LoadCECConnec(cmbCECConnect2A)
        LoadCECConnec(cmbCECConnect2B)

        'Limit Output Tab Count
        With tabOutputTiming1
            ' Any value other than 1-3, including 4, keeps all four pages. The control must start
            ' with at least four pages.
            Select Case stOutputMax
                Case 3
                    ' Pages are removed from the highest index down, because each RemoveAt shifts
                    ' later pages left. Removing 1 before 3 would delete the wrong pages or go out
                    ' of range.
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                Case 2
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                Case 1
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                    .TabPages.RemoveAt(1) '	Remove 2th Page
            End Select
        End With

        With tabOutputTiming2
            Select Case stMachineType
                ' tabOutputTiming2 must start with at least nine pages for these removals.
                Case IXMETOR_804FD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    .TabPages.RemoveAt(8)
                Case IXMETOR_502, IXMETOR_501
                    .TabPages.RemoveAt(8) '	Remove 9th Page
                    .TabPages.RemoveAt(7) '	Remove 8th Page
                    .TabPages.RemoveAt(6) '	Remove 7th Page
                    .TabPages.RemoveAt(5) '	Remove 6th Page
                Case IXMETOR_702, IXMETOR_701, IXMETOR_701UHD, IXMETOR_702UHD
                    .TabPages.RemoveAt(8) '	Remove 9th Page
                    .TabPages.RemoveAt(7) '	Remove 8th Page
            End Select
        End With

        'Limit Output Tab Count
        With TabImageEffect
            Select Case stOutputMax
                Case 3
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                Case 2
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                Case 1
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                    .TabPages.RemoveAt(1) '	Remove 2th Page
            End Select
        End With

        ' TabOutputSetting must start with twelve pages, because the removals address indexes up
        ' to 11.
        With TabOutputSetting
            Select Case stMachineType
                Case IXMETOR_804FD
                    ' Renaming uses the page indexes from before any removal, so it must run
                    ' before the RemoveAt calls below.
                    .TabPages(0).Text = My.Resources.STR_OUT & "1A"
                    .TabPages(1).Text = My.Resources.STR_OUT & "2A"
                    .TabPages(2).Text = My.Resources.STR_OUT & "3A"
                    .TabPages(3).Text = My.Resources.STR_OUT & "4A"
                    .TabPages(4).Text = My.Resources.STR_OUT & "1B"
                    .TabPages(5).Text = My.Resources.STR_OUT & "2B"
                    .TabPages(6).Text = My.Resources.STR_OUT & "3B"
                    .TabPages(7).Text = My.Resources.STR_OUT & "4B"
                    .TabPages.RemoveAt(11) '	Remove 12th Page
                    .TabPages.RemoveAt(10) '	Remove 11th Page
                    .TabPages.RemoveAt(9) '	Remove 10th Page
                    .TabPages.RemoveAt(8) '	Remove 9th Page
                    ' Option 0 keeps only 1A-4A, option 2 keeps 1A-2B, and any other value keeps
                    ' all eight pages.
                    Select Case stIXMETOR804FDOpt
                        Case 0
                            .TabPages.RemoveAt(7) '	Remove 8th Page: Out 4B
                            .TabPages.RemoveAt(6) '	Remove 7th Page: Out 3B
                            .TabPages.RemoveAt(5) '	Remove 6th Page: Out 2B
                            .TabPages.RemoveAt(4) '	Remove 5th Page: Out 1B
                        Case 2 '	IXMETOR-804F-D2GK
                            .TabPages.RemoveAt(7) '	Remove 8th Page: Out 4B
                            .TabPages.RemoveAt(6) '	Remove 7th Page: Out 3B
                    End Select
                ' Removing 10-11 and then 0-7 leaves only the two pages that started at indexes 8
                ' and 9.
                Case IXMETOR_701, IXMETOR_501, IXMETOR_701UHD, IXMETOR_801UHD
                    .TabPages.RemoveAt(11) '	Remove 12th Page
                    .TabPages.RemoveAt(10) '	Remove 11th Page

                    .TabPages.RemoveAt(7) '	Remove 8th Page
                    .TabPages.RemoveAt(6) '	Remove 7th Page
                    .TabPages.RemoveAt(5) '	Remove 6th Page
                    .TabPages.RemoveAt(4) '	Remove 5th Page
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                    .TabPages.RemoveAt(1) '	Remove 2th Page
                    .TabPages.RemoveAt(0) '	Remove 1th Page

                ' Removing 0-7 leaves the four pages that started at indexes 8-11.
                Case IXMETOR_702, IXMETOR_502, IXMETOR_702UHD, IXMETOR_802UHD
                    .TabPages.RemoveAt(7) '	Remove 8th Page
                    .TabPages.RemoveAt(6) '	Remove 7th Page
                    .TabPages.RemoveAt(5) '	Remove 6th Page
                    .TabPages.RemoveAt(4) '	Remove 5th Page
                    .TabPages.RemoveAt(3) '	Remove 4th Page
                    .TabPages.RemoveAt(2) '	Remove 3th Page
                    .TabPages.RemoveAt(1) '	Remove 2th Page
                    .TabPages.RemoveAt(0) '	Remove 1th Page
                Case Else
                    '----------- Rename Text ---------------------------
                    .TabPages(0).Text = My.Resources.STR_OUT & "1"
                    .TabPages(1).Text = My.Resources.STR_OUT & "2"
                    .TabPages(2).Text = My.Resources.STR_OUT & "3"
                    .TabPages(3).Text = My.Resources.STR_OUT & "4"
                    '----------- Set Output Tab ------------------------
                    .TabPages.RemoveAt(11) '	Remove 12th Page
                    .TabPages.RemoveAt(10) '	Remove 11th Page
                    .TabPages.RemoveAt(9) '	Remove 10th Page
                    .TabPages.RemoveAt(8) '	Remove 9th Page
                    .TabPages.RemoveAt(7) '	Remove 8th Page
                    .TabPages.RemoveAt(6) '	Remove 7th Page
                    .TabPages.RemoveAt(5) '	Remove 6th Page
                    .TabPages.RemoveAt(4) '	Remove 5th Page
                    Select Case stOutputMax
                        Case 3
                            .TabPages.RemoveAt(3) '	Remove 4th Page: Out 4
                        Case 2
                            .TabPages.RemoveAt(3) '	Remove 4th Page: Out 4
                            .TabPages.RemoveAt(2) '	Remove 3th Page: Out 3
                        Case 1
                            .TabPages.RemoveAt(3) '	Remove 4th Page: Out 4
                            .TabPages.RemoveAt(2) '	Remove 3th Page: Out 3
                            .TabPages.RemoveAt(1) '	Remove 2th Page: Out 2
                    End Select
            End Select

        End With


        ' This list is the union of the two cases that keep only the later TabOutputSetting pages.
        ' These models fill the A-suffixed switching combos instead of 1-4.
        Select Case stMachineType
            Case IXMETOR_701, IXMETOR_501, IXMETOR_701UHD, IXMETOR_801UHD, IXMETOR_702, IXMETOR_502, IXMETOR_702UHD, IXMETOR_802UHD
                LoadVideoSwitching(cmbVideoSwitching1A)
                ' Only the switching lists for outputs that still have a tab are filled.
                If stOutputMax >= 2 Then
                    LoadVideoSwitching(cmbVideoSwitching2A)
                End If
            Case Else
                LoadVideoSwitching(cmbVideoSwitching1)
                If stOutputMax >= 2 Then
                    LoadVideoSwitching(cmbVideoSwitching2)
                End If
                If stOutputMax >= 3 Then
                    LoadVideoSwitching(cmbVideoSwitching3)
                End If
                If stOutputMax >= 4 Then
                    LoadVideoSwitching(cmbVideoSwitching4)
                End If
        End Select

        ' The frame lock control is shown only for type 10.
        Select Case stMachineType
            Case IXMETOR_804FD
                lblFrameLock.Visible = True
                cmbFrameLock.Visible = True
            Case Else
                lblFrameLock.Visible = False
                cmbFrameLock.Visible = False
        End Select
        '	Initial Data
        gTaskFlag(25) = True
        LoadOutputTiming()
        LoadEffect() '-- Load ',& Effect & Init Combo Box '----------------------------------------------------"
        LoadOutputSetting()
        '20151028 Add
        SizingContorls()

        '20200507
        frmMainPanel.ToolStripStatusMsg(Color.Black, "", 0)
        ' Without gGIVFlag no device data was read, so the whole tab control is disabled.
        If Not gGIVFlag Then
            TabControl1.Enabled = False
        Else
            TabControl1.Enabled = True
        End If

        SetFrameLock()
        '-------------------------------
        If stMachineType = IXMETOR_6203 Or stMachineType = IXMETOR_6204 Or stMachineType = IXMETOR_6206 Or stMachineType = IXMETOR_6208 Then
            SelectOutputTiming()
        End If
        '-----------------------
        LoadFlag = EnumLoadFlag.noEvent

    End Sub


    ''' <summary>
    ''' pOutCh is 1-based. pInitFlag True shows the stored status without querying the device.
    ''' </summary>
    Private Sub SetcmbResolution(pOutCh As Integer, ByRef pCombox As ComboBox, pLabel As Label, pInitFlag As Boolean)
        '---------------------------------------------------------------
        '   Set Resolution Status On Combho Box
        '---------------------------------------------------------------
        Dim tStr As String
        Try

            If pInitFlag = False Then
                ' LoadFlag is only 2 once frmOutput_Load has finished, so events raised while the
                ' lists are being filled do not send @GTD. An init call skips this check and the
                ' device query.
                If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub

                If gGIVFlag Then
                    rMsg = mSendMessage("@GTD", True, 5, False, True)
                    ' With no reply the label keeps its old text. Without gGIVFlag no query is
                    ' sent, and the stored Output data is shown as it is.
                    If rMsg = "" Then Exit Sub
                End If

            End If

            Select Case stMachineType
                Case IXMETOR_804FD
                    ' On type 10 with option 0, only the first entry shows the reported
                    ' resolution. With other options, the first two entries show it.
                    If pCombox.SelectedIndex = 0 Or (pCombox.SelectedIndex = 1 And stIXMETOR804FDOpt <> 0) Then
                        ' ResolutionStatus is 1-based, so subtract 1 to get the list index.
                        ' Example: a status of 3 reads stAspectString(2). A status of 0 gives
                        ' index -1, and the Catch then leaves the label unchanged.
                        tStr = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                        pLabel.Text = "*" & tStr
                    Else
                        pLabel.Text = ""
                    End If
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    If pCombox.SelectedIndex = 0 Or pCombox.SelectedIndex = 1 Then
                        tStr = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                        pLabel.Text = "*" & tStr
                    Else
                        pLabel.Text = ""
                    End If
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    If pCombox.SelectedIndex = 0 Or pCombox.SelectedIndex = 1 Then
                        ' These models offset the status by 2, so a status of 3 reads
                        ' stAspectString(1).
                        tStr = stAspectString(Output(pOutCh - 1).ResolutionStatus - 2)
                        pLabel.Text = "*" & tStr
                    Else
                        pLabel.Text = ""
                    End If
                Case Else
                    If pCombox.SelectedIndex = 0 Then
                        ' Output 2 of type 7 never shows a reported resolution.
                        If stMachineType = IXMETOR_5402SL And pOutCh = 2 Then
                            pLabel.Text = ""
                        Else
                            tStr = stAspectString(Output(pOutCh - 1).ResolutionStatus - 1)
                            pLabel.Text = "*" & tStr
                        End If
                    Else
                        pLabel.Text = ""
                    End If
            End Select
        Catch ex As Exception
            ' Errors are only written to the console. The label keeps its previous text.
            Console.Write("SetcmbResolution Error= " & ex.Message)
        End Try
    End Sub

    Private Function GetResolutionCmbIndex(pNo As Integer) As Integer
        '--------------------------------------------------------------
        '   Get combox Index From Resolution No Table
        '--------------------------------------------------------------
        Dim I As Integer
        Dim tIndex As Integer
        tIndex = 0
        ' wResolution must have at least 51 elements. The first match wins. No match returns 0,
        ' which looks the same as a match at index 0.
        For I = 0 To 50
            If wResolution(I) = pNo Then
                tIndex = I
                Exit For
            End If
        Next
        Return tIndex
    End Function

End Class
End Namespace
