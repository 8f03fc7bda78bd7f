' Sets up and validates the command-editing form. The Load handler fills the port list according
' to the machine type and shows or hides the B outputs. It stores form sizes and panel positions
' in the st* fields, sets the port colors and loads the command being edited. It then raises
' LoadFlag to 2, applies the port layout and clears the changed flag. cmbPortSelectedIndex
' switches between the serial command, cascade control and CEC layouts by toggling panels and
' restoring a size from stSize. The check functions read the txAscii boxes and the pulse boxes to
' validate input before it is used.
Imports TELVATO.Module1

Namespace TELVATO
Partial Public Class frmCmd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Colors each port checkbox from the global port table: chkPortN reads gPortConfigTBL(N-1), so
    ''' chkPort7 follows entry 6. Only ports 1, 2 and 7 to 18 are recolored here. The three colors
    ''' are assigned in frmCmd_Load, which must run first.
    ''' </summary>
    Public Sub DisplayPortColor()

        ' Ports 1 and 2 have only two states, selected or normal, because their PJLink flag is
        ' never read.
        If (gPortConfigTBL(0).Mode = 1) Then
            chkPort1.ForeColor = stPortSelectColor
        Else
            chkPort1.ForeColor = stPortNormalColor
        End If

        If (gPortConfigTBL(1).Mode = 1) Then
            chkPort2.ForeColor = stPortSelectColor
        Else
            chkPort2.ForeColor = stPortNormalColor
        End If

        ' For ports 7 to 18 the PJLink color wins over the plain select color, but only when Mode
        ' is 1. An entry with PJLink = 1 and Mode = 0 still shows the normal color.
        If (gPortConfigTBL(6).Mode = 1) Then
            If (gPortConfigTBL(6).PJLink = 1) Then
                chkPort7.ForeColor = stPortPJLinkColor
            Else
                chkPort7.ForeColor = stPortSelectColor
            End If
        Else
            chkPort7.ForeColor = stPortNormalColor
        End If

        If (gPortConfigTBL(7).Mode = 1) Then
            If (gPortConfigTBL(7).PJLink = 1) Then
                chkPort8.ForeColor = stPortPJLinkColor
            Else
                chkPort8.ForeColor = stPortSelectColor
            End If
        Else
            chkPort8.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(8).Mode = 1) Then
            If (gPortConfigTBL(8).PJLink = 1) Then
                chkPort9.ForeColor = stPortPJLinkColor
            Else
                chkPort9.ForeColor = stPortSelectColor
            End If
        Else
            chkPort9.ForeColor = stPortNormalColor
        End If

        If (gPortConfigTBL(9).Mode = 1) Then
            If (gPortConfigTBL(9).PJLink = 1) Then
                chkPort10.ForeColor = stPortPJLinkColor
            Else
                chkPort10.ForeColor = stPortSelectColor
            End If
        Else
            chkPort10.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(10).Mode = 1) Then
            If (gPortConfigTBL(10).PJLink = 1) Then
                chkPort11.ForeColor = stPortPJLinkColor
            Else
                chkPort11.ForeColor = stPortSelectColor
            End If
        Else
            chkPort11.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(11).Mode = 1) Then
            If (gPortConfigTBL(11).PJLink = 1) Then
                chkPort12.ForeColor = stPortPJLinkColor
            Else
                chkPort12.ForeColor = stPortSelectColor
            End If
        Else
            chkPort12.ForeColor = stPortNormalColor
        End If

        If (gPortConfigTBL(12).Mode = 1) Then
            If (gPortConfigTBL(12).PJLink = 1) Then
                chkPort13.ForeColor = stPortPJLinkColor
            Else
                chkPort13.ForeColor = stPortSelectColor
            End If
        Else
            chkPort13.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(13).Mode = 1) Then
            If (gPortConfigTBL(13).PJLink = 1) Then
                chkPort14.ForeColor = stPortPJLinkColor
            Else
                chkPort14.ForeColor = stPortSelectColor
            End If
        Else
            chkPort14.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(14).Mode = 1) Then
            If (gPortConfigTBL(14).PJLink = 1) Then
                chkPort15.ForeColor = stPortPJLinkColor
            Else
                chkPort15.ForeColor = stPortSelectColor
            End If
        Else
            chkPort15.ForeColor = stPortNormalColor
        End If

        If (gPortConfigTBL(15).Mode = 1) Then
            If (gPortConfigTBL(15).PJLink = 1) Then
                chkPort16.ForeColor = stPortPJLinkColor
            Else
                chkPort16.ForeColor = stPortSelectColor
            End If
        Else
            chkPort16.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(16).Mode = 1) Then
            If (gPortConfigTBL(16).PJLink = 1) Then
                chkPort17.ForeColor = stPortPJLinkColor
            Else
                chkPort17.ForeColor = stPortSelectColor
            End If
        Else
            chkPort17.ForeColor = stPortNormalColor
        End If


        If (gPortConfigTBL(17).Mode = 1) Then
            If (gPortConfigTBL(17).PJLink = 1) Then
                chkPort18.ForeColor = stPortPJLinkColor
            Else
                chkPort18.ForeColor = stPortSelectColor
            End If
        Else
            chkPort18.ForeColor = stPortNormalColor
        End If

    End Sub


    ''' <summary>
    ''' The order of steps matters here. Sizes and positions are captured from the designer layout
    ''' before any panel is moved or hidden. The normal port color is read before DisplayPortColor
    ''' recolors chkPort7. LoadFlag stays 0 until the data is loaded, so the setup itself is not
    ''' counted as a user edit.
    ''' </summary>
    Private Sub frmCmd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim newPoint As Point

        ' grdRecvCmd_CellBeginEdit ignores edits until LoadFlag reaches 2, which happens near the
        ' end of this handler.
        LoadFlag = 0
        ' Machine type 10 labels the outputs as A channels and may show a second, B set. Every
        ' other type hides all B groups and ports 3 to 6 and 15 to 18.
        Select Case stMachineType
            Case 10
                lblCEC1.Text = "OUT1A"
                lblCEC2.Text = "OUT2A"
                lblCEC3.Text = "OUT3A"
                lblCEC4.Text = "OUT4A"

                ' stIXMETOR804FDOpt is the number of B outputs shown. With 2, OUT1B/OUT2B and ports 3,
                ' 4, 15 and 16 appear; with 4, all of them. Any other value leaves the designer
                ' visibility as it is.
                Select Case stIXMETOR804FDOpt
                    Case 0
                        chkPort3.Visible = False
                        chkPort4.Visible = False
                        chkPort5.Visible = False
                        chkPort6.Visible = False
                        chkPort15.Visible = False
                        chkPort16.Visible = False
                        chkPort17.Visible = False
                        chkPort18.Visible = False

                        grpOut1B.Visible = False
                        grpOut2B.Visible = False
                        grpOut3B.Visible = False
                        grpOut4B.Visible = False

                    Case 2
                        chkPort3.Visible = True
                        chkPort4.Visible = True
                        chkPort5.Visible = False
                        chkPort6.Visible = False
                        chkPort15.Visible = True
                        chkPort16.Visible = True
                        chkPort17.Visible = False
                        chkPort18.Visible = False

                        grpOut1B.Visible = True
                        grpOut2B.Visible = True
                        grpOut3B.Visible = False
                        grpOut4B.Visible = False

                    Case 4
                        chkPort3.Visible = True
                        chkPort4.Visible = True
                        chkPort5.Visible = True
                        chkPort6.Visible = True
                        chkPort15.Visible = True
                        chkPort16.Visible = True
                        chkPort17.Visible = True
                        chkPort18.Visible = True

                        grpOut1B.Visible = True
                        grpOut2B.Visible = True
                        grpOut3B.Visible = True
                        grpOut4B.Visible = True
                End Select

                ' This list has no "Tally" entry, so "CEC" sits at index 2 here but at index 3 in
                ' the other list. Any code that turns cmbPort.SelectedIndex into a port type must
                ' allow for the machine type.
                With cmbPort
                    .Items.Clear()
                    .Items.Add("None")
                    .Items.Add("Command")
                    .Items.Add("CEC")
                End With
            Case Else
                ' Port Selection
                With cmbPort
                    .Items.Clear()
                    .Items.Add("None")
                    .Items.Add("Command")
                    .Items.Add("Tally")
                    .Items.Add("CEC")
                End With

                lblCEC1.Text = "OUT1"
                lblCEC2.Text = "OUT2"
                lblCEC3.Text = "OUT3"
                lblCEC4.Text = "OUT4"

                grpOut1B.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False

                chkPort3.Visible = False
                chkPort4.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False


        End Select

        ' Set the editing task flag
        gTaskFlag(3) = True

        ' The keyboard group and the PJLink grid share pnlAscii's position. Only one of them is
        ' meant to be visible at a time for a given layout.
        grpKeyboad.Location = pnlAscii.Location
        grdPJ.Location = pnlAscii.Location
        ' Centers the grid in the width left over beside pnlRecv. For example, a form width of
        ' 800, a grid width of 400 and a pnlRecv width of 200 give a Left of 100. "/" yields a
        ' Double, and CInt rounds half to even, so 50.5 becomes 50.
        grdPJ.Left = CInt((Me.Width - grdPJ.Width - pnlRecv.Width) / 2)
        pnlCC.Location = pnlCommand.Location
        pnlCEC.Location = pnlCommand.Location


        '' Put all labels to the array
        stlblControl(0) = lbl1
        ' Slot i holds lbl(i+1), so slots 0 to 29 line up with the 30 txAscii boxes read in the
        ' check functions.
        stlblControl(1) = lbl2
        stlblControl(2) = lbl3
        stlblControl(3) = lbl4
        stlblControl(4) = lbl5
        stlblControl(5) = lbl6
        stlblControl(6) = lbl7
        stlblControl(7) = lbl8
        stlblControl(8) = lbl9
        stlblControl(9) = lbl10
        stlblControl(10) = lbl11
        stlblControl(11) = lbl12
        stlblControl(12) = lbl13
        stlblControl(13) = lbl14
        stlblControl(14) = lbl15
        stlblControl(15) = lbl16
        stlblControl(16) = lbl17
        stlblControl(17) = lbl18
        stlblControl(18) = lbl19
        stlblControl(19) = lbl20
        stlblControl(20) = lbl21
        stlblControl(21) = lbl22
        stlblControl(22) = lbl23
        stlblControl(23) = lbl24
        stlblControl(24) = lbl25
        stlblControl(25) = lbl26
        stlblControl(26) = lbl27
        stlblControl(27) = lbl28
        stlblControl(28) = lbl29
        stlblControl(29) = lbl30

        ' stSize is indexed by layout; cmbPortSelectedIndex picks an entry through the SIZE_
        ' constants. Slots 1, 2 and 5 keep the designer size, and the other slots are computed
        ' below.
        stSize(1) = Me.Size
        stSize(2) = Me.Size
        stSize(5) = Me.Size

        '' Set the size of Command Data
        stSize(0).Width = lblMemoComment.Left + lblMemoComment.Width + 15
        stSize(0).Height = txDary.Top + txDary.Height + 15

        ' Slot 3 is 10 pixels wider than slot 0 and ends at pnlCommand's bottom edge. A slot-0
        ' width of 600 therefore gives 610.
        stSize(3).Width = stSize(0).Width + 10
        stSize(3).Height = pnlCommand.Top + pnlCommand.Height

        '' Set the size of CEC Control
        pnlCEC.Top = pnlCommand.Top
        ' stSize(4) is computed from this temporary position of pnlCEC. Moving pnlCEC later to
        ' pnlCC's location does not change the stored size.
        pnlCEC.Left = lblDelay.Left

        ' The CEC size uses wider margins than slot 0: 30 to the right and 60 below pnlCEC.
        stSize(4).Width = lblMemoComment.Left + lblMemoComment.Width + 30
        stSize(4).Height = pnlCEC.Top + pnlCEC.Height + 60

        ' Slot 0 keeps pnlRecv's designer position. Slot 1 is the position just right of the
        ' PJLink grid, computed below.
        stRecvCmdLocation(0) = pnlRecv.Location

        stPortSelectColor = Color.Green
        stPortPJLinkColor = Color.Blue

        ' This must be read before DisplayPortColor runs, otherwise the "normal" color could
        ' already be green or blue.
        stPortNormalColor = chkPort7.ForeColor

        ' Set the Cascade Control location
        newPoint.X = pnlCC.Location.X
        ' Places pnlCC 5 pixels below the delay box, keeping its designer X.
        newPoint.Y = txDary.Top + txDary.Height + 5
        pnlCC.Location = newPoint

        grdPJ.Location = pnlAscii.Location
        grdPJ.Left = CInt((Me.Width - grdPJ.Width - pnlRecv.Width) / 2)
        ' Puts the receive panel 5 pixels to the right of the grid's right edge, at its original
        ' height.
        stRecvCmdLocation(1).X = grdPJ.Location.X + grdPJ.Size.Width + 5
        stRecvCmdLocation(1).Y = pnlRecv.Location.Y
        newPoint.Y = grdPJ.Location.Y + grdPJ.Height + 5
        ' Right-aligns btnInsert with the grid, 5 pixels below it. A grid at X 100 with width 400
        ' and a button width of 75 put the button at X 425.
        newPoint.X = grdPJ.Location.X + grdPJ.Width - btnInsert.Width
        btnInsert.Location = newPoint

        ' Called after the grid and btnInsert have their final positions.
        DisplayPJ()
        DisplayRecvCmdList()

        ' pnlCEC and pnlCC now share one location. The cascade layout also moves pnlCC onto
        ' pnlCEC's location, so the two panels always occupy the same place.
        pnlCEC.Location = pnlCC.Location


        ' stActiveControl stays txAscii1, while keyboard focus ends on txMemo through the next
        ' Select.
        stActiveControl = txAscii1
        txAscii1.Select()

        txMemo.Select()
        ' Index 0 is "None" in both item lists built above.
        cmbPort.SelectedIndex = 0
        ' Runs only now, after all three port colors have been assigned.
        DisplayPortColor()

        ' gCmdEditNo counts from 1, and LoadMe takes a zero-based index, so command 1 loads entry
        ' 0.
        LoadMe(gCmdEditNo - 1)

        ' From here on, the LoadFlag checks let user edits mark the form as changed.
        LoadFlag = 2

        ' Applies the layout for the current port selection once loading is complete.
        cmbPort_SelectedIndexChanged(sender, e)

        ' Clears any changed flag raised during loading, so the form opens with nothing pending on
        ' btnApply.
        mClearDiffFlag(DiffFlag, btnApply)

    End Sub


    '**********************************************************************************
    '   Function Name   : cmbPortSelectedIndex
    '   Form            : frmCmd
    '   Object          : cmbPort
    '   Create          : 2012/02/20
    '   Update          : 2012/09/05 For Support Tally Command
    '   Parameter       : None
    '   Return          : None
    '---------------------------------------------------------------------------------
    '   Function        : Display the Command(1), CEC Setting(4) &
    ' Tally Command(5)
    '**********************************************************************************
    Private Sub cmbPortSelectedIndex(ByVal pIndex As Integer, ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Does nothing until loading is complete, so the form is not relaid out or marked changed
        ' during setup.
        If (LoadFlag <> LOADING_COMPLETE) Then Return

        ' The form is marked changed before the type is examined. A selection that reaches Case
        ' Else still enables the apply state.
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case pIndex

            ' Both serial types share one layout. The command, timing, retry and next controls and
            ' the receive panel are shown, and the CEC and cascade panels are hidden.
            Case UART_TYPE, PR440_TYPE

                pnlCEC.Visible = OFF

                grpPort.Visible = [ON]
                lblDelay.Visible = [ON]
                txDary.Visible = [ON]
                lblDaryComment.Visible = [ON]

                lblTimeOut.Visible = [ON]
                lblTimeOutMS.Visible = [ON]
                txTimeout.Visible = [ON]
                txTimeout.Enabled = [ON]
                lblInterval.Visible = [ON]
                lblIntervalMS.Visible = [ON]
                txInterval.Visible = [ON]
                txInterval.Enabled = [ON]
                lblRetryCount.Visible = [ON]
                cmbRetryCount.Visible = [ON]
                cmbRetryCount.Enabled = [ON]
                lblNext.Visible = [ON]
                cmbNext.Visible = [ON]
                cmbNext.Enabled = [ON]
                pnlCommand.Visible = [ON]

                pnlCC.Visible = OFF
                pnlRecv.Visible = [ON]

                pnlPJLink.Visible = [ON]

                grpKeyboad.Visible = [ON]

                ' Lets the PJLink selection handler adjust the parts of the layout that depend on
                ' the PJLink choice, on top of the serial layout.
                cmbPJLink_SelectedIndexChanged(sender, e)

                ' Set the Form Size
                Me.Size = stSize(SIZE_RS232)

            ' The cascade layout hides every serial-only control and shows pnlCC, with only the
            ' delay box kept from the command fields.
            Case CC_TYPE

                pnlCEC.Visible = OFF
                grpPort.Visible = OFF
                pnlPJLink.Visible = OFF
                grpKeyboad.Visible = OFF

                '***********************************************
                ' Cascade Control Frame
                '***********************************************
                lblDelay.Visible = True                        ' Delay
                txDary.Visible = True
                lblDaryComment.Visible = True                        ' Dary

                lblTimeOut.Visible = False
                lblTimeOutMS.Visible = False
                txTimeout.Visible = False
                lblInterval.Visible = False
                lblIntervalMS.Visible = False
                txInterval.Visible = False

                ' Moves pnlCC to the shared panel position set during Load.
                pnlCC.Location = pnlCEC.Location
                pnlCC.Visible = [ON]

                pnlAscii.Visible = OFF
                pnlCommand.Visible = OFF
                pnlRecv.Visible = OFF

                '***********************************************
                ' Command List Frame
                '***********************************************

                lblRetryCount.Visible = False
                cmbRetryCount.Visible = False

                '***********************************************
                ' Command Next
                '***********************************************

                lblNext.Visible = False
                cmbNext.Visible = False


                '***********************************************
                ' Common Frame
                '***********************************************
                pnlAscii.Visible = OFF

                grdPJ.Visible = OFF
                btnInsert.Visible = OFF

                ' Set the Form Size
                Me.Size = stSize(SIZE_CC)

                ' Display label
                lblCC1.Visible = True
                lblCC1.Text = My.Resources.STR_PINNO
                lblCC2.Visible = False
                lblCC3.Visible = False

                ' Cascade Channel 1
                lblCC1CH1.Visible = True
                ' Fixed pin number texts: channel 1 shows 22, 23 and 24, and channel 2 shows 47,
                ' 48 and 49. Channel 3 is hidden.
                lblCC1CH1.Text = "22"
                lblCC1CH2.Visible = True
                lblCC1CH2.Text = "23"
                lblCC1CH3.Visible = True
                lblCC1CH3.Text = "24"
                ' Cascade Channel 2
                lblCC2CH1.Visible = True
                lblCC2CH1.Text = "47"
                lblCC2CH2.Visible = True
                lblCC2CH2.Text = "48"
                lblCC2CH3.Visible = True
                lblCC2CH3.Text = "49"
                ' Cascade Channel 3
                lblCC3CH1.Visible = False
                lblCC3CH2.Visible = False
                lblCC3CH3.Visible = False

                ' Combox
                cmbCC1.Visible = True
                ' Rows 1 to 6 are shown and rows 7 to 9 hidden, which gives three rows for each of
                ' the two visible channels. The same split is repeated below for the pulse labels,
                ' boxes, units and comments.
                cmbCC2.Visible = True
                cmbCC3.Visible = True
                cmbCC4.Visible = True
                cmbCC5.Visible = True
                cmbCC6.Visible = True
                cmbCC7.Visible = False
                cmbCC8.Visible = False
                cmbCC9.Visible = False


                lblPalse2.Visible = True
                lblPalse3.Visible = True
                lblPalse4.Visible = True
                lblPalse5.Visible = True
                lblPalse6.Visible = True
                lblPalse7.Visible = False
                lblPalse8.Visible = False
                lblPalse9.Visible = False

                ' Palse
                txPalse1.Visible = True
                txPalse2.Visible = True
                txPalse3.Visible = True
                txPalse4.Visible = True
                txPalse5.Visible = True
                txPalse6.Visible = True
                txPalse7.Visible = False
                txPalse8.Visible = False
                txPalse9.Visible = False

                lblms1.Visible = True
                lblms2.Visible = True
                lblms3.Visible = True
                lblms4.Visible = True
                lblms5.Visible = True
                lblms6.Visible = True
                lblms7.Visible = False
                lblms8.Visible = False
                lblms9.Visible = False

                ' Comments
                lblComment1.Visible = True
                lblComment2.Visible = True
                lblComment3.Visible = True
                lblComment4.Visible = True
                lblComment5.Visible = True
                lblComment6.Visible = True
                lblComment7.Visible = False
                lblComment8.Visible = False
                lblComment9.Visible = False

                ' Aligns the comments heading with the third channel row's top, even though that
                ' row is hidden in this layout.
                lblComments.Top = lblCC3CH1.Top


            ' The CEC layout shows only pnlCEC and the delay box. Each output group is enabled
            ' from the matching wDisplayFlag entry.
            Case CEC_TYPE
                ' Set the Form Size
                pnlCEC.Visible = [ON]


                ' Groups 1 to 4 read wDisplayFlag(0) to (3), so a False flag leaves that output's
                ' group visible but disabled.
                grpOut1.Enabled = wDisplayFlag(0)
                grpOut2.Enabled = wDisplayFlag(1)
                grpOut3.Enabled = wDisplayFlag(2)
                grpOut4.Enabled = wDisplayFlag(3)

                grpPort.Visible = OFF
                pnlPJLink.Visible = OFF
                grpKeyboad.Visible = OFF

                '***********************************************
                ' Cascade Control Frame
                '***********************************************
                lblDelay.Visible = [ON]                        ' Delay
                txDary.Visible = [ON]
                lblDaryComment.Visible = True

                lblTimeOut.Visible = False
                lblTimeOutMS.Visible = False
                txTimeout.Visible = False
                lblInterval.Visible = False
                lblIntervalMS.Visible = False
                txInterval.Visible = False

                pnlCC.Visible = OFF

                pnlAscii.Visible = OFF
                pnlCommand.Visible = OFF
                pnlRecv.Visible = OFF

                '***********************************************
                ' Command List Frame
                '***********************************************

                lblRetryCount.Visible = False
                cmbRetryCount.Visible = False

                '***********************************************
                ' Command Next
                '***********************************************

                lblNext.Visible = False
                cmbNext.Visible = False


                '***********************************************
                ' Common Frame
                '***********************************************
                pnlAscii.Visible = OFF

                grdPJ.Visible = OFF
                btnInsert.Visible = OFF

                ' Default value
                If (cmbCEC1.SelectedIndex = -1) Then cmbCEC1.SelectedIndex = 0
                ' A combo with no selection (-1) falls back to its first item, and an existing
                ' choice is kept. This also applies to the B combos, even when their groups are
                ' hidden.
                If (cmbCEC2.SelectedIndex = -1) Then cmbCEC2.SelectedIndex = 0
                If (cmbCEC3.SelectedIndex = -1) Then cmbCEC3.SelectedIndex = 0
                If (cmbCEC4.SelectedIndex = -1) Then cmbCEC4.SelectedIndex = 0

                If (cmbCEC1B.SelectedIndex = -1) Then cmbCEC1B.SelectedIndex = 0
                If (cmbCEC2B.SelectedIndex = -1) Then cmbCEC2B.SelectedIndex = 0
                If (cmbCEC3B.SelectedIndex = -1) Then cmbCEC3B.SelectedIndex = 0
                If (cmbCEC4B.SelectedIndex = -1) Then cmbCEC4B.SelectedIndex = 0

                ' Restores the CEC size computed in Load as stSize(4) through SIZE_CEC.
                Me.Size = stSize(SIZE_CEC)

            ' Any other index leaves the current layout and size unchanged.
            Case Else

        End Select

    End Sub


    ''' <summary>
    ''' Starting a cell edit only raises the changed flag. The edit itself is never cancelled here.
    ''' </summary>
    Private Sub grdRecvCmd_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdRecvCmd.CellBeginEdit
        If (LoadFlag <> 2) Then Return
        mSetDiffFlag(DiffFlag, btnApply)

    End Sub


    '**********************************************************************************
    '   Function Name   : grdRecvCmd_CellDoubleClick
    '   Form            : frmCmd
    '   Object          : grdRecvCmd
    '   Create          : 2012/03/16
    '   Update          : None
    '   Parameter       : None
    '   Return          : None
    '---------------------------------------------------------------------------------
    '   Function        : If double click the item on the grid, display the Command (4)
    '                         from the data store in the grid.
    '**********************************************************************************
    Private Sub grdRecvCmd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdRecvCmd.CellDoubleClick
        ' Reuses the receive-command button's click handling instead of duplicating it for the
        ' grid.
        btnRecvCmd.PerformClick()
    End Sub


    ''' <summary>
    ''' Validates one pulse box. It accepts 0 or a whole value from 100 to 9990. Otherwise it shows
    ''' STR004, puts focus back in the box and returns False.
    ''' </summary>
    Private Function CheckPalse(ByVal pTextBox As TextBox) As Boolean

        Dim tempPalse As Integer
        Dim result As Boolean = False

        ' Text such as "abc" or "" fails here, before any conversion.
        If (Not IsNumeric(pTextBox.Text)) Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            pTextBox.Select()
            Return result
        End If

        ' Val reads the numeric text, and CInt rounds half to even. "150.6" becomes 151, and
        ' "150.5" becomes 150.
        tempPalse = CInt(Val(pTextBox.Text))

        If (tempPalse < 0) Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            pTextBox.Select()
            Return result
        End If

        ' Zero skips the range test and is accepted. For example, 50 and 9995 are rejected, while
        ' 100 and 9990 pass.
        If (tempPalse <> 0) Then
            If (tempPalse < 100) Or (tempPalse > 9990) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                pTextBox.Select()
                Return result
            End If
        End If
        result = True
        Return result

    End Function


    '**********************************************************************************
    '   Function Name   : CheckPJLinkCommand
    '   Form            : frmCmd
    '   Object          :
    '   Create          : 2013/01/05
    '   Update          : None
    '   Parameter       : None
    '   Return          : None
    '---------------------------------------------------------------------------------
    '   Function        : Check if the command has been inputted or not
    '**********************************************************************************
    Private Function CheckPJLinkCommand() As Boolean


        ' Reports whether the bytes typed in the txAscii boxes, limited to the count in cmbSize,
        ' exactly match an entry of gPJCmdTBL. A size of 0 always gives False.
        Dim result As Boolean
        Dim str(29) As String
        Dim tmpBoolean As Boolean

        result = False

        str(0) = txAscii1.Text
        str(1) = txAscii2.Text
        str(2) = txAscii3.Text
        str(3) = txAscii4.Text
        str(4) = txAscii5.Text
        str(5) = txAscii6.Text
        str(6) = txAscii7.Text
        str(7) = txAscii8.Text
        str(8) = txAscii9.Text
        str(9) = txAscii10.Text
        str(10) = txAscii11.Text
        str(11) = txAscii12.Text
        str(12) = txAscii13.Text
        str(13) = txAscii14.Text
        str(14) = txAscii15.Text
        str(15) = txAscii16.Text
        str(16) = txAscii17.Text
        str(17) = txAscii18.Text
        str(18) = txAscii19.Text
        str(19) = txAscii20.Text
        str(20) = txAscii21.Text
        str(21) = txAscii22.Text
        str(22) = txAscii23.Text
        str(23) = txAscii24.Text
        str(24) = txAscii25.Text
        str(25) = txAscii26.Text
        str(26) = txAscii27.Text
        str(27) = txAscii28.Text
        str(28) = txAscii29.Text
        str(29) = txAscii30.Text

        ' Only a positive size searches the table. Otherwise the result stays False.
        If (cmbSize.Value > 0) Then
            Dim i As Integer = 0
            Dim j As Integer

            Do
                ' An entry whose size is 0 or less ends the table. The loop condition also stops
                ' after entry 62, so at most 63 entries are examined.
                If (gPJCmdTBL(i).size <= 0) Then Exit Do

                If (gPJCmdTBL(i).size = cmbSize.Value) Then
                    tmpBoolean = True
                    ' Compares only the first size boxes, and the search stops at the first full
                    ' match. With a size of 3 and an entry holding "A", "B", "C", boxes 1 to 3
                    ' must hold exactly those texts, and boxes 4 to 30 are ignored.
                    For j = 0 To gPJCmdTBL(i).size - 1

                        If (str(j) <> gPJCmdTBL(i).dt(j)) Then
                            tmpBoolean = False
                            Exit For
                        End If
                    Next
                    If (tmpBoolean = True) Then
                        result = True
                        Exit Do
                    End If
                End If
                i = i + 1
            Loop While i <= 62
        End If

        Return result

    End Function


    '**********************************************************************************
    '   Function Name   : CheckSizeData
    '   Form            : frmCmd
    '   Object          :
    '   Create          : 2013/06/12
    '   Update          : None
    '   Parameter       : None
    '   Return Type     : Boolean
    '---------------------------------------------------------------------------------
    '   Function        : Check if the command has been inputted or not
    '**********************************************************************************
    Private Function CheckSizeData(ByVal pNo As Integer) As Boolean

        ' Returns True when any box from index pNo up to 29 holds something other than "00". pNo
        ' is zero-based, so pNo = 5 checks txAscii6 to txAscii30.
        Dim result As Boolean
        Dim str(29) As String
        Dim i As Integer

        result = False

        str(0) = txAscii1.Text
        str(1) = txAscii2.Text
        str(2) = txAscii3.Text
        str(3) = txAscii4.Text
        str(4) = txAscii5.Text
        str(5) = txAscii6.Text
        str(6) = txAscii7.Text
        str(7) = txAscii8.Text
        str(8) = txAscii9.Text
        str(9) = txAscii10.Text
        str(10) = txAscii11.Text
        str(11) = txAscii12.Text
        str(12) = txAscii13.Text
        str(13) = txAscii14.Text
        str(14) = txAscii15.Text
        str(15) = txAscii16.Text
        str(16) = txAscii17.Text
        str(17) = txAscii18.Text
        str(18) = txAscii19.Text
        str(19) = txAscii20.Text
        str(20) = txAscii21.Text
        str(21) = txAscii22.Text
        str(22) = txAscii23.Text
        str(23) = txAscii24.Text
        str(24) = txAscii25.Text
        str(25) = txAscii26.Text
        str(26) = txAscii27.Text
        str(27) = txAscii28.Text
        str(28) = txAscii29.Text
        str(29) = txAscii30.Text

        ' The loop does not stop at the first hit, but the result is the same. An empty box counts
        ' as not "00" and gives True, and a pNo above 29 skips the loop and returns False.
        For i = pNo To 29
            If (str(i) <> "00") Then
                result = True
            End If

        Next

        Return result


    End Function


End Class
End Namespace
