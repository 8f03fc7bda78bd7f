' Copies the IP settings form's controls into shared configuration state: per-port entries of the
' global gPortConfigTBL table, plus the stGwa, stSub and stIP arrays and their Opt counterparts.
' SaveMe first hands S-series machines to IXMETOR_SSeriesIPFormLoader and returns. Otherwise it
' writes LAN entries, serial formats and serial modes, choosing which indices to touch from
' stMachineType, stIXMETOR804FDOpt and stOutputMax, and then calls SetstData. SetwData reads the
' same boxes as SetstData but stores them into the w-prefixed arrays. Numeric fields all go
' through CInt, so a box that does not parse raises an exception partway and leaves earlier
' entries already overwritten.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmIP
    Inherits Form

    ''' <summary>
    ''' Writes only the table entries that apply to the current machine. Entries outside the chosen
    ''' branches keep whatever values they held before.
    ''' </summary>
    Private Sub SaveMe()

        ' S-series machines take a separate path: the loader receives this form and does the whole
        ' save, so neither the table writes below nor SetstData run for them here.
        If IsIXMETOR_SSeries() Then
            IXMETOR_SSeriesIPFormLoader.SaveMe(Me)

            Return
        End If

        ' The With block lets each .control refer to this form's controls. LAN ports 1 to 8 map to
        ' table indices 6 to 13 for every non-S-series model, so eth_n lands at index n + 5.
        With Me
            'IXMETOR N Serise ------------------------------------------------------------------
            '  eth_1
            gPortConfigTBL(6).Mode = .cmbLAN_Func1.SelectedIndex
            ' Mode and PJLink store the combo box's SelectedIndex directly, so the item order in
            ' each combo box defines the stored value. A box with no selection gives -1.
            gPortConfigTBL(6).PJLink = .cmbPJLink1.SelectedIndex
            ' CInt on text accepts decimals and rounds to even, so 80.5 becomes 80. It throws
            ' InvalidCastException on empty or non-numeric text and OverflowException past the
            ' Int32 range.
            gPortConfigTBL(6).Port = CInt(.txPort1.Text)
            ' The four address boxes become SendIP(0) through SendIP(3) in box order. No range
            ' check is made here, so a value such as 300 is stored as typed.
            gPortConfigTBL(6).SendIP(0) = CInt(.txSendIp11.Text)
            gPortConfigTBL(6).SendIP(1) = CInt(.txSendIp12.Text)
            gPortConfigTBL(6).SendIP(2) = CInt(.txSendIp13.Text)
            gPortConfigTBL(6).SendIP(3) = CInt(.txSendIp14.Text)
            gPortConfigTBL(6).SendPort = CInt(.txSendPort1.Text)
            ' Pass is copied as raw text with no conversion, so it is the one field in each entry
            ' that cannot throw.
            gPortConfigTBL(6).Pass = .txPass1.Text
            '  eth_2
            gPortConfigTBL(7).Mode = .cmbLAN_Func2.SelectedIndex
            gPortConfigTBL(7).PJLink = .cmbPJLink2.SelectedIndex
            gPortConfigTBL(7).Port = CInt(.txPort2.Text)
            gPortConfigTBL(7).SendIP(0) = CInt(.txSendIp21.Text)
            gPortConfigTBL(7).SendIP(1) = CInt(.txSendIp22.Text)
            gPortConfigTBL(7).SendIP(2) = CInt(.txSendIp23.Text)
            gPortConfigTBL(7).SendIP(3) = CInt(.txSendIp24.Text)
            gPortConfigTBL(7).SendPort = CInt(.txSendPort2.Text)
            gPortConfigTBL(7).Pass = .txPass2.Text
            '  eth_3
            gPortConfigTBL(8).Mode = .cmbLAN_Func3.SelectedIndex
            gPortConfigTBL(8).PJLink = .cmbPJLink3.SelectedIndex
            gPortConfigTBL(8).Port = CInt(.txPort3.Text)
            gPortConfigTBL(8).SendIP(0) = CInt(.txSendIp31.Text)
            gPortConfigTBL(8).SendIP(1) = CInt(.txSendIp32.Text)
            gPortConfigTBL(8).SendIP(2) = CInt(.txSendIp33.Text)
            gPortConfigTBL(8).SendIP(3) = CInt(.txSendIp34.Text)
            gPortConfigTBL(8).SendPort = CInt(.txSendPort3.Text)
            gPortConfigTBL(8).Pass = .txPass3.Text
            '  eth_4
            gPortConfigTBL(9).Mode = .cmbLAN_Func4.SelectedIndex
            gPortConfigTBL(9).PJLink = .cmbPJLink4.SelectedIndex
            gPortConfigTBL(9).Port = CInt(.txPort4.Text)
            gPortConfigTBL(9).SendIP(0) = CInt(.txSendIp41.Text)
            gPortConfigTBL(9).SendIP(1) = CInt(.txSendIp42.Text)
            gPortConfigTBL(9).SendIP(2) = CInt(.txSendIp43.Text)
            gPortConfigTBL(9).SendIP(3) = CInt(.txSendIp44.Text)
            gPortConfigTBL(9).SendPort = CInt(.txSendPort4.Text)
            gPortConfigTBL(9).Pass = .txPass4.Text

            '  eth_5
            gPortConfigTBL(10).Mode = .cmbLAN_Func5.SelectedIndex
            gPortConfigTBL(10).PJLink = .cmbPJLink5.SelectedIndex
            gPortConfigTBL(10).Port = CInt(.txPort5.Text)
            gPortConfigTBL(10).SendIP(0) = CInt(.txSendIp51.Text)
            gPortConfigTBL(10).SendIP(1) = CInt(.txSendIp52.Text)
            gPortConfigTBL(10).SendIP(2) = CInt(.txSendIp53.Text)
            gPortConfigTBL(10).SendIP(3) = CInt(.txSendIp54.Text)
            gPortConfigTBL(10).SendPort = CInt(.txSendPort5.Text)
            gPortConfigTBL(10).Pass = .txPass5.Text
            '  eth_6
            gPortConfigTBL(11).Mode = .cmbLAN_Func6.SelectedIndex
            gPortConfigTBL(11).PJLink = .cmbPJLink6.SelectedIndex
            gPortConfigTBL(11).Port = CInt(.txPort6.Text)
            gPortConfigTBL(11).SendIP(0) = CInt(.txSendIp61.Text)
            gPortConfigTBL(11).SendIP(1) = CInt(.txSendIp62.Text)
            gPortConfigTBL(11).SendIP(2) = CInt(.txSendIp63.Text)
            gPortConfigTBL(11).SendIP(3) = CInt(.txSendIp64.Text)
            gPortConfigTBL(11).SendPort = CInt(.txSendPort6.Text)
            gPortConfigTBL(11).Pass = .txPass6.Text
            '  eth_7
            gPortConfigTBL(12).Mode = .cmbLAN_Func7.SelectedIndex
            gPortConfigTBL(12).PJLink = .cmbPJLink7.SelectedIndex
            gPortConfigTBL(12).Port = CInt(.txPort7.Text)
            gPortConfigTBL(12).SendIP(0) = CInt(.txSendIp71.Text)
            gPortConfigTBL(12).SendIP(1) = CInt(.txSendIp72.Text)
            gPortConfigTBL(12).SendIP(2) = CInt(.txSendIp73.Text)
            gPortConfigTBL(12).SendIP(3) = CInt(.txSendIp74.Text)
            gPortConfigTBL(12).SendPort = CInt(.txSendPort7.Text)
            gPortConfigTBL(12).Pass = .txPass7.Text
            '  eth_8
            gPortConfigTBL(13).Mode = .cmbLAN_Func8.SelectedIndex
            gPortConfigTBL(13).PJLink = .cmbPJLink8.SelectedIndex
            gPortConfigTBL(13).Port = CInt(.txPort8.Text)
            gPortConfigTBL(13).SendIP(0) = CInt(.txSendIp81.Text)
            gPortConfigTBL(13).SendIP(1) = CInt(.txSendIp82.Text)
            gPortConfigTBL(13).SendIP(2) = CInt(.txSendIp83.Text)
            gPortConfigTBL(13).SendIP(3) = CInt(.txSendIp84.Text)
            gPortConfigTBL(13).SendPort = CInt(.txSendPort8.Text)
            gPortConfigTBL(13).Pass = .txPass8.Text

            ' Only the 804FD case writes indices 14 to 17; for every other model those entries are
            ' left as they were.
            Select Case stMachineType
                Case IXMETOR_804FD
                    ' Ports 9 and 10 (indices 14 and 15) are saved only when the 804FD option
                    ' level is above IXMETOR804FD_OPT_PASS.
                    If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                        '  eth_9
                        gPortConfigTBL(14).Mode = .cmbLAN_Func9.SelectedIndex
                        gPortConfigTBL(14).PJLink = .cmbPJLink9.SelectedIndex
                        gPortConfigTBL(14).Port = CInt(.txPort9.Text)
                        gPortConfigTBL(14).SendIP(0) = CInt(.txSendIp91.Text)
                        gPortConfigTBL(14).SendIP(1) = CInt(.txSendIp92.Text)
                        gPortConfigTBL(14).SendIP(2) = CInt(.txSendIp93.Text)
                        gPortConfigTBL(14).SendIP(3) = CInt(.txSendIp94.Text)
                        gPortConfigTBL(14).SendPort = CInt(.txSendPort9.Text)
                        gPortConfigTBL(14).Pass = .txPass9.Text
                        '  eth_10
                        gPortConfigTBL(15).Mode = .cmbLAN_Func10.SelectedIndex
                        gPortConfigTBL(15).PJLink = .cmbPJLink10.SelectedIndex
                        gPortConfigTBL(15).Port = CInt(.txPort10.Text)
                        gPortConfigTBL(15).SendIP(0) = CInt(.txSendIp101.Text)
                        gPortConfigTBL(15).SendIP(1) = CInt(.txSendIp102.Text)
                        gPortConfigTBL(15).SendIP(2) = CInt(.txSendIp103.Text)
                        gPortConfigTBL(15).SendIP(3) = CInt(.txSendIp104.Text)
                        gPortConfigTBL(15).SendPort = CInt(.txSendPort10.Text)
                        gPortConfigTBL(15).Pass = .txPass10.Text
                    End If
                    'OutB
                    If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                        '  eth_11
                        gPortConfigTBL(16).Mode = .cmbLAN_Func11.SelectedIndex
                        ' Indices 16 and 17 need the option level to be above IXMETOR804FD_OPT_KEY
                        ' instead. The two checks are independent, so each pair is saved or
                        ' skipped on its own.
                        gPortConfigTBL(16).PJLink = .cmbPJLink11.SelectedIndex
                        gPortConfigTBL(16).Port = CInt(.txPort11.Text)
                        gPortConfigTBL(16).SendIP(0) = CInt(.txSendIp111.Text)
                        gPortConfigTBL(16).SendIP(1) = CInt(.txSendIp112.Text)
                        gPortConfigTBL(16).SendIP(2) = CInt(.txSendIp113.Text)
                        gPortConfigTBL(16).SendIP(3) = CInt(.txSendIp114.Text)
                        gPortConfigTBL(16).SendPort = CInt(.txSendPort11.Text)
                        gPortConfigTBL(16).Pass = .txPass11.Text
                        '  eth_12
                        gPortConfigTBL(17).Mode = .cmbLAN_Func12.SelectedIndex
                        gPortConfigTBL(17).PJLink = .cmbPJLink12.SelectedIndex
                        gPortConfigTBL(17).Port = CInt(.txPort12.Text)
                        gPortConfigTBL(17).SendIP(0) = CInt(.txSendIp121.Text)
                        gPortConfigTBL(17).SendIP(1) = CInt(.txSendIp122.Text)
                        gPortConfigTBL(17).SendIP(2) = CInt(.txSendIp123.Text)
                        gPortConfigTBL(17).SendIP(3) = CInt(.txSendIp124.Text)
                        gPortConfigTBL(17).SendPort = CInt(.txSendPort12.Text)
                        gPortConfigTBL(17).Pass = .txPass12.Text
                    End If

            End Select


            'Serial
            'OutA 1
            gPortConfigTBL(0).Format = mGetBaudRate(.cmbBps1.SelectedIndex, .cmbDataBit1.SelectedIndex, .cmbParity1.SelectedIndex, .cmbStopBit1.SelectedIndex)
            'OutA 2
            gPortConfigTBL(1).Format = mGetBaudRate(.cmbBps2.SelectedIndex, .cmbDataBit2.SelectedIndex, .cmbParity2.SelectedIndex, .cmbStopBit2.SelectedIndex)

            ' Model-specific serial formats follow. Several cases rewrite indices already set just
            ' above, and the later write wins: for the 701, 702, 501, 502 and both 70x UHD models,
            ' index 1 ends up with the OutB 1 settings rather than the OutA 2 ones.
            Select Case stMachineType
                Case IXMETOR_804FD
                    ' For the 804FD, OutB 1 and OutB 2 occupy indices 2 and 3, gated the same way
                    ' as LAN ports 9 and 10.
                    If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                        'OutB 1
                        gPortConfigTBL(2).Format = mGetBaudRate(.cmbBps1B.SelectedIndex, .cmbDataBit1B.SelectedIndex, .cmbParity1B.SelectedIndex, .cmbStopBit1B.SelectedIndex)
                        'OutB 2
                        gPortConfigTBL(3).Format = mGetBaudRate(.cmbBps2B.SelectedIndex, .cmbDataBit2B.SelectedIndex, .cmbParity2B.SelectedIndex, .cmbStopBit2B.SelectedIndex)
                    End If
                    ' OutB 3 and OutB 4 occupy indices 4 and 5 and share the KEY-level gate with
                    ' LAN ports 11 and 12.
                    If (stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY) Then
                        'OutB 3
                        gPortConfigTBL(4).Format = mGetBaudRate(.cmbBps3B.SelectedIndex, .cmbDataBit3B.SelectedIndex, .cmbParity3B.SelectedIndex, .cmbStopBit3B.SelectedIndex)
                        'OutB 4
                        gPortConfigTBL(5).Format = mGetBaudRate(.cmbBps4B.SelectedIndex, .cmbDataBit4B.SelectedIndex, .cmbParity4B.SelectedIndex, .cmbStopBit4B.SelectedIndex)
                    End If
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501, IXMETOR_701UHD, IXMETOR_702UHD
                    ' For these models OutBSCIConnect stores the raw combo index in entry 0,
                    ' unlike the 801UHD and 802UHD branch, which passes it through
                    ' SCIConnectParameters.
                    gPortConfigTBL(0).OutBSCIConnect = .cmbOutBSCIConnect.SelectedIndex
                    'OutB 1
                    gPortConfigTBL(1).Format = mGetBaudRate(.cmbBps1B.SelectedIndex, .cmbDataBit1B.SelectedIndex, .cmbParity1B.SelectedIndex, .cmbStopBit1B.SelectedIndex)
                    ' A second OutB port is saved only when stOutputMax is above 1. With a single
                    ' output, index 2 keeps its previous format.
                    If stOutputMax > 1 Then
                        'OutB 2
                        gPortConfigTBL(2).Format = mGetBaudRate(.cmbBps2B.SelectedIndex, .cmbDataBit2B.SelectedIndex, .cmbParity2B.SelectedIndex, .cmbStopBit2B.SelectedIndex)
                    End If
                ' Index 1 is rewritten here with the same OutA 2 values already stored above. OutB
                ' 1 and OutB 2 then follow at indices 2 and 3, so on this model OutA 2 keeps its
                ' own slot.
                Case IXMETOR_701AMP
                    'OutA 2
                    gPortConfigTBL(1).Format = mGetBaudRate(.cmbBps2.SelectedIndex, .cmbDataBit2.SelectedIndex, .cmbParity2.SelectedIndex, .cmbStopBit2.SelectedIndex)
                    'OutB 1
                    gPortConfigTBL(2).Format = mGetBaudRate(.cmbBps1B.SelectedIndex, .cmbDataBit1B.SelectedIndex, .cmbParity1B.SelectedIndex, .cmbStopBit1B.SelectedIndex)
                    'OutB 2
                    gPortConfigTBL(3).Format = mGetBaudRate(.cmbBps2B.SelectedIndex, .cmbDataBit2B.SelectedIndex, .cmbParity2B.SelectedIndex, .cmbStopBit2B.SelectedIndex)
                Case IXMETOR_801UHD, IXMETOR_802UHD
                    ' The selected index is passed through SCIConnectParameters and that result is
                    ' stored, rather than the raw index used for the 70x and 50x models.
                    gPortConfigTBL(0).OutBSCIConnect = SCIConnectParameters(.cmbOutBSCIConnect.SelectedIndex)
                    'OutB 1
                    gPortConfigTBL(1).Format = mGetBaudRate(.cmbBps1B.SelectedIndex, .cmbDataBit1B.SelectedIndex, .cmbParity1B.SelectedIndex, .cmbStopBit1B.SelectedIndex)
                    If stOutputMax > 1 Then
                        'OutB 2
                        gPortConfigTBL(2).Format = mGetBaudRate(.cmbBps2B.SelectedIndex, .cmbDataBit2B.SelectedIndex, .cmbParity2B.SelectedIndex, .cmbStopBit2B.SelectedIndex)
                    End If
                    'OutB 3
                    gPortConfigTBL(3).Format = mGetBaudRate(.cmbBps3B.SelectedIndex, .cmbDataBit3B.SelectedIndex, .cmbParity3B.SelectedIndex, .cmbStopBit3B.SelectedIndex)
                ' For the 62xx models, OutB 1 sits at index 2. The panel serial entry at index 21
                ' takes its format from PanelRSCommunications(0) rather than from combo boxes, and
                ' indices 22 onward receive no format here.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    'OutB 1
                    gPortConfigTBL(2).Format = mGetBaudRate(.cmbBps1B.SelectedIndex, .cmbDataBit1B.SelectedIndex, .cmbParity1B.SelectedIndex, .cmbStopBit1B.SelectedIndex)
                    'IXMETOR SD H C
                    gPortConfigTBL(21).Format = mGetBaudRate(PanelRSCommunications(0).Bps, PanelRSCommunications(0).DataBit, PanelRSCommunications(0).Parity, PanelRSCommunications(0).StopBit)

            End Select


            'Func -----------------------------------------------------------
            Select Case stMachineType
                ' Function modes come next. For these models index 1 receives OutA 2's mode,
                ' matching where their format was stored above.
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD
                    'OutA 2
                    gPortConfigTBL(1).Mode = .cmbRS_Func2.SelectedIndex

                ' For the 701UHD and 702UHD, index 1 holds OutB 1's mode, consistent with the
                ' format write above. The plain 701, 702, 501 and 502 have no case here, so their
                ' index 1 mode is untouched.
                Case IXMETOR_701UHD, IXMETOR_702UHD
                    'OutB 1
                    gPortConfigTBL(1).Mode = .cmbRS_Func1B.SelectedIndex
                    If stOutputMax > 1 Then
                        'OutB 2
                        gPortConfigTBL(2).Mode = .cmbRS_Func2B.SelectedIndex
                    End If

                ' The 801UHD and 802UHD also save OutB 3's mode at index 3, regardless of
                ' stOutputMax.
                Case IXMETOR_801UHD, IXMETOR_802UHD
                    'OutB 1
                    gPortConfigTBL(1).Mode = .cmbRS_Func1B.SelectedIndex
                    If stOutputMax > 1 Then
                        'OutB 2
                        gPortConfigTBL(2).Mode = .cmbRS_Func2B.SelectedIndex
                    End If

                    'OutB 3
                    gPortConfigTBL(3).Mode = .cmbRS_Func3B.SelectedIndex

                ' On the 701AMP, OutA 2, OutB 1 and OutB 2 take indices 1, 2 and 3, the same slots
                ' used for their formats.
                Case IXMETOR_701AMP
                    'OutA 2
                    gPortConfigTBL(1).Mode = .cmbRS_Func2.SelectedIndex
                    'OutB 1
                    gPortConfigTBL(2).Mode = .cmbRS_Func1B.SelectedIndex
                    'OutB 2
                    gPortConfigTBL(3).Mode = .cmbRS_Func2B.SelectedIndex

                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    'OutB 1
                    gPortConfigTBL(2).Mode = .cmbRS_Func1B.SelectedIndex
                    'OutB 2
                    gPortConfigTBL(3).Mode = .cmbRS_Func2B.SelectedIndex

                    'SD H C
                    gPortConfigTBL(21).Mode = .PanelRSCommunications(0).Mode
                    ' Panel port modes come from PanelRSCommunications in element order and fill
                    ' indices 21 upward, one table entry per panel entry.
                    gPortConfigTBL(22).Mode = .PanelRSCommunications(1).Mode
                    gPortConfigTBL(23).Mode = .PanelRSCommunications(2).Mode
                    ' The count saved grows with stOutputMax: three entries always, the fourth at
                    ' 4 or more, the fifth and sixth at 6 or more, and the seventh and eighth at 8
                    ' or more. For example, stOutputMax = 6 writes indices 21 to 26 and leaves 27
                    ' and 28 unchanged, while stOutputMax = 5 writes 21 to 24.
                    If (4 <= stOutputMax) Then
                        gPortConfigTBL(24).Mode = .PanelRSCommunications(3).Mode
                    End If
                    If (6 <= stOutputMax) Then
                        gPortConfigTBL(25).Mode = .PanelRSCommunications(4).Mode
                        gPortConfigTBL(26).Mode = .PanelRSCommunications(5).Mode
                    End If
                    If (8 <= stOutputMax) Then
                        gPortConfigTBL(27).Mode = .PanelRSCommunications(6).Mode
                        gPortConfigTBL(28).Mode = .PanelRSCommunications(7).Mode
                    End If

            End Select

            'OutA 1
            gPortConfigTBL(0).Mode = .cmbRS_Func1.SelectedIndex
        End With

        ' Network addresses are copied last, only after every port entry converted without error.
        ' An exception above skips this call entirely.
        Call SetstData()

    End Sub


    ''' <summary>
    ''' Copies the txGwa1x, txSub1x and txIp1x boxes into stGwa, stSub and stIP, four values each in
    ''' box order, with element 0 taken from the box ending in 1.
    ''' </summary>
    Private Sub SetstData()

        With Me
            'OutB 5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                ' The second set of boxes is read into the Opt arrays only for an 804FD with the
                ' option level above IXMETOR804FD_OPT_PASS, the same gate as LAN ports 9 and 10.
                ' Otherwise the Opt arrays keep their previous values and those boxes are not
                ' parsed, so their contents cannot throw.
                stGwaOpt(0) = CInt(.txGwa21.Text)
                stGwaOpt(1) = CInt(.txGwa22.Text)
                stGwaOpt(2) = CInt(.txGwa23.Text)
                stGwaOpt(3) = CInt(.txGwa24.Text)
            End If

            ' The primary set is always saved. Groups are written in the order Gwa, Sub, IP, each
            ' Opt half before its primary half, so a CInt failure partway leaves every earlier
            ' array already updated.
            stGwa(0) = CInt(.txGwa11.Text)
            stGwa(1) = CInt(.txGwa12.Text)
            stGwa(2) = CInt(.txGwa13.Text)
            stGwa(3) = CInt(.txGwa14.Text)

            'OutB5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                stSubOpt(0) = CInt(.txSub21.Text)
                stSubOpt(1) = CInt(.txSub22.Text)
                stSubOpt(2) = CInt(.txsub23.Text)
                stSubOpt(3) = CInt(.txSub24.Text)
            End If

            stSub(0) = CInt(.txSub11.Text)
            stSub(1) = CInt(.txSub12.Text)
            stSub(2) = CInt(.txSub13.Text)
            stSub(3) = CInt(.txSub14.Text)

            'OutB5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                ' stIPOpt follows the same gate, with txIp21 to txIp24 filling elements 0 to 3.
                stIPOpt(0) = CInt(.txIp21.Text)
                stIPOpt(1) = CInt(.txIp22.Text)
                stIPOpt(2) = CInt(.txIp23.Text)
                stIPOpt(3) = CInt(.txIp24.Text)
            End If

            stIP(0) = CInt(.txIp11.Text)
            stIP(1) = CInt(.txIp12.Text)
            stIP(2) = CInt(.txIp13.Text)
            stIP(3) = CInt(.txIp14.Text)
        End With

    End Sub

    ''' <summary>
    ''' Reads exactly the same boxes under the same 804FD condition as SetstData but fills the
    ''' w-prefixed arrays, so both sets match when the two are run against the same form state.
    ''' </summary>
    Private Sub SetwData()

        With Me
            'OutB 5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                ' As in SetstData, the option-level check decides whether wGwaOpt, wSubOpt and
                ' wIPOpt change at all.
                wGwaOpt(0) = CInt(.txGwa21.Text)
                wGwaOpt(1) = CInt(.txGwa22.Text)
                wGwaOpt(2) = CInt(.txGwa23.Text)
                wGwaOpt(3) = CInt(.txGwa24.Text)
            End If

            wGwa(0) = CInt(.txGwa11.Text)
            wGwa(1) = CInt(.txGwa12.Text)
            wGwa(2) = CInt(.txGwa13.Text)
            wGwa(3) = CInt(.txGwa14.Text)

            'OutB5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                wSubOpt(0) = CInt(.txSub21.Text)
                wSubOpt(1) = CInt(.txSub22.Text)
                wSubOpt(2) = CInt(.txsub23.Text)
                wSubOpt(3) = CInt(.txSub24.Text)
            End If

            wSub(0) = CInt(.txSub11.Text)
            wSub(1) = CInt(.txSub12.Text)
            wSub(2) = CInt(.txSub13.Text)
            wSub(3) = CInt(.txSub14.Text)

            'OutB5
            If (stMachineType = IXMETOR_804FD) AndAlso (stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS) Then
                wIPOpt(0) = CInt(.txIp21.Text)
                wIPOpt(1) = CInt(.txIp22.Text)
                wIPOpt(2) = CInt(.txIp23.Text)
                wIPOpt(3) = CInt(.txIp24.Text)
            End If

            ' wIP takes the primary address boxes in the same index order as stIP, from txIp11 at
            ' element 0 through txIp14 at element 3.
            wIP(0) = CInt(.txIp11.Text)
            wIP(1) = CInt(.txIp12.Text)
            wIP(2) = CInt(.txIp13.Text)
            wIP(3) = CInt(.txIp14.Text)
        End With

    End Sub

End Class
End Namespace
