' Copies the command editor's controls into the shared command table entry gCmdTBL(pNo), and picks
' the port-colour routine for the current model. SaveMe either passes the whole save to
' MSDSSeriesCommandFormLoader for the S series, or clears the entry and rebuilds it from the form.
' It saves, in order, the port selection (as per-port flags plus a packed bit mask in port), then
' timing, display and delimiter settings, data text, control codes, pulses, CEC commands and the
' receive-command grid. Which controls are read, and which bit each port takes, depend on the
' module-level stMachineType, so that value must be set before either method runs.
Imports System.Threading
Imports System.Drawing.Drawing2D

Namespace TordaFen
Partial Public Class frmCmd元
    Inherits Form

    ''' <summary>
    ''' Overwrites the whole entry gCmdTBL(pNo) with the current form state. pNo must be a valid
    ''' index into gCmdTBL, and the entry must already exist, because its members are called and
    ''' assigned without any check.
    ''' </summary>
    Public Sub SaveMe(ByVal pNo As Integer)

        ' S-series models hand the form and index to the loader and return, so none of the
        ' controls read below are consulted for them.
        If IsIXMETOR_SSeries() = True Then

            ' Everything after this call belongs to the non-S-series path only; the loader
            ' receives Me so it can read this form's controls itself.
            MSDSSeriesCommandFormLoader.SaveMe(Me, pNo)

        Else

            ' Clear must come first. Every port flag below is only ever set to 1 and never reset
            ' to 0, so without the clear, a port saved earlier would stay selected after the user
            ' unticks it.
            gCmdTBL(pNo).Clear()

            ' Bit mask of the selected ports. Each ticked box adds a distinct power of two exactly
            ' once, so the sum equals a bitwise OR. Bit positions are assigned per model in the
            ' order of the boxes that model has, so the same box can map to different bits on
            ' different models.
            Dim port As Integer = 0
            ' test Com port
            Select Case cmbPort.SelectedIndex
                ' Index 0 saves the individual port check boxes; indexes 1 and 2 each add one CEC
                ' or CC bit instead. Any other index, including -1 for no selection, matches no
                ' case and leaves port at 0 with no flags set.
                Case 0
                    Select Case stMachineType
                        ' For these four models, Ports 1, 3 and 4 take bits 0 to 2, LAN Ports 7 to
                        ' 14 take bits 3 to 10, and loopback Port 19 takes bit 11. Example:
                        ' ticking Port1 and Port8 gives 1 + 16 = 17.
                        Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort3.Checked = True Then
                                gCmdTBL(pNo).portRS3 = 1    'YOKO Port3
                                port = port + 2
                            End If
                            If chkPort4.Checked = True Then
                                gCmdTBL(pNo).portRS4 = 1    'YOKO Port4
                                port = port + 4
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 8
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 16
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 32
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 64
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 128
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 256
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 512
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 1024
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 2048
                            End If
                        ' The 804FD model has all eighteen boxes, so the bits run without a break:
                        ' Port n takes bit n-1, and loopback Port 19 takes bit 18 (262144).
                        ' Example: Port2 and Port19 give 2 + 262144 = 262146.
                        Case IXMETOR_804FD
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort2.Checked = True Then
                                gCmdTBL(pNo).portRS2 = 1    'YOKO Port2
                                port = port + 2
                            End If
                            If chkPort3.Checked = True Then
                                gCmdTBL(pNo).portRS3 = 1    'YOKO Port3
                                port = port + 4
                            End If
                            If chkPort4.Checked = True Then
                                gCmdTBL(pNo).portRS4 = 1    'YOKO Port4
                                port = port + 8
                            End If
                            If chkPort5.Checked = True Then
                                gCmdTBL(pNo).portRS5 = 1    'YOKO Port5
                                port = port + 16
                            End If
                            If chkPort6.Checked = True Then
                                gCmdTBL(pNo).portRS6 = 1    'YOKO Port6
                                port = port + 32
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 64
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 128
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 256
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 512
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 1024
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 2048
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 4096
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 8192
                            End If
                            If chkPort15.Checked = True Then
                                gCmdTBL(pNo).portLAN9 = 1   'LAN Port15
                                port = port + 16384
                            End If
                            If chkPort16.Checked = True Then
                                gCmdTBL(pNo).portLAN10 = 1   'LAN Port16
                                port = port + 32768
                            End If
                            If chkPort17.Checked = True Then
                                gCmdTBL(pNo).portLAN11 = 1   'LAN Port17
                                port = port + 65536
                            End If
                            If chkPort18.Checked = True Then
                                gCmdTBL(pNo).portLAN12 = 1   'LAN Port18
                                port = port + 131072
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 262144
                            End If
                        ' These models have only serial Ports 1 and 2, so LAN Port7 moves down to
                        ' bit 2 (value 4) and loopback ends at bit 10 (1024). The index-1 branch
                        ' below then uses 2048, the next bit up.
                        Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort2.Checked = True Then
                                gCmdTBL(pNo).portRS2 = 1    'YOKO Port2
                                port = port + 2
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 4
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 8
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 16
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 32
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 64
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 128
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 256
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 512
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 1024
                            End If
                        ' The EX32 model has a single serial box, so LAN Port7 starts at bit 1 and
                        ' loopback lands on 512. This model has no case in the index-1 branch
                        ' below.
                        Case IXMETOR_EX32
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 2
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 4
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 8
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 16
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 32
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 64
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 128
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 256
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 512
                            End If
                        ' Ports 1, 3 and 4 take values 1, 2 and 4, and LAN Port7 starts at 16. No
                        ' box in this branch adds 8, and loopback takes 4096, the same value as
                        ' the 801/802 UHD branch.
                        Case IXMETOR_701UHD, IXMETOR_702UHD
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort3.Checked = True Then
                                gCmdTBL(pNo).portRS3 = 1    'YOKO Port3
                                port = port + 2
                            End If
                            If chkPort4.Checked = True Then
                                gCmdTBL(pNo).portRS4 = 1    'YOKO Port4
                                port = port + 4
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 16
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 32
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 64
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 128
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 256
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 512
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 1024
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 2048
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 4096
                            End If
                        ' The added Port5 takes value 8, so from LAN Port7 (16) to loopback (4096)
                        ' the values match the 701/702 UHD branch exactly.
                        Case IXMETOR_801UHD, IXMETOR_802UHD
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort3.Checked = True Then
                                gCmdTBL(pNo).portRS3 = 1    'YOKO Port3
                                port = port + 2
                            End If
                            If chkPort4.Checked = True Then
                                gCmdTBL(pNo).portRS4 = 1    'YOKO Port4
                                port = port + 4
                            End If
                            If chkPort5.Checked = True Then
                                gCmdTBL(pNo).portRS5 = 1    'YOKO Port5
                                port = port + 8
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 16
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 32
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 64
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 128
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 256
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 512
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 1024
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 2048
                            End If
                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 4096
                            End If
                        ' Serial Ports 1 to 4 take bits 0 to 3, LAN Ports 7 to 14 take bits 4 to
                        ' 11, and loopback takes bit 12 (4096).
                        Case IXMETOR_701AMP
                            ' Commnad Port Check
                            If chkPort1.Checked = True Then
                                gCmdTBL(pNo).portRS1 = 1    'YOKO Port1
                                port = port + 1
                            End If
                            If chkPort2.Checked = True Then
                                gCmdTBL(pNo).portRS2 = 1    'YOKO Port2
                                port = port + 2
                            End If
                            If chkPort3.Checked = True Then
                                gCmdTBL(pNo).portRS3 = 1    'YOKO Port3
                                port = port + 4
                            End If
                            If chkPort4.Checked = True Then
                                gCmdTBL(pNo).portRS4 = 1    'YOKO Port4
                                port = port + 8
                            End If
                            If chkPort7.Checked = True Then
                                gCmdTBL(pNo).portLAN1 = 1   'LAN Port7
                                port = port + 16
                            End If
                            If chkPort8.Checked = True Then
                                gCmdTBL(pNo).portLAN2 = 1   'LAN Port8
                                port = port + 32
                            End If
                            If chkPort9.Checked = True Then
                                gCmdTBL(pNo).portLAN3 = 1   'LAN Port9
                                port = port + 64
                            End If
                            If chkPort10.Checked = True Then
                                gCmdTBL(pNo).portLAN4 = 1   'LAN Port10
                                port = port + 128
                            End If
                            If chkPort11.Checked = True Then
                                gCmdTBL(pNo).portLAN5 = 1   'LAN Port11
                                port = port + 256
                            End If
                            If chkPort12.Checked = True Then
                                gCmdTBL(pNo).portLAN6 = 1   'LAN Port12
                                port = port + 512
                            End If
                            If chkPort13.Checked = True Then
                                gCmdTBL(pNo).portLAN7 = 1   'LAN Port13
                                port = port + 1024
                            End If
                            If chkPort14.Checked = True Then
                                gCmdTBL(pNo).portLAN8 = 1   'LAN Port14
                                port = port + 2048
                            End If

                            'Loop Back
                            If chkPort19.Checked = True Then
                                gCmdTBL(pNo).portLoopBack = 1   'YOKO Port19
                                port = port + 4096
                            End If
                        ' These models look their boxes up in CommunicationPortCheckBoxTable by
                        ' key 0 to 23 instead of using named controls. ContainsKey is tested
                        ' first, so a missing key is skipped instead of throwing from Item.
                        Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208

                            ' Commnad Port Check
                            Dim key As Integer
                            For key = 0 To 23
                                ' AndAlso short-circuits, so Item(key) is read only when the key
                                ' exists.
                                If CommunicationPortCheckBoxTable.ContainsKey(key) AndAlso
                           CommunicationPortCheckBoxTable.Item(key).Checked = True Then
                                    ' check box is set
                                    Select Case key
                                        ' Keys 1, 11, 12 and 15 have no case here, so a ticked box
                                        ' with one of those keys sets no flag but still adds its
                                        ' bit to port below.
                                        Case 0
                                            gCmdTBL(pNo).portRS1 = 1 ' RS-232 - Yeko 1 on Card 1               TRUE
                                        Case 2
                                            gCmdTBL(pNo).portLAN1 = 1 ' RJ-45 - Yeko 7                          TRUE
                                        Case 3
                                            gCmdTBL(pNo).portLAN2 = 1 ' RJ-45 - Yeko 8                          TRUE
                                        Case 4
                                            gCmdTBL(pNo).portLAN3 = 1 ' RJ-45 - Yeko 9                          TRUE
                                        Case 5
                                            gCmdTBL(pNo).portLAN4 = 1 ' RJ-45 - Yeko 10                         TRUE
                                        Case 6
                                            gCmdTBL(pNo).portLAN5 = 1 ' RJ-45 - Yeko 11                         TRUE
                                        Case 7
                                            gCmdTBL(pNo).portLAN6 = 1 ' RJ-45 - Yeko 12                         TRUE
                                        Case 8
                                            gCmdTBL(pNo).portLAN7 = 1 ' RJ-45 - Yeko 13                         TRUE
                                        Case 9
                                            gCmdTBL(pNo).portLAN8 = 1 ' RJ-45 - Yeko 14                         TRUE
                                        Case 10
                                            gCmdTBL(pNo).portLoopBack = 1 ' RS-232 - Yeko 19 on Card 4         TRUE
                                        Case 13
                                            gCmdTBL(pNo).portRS3 = 1 ' RS-232 - Yeko 3  on Card 3              TRUE
                                        Case 14
                                            gCmdTBL(pNo).portRS4 = 1 ' RS-232 - Yeko 4  on Card 4              TRUE
                                        Case 16
                                            gCmdTBL(pNo).portLAN9 = 1
                                        Case 17
                                            gCmdTBL(pNo).portLAN10 = 1
                                        Case 18
                                            gCmdTBL(pNo).portLAN11 = 1
                                        Case 19
                                            gCmdTBL(pNo).portLAN12 = 1
                                        Case 20
                                            gCmdTBL(pNo).portLAN13 = 1
                                        Case 21
                                            gCmdTBL(pNo).portLAN14 = 1
                                        Case 22
                                            gCmdTBL(pNo).portLAN15 = 1
                                        Case 23
                                            gCmdTBL(pNo).portLAN16 = 1
                                    End Select
                                    ' Here the bit number is the key itself, unlike the
                                    ' hand-numbered branches above. Example: keys 2 and 10 ticked
                                    ' give 4 + 1024 = 1028, with portLAN1 and portLoopBack set.
                                    ' Math.Pow returns a Double, and CInt turns it back into an
                                    ' Integer; the largest, 2^23 = 8388608, fits easily.
                                    port = port + CInt(Math.Pow(2, key))
                                End If
                            Next
                    End Select

                ' Index 1 sets a single CEC or CC flag and one bit, usually the bit just above
                ' that model's highest checkbox bit. Examples: 4096 after loopback 2048, 524288
                ' (bit 19) for the 804FD model, and 8192 after 4096 for the UHD and AMP models.
                ' IXMETOR_EX32 matches no case, so port stays 0.
                Case 1
                    'CEC
                    Select Case stMachineType
                        Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                            gCmdTBL(pNo).portCEC = 1    ' RJ-45
                            port = port + 4096
                        Case IXMETOR_804FD
                            gCmdTBL(pNo).portCEC = 1    'RJ-45
                            port = port + 524288
                        ' For the 62xx models, 2048 is the same value key 11 would add in the
                        ' index-0 loop; that loop is not run on this path.
                        Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                            gCmdTBL(pNo).portCC = 1 ' 9-Pin Communication Control Interface
                            port = port + 2048
                        Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_701AMP
                            gCmdTBL(pNo).portCC = 1 ' 9-Pin Communication Control Interface
                            port = port + 8192
                    End Select

                ' Index 2 always sets portCEC. The UHD and AMP models use 16384, one bit above the
                ' 8192 their index-1 choice uses; every other model, EX32 and the 62xx models
                ' included, uses 4096.
                Case 2
                    'earc

                    Select Case stMachineType
                        Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_701AMP
                            gCmdTBL(pNo).portCEC = 1    ' RJ-45
                            port = port + 16384
                        Case Else
                            gCmdTBL(pNo).portCEC = 1    ' RJ-45
                            port = port + 4096
                    End Select

            End Select
            ' Stored once after all branches, so the mask and the per-port flags always describe
            ' the same selection.
            gCmdTBL(pNo).port = port

            'Others
            gCmdTBL(pNo).memo = txMemo.Text
            ' Val reads only the leading number, so "250ms" gives 250, and empty or non-numeric
            ' text gives 0. Its Double result is converted to each field's type on assignment.
            gCmdTBL(pNo).dray = Val(txDary.Text)                ' [ms]
            gCmdTBL(pNo).timeout = Val(txTimeout.Text)          ' [ms]
            ' The retry count is parsed from the combo's text, not its index, so typed or listed
            ' numbers are both taken at face value.
            gCmdTBL(pNo).retrycount = Val(cmbRetryCount.Text)       ' Times
            gCmdTBL(pNo).interval = Val(txInterval.Text)        ' [ms]
            ' A selection index is stored, not text; -1 is stored when nothing is selected.
            gCmdTBL(pNo).over = cmbNext.SelectedIndex

            ' CShort rounds a fractional value to the nearest whole number, with halves going to
            ' the even number. It throws OverflowException for values outside -32768 to 32767.
            gCmdTBL(pNo).size = CShort(cmbSize.Value)
            gCmdTBL(pNo).DisplayFlag = cmbDisplay.SelectedIndex
            ' The delimiter is kept only when display is on and a delimiter is chosen. Otherwise
            ' the flag is stored as 0 and the text as "00", so a delimiter typed while display is
            ' off is not kept.
            If gCmdTBL(pNo).DisplayFlag <> 0 Then
                gCmdTBL(pNo).DelimiterFlag = cmbDelimiter.SelectedIndex
                If gCmdTBL(pNo).DelimiterFlag <> 0 Then
                    ' txAscii31 holds the delimiter text and is separate from the thirty data
                    ' boxes below.
                    gCmdTBL(pNo).Delimiter = txAscii31.Text
                Else
                    gCmdTBL(pNo).Delimiter = "00"
                End If
            Else
                gCmdTBL(pNo).DelimiterFlag = 0
                gCmdTBL(pNo).Delimiter = "00"
            End If

            ' Data
            gCmdTBL(pNo).dt(0) = txAscii1.Text
            ' dt is zero-based while the boxes are numbered from 1, so box n goes to dt(n - 1);
            ' dt(0) comes from txAscii1 just above.
            gCmdTBL(pNo).dt(1) = txAscii2.Text
            gCmdTBL(pNo).dt(2) = txAscii3.Text
            gCmdTBL(pNo).dt(3) = txAscii4.Text
            gCmdTBL(pNo).dt(4) = txAscii5.Text

            gCmdTBL(pNo).dt(5) = txAscii6.Text
            gCmdTBL(pNo).dt(6) = txAscii7.Text
            gCmdTBL(pNo).dt(7) = txAscii8.Text
            gCmdTBL(pNo).dt(8) = txAscii9.Text
            gCmdTBL(pNo).dt(9) = txAscii10.Text

            gCmdTBL(pNo).dt(10) = txAscii11.Text
            gCmdTBL(pNo).dt(11) = txAscii12.Text
            gCmdTBL(pNo).dt(12) = txAscii13.Text
            gCmdTBL(pNo).dt(13) = txAscii14.Text
            gCmdTBL(pNo).dt(14) = txAscii15.Text

            gCmdTBL(pNo).dt(15) = txAscii16.Text
            gCmdTBL(pNo).dt(16) = txAscii17.Text
            gCmdTBL(pNo).dt(17) = txAscii18.Text
            gCmdTBL(pNo).dt(18) = txAscii19.Text
            gCmdTBL(pNo).dt(19) = txAscii20.Text

            gCmdTBL(pNo).dt(20) = txAscii21.Text
            gCmdTBL(pNo).dt(21) = txAscii22.Text
            gCmdTBL(pNo).dt(22) = txAscii23.Text
            gCmdTBL(pNo).dt(23) = txAscii24.Text
            gCmdTBL(pNo).dt(24) = txAscii25.Text

            gCmdTBL(pNo).dt(25) = txAscii26.Text
            gCmdTBL(pNo).dt(26) = txAscii27.Text
            gCmdTBL(pNo).dt(27) = txAscii28.Text
            gCmdTBL(pNo).dt(28) = txAscii29.Text
            gCmdTBL(pNo).dt(29) = txAscii30.Text

            ' Nine control-code choices are stored as selection indexes, with -1 for an empty
            ' combo.
            gCmdTBL(pNo).cc(0) = cmbCC1.SelectedIndex
            gCmdTBL(pNo).cc(1) = cmbCC2.SelectedIndex
            gCmdTBL(pNo).cc(2) = cmbCC3.SelectedIndex
            gCmdTBL(pNo).cc(3) = cmbCC4.SelectedIndex
            gCmdTBL(pNo).cc(4) = cmbCC5.SelectedIndex
            gCmdTBL(pNo).cc(5) = cmbCC6.SelectedIndex
            gCmdTBL(pNo).cc(6) = cmbCC7.SelectedIndex
            gCmdTBL(pNo).cc(7) = cmbCC8.SelectedIndex
            gCmdTBL(pNo).cc(8) = cmbCC9.SelectedIndex

            ' Pulse entries are stored as raw text without parsing, unlike the timing fields, so
            ' any later conversion happens where they are read.
            gCmdTBL(pNo).palse(0) = txPalse1.Text
            gCmdTBL(pNo).palse(1) = txPalse2.Text
            gCmdTBL(pNo).palse(2) = txPalse3.Text
            gCmdTBL(pNo).palse(3) = txPalse4.Text
            gCmdTBL(pNo).palse(4) = txPalse5.Text
            gCmdTBL(pNo).palse(5) = txPalse6.Text
            gCmdTBL(pNo).palse(6) = txPalse7.Text
            gCmdTBL(pNo).palse(7) = txPalse8.Text
            gCmdTBL(pNo).palse(8) = txPalse9.Text

            ' The CEC combos read depend on the model. Models with no case here, such as the 701,
            ' 702 and EX32, store no CEC commands, so those fields keep the values Clear left.
            Select Case stMachineType
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, IXMETOR_804FD
                    gCmdTBL(pNo).CECCommand1 = cmbCEC1.SelectedIndex
                    gCmdTBL(pNo).CECCommand2 = cmbCEC2.SelectedIndex
                    gCmdTBL(pNo).CECCommand3 = cmbCEC3.SelectedIndex
                    gCmdTBL(pNo).CECCommand4 = cmbCEC4.SelectedIndex
                    ' For the 804FD model, the extra B-row combos depend on stIXMETOR804FDOpt.
                    ' IXMETOR804FD_OPT_PASS and option 1 store none, IXMETOR804FD_OPT_KEY stores
                    ' two, and option 4 stores all four. Any other option value stores none.
                    If stMachineType = IXMETOR_804FD Then
                        Select Case stIXMETOR804FDOpt
                            Case IXMETOR804FD_OPT_PASS
                            Case 1
                            Case IXMETOR804FD_OPT_KEY
                                gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                                gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                            Case 4
                                gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                                gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                                gCmdTBL(pNo).CECCommand7 = cmbCEC3B.SelectedIndex
                                gCmdTBL(pNo).CECCommand8 = cmbCEC4B.SelectedIndex
                        End Select
                    End If
                ' Only the first two A and first two B combos are read, into commands 1, 2, 5 and
                ' 6; commands 3, 4, 7 and 8 keep their cleared values.
                Case IXMETOR_502, IXMETOR_501, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                    gCmdTBL(pNo).CECCommand1 = cmbCEC1.SelectedIndex
                    gCmdTBL(pNo).CECCommand2 = cmbCEC2.SelectedIndex

                    gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                    gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                ' The AMP model fills commands 1 to 3 in the order CEC1, CEC1B, CEC2, so
                ' CECCommand2 holds the B-row value here. Code that reads these fields back for
                ' this model must follow the same order.
                Case IXMETOR_701AMP
                    gCmdTBL(pNo).CECCommand1 = cmbCEC1.SelectedIndex
                    gCmdTBL(pNo).CECCommand2 = cmbCEC1B.SelectedIndex
                    gCmdTBL(pNo).CECCommand3 = cmbCEC2.SelectedIndex

                ' The 62xx models read all eight combos, A row into commands 1 to 4 and B row into
                ' 5 to 8.
                Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                    gCmdTBL(pNo).CECCommand1 = cmbCEC1.SelectedIndex
                    gCmdTBL(pNo).CECCommand2 = cmbCEC2.SelectedIndex
                    gCmdTBL(pNo).CECCommand3 = cmbCEC3.SelectedIndex
                    gCmdTBL(pNo).CECCommand4 = cmbCEC4.SelectedIndex

                    gCmdTBL(pNo).CECCommand5 = cmbCEC1B.SelectedIndex
                    gCmdTBL(pNo).CECCommand6 = cmbCEC2B.SelectedIndex
                    gCmdTBL(pNo).CECCommand7 = cmbCEC3B.SelectedIndex
                    gCmdTBL(pNo).CECCommand8 = cmbCEC4B.SelectedIndex
            End Select

            'Recv Action
            'Receive Action
            Dim rc As Integer
            ' Stay stores 1 and Stop stores 0. If neither radio button is checked, rc keeps the
            ' Integer default of 0, the same as Stop.
            If rdoStay.Checked = True Then
                ' Stuay
                rc = 1
            ElseIf rdoStop.Checked = True Then
                ' Stop
                rc = 0
            End If
            gCmdTBL(pNo).CECStop = rc

            Dim key2 As Integer
            ' Reads column 2 of rows 0 to 31, so the grid must have at least 32 rows or Rows(key2)
            ' throws. The cell is compared as an Object. A value unequal to 0, such as True (which
            ' converts to -1), stores 1. An empty cell (Nothing) compares equal to 0 and stores 0.
            For key2 = 0 To 31
                If grdRecvCmd.Rows(key2).Cells(2).Value <> 0 Then
                    gCmdTBL(pNo).recvcmd(key2) = 1
                Else
                    gCmdTBL(pNo).recvcmd(key2) = 0
                End If
            Next key2

        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Model 26 uses its own colour routine, and every other model uses the IXMETOR5401 one.
    ''' </summary>
    Public Sub DisplayPortColor()

        ' Comminucation Port Color
        Select Case stMachineType
            ' The routine is chosen from stMachineType each time this is called, so after the
            ' model changes it must be called again to repaint with the matching routine.
            Case IXMETOR_701AMP
                Call DisplayPortColorIXMETOR701AMP()
            Case Else
                Call DisplayPortColorIXMETOR5401()
        End Select

        Exit Sub
    End Sub
End Class
End Namespace
