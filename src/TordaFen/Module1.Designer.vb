Namespace TordaFen
Partial Module Module1

    Public Const NAME_SLAVE1_CH3_DOWN As Integer = 90
    Public Const NAME_SLAVE1_CH8_UP As Integer = 99
    Public Const NAME_SLAVE2_CH3_UP As Integer = 107
    Public Const NAME_SLAVE2_CH3_DOWN As Integer = 108

    Public Const NAME_SLAVE4_CH3_DOWN As Integer = 144

    Public Const NAME_SLAVE6_CH3_DOWN As Integer = 180

    Public stIXMETOR804FDOpt As Integer
    Public stMachineType As Integer
    Public stOutputMax As Integer
    Public stInputMax As Integer
    Public gGIVFlag As Boolean
    Public gCmdTBL(COMMAND_NO_MAX - 1) As tagCommand
    Public gRecvCmdTBL(RECV_COMMAND_NO_MAX - 1) As tagRecvCommand
    Public gCmdLinkTBL(COMMAND_LINK_MAX - 1) As tagCommandLink
    Public gReadFlag As Boolean

    Public Sub mCommandRead()
        Try
            If gGIVFlag = False Then

                Exit Sub
            End If
            frmMainPanel.Enabled = False

            mVideoRead()
            '機器の種類を取得する
            If (gGIVFlag = True) Then
                Select Case stMachineType
                    Case IXMETOR_804FD
                        Call mSetCommandlinkName804FD()
                        If mSendMessage("@OPT", True, 10, False, True) = "" Then
                            GoTo Exit1
                        End If
                    Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                        Call mSetCommandlinkName5404()
                        Call mSetTallyTBL5404()
                    Case IXMETOR_501, IXMETOR_502
                        Call mSetCommandlinkName502()
                    Case IXMETOR_701, IXMETOR_702
                        Call mSetCommandlinkName702()
                        If mSendMessage("@GIN", True, 10, False, True) = "" Then
                            GoTo Exit1
                        End If
                    Case IXMETOR_EX32
                        Call mSetCommandlinkNameEX32()
                    Case IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_701UHD, IXMETOR_702UHD
                        mSendMessage("@GIN", True, 10, False, True)
                        Call mSetCommandlinkName802UHD()
                    Case IXMETOR_701AMP
                        mSendMessage("@GIN", True, 10, False, True)
                        Call mSetCommandlinkName701AMP()
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        mSendMessage("@GIN", True, 10, False, True)
                        Call mSetCommandlinkName6208()
                End Select
            End If

            '20180326 IXMETOR-Sシリーズの場合 InputMaxによる判別
            If IsIXMETOR_SSeries() Then
                mSendMessage("@GIN", True, 10, False, True)
                Call mSetCommandlinkNameMSDS()
            End If

            Dim stMessage As String
            '機器の種類を取得する
            stMessage = My.Resources.STR001
            frmMainPanel.ToolStripStatusLabel1.ForeColor = Color.Blue
            frmMainPanel.ToolStripStatusLabel1.Text = stMessage
            frmMainPanel.StatusStrip1.Refresh()

            '外部IPアドレスを取得する
            If mSendMessage("@GIP", True, 10, False, True) = "" Then
                GoTo Exit1
            End If

            'サブネットを取得する
            If mSendMessage("@GSB", True, 10, False, True) = "" Then
                GoTo Exit1
            End If

            'ゲートウェイアドレスを取得する
            If mSendMessage("@GGW", True, 10, False, True) = "" Then
                GoTo Exit1
            End If

            'LCP IPアドレスを取得する
            If mSendMessage("@GLP", True, 10, False, True) = "" Then
                GoTo Exit1
            End If

            Dim i As Integer
            '36Kコマンドを取得する
            For i = 0 To 7
                If mSendMessage("@GLF," & (i + 1), True, 10, False, True) = "" Then
                    GoTo Exit1
                End If
            Next i

            '命名規則、名前、短縮名称を取得する
            If mSendMessage("@GCF", True, 10, False, True) = "" Then
                GoTo Exit1
            End If

            Select Case stMachineType
                Case IXMETOR_701AMP
                    For i = 1 To 4
                        If mSendMessage("@GCT," & i, True, 10, False, True) = "" Then
                            GoTo Exit1
                        End If
                    Next i
                Case Else
                    '20180326 IXMETOR-Sシリーズの場合 InputMaxによる判別
                    If IsIXMETOR_SSeries() Then
                        For i = 1 To 3
                            If mSendMessage("@GCT," & i, True, 10, False, True) = "" Then
                                GoTo Exit1
                            End If
                        Next i
                    Else
                        '全てのチャンネルの端子名称を取得する
                        If mSendMessage("@GCT", True, 10, False, True) = "" Then
                            GoTo Exit1
                        End If
                    End If

            End Select


            Dim k As Integer
            '20180226 IXMETOR-804FD 追加
            If (stMachineType = IXMETOR_804FD) And (stIXMETOR804FDOpt > 0) Then
                '全てのボード状況を取得する
                If mSendMessage("@GBI", True, 10, False, True) = "" Then
                    GoTo Exit1
                End If
                '全てのボードタイプを取得する
                If mSendMessage("@GBS", True, 10, False, True) = "" Then
                    GoTo Exit1
                End If
                '全てのボードの端子グループ名を取得する
                If mSendMessage("@GBG", True, 10, False, True) = "" Then
                    GoTo Exit1
                End If
                For k = 0 To stIXMETOR804FDOpt - 1
                    '全てのボードの端子グループの定義を取得する
                    If mSendMessage("@GLF," & (9 + k), True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                Next k
            End If


            '入出力ボードのIPアドレス、RS-422ポート設定を取得する
            Select Case stMachineType
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    mSendMessage("@GCI", True, 10, False, True)
                    mSendMessage("@GCQ", True, 10, False, True)
                    mSendMessage("@GCR", True, 10, False, True)
            End Select

            'Guiコマンドデータを取得する
            Select Case stMachineType
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD, IXMETOR_EX32, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    If mSendMessage("@GTG,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                    If mSendMessage("@GTS,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                    If mSendMessage("@GUP,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    If mSendMessage("@GCD", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    If mSendMessage("@GTG,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                    If mSendMessage("@GTS,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                    If mSendMessage("@GUP,0", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
                    If mSendMessage("@GCD", True, 10, False, True) = "" Then
                        GoTo Exit1
                    End If
            End Select

            'CoroPlayerコマンドのデータとLCPに設定されているコマンドの読み込み
            Dim j As Integer
            Dim boolOK As Boolean
            Dim firstSdiId As Integer
            For j = 0 To NAME_VIDEO_OUT2_UP
                Select Case stMachineType
                    Case TELVATO
                        boolOK = True
                        If gCmdLinkTBL(j).id > NAME_SLAVE2_CH3_UP Then boolOK = False
                    Case IXMETOR_5403
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 26 And gCmdLinkTBL(j).id <= 27 Then boolOK = False
                        If gCmdLinkTBL(j).id > 87 Then boolOK = False
                    Case IXMETOR_5402, IXMETOR_5402SL
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 24 And gCmdLinkTBL(j).id <= 27 Then boolOK = False
                        If gCmdLinkTBL(j).id > 67 Then boolOK = False
                    Case IXMETOR_5401, IXMETOR_5401SL
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 22 And gCmdLinkTBL(j).id <= 27 Then boolOK = False
                        If gCmdLinkTBL(j).id > 47 Then boolOK = False
                    Case IXMETOR_804FD
                        boolOK = True
                        If gCmdLinkTBL(j).id > NAME_SLAVE1_CH8_UP Then boolOK = False
                    Case IXMETOR_501
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 4 And gCmdLinkTBL(j).id <= 5 Then boolOK = False
                        If gCmdLinkTBL(j).id > 17 Then boolOK = False
                    Case IXMETOR_502
                        boolOK = True
                        If gCmdLinkTBL(j).id > 29 Then boolOK = False
                    Case IXMETOR_701
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 4 And gCmdLinkTBL(j).id <= 5 Then boolOK = False
                        If gCmdLinkTBL(j).id > 21 Then boolOK = False
                    Case IXMETOR_702
                        boolOK = True
                        If gCmdLinkTBL(j).id > 37 Then boolOK = False
                    Case IXMETOR_EX32
                        boolOK = True
                        If gCmdLinkTBL(j).id > 21 Then boolOK = False
                    Case IXMETOR_801UHD
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 22 And gCmdLinkTBL(j).id <= 23 Then boolOK = False
                        If gCmdLinkTBL(j).id > 41 Then boolOK = False
                    Case IXMETOR_802UHD
                        boolOK = True
                        If gCmdLinkTBL(j).id > 59 Then boolOK = False
                    Case IXMETOR_701UHD
                        boolOK = True
                        If gCmdLinkTBL(j).id >= 22 And gCmdLinkTBL(j).id <= 23 Then boolOK = False
                        If gCmdLinkTBL(j).id > 41 Then boolOK = False
                    Case IXMETOR_702UHD
                        boolOK = True
                        If gCmdLinkTBL(j).id > 59 Then boolOK = False
                    Case IXMETOR_701AMP '20180201 
                        boolOK = True
                        If gCmdLinkTBL(j).id > 38 Then boolOK = False
                    Case IXMETOR_6203

                        boolOK = True
                        If gCmdLinkTBL(j).id >= 27 And gCmdLinkTBL(j).id <= 36 Then boolOK = False
                        If gCmdLinkTBL(j).id > NAME_SLAVE1_CH3_DOWN Then boolOK = False
                    Case IXMETOR_6204

                        boolOK = True
                        If gCmdLinkTBL(j).id >= 29 And gCmdLinkTBL(j).id <= 36 Then boolOK = False
                        If gCmdLinkTBL(j).id > NAME_SLAVE2_CH3_DOWN Then boolOK = False
                    Case IXMETOR_6206

                        boolOK = True
                        If gCmdLinkTBL(j).id >= 33 And gCmdLinkTBL(j).id <= 36 Then boolOK = False
                        If gCmdLinkTBL(j).id > NAME_SLAVE4_CH3_DOWN Then boolOK = False
                    Case IXMETOR_6208
                        boolOK = True
                        If gCmdLinkTBL(j).id > NAME_SLAVE6_CH3_DOWN Then boolOK = False
                    Case Else
                        boolOK = False
                End Select

                '20180326 IXMETOR-Sシリーズの場合 InputMaxによる判別 
                If IsIXMETOR_SSeries() Then
                    boolOK = True
                    firstSdiId = 24
                    If stInputMax < 7 Then

                        If ((gCmdLinkTBL(j).id - firstSdiId) Mod 6 = 0) Or (((gCmdLinkTBL(j).id - firstSdiId) Mod 7) = 0) Then
                            boolOK = False

                        End If
                    End If
                    If stOutputMax < 2 Then
                        If gCmdLinkTBL(j).id = 21 Or gCmdLinkTBL(j).id = 22 Then
                            boolOK = False
                        End If
                        If 41 <= gCmdLinkTBL(j).id Then
                            boolOK = False
                        End If
                    End If
                End If
                If gCmdLinkTBL(j).id = 0 Then boolOK = False

                If boolOK Then
                    If mSendMessage("@GCC," & gCmdLinkTBL(j).id, True, 10, False, True) = "" Then
                        GoTo Exit1
                    Else
                        stMessage = My.Resources.STR_CMD_LNK & " " & gCmdLinkTBL(j).id & " " & My.Resources.STR006
                        frmMainPanel.ToolStripStatusLabel1.Text = stMessage
                        frmMainPanel.StatusStrip1.Refresh()
                    End If
                End If
            Next j

            'Longコマンドデータを取得する
            Dim i_GCC As Integer
            For i_GCC = 0 To 31
                If mSendMessage("@GEC," & (i_GCC + 1), True, 10, False, True) = "" Then
                    GoTo Exit1
                Else
                    stMessage = My.Resources.STR_CMD_LONG & " " & (i_GCC + 1) & " " & My.Resources.STR006
                    frmMainPanel.ToolStripStatusLabel1.Text = stMessage
                    frmMainPanel.StatusStrip1.Refresh()
                End If
            Next i_GCC

            'Receiveコマンドデータを取得する
            Dim i_GRC As Integer
            For i_GRC = 0 To 31
                If mSendMessage("@GRC," & (i_GRC + 1), True, 10, False, True) = "" Then
                    GoTo Exit1
                Else
                    stMessage = My.Resources.STR_RECV_CMD & " " & (i_GRC + 1) & " " & My.Resources.STR006
                    frmMainPanel.ToolStripStatusLabel1.Text = stMessage
                    frmMainPanel.StatusStrip1.Refresh()
                End If
            Next i_GRC

            'バナーとタリーのスケールの読み込み
            Dim ii As Integer
            For ii = 0 To stOutputMax - 1
                mSendMessage("@GSS," & (ii + 10 + 1) & "," & 0, True, 5, False, True)
            Next ii
            For ii = 0 To stInputMax - 1
                mSendMessage("@GSS," & (ii + 1) & "," & 0, True, 5, False, True)
            Next ii

            gReadFlag = True
            frmMainPanel.Enabled = True
        Catch ex As Exception
            Console.WriteLine("mCommandRead " + ex.Message())
        End Try
Exit1:
        frmMainPanel.Enabled = True
        frmMainPanel.ToolStripStatusLabel1.Text = ""
    End Sub

    Public Function mSetCommandMessage(ByVal pNo As Integer) As String
        Dim i As Integer
        Dim stComMessage As String
        Dim stResponse As String
        Dim Bit_true(63) As Boolean

        mSetCommandMessage = ""
        Try
            'Get changed CH bit 
            Call mGetOutputChannelFlag(Bit_true)

            '登録コマンドの作成
            stComMessage = "@SEC," & (pNo + 1) & ","
            stComMessage = stComMessage & gCmdTBL(pNo).dray & "," & gCmdTBL(pNo).port & "," & gCmdTBL(pNo).memo
            '20180327 GH5 CCの場合

            If gCmdTBL(pNo).portCC = 1 Then
                Select Case stMachineType
                    Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                        For i = 0 To 2
                            Select Case i
                                Case 0
                                    stComMessage = stComMessage & "," & 1
                                Case 1
                                    stComMessage = stComMessage & "," & 2
                                Case 2
                                    stComMessage = stComMessage & "," & 3
                            End Select
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).cc(i)
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).palse(i)
                        Next i
                    Case IXMETOR_701AMP
                        For i = 1 To 6
                            stComMessage = stComMessage & "," & i
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).cc(IntegerExtension.OrdinaryNumberToIndex(i))
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).palse(IntegerExtension.OrdinaryNumberToIndex(i))
                        Next i
                    Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                        For i = 1 To 9
                            stComMessage = stComMessage & "," & i
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).cc(IntegerExtension.OrdinaryNumberToIndex(i))
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).palse(IntegerExtension.OrdinaryNumberToIndex(i))
                        Next i
                    Case Else
                        '20180326 IXMETOR-Sシリーズの場合 InputMaxによる判別
                        If IsIXMETOR_SSeries() Then
                            For i = 1 To 3

                                stComMessage = stComMessage & "," & i
                                stComMessage = stComMessage & "," & gCmdTBL(pNo).cc(IntegerExtension.OrdinaryNumberToIndex(i))
                                stComMessage = stComMessage & "," & gCmdTBL(pNo).palse(IntegerExtension.OrdinaryNumberToIndex(i))

                            Next
                        Else
                            For i = 0 To 5
                                Select Case i
                                    Case 0
                                        stComMessage = stComMessage & "," & 22
                                    Case 1
                                        stComMessage = stComMessage & "," & 23
                                    Case 2
                                        stComMessage = stComMessage & "," & 24
                                    Case 3
                                        stComMessage = stComMessage & "," & 47
                                    Case 4
                                        stComMessage = stComMessage & "," & 48
                                    Case 5
                                        stComMessage = stComMessage & "," & 49
                                End Select
                                stComMessage = stComMessage & "," & gCmdTBL(pNo).cc(i)
                                stComMessage = stComMessage & "," & gCmdTBL(pNo).palse(i)
                            Next i
                        End If

                End Select
            Else

                If gCmdTBL(pNo).portCEC = 1 Then

                    stComMessage = stComMessage & "," & gCmdTBL(pNo).CECStop

                    Select Case stMachineType
                        Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD
                            If True = Bit_true(0) Then
                                stComMessage = stComMessage & "," & 1 & "," & gCmdTBL(pNo).CECCommand1
                            End If

                            If True = Bit_true(1) Then
                                stComMessage = stComMessage & "," & 2 & "," & gCmdTBL(pNo).CECCommand2
                            End If

                            If True = Bit_true(2) Then
                                stComMessage = stComMessage & "," & 3 & "," & gCmdTBL(pNo).CECCommand3
                            End If
                            If True = Bit_true(3) Then
                                stComMessage = stComMessage & "," & 4 & "," & gCmdTBL(pNo).CECCommand4
                            End If

                            If stMachineType = IXMETOR_804FD Then
                                If stIXMETOR804FDOpt > 0 Then
                                    If True = Bit_true(4) Then

                                        stComMessage = stComMessage & "," & 5 & "," & gCmdTBL(pNo).CECCommand5

                                    End If


                                    If True = Bit_true(5) Then
                                        stComMessage = stComMessage & "," & 6 & "," & gCmdTBL(pNo).CECCommand6

                                    End If
                                End If

                                If stIXMETOR804FDOpt > 2 Then
                                    If True = Bit_true(6) Then
                                        stComMessage = stComMessage & "," & 7 & "," & gCmdTBL(pNo).CECCommand7

                                    End If


                                    If True = Bit_true(7) Then
                                        stComMessage = stComMessage & "," & 8 & "," & gCmdTBL(pNo).CECCommand8

                                    End If

                                End If

                            End If

                        Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD

                            If True = Bit_true(0) Then
                                stComMessage = stComMessage & "," & 1 & "," & gCmdTBL(pNo).CECCommand1
                            End If

                            If True = Bit_true(4) Then
                                stComMessage = stComMessage & "," & 2 & "," & gCmdTBL(pNo).CECCommand5
                            End If
                            If stMachineType = IXMETOR_502 Or stMachineType = IXMETOR_702 Or stMachineType = IXMETOR_802UHD Or stMachineType = IXMETOR_702UHD Then
                                If True = Bit_true(1) Then
                                    stComMessage = stComMessage & "," & 3 & "," & gCmdTBL(pNo).CECCommand2
                                End If
                                If True = Bit_true(5) Then
                                    stComMessage = stComMessage & "," & 4 & "," & gCmdTBL(pNo).CECCommand6

                                End If
                            End If


                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208

                            If True = Bit_true(0) Then
                                stComMessage = stComMessage & "," & 1 & "," & gCmdTBL(pNo).CECCommand1
                            End If
                            If True = Bit_true(1) Then
                                stComMessage = stComMessage & "," & 2 & "," & gCmdTBL(pNo).CECCommand2

                            End If

                            If True = Bit_true(2) Then
                                stComMessage = stComMessage & "," & 3 & "," & gCmdTBL(pNo).CECCommand3

                            End If
                            If 4 <= stOutputMax AndAlso True = Bit_true(3) Then
                                stComMessage = stComMessage & "," & 4 & "," & gCmdTBL(pNo).CECCommand4

                            End If

                            If 6 <= stOutputMax Then


                                If True = Bit_true(4) Then
                                    stComMessage = stComMessage & "," & 5 & "," & gCmdTBL(pNo).CECCommand5

                                End If

                                If True = Bit_true(5) Then
                                    stComMessage = stComMessage & "," & 6 & "," & gCmdTBL(pNo).CECCommand6

                                End If
                            End If

                            If 8 <= stOutputMax Then


                                If True = Bit_true(6) Then
                                    stComMessage = stComMessage & "," & 7 & "," & gCmdTBL(pNo).CECCommand7

                                End If

                                If True = Bit_true(7) Then
                                    stComMessage = stComMessage & "," & 8 & "," & gCmdTBL(pNo).CECCommand8

                                End If

                            End If
                        Case IXMETOR_701AMP
                            stComMessage = stComMessage & "," & 1 & "," & gCmdTBL(pNo).CECCommand1
                            stComMessage = stComMessage & "," & 2 & "," & gCmdTBL(pNo).CECCommand2
                            stComMessage = stComMessage & "," & 3 & "," & gCmdTBL(pNo).CECCommand3

                    End Select

                    '20180326 IXMETOR-Sシリーズの場合 InputMaxによる判別
                    If IsIXMETOR_SSeries() Then

                        stComMessage = stComMessage & "," & 1 & "," & gCmdTBL(pNo).CECCommand1 '20191030
                        stComMessage = stComMessage & "," & 2 & "," & gCmdTBL(pNo).CECCommand5 '20191030
                        '20191030
                        If 2 <= stOutputMax Then
                            stComMessage = stComMessage & "," & 3 & "," & gCmdTBL(pNo).CECCommand2 '20191030
                            stComMessage = stComMessage & "," & 4 & "," & gCmdTBL(pNo).CECCommand6 '20191030

                        End If
                    End If


                Else


                    stComMessage = stComMessage & "," & gCmdTBL(pNo).size & ","
                    For i = 0 To gCmdTBL(pNo).size - 1
                        stComMessage = stComMessage & gCmdTBL(pNo).dt(i)

                    Next i

                    stComMessage = stComMessage & "," & gCmdTBL(pNo).timeout
                    stComMessage = stComMessage & "," & gCmdTBL(pNo).retrycount
                    stComMessage = stComMessage & "," & gCmdTBL(pNo).interval
                    stComMessage = stComMessage & "," & gCmdTBL(pNo).over
                    stComMessage = stComMessage & "," & gCmdTBL(pNo).DisplayFlag
                    If gCmdTBL(pNo).DisplayFlag <> 0 Then
                        If gCmdTBL(pNo).DelimiterFlag <> 0 Then
                            stComMessage = stComMessage & "," & gCmdTBL(pNo).Delimiter
                        Else
                            stComMessage = stComMessage & "," & 100
                        End If

                    Else
                        For i = 0 To 31
                            If gCmdTBL(pNo).recvcmd(i) <> 0 Then
                                stComMessage = stComMessage & "," & i + 1
                            End If
                        Next i
                    End If
                End If
            End If

            mCheckMessage(stComMessage, True)

            stResponse = ""
            For i = 0 To 2
                stResponse = mSendMessage(stComMessage, True, 10, False, True)
                If InStr(stResponse, stComMessage) <> 0 Then
                    mSetCommandMessage = stResponse
                    Exit For
                End If
            Next i
            mSetCommandMessage = stResponse
        Catch ex As Exception
            Console.WriteLine("mSetCommandMessage Error !!! " + ex.Message)
        End Try
    End Function

    Public Function mSetRecvCommandMessage(ByVal pNo As Integer) As String
        Dim i As Integer
        Dim stComMessage As String
        Dim stResponse As String

        mSetRecvCommandMessage = ""
        Try
            stComMessage = "@SRC," & (pNo + 1) & "," & gRecvCmdTBL(pNo).judeg & "," & gRecvCmdTBL(pNo).size
            stComMessage = stComMessage & ","
            For i = 0 To gRecvCmdTBL(pNo).size - 1
                stComMessage = stComMessage & gRecvCmdTBL(pNo).dt(i)
            Next i
            stComMessage = stComMessage & ","
            For i = 0 To gRecvCmdTBL(pNo).size - 1
                stComMessage = stComMessage & gRecvCmdTBL(pNo).mask(i)
            Next i
            stComMessage = stComMessage & "," & gRecvCmdTBL(pNo).memo
            mCheckMessage(stComMessage, True)
            stResponse = mSendMessage(stComMessage, True, 10, True, True)
            mSetRecvCommandMessage = stResponse
        Catch ex As Exception
            Console.WriteLine("mSetRecvCommandMessage " + ex.Message())
        End Try
    End Function

End Module
End Namespace
