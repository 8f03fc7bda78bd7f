' Loads a network and serial settings form's controls from shared configuration state. LoadMe
' either hands the whole job to IXMETOR_SSeriesIPFormLoader, or it first trims the existing
' TabNet, TabRS and TabSocket pages to match stMachineType and then copies stored values into the
' remaining controls. Address octets come from stIP, stSub and stGwa (plus the Opt arrays for one
' model). Serial mode and format come from gPortConfigTBL entries, with the format resolved
' through stComFormat or GetComFormat. LAN settings come from gPortConfigTBL entries 6 to 17. Tab
' trimming must run before value loading, because for the MACHINE_TYPE_IXMETOR500S group the
' trimming step creates the PanelRSCommunication panels that the later format step fills.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assumes each tab control still holds its full page set: six pages on TabRS, twelve on
    ''' TabSocket and at least two on TabNet. Calling it a second time on the same form would remove
    ''' different pages, or throw ArgumentOutOfRangeException once an index no longer exists.
    ''' </summary>
    Private Sub LoadMe()

        ' When this test is true, the separate loader fills the whole form and nothing below runs.
        ' That includes the tab removals, so those pages are left for that loader to handle.
        If (IsIXMETOR_SSeries()) Then
            '2019/09/01 frmIP()接続区画を個別モジュールに移行
            IXMETOR_SSeriesIPFormLoader.LoadMe(Me)
            Exit Sub
        End If

        '[S-Series] 2019/08/02 不要なコントロールの除去
        With TabNet

            ' TabNet page 1 survives only on MACHINE_TYPE_IXMETOR804FD with an option value above
            ' IXMETOR804FD_OPT_PASS. Every other machine type, and the 804FD at or below that
            ' option, loses it.
            Select Case stMachineType
                Case MACHINE_TYPE_IXMETOR804FD
                    If stIXMETOR804FDOpt <= IXMETOR804FD_OPT_PASS Then
                        .TabPages.RemoveAt(1)
                    End If

                Case Else
                    .TabPages.RemoveAt(1)

            End Select

        End With

        '旧タブ番号、新タブ名、起動時の処理件数暫定対応時GetComFormat(1),GetComFormat(2)
        '旧タブ名"RS232","OPTION","CONTROL","RS422/485"
        '新タブ名"RS232","RS422/485","CONTROL","OPTION"
        With TabRS
            ' Removals run from the highest index down, so each RemoveAt still addresses an
            ' original page. Removing a lower index first would shift the later pages left.
            ' Machine types not listed keep all six pages.
            Select Case stMachineType
                Case MACHINE_TYPE_IXMETOR804FD
                    ' The option values are treated as ordered, PASS below KEY. Any 804FD option
                    ' above KEY matches neither case and keeps all six pages. PASS leaves original
                    ' pages 0 and 1, and KEY leaves pages 0 to 3.
                    Select Case stIXMETOR804FDOpt
                        Case IXMETOR804FD_OPT_PASS
                            .TabPages.RemoveAt(5)
                            .TabPages.RemoveAt(4)
                            .TabPages.RemoveAt(3)
                            .TabPages.RemoveAt(2)
                        Case IXMETOR804FD_OPT_KEY
                            .TabPages.RemoveAt(5)
                            .TabPages.RemoveAt(4)
                    End Select
                ' Leaves original pages 0 and 2; the next case also keeps page 3.
                Case IXMETOR_701, IXMETOR_501, IXMETOR_701UHD
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(4)
                    .TabPages.RemoveAt(3)
                    .TabPages.RemoveAt(1)
                Case IXMETOR_702, IXMETOR_502, IXMETOR_702UHD
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(4)
                    .TabPages.RemoveAt(1)
                ' Leaves original pages 0 and 1, while IXMETOR_EX32 below keeps only page 0.
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(4)
                    .TabPages.RemoveAt(3)
                    .TabPages.RemoveAt(2)
                Case IXMETOR_EX32
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(4)
                    .TabPages.RemoveAt(3)
                    .TabPages.RemoveAt(2)
                    .TabPages.RemoveAt(1)
                ' Trace with pages 0 to 5: after removing 5 and 1 the list is 0, 2, 3, 4, so
                ' Item(3) is original page 4 and gets the input label. Removing index 2 then drops
                ' original page 3, leaving 0, 2 and 4. The label must be set first, because after
                ' the last removal index 3 no longer exists.
                Case MACHINE_TYPE_IXMETOR200
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(1)
                    .TabPages.Item(3).Text = My.Resources.STR_IN & stInputMax.ToString
                    .TabPages.RemoveAt(2)
                ' Same as the IXMETOR200 without the last removal. Original pages 0, 2, 3 and 4
                ' remain, and original page 4 carries the input label.
                Case MACHINE_TYPE_IXMETOR300
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(1)
                    .TabPages.Item(3).Text = My.Resources.STR_IN & stInputMax.ToString
                ' Removing 5, then 1, then 3 leaves original pages 0, 2 and 3. Index 3 here is
                ' original page 4, because page 1 has already gone.
                Case MACHINE_TYPE_IXMETOR500S, MACHINE_TYPE_IXMETOR700S, MACHINE_TYPE_IXMETOR900S,
                        MACHINE_TYPE_IXMETOR1600S

                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(1)
                    .TabPages.RemoveAt(3)

                    ' After the removals, index 2 is original page 3 and index 1 is original page
                    ' 2. They are relabelled as the sixth and fifth inputs.
                    .TabPages(2).Text = My.Resources.STR_IN & "6"
                    .TabPages(1).Text = My.Resources.STR_IN & "5"

                    ' A new list is built on every load. The format step near the end of this
                    ' method reads it by position, so entry i - 1 belongs to output i.
                    PanelRSCommunications = New List(Of PanelRSCommunication)
                    ' With stOutputMax at 2 the tab order ends as original 0, IN5, IN6, OUT1,
                    ' OUT2. With zero or a negative count, no output pages are added.
                    For i As Integer = 1 To stOutputMax
                        Dim pt As PanelRSCommunication
                        Dim outTabPage As TabPage

                        Dim idx As Integer = 21 + i - 1

                        pt = New PanelRSCommunication
                        ' The handler only marks the form as changed, via mSetDiffFlag on DiffFlag
                        ' and btnApply, once LoadFlag equals LoadStatus.CompleteMakeControl.
                        ' Property changes raised before that are ignored.
                        AddHandler pt.PropertyChanged, Sub(sender, e)

                                                           If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub
                                                           mSetDiffFlag(DiffFlag, Me.btnApply)

                                                       End Sub
                        ' Only the first output's panel has its parameters enabled; all later
                        ' panels get ParameterEnabled False.
                        If i = 1 Then
                            pt.ParameterEnabled = True
                        Else
                            pt.ParameterEnabled = False
                        End If
                        PanelRSCommunications.Add(pt)

                        outTabPage = New TabPage
                        outTabPage.Text = My.Resources.STR_OUT & CStr(i)
                        outTabPage.Controls.Add(pt)

                        .TabPages.Add(outTabPage)
                    Next
                ' Only the last two pages are removed, so original pages 0 to 3 stay. Pages 3 and
                ' 2 get fixed captions instead of resource text.
                Case MACHINE_TYPE_HDBaseT_CONVERTER
                    .TabPages.RemoveAt(5)
                    .TabPages.RemoveAt(4)
                    .TabPages(3).Text = "IN5"
                    .TabPages(2).Text = "HDBT OUT C"
            End Select
        End With

        With TabSocket
            ' TabSocket pages 8 to 11 follow the same 804FD option thresholds that decide, at the
            ' end of this method, whether gPortConfigTBL entries 14 to 17 are loaded. PASS keeps
            ' none of them, KEY keeps 8 and 9, and higher options keep all four.
            Select Case stMachineType
                Case MACHINE_TYPE_IXMETOR804FD
                    Select Case stIXMETOR804FDOpt
                        Case IXMETOR804FD_OPT_PASS
                            .TabPages.RemoveAt(11)
                            .TabPages.RemoveAt(10)
                            .TabPages.RemoveAt(9)
                            .TabPages.RemoveAt(8)
                        Case IXMETOR804FD_OPT_KEY
                            .TabPages.RemoveAt(11)
                            .TabPages.RemoveAt(10)
                    End Select

                Case Else
                    .TabPages.RemoveAt(11)
                    .TabPages.RemoveAt(10)
                    .TabPages.RemoveAt(9)
                    .TabPages.RemoveAt(8)
            End Select
        End With

        'IP ADDRESS
        txIp11.Text = CStr(stIP(0))
        ' Each address is shown as four separate octet boxes, with array index 0 in the box
        ' numbered 1.
        txIp12.Text = CStr(stIP(1))
        txIp13.Text = CStr(stIP(2))
        txIp14.Text = CStr(stIP(3))
        'サブネット
        txSub11.Text = CStr(stSub(0))
        txSub12.Text = CStr(stSub(1))
        txSub13.Text = CStr(stSub(2))
        txSub14.Text = CStr(stSub(3))
        'GW ADDRESS
        txGwa11.Text = CStr(stGwa(0))
        txGwa12.Text = CStr(stGwa(1))
        txGwa13.Text = CStr(stGwa(2))
        txGwa14.Text = CStr(stGwa(3))
        ' Only MACHINE_TYPE_IXMETOR804FD has a second address block; on other machines the boxes
        ' numbered 2x keep whatever text they already had.
        Select Case stMachineType
            Case MACHINE_TYPE_IXMETOR804FD
                'IP ADDRESS
                txIp21.Text = CStr(stIPOpt(0))
                txIp22.Text = CStr(stIPOpt(1))
                txIp23.Text = CStr(stIPOpt(2))
                txIp24.Text = CStr(stIPOpt(3))
                'サブネット
                txSub21.Text = CStr(stSubOpt(0))
                txSub22.Text = CStr(stSubOpt(1))
                txsub23.Text = CStr(stSubOpt(2))
                txSub24.Text = CStr(stSubOpt(3))
                'GW ADDRESS
                txGwa21.Text = CStr(stGwaOpt(0))
                txGwa22.Text = CStr(stGwaOpt(1))
                txGwa23.Text = CStr(stGwaOpt(2))
                txGwa24.Text = CStr(stGwaOpt(3))
        End Select

        'RS232入力　シリアルフォーマットインデックス
        'RS422入力　シリアルフォーマットインデックス
        Select Case stMachineType
            Case MACHINE_TYPE_HDBaseT_CONVERTER
                ' This model reads its first port format through GetComFormat(1) rather than
                ' through stComFormat. The mode still comes from gPortConfigTBL entry 0.
                cmbRS_Func1.SelectedIndex = gPortConfigTBL(0).Mode
                Dim gcf As tagComFormat = GetComFormat(1)
                cmbBps1.SelectedIndex = gcf.Bps
                cmbDataBit1.SelectedIndex = gcf.DataBit
                cmbParity1.SelectedIndex = gcf.Parity
                cmbStopBit1.SelectedIndex = gcf.StopBit

            Case Else
                ' Each stored field is used directly as a SelectedIndex, so it must be a valid
                ' item position in its combo. A value past the item count makes the setter throw
                ' ArgumentOutOfRangeException. Format is itself an index: if
                ' gPortConfigTBL(0).Format is 2, all four combos read stComFormat(2).
                cmbRS_Func1.SelectedIndex = gPortConfigTBL(0).Mode
                cmbBps1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).Bps
                cmbDataBit1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).DataBit
                cmbParity1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).Parity
                cmbStopBit1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).StopBit
        End Select

        ' The second wired port is loaded only for the listed machine types; on any other type the
        ' combos numbered 2 keep their current selection.
        Select Case stMachineType
            ' 2019/09/06 IXMETOR Upgrade & IXMETOR Key追加
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO, MACHINE_TYPE_IXMETOR804FD
                cmbRS_Func2.SelectedIndex = gPortConfigTBL(1).Mode
                cmbBps2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Bps
                cmbDataBit2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).DataBit
                cmbParity2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Parity
                cmbStopBit2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).StopBit

            Case MACHINE_TYPE_HDBaseT_CONVERTER
                Dim gcf As tagComFormat = GetComFormat(2)
                cmbRS_Func2.SelectedIndex = gPortConfigTBL(1).Mode
                cmbBps2.SelectedIndex = gcf.Bps
                cmbDataBit2.SelectedIndex = gcf.DataBit
                cmbParity2.SelectedIndex = gcf.Parity
                cmbStopBit2.SelectedIndex = gcf.StopBit

        End Select


        'SCIオプション
        Select Case stMachineType
            ' Which gPortConfigTBL entry feeds a B port differs by machine type. Here entries 2 to
            ' 5 feed B ports 1 to 4, while the next cases use entries 1 and 2. Check the case
            ' before changing an index.
            Case MACHINE_TYPE_IXMETOR804FD
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                    ' On these ports the function is fixed at combo index 1 and locked, and only
                    ' the format is taken from the table.
                    cmbRS_Func1B.SelectedIndex = 1
                    cmbRS_Func1B.Enabled = False
                    cmbBps1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                    cmbDataBit1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                    cmbParity1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                    cmbStopBit1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit

                    cmbRS_Func2B.SelectedIndex = 1
                    cmbRS_Func2B.Enabled = False
                    cmbBps2B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Bps
                    cmbDataBit2B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).DataBit
                    cmbParity2B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Parity
                    cmbStopBit2B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).StopBit
                End If

                ' Ports 3B and 4B load only for options above KEY, so the KEY option gets two B
                ' ports and higher options get four.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                    cmbRS_Func3B.SelectedIndex = 1
                    cmbRS_Func3B.Enabled = False
                    cmbBps3B.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).Bps
                    cmbDataBit3B.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).DataBit
                    cmbParity3B.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).Parity
                    cmbStopBit3B.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).StopBit

                    cmbRS_Func4B.SelectedIndex = 1
                    cmbRS_Func4B.Enabled = False
                    cmbBps4B.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).Bps
                    cmbDataBit4B.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).DataBit
                    cmbParity4B.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).Parity
                    cmbStopBit4B.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).StopBit
                End If

            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                ' Here the stored OutBSCIConnect value is used as the combo index itself, unlike
                ' the IXMETOR200 and IXMETOR300 case below.
                cmbOutBSCIConnect.SelectedIndex = gPortConfigTBL(0).OutBSCIConnect

                cmbRS_Func1B.SelectedIndex = 1
                cmbRS_Func1B.Enabled = False
                cmbBps1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Bps
                cmbDataBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).DataBit
                cmbParity1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Parity
                cmbStopBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).StopBit

                ' The second B port is loaded only when there is more than one output; with a
                ' single output its combos are left as they were.
                If stOutputMax > 1 Then
                    cmbRS_Func2B.SelectedIndex = 1
                    cmbRS_Func2B.Enabled = False
                    cmbBps2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                    cmbDataBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                    cmbParity2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                    cmbStopBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit
                End If
            Case IXMETOR_701UHD, IXMETOR_702UHD
                cmbOutBSCIConnect.SelectedIndex = gPortConfigTBL(0).OutBSCIConnect

                ' Unlike the previous case, the function comes from the table and stays editable.
                cmbRS_Func1B.SelectedIndex = gPortConfigTBL(1).Mode
                cmbRS_Func1B.Enabled = True
                cmbBps1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Bps
                cmbDataBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).DataBit
                cmbParity1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Parity
                cmbStopBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).StopBit

                If stOutputMax > 1 Then
                    cmbRS_Func2B.SelectedIndex = gPortConfigTBL(2).Mode
                    cmbRS_Func2B.Enabled = True
                    cmbBps2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                    cmbDataBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                    cmbParity2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                    cmbStopBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit
                End If
            Case MACHINE_TYPE_IXMETOR200, MACHINE_TYPE_IXMETOR300

                ' The parameter list is registered the first time it is needed and reused on later
                ' loads.
                If SCIConnectParameters Is Nothing Then
                    RegistSCIConnectParameters()
                End If

                ' The stored value is translated to its position in the parameter list before
                ' selection. If the value is not in the list, the combo keeps its current
                ' selection instead of throwing.
                If SCIConnectParameters.Contains(gPortConfigTBL(0).OutBSCIConnect) Then
                    Dim outsciconidx As Integer = CInt(FindIndexSCIConnectParameters(gPortConfigTBL(0).OutBSCIConnect))
                    cmbOutBSCIConnect.SelectedIndex = outsciconidx
                End If

                cmbRS_Func1B.SelectedIndex = gPortConfigTBL(1).Mode
                cmbRS_Func1B.Enabled = True
                cmbBps1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Bps
                cmbDataBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).DataBit
                cmbParity1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Parity
                cmbStopBit1B.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).StopBit

                If stOutputMax > 1 Then
                    cmbRS_Func2B.SelectedIndex = gPortConfigTBL(2).Mode
                    cmbRS_Func2B.Enabled = True
                    cmbBps2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                    cmbDataBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                    cmbParity2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                    cmbStopBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit
                End If
                ' Port 3B is loaded regardless of the output count, from table entry 3.
                cmbRS_Func3B.SelectedIndex = gPortConfigTBL(3).Mode
                cmbRS_Func3B.Enabled = True
                cmbBps3B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Bps
                cmbDataBit3B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).DataBit
                cmbParity3B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Parity
                cmbStopBit3B.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).StopBit
            Case MACHINE_TYPE_HDBaseT_CONVERTER
                Dim gcf As tagComFormat
                gcf = GetComFormat(3)
                cmbRS_Func1B.SelectedIndex = gPortConfigTBL(2).Mode
                cmbRS_Func1B.Enabled = True
                cmbBps1B.SelectedIndex = gcf.Bps
                cmbDataBit1B.SelectedIndex = gcf.DataBit
                cmbParity1B.SelectedIndex = gcf.Parity
                cmbStopBit1B.SelectedIndex = gcf.StopBit

                gcf = GetComFormat(4)
                cmbRS_Func2B.SelectedIndex = gPortConfigTBL(3).Mode
                cmbRS_Func2B.Enabled = True
                cmbBps2B.SelectedIndex = gcf.Bps
                cmbDataBit2B.SelectedIndex = gcf.DataBit
                cmbParity2B.SelectedIndex = gcf.Parity
                cmbStopBit2B.SelectedIndex = gcf.StopBit
            Case MACHINE_TYPE_IXMETOR500S, MACHINE_TYPE_IXMETOR700S, MACHINE_TYPE_IXMETOR900S,
                   MACHINE_TYPE_IXMETOR1600S
                ' Port 1B takes both mode and format from entry 2, and port 2B takes its mode from
                ' entry 3.
                cmbRS_Func1B.SelectedIndex = gPortConfigTBL(2).Mode
                cmbRS_Func1B.Enabled = True
                cmbBps1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                cmbDataBit1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                cmbParity1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                cmbStopBit1B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit

                cmbRS_Func2B.SelectedIndex = gPortConfigTBL(3).Mode
                cmbRS_Func2B.Enabled = True
                cmbBps2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
                cmbDataBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
                cmbParity2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
                cmbStopBit2B.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit
                ' The format combos of port 2B are locked, so the user can change only its mode.
                cmbBps2B.Enabled = False
                cmbDataBit2B.Enabled = False
                cmbParity2B.Enabled = False
                cmbStopBit2B.Enabled = False

                ' Each output's settings live at table entry 20 + i, so output 1 reads entry 21
                ' and output 3 reads entry 23. The table must reach entry 20 + stOutputMax.
                ' PanelRSCommunications must already hold stOutputMax panels, which the tab step
                ' above guarantees for this same group of machine types.
                Dim tableIndex As Integer
                For i As Integer = 1 To stOutputMax

                    tableIndex = 21 + i - 1

                    With PanelRSCommunications(i - 1)
                        .Mode = gPortConfigTBL(tableIndex).Mode
                        .Bps = stComFormat(gPortConfigTBL(tableIndex).Format).Bps
                        .DataBit = stComFormat(gPortConfigTBL(tableIndex).Format).DataBit
                        .Parity = stComFormat(gPortConfigTBL(tableIndex).Format).Parity
                        .StopBit = stComFormat(gPortConfigTBL(tableIndex).Format).StopBit
                    End With
                Next

        End Select
        If IsIXMETOR_SSeries() Then
            Dim gcf As tagComFormat
            gcf = GetComFormat(3)
            cmbRS_Func1B.SelectedIndex = gPortConfigTBL(2).Mode
            cmbRS_Func1B.Enabled = True
            cmbBps1B.SelectedIndex = gcf.Bps
            cmbDataBit1B.SelectedIndex = gcf.DataBit
            cmbParity1B.SelectedIndex = gcf.Parity
            cmbStopBit1B.SelectedIndex = gcf.StopBit

            gcf = GetComFormat(4)
            cmbRS_Func2B.SelectedIndex = gPortConfigTBL(2).Mode
            cmbRS_Func2B.Enabled = True
            cmbBps2B.SelectedIndex = gcf.Bps
            cmbDataBit2B.SelectedIndex = gcf.DataBit
            cmbParity2B.SelectedIndex = gcf.Parity
            cmbStopBit2B.SelectedIndex = gcf.StopBit

        End If

        'LAN Audio
        cmbLAN_Func1.SelectedIndex = gPortConfigTBL(6).Mode
        ' LAN slots 1 to 8 always load, from gPortConfigTBL entries 6 to 13 in order. Each slot
        ' has a mode, a PJLink choice, a listen port, a four-octet send address, a send port and a
        ' password.
        cmbPJLink1.SelectedIndex = gPortConfigTBL(6).PJLink
        txPort1.Text = CStr(gPortConfigTBL(6).Port)

        txSendIp11.Text = CStr(gPortConfigTBL(6).SendIP(0))
        txSendIp12.Text = CStr(gPortConfigTBL(6).SendIP(1))
        txSendIp13.Text = CStr(gPortConfigTBL(6).SendIP(2))
        txSendIp14.Text = CStr(gPortConfigTBL(6).SendIP(3))

        ' Numeric fields go through CStr, so the text boxes show plain decimal numbers.
        txSendPort1.Text = CStr(gPortConfigTBL(6).SendPort)

        'パスワード処理は2ch分の構造体から取得する
        txPass1.Text = mMemoSpaceCute(gPortConfigTBL(6).Pass)

        'LAN SCI
        cmbLAN_Func2.SelectedIndex = gPortConfigTBL(7).Mode
        ' LAN slot 2 reads entry 7, following the pattern that slot n reads entry n + 5.
        cmbPJLink2.SelectedIndex = gPortConfigTBL(7).PJLink
        txPort2.Text = CStr(gPortConfigTBL(7).Port)
        txSendIp21.Text = CStr(gPortConfigTBL(7).SendIP(0))
        txSendIp22.Text = CStr(gPortConfigTBL(7).SendIP(1))
        txSendIp23.Text = CStr(gPortConfigTBL(7).SendIP(2))
        txSendIp24.Text = CStr(gPortConfigTBL(7).SendIP(3))
        txSendPort2.Text = CStr(gPortConfigTBL(7).SendPort)
        txPass2.Text = mMemoSpaceCute(gPortConfigTBL(7).Pass)


        ' Slot 3 reads entry 8; the field layout matches slot 1.
        cmbLAN_Func3.SelectedIndex = gPortConfigTBL(8).Mode
        cmbPJLink3.SelectedIndex = gPortConfigTBL(8).PJLink
        txPort3.Text = CStr(gPortConfigTBL(8).Port)
        txSendIp31.Text = CStr(gPortConfigTBL(8).SendIP(0))
        txSendIp32.Text = CStr(gPortConfigTBL(8).SendIP(1))
        txSendIp33.Text = CStr(gPortConfigTBL(8).SendIP(2))
        txSendIp34.Text = CStr(gPortConfigTBL(8).SendIP(3))
        txSendPort3.Text = CStr(gPortConfigTBL(8).SendPort)
        txPass3.Text = mMemoSpaceCute(gPortConfigTBL(8).Pass)


        ' Slot 4 reads entry 9.
        cmbLAN_Func4.SelectedIndex = gPortConfigTBL(9).Mode
        cmbPJLink4.SelectedIndex = gPortConfigTBL(9).PJLink
        txPort4.Text = CStr(gPortConfigTBL(9).Port)
        txSendIp41.Text = CStr(gPortConfigTBL(9).SendIP(0))
        txSendIp42.Text = CStr(gPortConfigTBL(9).SendIP(1))
        txSendIp43.Text = CStr(gPortConfigTBL(9).SendIP(2))
        txSendIp44.Text = CStr(gPortConfigTBL(9).SendIP(3))
        txSendPort4.Text = CStr(gPortConfigTBL(9).SendPort)
        txPass4.Text = mMemoSpaceCute(gPortConfigTBL(9).Pass)


        ' Slot 5 reads entry 10.
        cmbLAN_Func5.SelectedIndex = gPortConfigTBL(10).Mode
        cmbPJLink5.SelectedIndex = gPortConfigTBL(10).PJLink
        txPort5.Text = CStr(gPortConfigTBL(10).Port)
        txSendIp51.Text = CStr(gPortConfigTBL(10).SendIP(0))
        txSendIp52.Text = CStr(gPortConfigTBL(10).SendIP(1))
        txSendIp53.Text = CStr(gPortConfigTBL(10).SendIP(2))
        txSendIp54.Text = CStr(gPortConfigTBL(10).SendIP(3))
        txSendPort5.Text = CStr(gPortConfigTBL(10).SendPort)
        txPass5.Text = mMemoSpaceCute(gPortConfigTBL(10).Pass)


        ' Slot 6 reads entry 11.
        cmbLAN_Func6.SelectedIndex = gPortConfigTBL(11).Mode
        cmbPJLink6.SelectedIndex = gPortConfigTBL(11).PJLink
        txPort6.Text = CStr(gPortConfigTBL(11).Port)
        txSendIp61.Text = CStr(gPortConfigTBL(11).SendIP(0))
        txSendIp62.Text = CStr(gPortConfigTBL(11).SendIP(1))
        txSendIp63.Text = CStr(gPortConfigTBL(11).SendIP(2))
        txSendIp64.Text = CStr(gPortConfigTBL(11).SendIP(3))
        txSendPort6.Text = CStr(gPortConfigTBL(11).SendPort)
        txPass6.Text = mMemoSpaceCute(gPortConfigTBL(11).Pass)


        ' Slot 7 reads entry 12.
        cmbLAN_Func7.SelectedIndex = gPortConfigTBL(12).Mode
        cmbPJLink7.SelectedIndex = gPortConfigTBL(12).PJLink
        txPort7.Text = CStr(gPortConfigTBL(12).Port)
        txSendIp71.Text = CStr(gPortConfigTBL(12).SendIP(0))
        txSendIp72.Text = CStr(gPortConfigTBL(12).SendIP(1))
        txSendIp73.Text = CStr(gPortConfigTBL(12).SendIP(2))
        txSendIp74.Text = CStr(gPortConfigTBL(12).SendIP(3))
        txSendPort7.Text = CStr(gPortConfigTBL(12).SendPort)
        txPass7.Text = mMemoSpaceCute(gPortConfigTBL(12).Pass)


        ' Slot 8 reads entry 13, the last slot loaded for every machine type.
        cmbLAN_Func8.SelectedIndex = gPortConfigTBL(13).Mode
        cmbPJLink8.SelectedIndex = gPortConfigTBL(13).PJLink
        txPort8.Text = CStr(gPortConfigTBL(13).Port)
        txSendIp81.Text = CStr(gPortConfigTBL(13).SendIP(0))
        txSendIp82.Text = CStr(gPortConfigTBL(13).SendIP(1))
        txSendIp83.Text = CStr(gPortConfigTBL(13).SendIP(2))
        txSendIp84.Text = CStr(gPortConfigTBL(13).SendIP(3))
        txSendPort8.Text = CStr(gPortConfigTBL(13).SendPort)
        txPass8.Text = mMemoSpaceCute(gPortConfigTBL(13).Pass)

        Select Case stMachineType

            ' LAN slots 9 to 12 are loaded only on MACHINE_TYPE_IXMETOR804FD, from entries 14 to
            ' 17. On other types these controls are not touched.
            Case MACHINE_TYPE_IXMETOR804FD
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                    ' For these slots the mode is forced to index 1 and the listen port box is
                    ' disabled. Only PJLink, send address, send port and password stay editable.
                    cmbLAN_Func9.SelectedIndex = 1 'LANSCI
                    cmbLAN_Func9.Enabled = False
                    cmbPJLink9.SelectedIndex = gPortConfigTBL(14).PJLink
                    txPort9.Text = CStr(gPortConfigTBL(14).Port)
                    txPort9.Enabled = False
                    txSendIp91.Text = CStr(gPortConfigTBL(14).SendIP(0))
                    txSendIp92.Text = CStr(gPortConfigTBL(14).SendIP(1))
                    txSendIp93.Text = CStr(gPortConfigTBL(14).SendIP(2))
                    txSendIp94.Text = CStr(gPortConfigTBL(14).SendIP(3))
                    txSendPort9.Text = CStr(gPortConfigTBL(14).SendPort)
                    txPass9.Text = mMemoSpaceCute(gPortConfigTBL(14).Pass)

                    cmbLAN_Func10.SelectedIndex = 1 'LANSCI
                    cmbLAN_Func10.Enabled = False
                    cmbPJLink10.SelectedIndex = gPortConfigTBL(15).PJLink
                    txPort10.Text = CStr(gPortConfigTBL(15).Port)
                    txPort10.Enabled = False
                    txSendIp101.Text = CStr(gPortConfigTBL(15).SendIP(0))
                    txSendIp102.Text = CStr(gPortConfigTBL(15).SendIP(1))
                    txSendIp103.Text = CStr(gPortConfigTBL(15).SendIP(2))
                    txSendIp104.Text = CStr(gPortConfigTBL(15).SendIP(3))
                    txSendPort10.Text = CStr(gPortConfigTBL(15).SendPort)
                    txPass10.Text = mMemoSpaceCute(gPortConfigTBL(15).Pass)
                End If

                ' Slots 11 and 12 need an option above KEY, matching the TabSocket pages kept
                ' earlier in this method.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                    cmbLAN_Func11.SelectedIndex = 1 'LANSCI
                    cmbLAN_Func11.Enabled = False
                    cmbPJLink11.SelectedIndex = gPortConfigTBL(16).PJLink
                    txPort11.Text = CStr(gPortConfigTBL(16).Port)
                    txPort11.Enabled = False
                    txSendIp111.Text = CStr(gPortConfigTBL(16).SendIP(0))
                    txSendIp112.Text = CStr(gPortConfigTBL(16).SendIP(1))
                    txSendIp113.Text = CStr(gPortConfigTBL(16).SendIP(2))
                    txSendIp114.Text = CStr(gPortConfigTBL(16).SendIP(3))
                    txSendPort11.Text = CStr(gPortConfigTBL(16).SendPort)
                    txPass11.Text = mMemoSpaceCute(gPortConfigTBL(16).Pass)

                    cmbLAN_Func12.SelectedIndex = 1 'LANSCI
                    cmbLAN_Func12.Enabled = False
                    cmbPJLink12.SelectedIndex = gPortConfigTBL(17).PJLink
                    txPort12.Text = CStr(gPortConfigTBL(17).Port)
                    txPort12.Enabled = False
                    txSendIp121.Text = CStr(gPortConfigTBL(17).SendIP(0))
                    txSendIp122.Text = CStr(gPortConfigTBL(17).SendIP(1))
                    txSendIp123.Text = CStr(gPortConfigTBL(17).SendIP(2))
                    txSendIp124.Text = CStr(gPortConfigTBL(17).SendIP(3))
                    txSendPort12.Text = CStr(gPortConfigTBL(17).SendPort)
                    txPass12.Text = mMemoSpaceCute(gPortConfigTBL(17).Pass)

                End If

        End Select

    End Sub
End Class
End Namespace
