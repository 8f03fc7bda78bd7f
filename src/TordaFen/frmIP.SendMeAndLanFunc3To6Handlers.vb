' Sends the settings edited on the IP settings form to the connected device as text commands, and
' handles the LAN function 3 to 6 combo boxes. btnSet_Click validates and saves the form, then
' calls SendMeTCP and SendMeRs232c in an order set by stConnectFlag, and finally SendMeLan. Only
' when all three succeed does it call SetwData and clear the pending-change flag. SendMeLan
' compares each st address array with its w counterpart and sends only the groups that differ. The
' combo handlers block arrow-key and wheel changes, flag the form as changed, and enable or
' disable the destination fields.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form
    Private Function SendMeLan() As Boolean

        ' The default of False is what reaches the caller on either early Exit Function.
        SendMeLan = False


        Dim strCom As String
        Dim i As Integer
        Dim changed As Boolean
        Select Case stMachineType
            Case IXMETOR_804FD
                ' The extra gateway, subnet and IP group exists only on IXMETOR_804FD, and only
                ' when its option level is above IXMETOR804FD_OPT_PASS.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then

                    'Gwa Opt
                    changed = False

                    ' One differing element resends all four octets. Example: wGwaOpt =
                    ' 192,168,0,1 and stGwaOpt = 192,168,0,254 sets changed and sends
                    ' "@SBG,192,168,0,254". The loop runs to stGwaOpt.Count, so wGwaOpt needs at
                    ' least that many elements, and the command reads indexes 0 to 3.
                    For i = 0 To stGwaOpt.Count - 1
                        If wGwaOpt(i) <> stGwaOpt(i) Then
                            changed = True
                        End If
                    Next i

                    If changed Then

                        strCom = "@SBG," & stGwaOpt(0) & "," & stGwaOpt(1) & "," & stGwaOpt(2) & "," & stGwaOpt(3)
                        Call mSendMessage(strCom, True, 3, False, True)
                        ' wWait follows every command that is actually sent, so the next command
                        ' waits until it has run.
                        wWait()
                    End If

                    'Sub Opt
                    changed = False

                    For i = 0 To stSubOpt.Count - 1
                        If wSubOpt(i) <> stSubOpt(i) Then
                            changed = True
                        End If
                    Next i

                    If changed Then

                        strCom = "@SBS," & stSubOpt(0) & "," & stSubOpt(1) & "," & stSubOpt(2) & "," & stSubOpt(3)
                        ' InStr returns 0 when the reply does not contain the command text. In
                        ' that case the function exits with False, and the later groups, including
                        ' the main gateway, subnet and IP, are not sent.
                        If InStr(mSendMessage(strCom, True, 3, False, True), strCom) = 0 Then Exit Function

                        wWait()
                    End If

                    'IP Opt
                    changed = False

                    For i = 0 To stIPOpt.Count - 1
                        If wIPOpt(i) <> stIPOpt(i) Then
                            changed = True
                        End If
                    Next i

                    If changed Then

                        strCom = "@SBI," & stIPOpt(0) & "," & stIPOpt(1) & "," & stIPOpt(2) & "," & stIPOpt(3)
                        Call mSendMessage(strCom, True, 3, False, True)
                        wWait()
                    End If

                End If
        End Select

        'Gateway
        changed = False

        ' The base gateway, subnet and IP groups are checked for every machine type, after the
        ' optional 804FD block.
        For i = 0 To stGwa.Count - 1
            If wGwa(i) <> stGwa(i) Then
                changed = True
            End If
        Next i

        If changed Then

            strCom = "@SGW," & stGwa(0) & "," & stGwa(1) & "," & stGwa(2) & "," & stGwa(3)
            Call mSendMessage(strCom, True, 3, False, True)
            wWait()
        End If

        'Subnet Mask
        changed = False

        For i = 0 To stSub.Count - 1
            If wSub(i) <> stSub(i) Then
                changed = True
            End If
        Next i

        If changed Then

            strCom = "@SSB," & stSub(0) & "," & stSub(1) & "," & stSub(2) & "," & stSub(3)
            ' This is the same echo check as the option subnet. A mismatch here stops the function
            ' before the IP address is sent.
            If InStr(mSendMessage(strCom, True, 3, False, True), strCom) = 0 Then Exit Function

            wWait()
        End If

        'IP Address
        changed = False

        For i = 0 To stIP.Count - 1
            If wIP(i) <> stIP(i) Then
                changed = True
            End If
        Next i

        If changed Then

            strCom = "@SIP," & stIP(0) & "," & stIP(1) & "," & stIP(2) & "," & stIP(3)
            ' The IP address goes last. Its send passes True as the fourth argument, where every
            ' other send in this function passes False.
            Call mSendMessage(strCom, True, 3, True, True)
            wWait()
        End If

        ' Reached only when neither subnet echo check failed. Replies to the gateway and IP sends
        ' are not checked.
        SendMeLan = True
    End Function

    ''' <summary>
    ''' Sends serial port modes and formats: port 1 first, then the extra ports for each model.
    ''' Outside the S series no reply is checked, so the result is always True once the end is
    ''' reached.
    ''' </summary>
    Private Function SendMeRs232c() As Boolean

        SendMeRs232c = False

        ' S-series machines hand the whole job and the result to
        ' IXMETOR_SSeriesIPFormLoader.SendMeRs232c.
        If IsIXMETOR_SSeries() Then
            SendMeRs232c = IXMETOR_SSeriesIPFormLoader.SendMeRs232c()
            Exit Function
        End If

        Dim strCom As String

        Select Case stMachineType
            ' This group names the port in the mode command, as "@SCF,1,<mode>". The group below
            ' sends "@SCF,<mode>" with no port number, and types in neither list send no port 1
            ' mode at all.
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208, IXMETOR_701AMP
                'Port Mode
                strCom = "@SCF," & 1 & "," & gPortConfigTBL(0).Mode
                Call mSendMessage(strCom, True, 3, False, True)

            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501, IXMETOR_EX32
                'Port Mode
                strCom = "@SCF," & gPortConfigTBL(0).Mode
                Call mSendMessage(strCom, True, 3, False, True)
        End Select

        'Port Format
        Dim comFormat As tagComFormat
        ' The port 1 format has three shapes. EX32 sends no port number. 701AMP builds the text
        ' from the GetComFormat(1) fields as "@SCT,1,bps,databits,parity,stopbits". All others
        ' send "@SCT,1,<format>".
        If stMachineType = IXMETOR_EX32 Then
            strCom = "@SCT," & gPortConfigTBL(0).Format
        ElseIf stMachineType = IXMETOR_701AMP Then
            comFormat = GetComFormat(1)
            strCom = "@SCT," & 1 & "," & comFormat.Bps & "," & comFormat.DataBit & "," & comFormat.Parity & "," & comFormat.StopBit
        Else
            strCom = "@SCT," & 1 & "," & gPortConfigTBL(0).Format
        End If
        ' This is the only send in this function whose fourth argument is True.
        Call mSendMessage(strCom, True, 3, True, True)


        Select Case stMachineType
            ' Ports 3 and 4 are added when the 804FD option level is above IXMETOR804FD_OPT_PASS.
            ' Ports 5 and 6 (PC1 and PC2) are added when it is above IXMETOR804FD_OPT_KEY.
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD 'IXMETOR-501,515,508,608HD-MK2,1617,1616FD,804FD
                'Port Mode
                strCom = "@SCF," & 2 & "," & gPortConfigTBL(1).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                'Port Format
                strCom = "@SCT," & 2 & "," & gPortConfigTBL(1).Format
                Call mSendMessage(strCom, True, 3, False, True)

                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                    'Port Format
                    strCom = "@SCT," & 3 & "," & gPortConfigTBL(2).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                    'Port Format
                    strCom = "@SCT," & 4 & "," & gPortConfigTBL(3).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                End If

                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                    'Port Format(PC1)
                    strCom = "@SCT," & 5 & "," & gPortConfigTBL(4).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                    'Port Format(PC2)
                    strCom = "@SCT," & 6 & "," & gPortConfigTBL(5).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                End If

            ' These models send the OutBSCIConnect value from table row 0, then the port 2 format,
            ' and the port 3 format only when stOutputMax is over 1.
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501 'IXMETOR-2002,202LITEA,402,803
                'OutBSCIConnect
                strCom = "@SCD," & gPortConfigTBL(0).OutBSCIConnect
                Call mSendMessage(strCom, True, 3, False, True)

                'Port Format
                strCom = "@SCT," & 2 & "," & gPortConfigTBL(1).Format
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax > 1 Then
                    'Port Format
                    strCom = "@SCT," & 3 & "," & gPortConfigTBL(2).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                End If

            ' Port 3 mode and format depend on stOutputMax being over 1. All modes are sent before
            ' all formats.
            Case IXMETOR_701UHD, IXMETOR_702UHD 'IXMETOR-1600DP,1600W
                'OutBSCIConnect
                strCom = "@SCD," & gPortConfigTBL(0).OutBSCIConnect
                Call mSendMessage(strCom, True, 3, False, True)

                'Port Mode
                strCom = "@SCF," & 2 & "," & gPortConfigTBL(1).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax > 1 Then
                    'Port Mode
                    strCom = "@SCF," & 3 & "," & gPortConfigTBL(2).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                End If

                'Port Format
                strCom = "@SCT," & 2 & "," & gPortConfigTBL(1).Format
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax > 1 Then
                    'Port Format
                    strCom = "@SCT," & 3 & "," & gPortConfigTBL(2).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                End If

            ' Port 4 is sent whatever stOutputMax is. Only port 3 depends on it.
            Case IXMETOR_801UHD, IXMETOR_802UHD 'IXMETOR-3200UC,5200UC
                'OutBSCIConnect
                strCom = "@SCD," & gPortConfigTBL(0).OutBSCIConnect
                Call mSendMessage(strCom, True, 3, False, True)

                'Port Mode
                strCom = "@SCF," & 2 & "," & gPortConfigTBL(1).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax > 1 Then
                    'Port Mode
                    strCom = "@SCF," & 3 & "," & gPortConfigTBL(2).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                End If
                'Port Mode
                strCom = "@SCF," & 4 & "," & gPortConfigTBL(3).Mode
                Call mSendMessage(strCom, True, 3, False, True)

                'Port Format
                strCom = "@SCT," & 2 & "," & gPortConfigTBL(1).Format
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax > 1 Then
                    'Port Format
                    strCom = "@SCT," & 3 & "," & gPortConfigTBL(2).Format
                    Call mSendMessage(strCom, True, 3, False, True)
                End If
                'Port Format
                strCom = "@SCT," & 4 & "," & gPortConfigTBL(3).Format
                Call mSendMessage(strCom, True, 3, False, True)

            Case IXMETOR_701AMP
                ' Port i reads table row i - 1, so ports 1 to 4 use rows 0 to 3. Port 1 mode and
                ' format are sent again here after the port 1 sends above, and the format text
                ' comes from GetUpdateFormatCommand.
                For i As Integer = 1 To 4
                    'Port Mode
                    strCom = "@SCF," & i & "," & gPortConfigTBL(i - 1).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                    'Port Format
                    strCom = GetUpdateFormatCommand(i)
                    Call mSendMessage(strCom, True, 3, False, True)
                Next i
            ' Port numbers do not match table rows here. Ports 2 and 3 use rows 2 and 3, and ports
            ' 4 to 11 use rows 21 to 28. Ports 7 to 11 are added as stOutputMax reaches 4, 6 and
            ' 8. Example: stOutputMax = 6 sends ports 2 to 9.
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208 'IXMETOR-3200DS,5200DS,7200DS,3280DS
                'Port Mode
                strCom = "@SCF," & 2 & "," & gPortConfigTBL(2).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                'Port Mode
                strCom = "@SCF," & 3 & "," & gPortConfigTBL(3).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                'Port Mode
                strCom = "@SCF," & 4 & "," & gPortConfigTBL(21).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                'Port Mode
                strCom = "@SCF," & 5 & "," & gPortConfigTBL(22).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                'Port Mode
                strCom = "@SCF," & 6 & "," & gPortConfigTBL(23).Mode
                Call mSendMessage(strCom, True, 3, False, True)
                If stOutputMax >= 4 Then
                    'Port Mode
                    strCom = "@SCF," & 7 & "," & gPortConfigTBL(24).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                End If
                If stOutputMax >= 6 Then
                    'Port Mode
                    strCom = "@SCF," & 8 & "," & gPortConfigTBL(25).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                    'Port Mode
                    strCom = "@SCF," & 9 & "," & gPortConfigTBL(26).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                End If
                If stOutputMax >= 8 Then
                    'Port Mode
                    strCom = "@SCF," & 10 & "," & gPortConfigTBL(27).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                    'Port Mode
                    strCom = "@SCF," & 11 & "," & gPortConfigTBL(28).Mode
                    Call mSendMessage(strCom, True, 3, False, True)
                End If
                'Port Format
                strCom = "@SCT," & 2 & "," & gPortConfigTBL(2).Format
                Call mSendMessage(strCom, True, 3, False, True)

                'Port Format
                strCom = "@SCT," & 3 & "," & gPortConfigTBL(21).Format
                Call mSendMessage(strCom, True, 3, False, True)
        End Select

        SendMeRs232c = True

    End Function

    ''' <summary>
    ''' Sends each LAN function row and then the LAN port numbers. An empty reply to any command
    ''' stops the sequence and returns False.
    ''' </summary>
    Private Function SendMeTCP() As Boolean

        SendMeTCP = False

        ' S-series machines hand the whole job and the result to
        ' IXMETOR_SSeriesIPFormLoader.SendMeTCP.
        If IsIXMETOR_SSeries() Then
            SendMeTCP = IXMETOR_SSeriesIPFormLoader.SendMeTCP()
            Exit Function
        End If

        Dim strCom As String
        Dim i As Integer
        'LAN Select
        For i = 0 To 8 + stIXMETOR804FDOpt - 1

            ' Rows 6 onward hold the LAN functions. For example, with stIXMETOR804FDOpt = 2 the loop
            ' sends LAN 1 to 10 from rows 6 to 15.
            strCom = "@SLF," & i + 1 & "," & gPortConfigTBL(6 + i).Mode
            ' Mode 1 appends the four destination octets and the PJLink flag, then the send port
            ' when the flag is 0 and the password otherwise. Example: for i = 2, a row with Mode
            ' 1, SendIP 10,0,0,5, PJLink 0 and SendPort 5000 gives "@SLF,3,1,10,0,0,5,0,5000".
            ' Other modes send only "@SLF,n,mode".
            If gPortConfigTBL(6 + i).Mode = 1 Then
                strCom = strCom & "," & gPortConfigTBL(6 + i).SendIP(0)
                strCom = strCom & "," & gPortConfigTBL(6 + i).SendIP(1)
                strCom = strCom & "," & gPortConfigTBL(6 + i).SendIP(2)
                strCom = strCom & "," & gPortConfigTBL(6 + i).SendIP(3)
                strCom = strCom & "," & gPortConfigTBL(6 + i).PJLink
                If gPortConfigTBL(6 + i).PJLink = 0 Then
                    strCom = strCom & "," & gPortConfigTBL(6 + i).SendPort
                Else
                    strCom = strCom & "," & gPortConfigTBL(6 + i).Pass
                End If
            End If
            ' An empty reply ends the function with False. The remaining rows and the @SLP command
            ' are then not sent.
            If mSendMessage(strCom, True, 3, True, True) = vbNullString Then
                Exit Function
            End If
        Next i

        'LAN Port
        strCom = "@SLP," & 1 & "," & gPortConfigTBL(6).Port &
            "," & 2 & "," & gPortConfigTBL(7).Port &
            "," & 3 & "," & gPortConfigTBL(8).Port &
            "," & 4 & "," & gPortConfigTBL(9).Port &
            "," & 5 & "," & gPortConfigTBL(10).Port &
            "," & 6 & "," & gPortConfigTBL(11).Port &
            "," & 7 & "," & gPortConfigTBL(12).Port &
            "," & 8 & "," & gPortConfigTBL(13).Port

        ' @SLP always carries LAN 1 to 8 from rows 6 to 13, even when the loop above sent more
        ' functions.
        If mSendMessage(strCom, True, 3, True, True) = vbNullString Then
            Exit Function
        End If

        ' A single wait covers the whole TCP sequence, placed after the last command.
        wWait()

        SendMeTCP = True

    End Function

    ''' <summary>
    ''' Returns True only when validation and all three send steps succeed. A failure leaves the
    ''' pending-change flag set, while SaveMe has already run.
    ''' </summary>
    Public Function btnSet_Click() As Boolean
        btnSet_Click = False

        ' Nothing is saved or sent when CheckMe fails.
        If Not CheckMe() Then Exit Function

        SaveMe()

        ' When stConnectFlag is set, LAN function settings go before serial settings. Otherwise
        ' the serial settings go first. Either failure stops the sequence.
        If stConnectFlag Then

            '---RS-232C----------------
            If Not SendMeTCP() Then Exit Function

            If Not SendMeRs232c() Then Exit Function
        Else
            '---LAN----------------
            If Not SendMeRs232c() Then Exit Function
            If Not SendMeTCP() Then Exit Function
        End If

        ' SendMeLan runs last, so SetwData and the clearing of the pending-change flag happen only
        ' when it returns True.
        If SendMeLan() Then

            SetwData()
            Call mClearDiffFlag(DiffFlag, btnApply)
            btnSet_Click = True
            ' With the command edit task active, frmCmd元 is asked to redraw its port colours after
            ' a successful apply.
            If gTaskFlag(TASK_CMDEDIT) Then
                frmCmd元.DisplayPortColor()
            End If
        End If

    End Function

    ''' <summary>
    ''' Once LoadFlag reaches CompleteMakeControl, the arrow keys are swallowed so they cannot
    ''' change the selection. Before that they pass through, and any exception is ignored.
    ''' </summary>
    Private Sub cmbLAN_Func3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func3.KeyDown

        Try

            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.Handled = True
            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbLAN_Func3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func3.MouseWheel

        Try
            ' Marks the wheel event handled so scrolling over the combo does not change it. If the
            ' cast fails, the exception is caught and nothing happens.
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Flags the form as changed and runs the PJLink handler before setting which fields are
    ''' enabled. Index 0 disables every destination field. Index 1 enables the address and PJLink
    ''' selector. Other indexes leave the fields as they are.
    ''' </summary>
    Private Sub cmbLAN_Func3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func3.SelectedIndexChanged

        Call mSetDiffFlag(DiffFlag, btnApply)
        Call cmbPJLink3_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func3.SelectedIndex
            Case 0
                '無効
                txSendIp31.Enabled = False
                txSendIp32.Enabled = False
                txSendIp33.Enabled = False
                txSendIp34.Enabled = False
                cmbPJLink3.Enabled = False
                txSendPort3.Enabled = False
                txPass3.Enabled = False

            Case 1
                '有効
                txSendIp31.Enabled = True
                txSendIp32.Enabled = True
                txSendIp33.Enabled = True
                txSendIp34.Enabled = True
                cmbPJLink3.Enabled = True
                ' PJLink index 1 uses a password and no port. Any other index uses a UDP port and
                ' no password, so exactly one of the two boxes is enabled.
                If cmbPJLink3.SelectedIndex = 1 Then
                    'PJLink
                    txSendPort3.Enabled = False
                    txPass3.Enabled = True
                Else
                    'UDP
                    txSendPort3.Enabled = True
                    txPass3.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same key rule as LAN function 3: arrow keys are blocked only after the controls are built.
    ''' </summary>
    Private Sub cmbLAN_Func4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func4.KeyDown

        Try

            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.Handled = True
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same wheel blocking as LAN function 3. A failed cast is ignored.
    ''' </summary>
    Private Sub cmbLAN_Func4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func4.MouseWheel

        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Unlike LAN function 3, the index 1 branch enables only the address boxes and the PJLink
    ''' selector. The port and password boxes keep whatever state they had after
    ''' cmbPJLink4_SelectedIndexChanged ran.
    ''' </summary>
    Private Sub cmbLAN_Func4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func4.SelectedIndexChanged

        Call mSetDiffFlag(DiffFlag, btnApply)
        Call cmbPJLink4_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func4.SelectedIndex
            Case 0
                '無効
                txSendIp41.Enabled = False
                txSendIp42.Enabled = False
                txSendIp43.Enabled = False
                txSendIp44.Enabled = False
                cmbPJLink4.Enabled = False
                txSendPort4.Enabled = False
                txPass4.Enabled = False

            Case 1
                '有効
                txSendIp41.Enabled = True
                txSendIp42.Enabled = True
                txSendIp43.Enabled = True
                txSendIp44.Enabled = True
                cmbPJLink4.Enabled = True


        End Select
    End Sub

    ''' <summary>
    ''' Same key rule as the other LAN function combos, gated on LoadFlag.
    ''' </summary>
    Private Sub cmbLAN_Func5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func5.KeyDown

        Try

            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.Handled = True
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same wheel blocking as the other LAN function combos.
    ''' </summary>
    Private Sub cmbLAN_Func5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func5.MouseWheel

        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Index 0 disables every LAN 5 destination field. Index 1 enables the address boxes and PJLink
    ''' selector and leaves the port and password boxes unchanged.
    ''' </summary>
    Private Sub cmbLAN_Func5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func5.SelectedIndexChanged

        Call mSetDiffFlag(DiffFlag, btnApply)
        Call cmbPJLink5_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func5.SelectedIndex
            Case 0
                '無効
                txSendIp51.Enabled = False
                txSendIp52.Enabled = False
                txSendIp53.Enabled = False
                txSendIp54.Enabled = False
                cmbPJLink5.Enabled = False
                txSendPort5.Enabled = False
                txPass5.Enabled = False
            Case 1
                '有効
                txSendIp51.Enabled = True
                txSendIp52.Enabled = True
                txSendIp53.Enabled = True
                txSendIp54.Enabled = True
                cmbPJLink5.Enabled = True


        End Select

    End Sub

    ''' <summary>
    ''' Same key rule for LAN function 6: arrows are blocked once LoadFlag is CompleteMakeControl.
    ''' </summary>
    Private Sub cmbLAN_Func6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func6.KeyDown

        Try

            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.Handled = True
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Wheel changes are blocked for LAN function 6 the same way, and a failed cast is ignored.
    ''' </summary>
    Private Sub cmbLAN_Func6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func6.MouseWheel

        Try
            DirectCast(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try

    End Sub


End Class
End Namespace
