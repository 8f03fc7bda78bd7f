' Adds the IXMETOR-specific layout, port-registration and colouring steps to the command form, and
' a loader class that moves one command entry between gCmdTBL and the form when
' IsIXMETOR_SSeries() is True. On the form side, InitDisplayInIXMETOR6203 makes room for an extra
' row when stOutputMax exceeds 4. It then fills CommunicationPortCheckBoxTable through
' RegisterCommunicationCheckBoxInIXMETOR6203 and AddControlsInIXMETOR6203.
' TargetToIXMETOR6208SeriesAndHasCheckedPort later reads that table, so it depends on registration
' having run first. Which keys and boxes exist depends on the shared stMachineType, and port
' colours come from gPortConfigTBL.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the maker command whose number is stored in column 0 of the selected row of grdMaker.
    ''' </summary>
    Private Sub grdMaker_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdMaker.RowEnter
        Dim sRowIdx As Integer
        ' When several rows are selected, the last one visited sets the index. With no selection,
        ' sRowIdx keeps its initial 0, so row 0 is used.
        For Each r As DataGridViewRow In grdMaker.SelectedRows
            sRowIdx = r.Index
        Next r
        Dim msIdx As Integer = grdMaker(0, sRowIdx).Value
        DisplayMakerCommand(msIdx)
    End Sub

    Private Sub pnlAscii_Enter(sender As Object, e As EventArgs) Handles pnlAscii.Enter

    End Sub

    Private Sub grpPort_Enter(sender As Object, e As EventArgs) Handles grpPort.Enter

    End Sub

    Private Sub pnlCC_Paint(sender As Object, e As PaintEventArgs) Handles pnlCC.Paint

    End Sub

    Private Sub pnlMaker_Enter(sender As Object, e As EventArgs) Handles pnlMaker.Enter

    End Sub

    Private Sub InitDisplayInIXMETOR6203()
        ' Extra space is made only above four outputs: with stOutputMax = 4 the form and panels
        ' keep their designer size and position. The checkbox registration below runs in every
        ' case.
        If stOutputMax > 4 Then
            InitSizeInIXMETOR6203()
            InitLocateControlsInIXMETOR6203()
        End If

        RegisterCommunicationCheckBoxInIXMETOR6203()

        ' These two boxes are relabelled with the input text plus 5 and 6, whatever the designer
        ' text was.
        chkPort3.Text = My.Resources.STR_IN + "5"
        chkPort4.Text = My.Resources.STR_IN + "6"
    End Sub

    ''' <summary>
    ''' The form grows by one checkbox row plus 10, the same amount InitLocateControlsInIXMETOR6203
    ''' moves the panels. For example, a 24-pixel checkbox and a 500-pixel form give
    ''' stSize(1).Height = 534. grpPort grows by the row alone, without the 10.
    ''' </summary>
    Private Sub InitSizeInIXMETOR6203()
        Dim portCheckBoxHeight = chkPort1.Height

        stSize(1).Height = Me.Height + portCheckBoxHeight + 10
        stSize(2).Height = Me.Height + portCheckBoxHeight + 10
        grpPort.Height += portCheckBoxHeight
    End Sub

    Private Sub InitLocateControlsInIXMETOR6203()
        ' All four panels move down by one offset, such as 34 pixels for a 24-pixel checkbox.
        ' Their spacing to one another therefore stays the same.
        Dim portCheckBoxHeight = chkPort1.Height + 10

        pnlCommand.Location = New Point(pnlCommand.Left, pnlCommand.Top + portCheckBoxHeight)
        pnlRecv.Location = New Point(pnlRecv.Left, pnlRecv.Top + portCheckBoxHeight)
        pnlAscii.Location = New Point(pnlAscii.Left, pnlAscii.Top + portCheckBoxHeight)
        pnlMaker.Location = New Point(pnlMaker.Left, pnlMaker.Top + portCheckBoxHeight)
    End Sub

    ''' <summary>
    ''' Fills CommunicationPortCheckBoxTable, which maps a port number to its checkbox. Keys are
    ''' added with no ContainsKey check, so this expects an empty table and a single call per form.
    ''' Keys 1, 11, 12 and 15 are never registered here.
    ''' </summary>
    Private Sub RegisterCommunicationCheckBoxInIXMETOR6203()
        CommunicationPortCheckBoxTable.Add(0, chkPort1) 'RS-232C
        CommunicationPortCheckBoxTable.Add(2, chkPort7) 'LAN1
        CommunicationPortCheckBoxTable.Add(3, chkPort8) 'LAN2
        CommunicationPortCheckBoxTable.Add(4, chkPort9) 'LAN3
        CommunicationPortCheckBoxTable.Add(5, chkPort10)
        CommunicationPortCheckBoxTable.Add(6, chkPort11)
        CommunicationPortCheckBoxTable.Add(7, chkPort12)
        CommunicationPortCheckBoxTable.Add(8, chkPort13)
        CommunicationPortCheckBoxTable.Add(9, chkPort14)
        CommunicationPortCheckBoxTable.Add(10, chkPort19) 'ループバック

        CommunicationPortCheckBoxTable.Add(13, chkPort3) 'OUT5A
        CommunicationPortCheckBoxTable.Add(14, chkPort4) 'OUT6A
        CommunicationPortCheckBoxTable.Add(16, chkPort15) 'OUT7A
        CommunicationPortCheckBoxTable.Add(17, chkPort16) 'OUT8A
        CommunicationPortCheckBoxTable.Add(18, chkPort17) 'POUT1A

        ' Key 19 exists only for the 6204, 6206 and 6208 types. For 6203 and any other type, the
        ' highest fixed key is 18.
        Select Case stMachineType
            Case IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                CommunicationPortCheckBoxTable.Add(19, chkPort18)
            Case Else
        End Select

        ' Called last, so the optional keys 20 to 23 are added after all the fixed ones.
        AddControlsInIXMETOR6203()
    End Sub

    ''' <summary>
    ''' Builds four extra output checkboxes, each sized like chkPort15 and wired to the same change
    ''' handler as the designer boxes. Only the 6206 and 6208 types attach some of them to grpPort
    ''' and the table.
    ''' </summary>
    Private Sub AddControlsInIXMETOR6203()
        Dim chkPortOut5B As CheckBox = CreateCommunicationPortCheckBox(My.Resources.STR_OUT + "5B")
        Dim chkPortOut6B As CheckBox = CreateCommunicationPortCheckBox(My.Resources.STR_OUT + "6B")
        Dim chkPortOut7B As CheckBox = CreateCommunicationPortCheckBox(My.Resources.STR_OUT + "7B")
        Dim chkPortOut8B As CheckBox = CreateCommunicationPortCheckBox(My.Resources.STR_OUT + "8B")

        AddHandler chkPortOut5B.CheckedChanged, AddressOf PortCheckBox_CheckChanged
        AddHandler chkPortOut6B.CheckedChanged, AddressOf PortCheckBox_CheckChanged
        AddHandler chkPortOut7B.CheckedChanged, AddressOf PortCheckBox_CheckChanged
        AddHandler chkPortOut8B.CheckedChanged, AddressOf PortCheckBox_CheckChanged

        ' Each new box sits in the same column as chkPort15 to chkPort18, 6 pixels below its
        ' bottom edge. Placement follows those boxes, so moving them moves these too.
        chkPortOut5B.Location = New System.Drawing.Point(chkPort15.Left, chkPort15.Bottom + 6)
        chkPortOut6B.Location = New System.Drawing.Point(chkPort16.Left, chkPort16.Bottom + 6)
        chkPortOut7B.Location = New System.Drawing.Point(chkPort17.Left, chkPort17.Bottom + 6)
        chkPortOut8B.Location = New System.Drawing.Point(chkPort18.Left, chkPort18.Bottom + 6)

        ' For example, a 6206 gets keys 20 and 21, the 5B and 6B boxes, and a 6208 gets keys 20 to
        ' 23. For every other type all four boxes stay created and wired but are never shown or
        ' registered.
        Select Case stMachineType
            Case IXMETOR_6206
                CommunicationPortCheckBoxTable.Add(20, chkPortOut5B)
                CommunicationPortCheckBoxTable.Add(21, chkPortOut6B)

                grpPort.Controls.Add(chkPortOut5B)
                grpPort.Controls.Add(chkPortOut6B)
            Case IXMETOR_6208
                CommunicationPortCheckBoxTable.Add(20, chkPortOut5B)
                CommunicationPortCheckBoxTable.Add(21, chkPortOut6B)
                CommunicationPortCheckBoxTable.Add(22, chkPortOut7B)
                CommunicationPortCheckBoxTable.Add(23, chkPortOut8B)

                grpPort.Controls.Add(chkPortOut5B)
                grpPort.Controls.Add(chkPortOut6B)
                grpPort.Controls.Add(chkPortOut7B)
                grpPort.Controls.Add(chkPortOut8B)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' labelText has no declared type, so any value is accepted and assigned to Text. The caller
    ''' sets Location; only size and text are set here.
    ''' </summary>
    Private Function CreateCommunicationPortCheckBox(labelText) As CheckBox
        Dim checkboxSize As Size = chkPort15.Size
        Dim checkbox As New CheckBox With {.Size = checkboxSize, .Text = labelText}

        Return checkbox
    End Function

    ''' <summary>
    ''' Returns True only for machine types 21 to 24 when at least one registered port box is
    ''' checked. Other types always return False. The loop covers keys 0 to 23, the highest key
    ''' AddControlsInIXMETOR6203 can add, so the range must grow if a higher key is registered. Keys
    ''' missing from the table are skipped.
    ''' </summary>
    Private Function TargetToIXMETOR6208SeriesAndHasCheckedPort()
        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                ' The scan stops at the first checked box in ascending key order. For a 6203 the
                ' keys that can be present stop at 18, so the upper part of the range finds
                ' nothing.
                For portNumber = 0 To 23
                    If CommunicationPortCheckBoxTable.ContainsKey(portNumber) AndAlso CommunicationPortCheckBoxTable(portNumber).Checked Then
                        Return True
                    End If
                Next
        End Select

        Return False
    End Function

    ''' <summary>
    ''' A checkbox change flags the form as edited only while LoadFlag is 2. Changes made under any
    ''' other LoadFlag value leave DiffFlag and btnApply untouched.
    ''' </summary>
    Private Sub PortCheckBox_CheckChanged(sender As Object, e As EventArgs)
        If LoadFlag = 2 Then Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' gPortConfigTBL entry n colours chkPort(n + 1), for n from 0 to 17. Entries 0 to 5 use Mode
    ''' alone: 1 gives the select colour, any other value the normal colour. chkPort19 is not
    ''' coloured here.
    ''' </summary>
    Private Sub DisplayPortColorIXMETOR701AMP()

        If gPortConfigTBL(0).Mode = 1 Then
            chkPort1.ForeColor = stPortSelectColor
        Else
            chkPort1.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(1).Mode = 1 Then
            chkPort2.ForeColor = stPortSelectColor
        Else
            chkPort2.ForeColor = stPortNormalColor
        End If

        If gPortConfigTBL(2).Mode = 1 Then
            chkPort3.ForeColor = stPortSelectColor
        Else
            chkPort3.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(3).Mode = 1 Then
            chkPort4.ForeColor = stPortSelectColor
        Else
            chkPort4.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(4).Mode = 1 Then
            chkPort5.ForeColor = stPortSelectColor
        Else
            chkPort5.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(5).Mode = 1 Then
            chkPort6.ForeColor = stPortSelectColor
        Else
            chkPort6.ForeColor = stPortNormalColor
        End If

        ' From entry 6 on, PJLink is checked only inside the Mode = 1 branch. For example, entry 9
        ' with Mode 1 and PJLink 1 paints chkPort10 in the PJLink colour. Mode 0 with PJLink 1
        ' gives the normal colour.
        If gPortConfigTBL(6).Mode = 1 Then
            If gPortConfigTBL(6).PJLink = 1 Then
                chkPort7.ForeColor = stPortPJLinkColor
            Else
                chkPort7.ForeColor = stPortSelectColor
            End If
        Else
            chkPort7.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(7).Mode = 1 Then
            If gPortConfigTBL(7).PJLink = 1 Then
                chkPort8.ForeColor = stPortPJLinkColor
            Else
                chkPort8.ForeColor = stPortSelectColor
            End If
        Else
            chkPort8.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(8).Mode = 1 Then
            If gPortConfigTBL(8).PJLink = 1 Then
                chkPort9.ForeColor = stPortPJLinkColor
            Else
                chkPort9.ForeColor = stPortSelectColor
            End If
        Else
            chkPort9.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(9).Mode = 1 Then
            If gPortConfigTBL(9).PJLink = 1 Then
                chkPort10.ForeColor = stPortPJLinkColor
            Else
                chkPort10.ForeColor = stPortSelectColor
            End If
        Else
            chkPort10.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(10).Mode = 1 Then
            If gPortConfigTBL(10).PJLink = 1 Then
                chkPort11.ForeColor = stPortPJLinkColor
            Else
                chkPort11.ForeColor = stPortSelectColor
            End If
        Else
            chkPort11.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(11).Mode = 1 Then
            If gPortConfigTBL(11).PJLink = 1 Then
                chkPort12.ForeColor = stPortPJLinkColor
            Else
                chkPort12.ForeColor = stPortSelectColor
            End If
        Else
            chkPort12.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(12).Mode = 1 Then
            If gPortConfigTBL(12).PJLink = 1 Then
                chkPort13.ForeColor = stPortPJLinkColor
            Else
                chkPort13.ForeColor = stPortSelectColor
            End If
        Else
            chkPort13.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(13).Mode = 1 Then
            If gPortConfigTBL(13).PJLink = 1 Then
                chkPort14.ForeColor = stPortPJLinkColor
            Else
                chkPort14.ForeColor = stPortSelectColor
            End If
        Else
            chkPort14.ForeColor = stPortNormalColor
        End If

        If gPortConfigTBL(14).Mode = 1 Then
            If gPortConfigTBL(14).PJLink = 1 Then
                chkPort15.ForeColor = stPortPJLinkColor
            Else
                chkPort15.ForeColor = stPortSelectColor
            End If
        Else
            chkPort15.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(15).Mode = 1 Then
            If gPortConfigTBL(15).PJLink = 1 Then
                chkPort16.ForeColor = stPortPJLinkColor
            Else
                chkPort16.ForeColor = stPortSelectColor
            End If
        Else
            chkPort16.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(16).Mode = 1 Then
            If gPortConfigTBL(16).PJLink = 1 Then
                chkPort17.ForeColor = stPortPJLinkColor
            Else
                chkPort17.ForeColor = stPortSelectColor
            End If
        Else
            chkPort17.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(17).Mode = 1 Then
            If gPortConfigTBL(17).PJLink = 1 Then
                chkPort18.ForeColor = stPortPJLinkColor
            Else
                chkPort18.ForeColor = stPortSelectColor
            End If
        Else
            chkPort18.ForeColor = stPortNormalColor
        End If

    End Sub

    ''' <summary>
    ''' Same rules as DisplayPortColorIXMETOR701AMP, except entries 2 to 5 are skipped. chkPort3 to
    ''' chkPort6 keep whatever colour they already had.
    ''' </summary>
    Private Sub DisplayPortColorIXMETOR5401()

        If gPortConfigTBL(0).Mode = 1 Then
            chkPort1.ForeColor = stPortSelectColor
        Else
            chkPort1.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(1).Mode = 1 Then
            chkPort2.ForeColor = stPortSelectColor
        Else
            chkPort2.ForeColor = stPortNormalColor
        End If

        If gPortConfigTBL(6).Mode = 1 Then
            If gPortConfigTBL(6).PJLink = 1 Then
                chkPort7.ForeColor = stPortPJLinkColor
            Else
                chkPort7.ForeColor = stPortSelectColor
            End If
        Else
            chkPort7.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(7).Mode = 1 Then
            If gPortConfigTBL(7).PJLink = 1 Then
                chkPort8.ForeColor = stPortPJLinkColor
            Else
                chkPort8.ForeColor = stPortSelectColor
            End If
        Else
            chkPort8.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(8).Mode = 1 Then
            If gPortConfigTBL(8).PJLink = 1 Then
                chkPort9.ForeColor = stPortPJLinkColor
            Else
                chkPort9.ForeColor = stPortSelectColor
            End If
        Else
            chkPort9.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(9).Mode = 1 Then
            If gPortConfigTBL(9).PJLink = 1 Then
                chkPort10.ForeColor = stPortPJLinkColor
            Else
                chkPort10.ForeColor = stPortSelectColor
            End If
        Else
            chkPort10.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(10).Mode = 1 Then
            If gPortConfigTBL(10).PJLink = 1 Then
                chkPort11.ForeColor = stPortPJLinkColor
            Else
                chkPort11.ForeColor = stPortSelectColor
            End If
        Else
            chkPort11.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(11).Mode = 1 Then
            If gPortConfigTBL(11).PJLink = 1 Then
                chkPort12.ForeColor = stPortPJLinkColor
            Else
                chkPort12.ForeColor = stPortSelectColor
            End If
        Else
            chkPort12.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(12).Mode = 1 Then
            If gPortConfigTBL(12).PJLink = 1 Then
                chkPort13.ForeColor = stPortPJLinkColor
            Else
                chkPort13.ForeColor = stPortSelectColor
            End If
        Else
            chkPort13.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(13).Mode = 1 Then
            If gPortConfigTBL(13).PJLink = 1 Then
                chkPort14.ForeColor = stPortPJLinkColor
            Else
                chkPort14.ForeColor = stPortSelectColor
            End If
        Else
            chkPort14.ForeColor = stPortNormalColor
        End If

        If gPortConfigTBL(14).Mode = 1 Then
            If gPortConfigTBL(14).PJLink = 1 Then
                chkPort15.ForeColor = stPortPJLinkColor
            Else
                chkPort15.ForeColor = stPortSelectColor
            End If
        Else
            chkPort15.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(15).Mode = 1 Then
            If gPortConfigTBL(15).PJLink = 1 Then
                chkPort16.ForeColor = stPortPJLinkColor
            Else
                chkPort16.ForeColor = stPortSelectColor
            End If
        Else
            chkPort16.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(16).Mode = 1 Then
            If gPortConfigTBL(16).PJLink = 1 Then
                chkPort17.ForeColor = stPortPJLinkColor
            Else
                chkPort17.ForeColor = stPortSelectColor
            End If
        Else
            chkPort17.ForeColor = stPortNormalColor
        End If
        If gPortConfigTBL(17).Mode = 1 Then
            If gPortConfigTBL(17).PJLink = 1 Then
                chkPort18.ForeColor = stPortPJLinkColor
            Else
                chkPort18.ForeColor = stPortSelectColor
            End If
        Else
            chkPort18.ForeColor = stPortNormalColor
        End If

    End Sub

End Class

''' <summary>
''' Every method here returns without changing anything unless IsIXMETOR_SSeries() is True.
''' </summary>
Public Class MSDSSeriesCommandFormLoader
    ''' <summary>
    ''' Relabels the CEC controls and sets visibility once for an S-series machine. The
    ''' second-output controls depend on stOutputMax.
    ''' </summary>
    Public Shared Sub load(form As frmCmd元)
        If IsIXMETOR_SSeries() = False Then
            Exit Sub
        End If
        form.lblCEC1.Text = My.Resources.STR_OUT + "1A"
        form.lblCEC2.Text = My.Resources.STR_OUT + "2A"
        form.lblCEC1B.Text = My.Resources.STR_OUT + "1B"                 '2018/08/03 追加
        form.lblCEC2B.Text = My.Resources.STR_OUT + "2B"                 '2018/08/03 追加
        form.grpOut1B.Visible = True
        ' With stOutputMax = 1, both second-output groups are hidden. With 2 or more, both are
        ' shown.
        form.grpOut2.Visible = (stOutputMax >= 2)
        form.grpOut2B.Visible = (stOutputMax >= 2)
        ' chkPort2 is always hidden and chkPort3 always shown here.
        form.chkPort2.Visible = False
        form.chkPort3.Visible = True
        ' chkPort4 is only ever made visible here. When stOutputMax is below 2, it keeps whatever
        ' visibility it already had.
        If stOutputMax >= 2 Then form.chkPort4.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the four stored CEC command indices of entry pNo into the combo boxes. Setting
    ''' SelectedIndex raises an ArgumentOutOfRangeException if a stored value is below -1 or not
    ''' less than the combo's item count.
    ''' </summary>
    Public Shared Sub LoadMe(form As frmCmd元, pNo As Integer)

        If IsIXMETOR_SSeries() = False Then
            Exit Sub
        End If
        form.cmbCEC1.SelectedIndex = gCmdTBL(pNo).CECCommand1
        form.cmbCEC2.SelectedIndex = gCmdTBL(pNo).CECCommand2
        ' The B combos pair with CECCommand5 and CECCommand6, not 3 and 4. SaveMe writes back with
        ' the same pairing, so the two methods must change together.
        form.cmbCEC1B.SelectedIndex = gCmdTBL(pNo).CECCommand5
        form.cmbCEC2B.SelectedIndex = gCmdTBL(pNo).CECCommand6
    End Sub

    ''' <summary>
    ''' Rebuilds gCmdTBL(pNo) entirely from the form's current controls.
    ''' </summary>
    Public Shared Sub SaveMe(form As frmCmd元, pNo As Integer)
        Dim i, j As Integer
        Dim t As Integer

        If IsIXMETOR_SSeries() = False Then
            Exit Sub
        End If
        ' The entry is cleared first. Any field this method does not assign keeps whatever Clear
        ' leaves, not its earlier value.
        gCmdTBL(pNo).Clear()
        t = 0
        ' Only the group chosen in cmbPort is saved. A SelectedIndex outside 0 to 2, such as -1
        ' with nothing chosen, sets no port flag and leaves the mask at 0.
        Select Case form.cmbPort.SelectedIndex                      '大区分 インデックス  0:RS232C 1:CC 2:CEC
            Case 0
                'RS232C
                If form.chkPort1.Checked Then                     'ポート詳説
                    ' Each checked box sets its own flag and adds a distinct bit to t. For
                    ' example, chkPort1 and chkPort8 checked give t = &H1 + &H10 = &H11 (17).
                    gCmdTBL(pNo).portRS1 = 1 : t = t + &H1        'ビットデータ
                End If
                If form.chkPort3.Checked Then                     'ポート詳説
                    gCmdTBL(pNo).portRS3 = 1 : t = t + &H2        'ビットデータ
                End If
                If form.chkPort4.Checked Then                     'ポート詳説
                    gCmdTBL(pNo).portRS4 = 1 : t = t + &H4        'ビットデータ
                End If
                'LAN
                If form.chkPort7.Checked Then
                    gCmdTBL(pNo).portLAN1 = 1 : t = t + &H8
                End If
                If form.chkPort8.Checked Then
                    gCmdTBL(pNo).portLAN2 = 1 : t = t + &H10
                End If
                If form.chkPort9.Checked Then
                    gCmdTBL(pNo).portLAN3 = 1 : t = t + &H20
                End If
                If form.chkPort10.Checked Then
                    gCmdTBL(pNo).portLAN4 = 1 : t = t + &H40
                End If
                If form.chkPort11.Checked Then
                    gCmdTBL(pNo).portLAN5 = 1 : t = t + &H80
                End If
                If form.chkPort12.Checked Then
                    gCmdTBL(pNo).portLAN6 = 1 : t = t + &H100
                End If
                If form.chkPort13.Checked Then
                    gCmdTBL(pNo).portLAN7 = 1 : t = t + &H200
                End If
                If form.chkPort14.Checked Then
                    gCmdTBL(pNo).portLAN8 = 1 : t = t + &H400
                End If
                'ループバック
                If form.chkPort19.Checked Then                        'ポート詳説
                    gCmdTBL(pNo).portLoopBack = 1 : t = t + &H800    'ビットデータ
                End If
            ' For CC and CEC the port checkboxes are ignored: the mask holds only &H1000 or
            ' &H2000.
            Case 1
                'CC
                gCmdTBL(pNo).portCC = 1 : t = t + &H1000
            Case 2
                'CEC
                gCmdTBL(pNo).portCEC = 1 : t = t + &H2000
        End Select

        ' t is built from distinct bits, each added at most once, so the additions never carry
        ' into each other and port is an exact bitmask.
        gCmdTBL(pNo).port = t
        gCmdTBL(pNo).memo = form.txMemo.Text
        ' Val takes the leading numeric part of the text and yields 0 when there is none. For
        ' example, "12ab" stores 12 and an empty box stores 0.
        gCmdTBL(pNo).dray = Val(form.txDary.Text)
        gCmdTBL(pNo).timeout = Val(form.txTimeout.Text)
        gCmdTBL(pNo).retrycount = Val(form.cmbRetryCount.Text)
        gCmdTBL(pNo).interval = Val(form.txInterval.Text)
        gCmdTBL(pNo).over = form.cmbNext.SelectedIndex
        ' Convert.ToInt16 raises an OverflowException when the value lies outside -32768 to 32767.
        gCmdTBL(pNo).size = Convert.ToInt16(form.cmbSize.Value)
        gCmdTBL(pNo).DisplayFlag = form.cmbDisplay.SelectedIndex

        ' Delimiter settings are kept only when both DisplayFlag and the delimiter combo are
        ' nonzero. For example, DisplayFlag 0 stores DelimiterFlag 0 and Delimiter "00", whatever
        ' cmbDelimiter shows.
        If gCmdTBL(pNo).DisplayFlag <> 0 Then
            gCmdTBL(pNo).DelimiterFlag = form.cmbDelimiter.SelectedIndex
            If gCmdTBL(pNo).DelimiterFlag <> 0 Then
                gCmdTBL(pNo).Delimiter = form.txAscii31.Text
            Else
                gCmdTBL(pNo).Delimiter = "00"
            End If
        Else
            gCmdTBL(pNo).DelimiterFlag = 0
            gCmdTBL(pNo).Delimiter = "00"
        End If

        ' txAscii1 to txAscii30 fill dt(0) to dt(29) in order. txAscii31 is used only as the
        ' delimiter above.
        gCmdTBL(pNo).dt(0) = form.txAscii1.Text
        gCmdTBL(pNo).dt(1) = form.txAscii2.Text
        gCmdTBL(pNo).dt(2) = form.txAscii3.Text
        gCmdTBL(pNo).dt(3) = form.txAscii4.Text
        gCmdTBL(pNo).dt(4) = form.txAscii5.Text
        gCmdTBL(pNo).dt(5) = form.txAscii6.Text
        gCmdTBL(pNo).dt(6) = form.txAscii7.Text
        gCmdTBL(pNo).dt(7) = form.txAscii8.Text
        gCmdTBL(pNo).dt(8) = form.txAscii9.Text
        gCmdTBL(pNo).dt(9) = form.txAscii10.Text
        gCmdTBL(pNo).dt(10) = form.txAscii11.Text
        gCmdTBL(pNo).dt(11) = form.txAscii12.Text
        gCmdTBL(pNo).dt(12) = form.txAscii13.Text
        gCmdTBL(pNo).dt(13) = form.txAscii14.Text
        gCmdTBL(pNo).dt(14) = form.txAscii15.Text
        gCmdTBL(pNo).dt(15) = form.txAscii16.Text
        gCmdTBL(pNo).dt(16) = form.txAscii17.Text
        gCmdTBL(pNo).dt(17) = form.txAscii18.Text
        gCmdTBL(pNo).dt(18) = form.txAscii19.Text
        gCmdTBL(pNo).dt(19) = form.txAscii20.Text
        gCmdTBL(pNo).dt(20) = form.txAscii21.Text
        gCmdTBL(pNo).dt(21) = form.txAscii22.Text
        gCmdTBL(pNo).dt(22) = form.txAscii23.Text
        gCmdTBL(pNo).dt(23) = form.txAscii24.Text
        gCmdTBL(pNo).dt(24) = form.txAscii25.Text
        gCmdTBL(pNo).dt(25) = form.txAscii26.Text
        gCmdTBL(pNo).dt(26) = form.txAscii27.Text
        gCmdTBL(pNo).dt(27) = form.txAscii28.Text
        gCmdTBL(pNo).dt(28) = form.txAscii29.Text
        gCmdTBL(pNo).dt(29) = form.txAscii30.Text

        gCmdTBL(pNo).cc(0) = form.cmbCC1.SelectedIndex
        gCmdTBL(pNo).cc(1) = form.cmbCC2.SelectedIndex
        gCmdTBL(pNo).cc(2) = form.cmbCC3.SelectedIndex
        gCmdTBL(pNo).cc(3) = form.cmbCC4.SelectedIndex
        gCmdTBL(pNo).cc(4) = form.cmbCC5.SelectedIndex
        gCmdTBL(pNo).cc(5) = form.cmbCC6.SelectedIndex
        gCmdTBL(pNo).cc(6) = form.cmbCC7.SelectedIndex
        gCmdTBL(pNo).cc(7) = form.cmbCC8.SelectedIndex
        gCmdTBL(pNo).cc(8) = form.cmbCC9.SelectedIndex

        ' CInt raises an InvalidCastException on empty or non-numeric text, unlike the Val calls
        ' above. Each of the nine pulse boxes must therefore hold a number.
        gCmdTBL(pNo).palse(0) = CInt(form.txPalse1.Text)
        gCmdTBL(pNo).palse(1) = CInt(form.txPalse2.Text)
        gCmdTBL(pNo).palse(2) = CInt(form.txPalse3.Text)
        gCmdTBL(pNo).palse(3) = CInt(form.txPalse4.Text)
        gCmdTBL(pNo).palse(4) = CInt(form.txPalse5.Text)
        gCmdTBL(pNo).palse(5) = CInt(form.txPalse6.Text)
        gCmdTBL(pNo).palse(6) = CInt(form.txPalse7.Text)
        gCmdTBL(pNo).palse(7) = CInt(form.txPalse8.Text)
        gCmdTBL(pNo).palse(8) = CInt(form.txPalse9.Text)

        '2018/08/03 変更 <<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<
        gCmdTBL(pNo).CECCommand1 = form.cmbCEC1.SelectedIndex
        gCmdTBL(pNo).CECCommand2 = form.cmbCEC2.SelectedIndex
        gCmdTBL(pNo).CECCommand5 = form.cmbCEC1B.SelectedIndex
        gCmdTBL(pNo).CECCommand6 = form.cmbCEC2B.SelectedIndex
        '2018/08/03 変更 >>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>

        If form.rdoStay.Checked = True Then
            j = 1
        ElseIf form.rdoStop.Checked = True Then
            j = 0
        End If
        gCmdTBL(pNo).CECStop = j

        ' Reads rows 0 to 31 of grdRecvCmd, which must have at least 32 rows. Any nonzero value in
        ' column 2 is stored as 1, so recvcmd holds only 0 or 1.
        For i = 0 To 31
            If form.grdRecvCmd.Rows(i).Cells(2).Value <> 0 Then
                gCmdTBL(pNo).recvcmd(i) = 1
            Else
                gCmdTBL(pNo).recvcmd(i) = 0
            End If
        Next
    End Sub

    '出力チャンネル表示フラグ取得
    '引数－出力チャンネル表示フラグ設定先
    Public Shared Sub mGetOutputChannelFlag(ByRef pDisplayFlag() As Boolean)
        If IsIXMETOR_SSeries() = False Then
            Exit Sub
        End If
        ' Only entries 0, 1, 4 and 5 are set to True, so the array needs at least six elements.
        ' Every other entry keeps the value the caller passed in.
        pDisplayFlag(0) = True
        pDisplayFlag(1) = True
        pDisplayFlag(4) = True
        pDisplayFlag(5) = True
    End Sub
End Class
End Namespace
