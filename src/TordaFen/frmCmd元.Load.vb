' Prepares a command-editing form when it loads. It gives a set of labels one shared font, then
' uses Module1.stMachineType to decide which port check boxes and output panels are visible, how
' the output labels read, and which entries cmbPort offers. Next it calls
' MSDSSeriesCommandFormLoader.load, stacks panels that share one spot, fills the stlblControl and
' stSize tables, and works out positions for grdPJ, the receive panel and btnInsert. It fills the
' lists through the Display methods and loads one entry with LoadMe. Only after LoadFlag becomes 2
' does it run the two SelectedIndexChanged handlers, and it clears DiffFlag as its last data step.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 0 when loading starts and to 2 once LoadMe has run, so the two handlers called at the
    ''' end of load run with the value 2.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Handed to Module1.mClearDiffFlag together with btnApply as the last data step of load, after
    ''' every control change that loading makes.
    ''' </summary>
    Dim DiffFlag As Boolean

    ''' <summary>
    ''' Green for a selected port, set during load before DisplayPortColor first runs.
    ''' </summary>
    Dim stPortSelectColor As Color
    ''' <summary>
    ''' Blue, set in load before DisplayPortColor first runs.
    ''' </summary>
    Dim stPortPJLinkColor As Color
    ''' <summary>
    ''' Taken from chkPort7's own ForeColor at load, so the default port colour follows whatever the
    ''' designer gave chkPort7.
    ''' </summary>
    Dim stPortNormalColor As Color

    ''' <summary>
    ''' Its Top plus Height sets the bottom edge of stSize(0) and the vertical position of pnlCC
    ''' during load.
    ''' </summary>
    Friend WithEvents txDary As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' chkPort3 to chkPort6 and chkPort15 to chkPort18 are shown or hidden per machine type, and
    ''' some get new captions in load, such as "IN8 RS" or "OUT C RS".
    ''' </summary>
    Friend WithEvents chkPort6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPort15 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each B panel holds one lblCEC?B label, and its visibility depends on the machine type and,
    ''' for the 6204, 6206 and 6208 types, on Module1.stOutputMax.
    ''' </summary>
    Friend WithEvents grpOut4B As System.Windows.Forms.Panel
    Friend WithEvents lblCEC4B As System.Windows.Forms.Label
    Friend WithEvents grpOut3B As System.Windows.Forms.Panel
    Friend WithEvents lblCEC3B As System.Windows.Forms.Label
    Friend WithEvents grpOut2B As System.Windows.Forms.Panel
    Friend WithEvents lblCEC2B As System.Windows.Forms.Label
    Friend WithEvents grpOut1B As System.Windows.Forms.Panel
    Friend WithEvents lblCEC1B As System.Windows.Forms.Label
    ''' <summary>
    ''' lblBB1 and lblASCBB1 both get STR_BB1, and lblBB2 and lblASCBB2 both get STR_BB2, so each
    ''' pair always shows the same resource text.
    ''' </summary>
    Friend WithEvents lblBB1 As System.Windows.Forms.Label
    Friend WithEvents lblBB2 As System.Windows.Forms.Label
    Friend WithEvents lblASCBB1 As System.Windows.Forms.Label
    Friend WithEvents lblASCBB2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Moved to pnlAscii's location during load, so it sits in the same spot as grpKeyboad and
    ''' grdPJ.
    ''' </summary>
    Friend WithEvents pnlMaker As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' The order of steps matters: machine-specific visibility comes first, then the external
    ''' loader, then the size and position tables, then list filling, then LoadMe, and only then the
    ''' handler calls with LoadFlag at 2.
    ''' </summary>
    Private Sub frmCmd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Font is a reference type, so each of these controls ends up holding Label113's Font
        ' object instead of its own designer font.
        Label122.Font = Label113.Font
        Label104.Font = Label113.Font
        Label102.Font = Label113.Font
        Label101.Font = Label113.Font
        Label100.Font = Label113.Font
        Label99.Font = Label113.Font
        Label98.Font = Label113.Font
        Label97.Font = Label113.Font
        Label96.Font = Label113.Font
        Label68.Font = Label113.Font
        lblCmd.Font = Label113.Font
        grpData.Font = Label113.Font
        lblMemoComment.Font = Label113.Font
        Label5.Font = Label113.Font
        Label39.Font = Label113.Font
        Label40.Font = Label113.Font
        Label41.Font = Label113.Font
        Label42.Font = Label113.Font
        lbl1.Font = Label113.Font
        lbl2.Font = Label113.Font
        lbl3.Font = Label113.Font
        lbl4.Font = Label113.Font
        lbl5.Font = Label113.Font
        lbl6.Font = Label113.Font
        lbl7.Font = Label113.Font
        lbl8.Font = Label113.Font
        lbl9.Font = Label113.Font
        lbl10.Font = Label113.Font
        lbl11.Font = Label113.Font
        lbl12.Font = Label113.Font
        lbl13.Font = Label113.Font
        lbl14.Font = Label113.Font
        lbl15.Font = Label113.Font
        lbl16.Font = Label113.Font
        lbl17.Font = Label113.Font
        lbl18.Font = Label113.Font
        lbl19.Font = Label113.Font
        lbl20.Font = Label113.Font
        lbl21.Font = Label113.Font
        lbl22.Font = Label113.Font
        lbl23.Font = Label113.Font
        lbl24.Font = Label113.Font
        lbl25.Font = Label113.Font
        lbl26.Font = Label113.Font
        lbl27.Font = Label113.Font
        lbl28.Font = Label113.Font
        lbl29.Font = Label113.Font
        lblBB1.Text = My.Resources.STR_BB1
        lblBB2.Text = My.Resources.STR_BB2
        lblASCBB1.Text = My.Resources.STR_BB1
        lblASCBB2.Text = My.Resources.STR_BB2
        ' Reset here because the handlers called at the end of load must see it change from 0 to 2
        ' only after LoadMe.
        LoadFlag = 0
        Dim pos As Point
        ' Each branch sets output label texts, hides the ports and panels the type does not use,
        ' and fills cmbPort. Every branch adds STR_CMD_COM first, so index 0 set later is always
        ' that entry. Controls a branch does not touch keep their designer state.
        Select Case Module1.stMachineType
            Case IXMETOR_804FD
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC2.Text = My.Resources.STR_OUT & "2A"
                lblCEC3.Text = My.Resources.STR_OUT & "3A"
                lblCEC4.Text = My.Resources.STR_OUT & "4A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                lblCEC2B.Text = My.Resources.STR_OUT & "2B"
                lblCEC3B.Text = My.Resources.STR_OUT & "3B"
                lblCEC4B.Text = My.Resources.STR_OUT & "4B"
                ' Any option value other than the three cases leaves the designer visibility of
                ' these ports and B panels unchanged.
                Select Case Module1.stIXMETOR804FDOpt
                    Case IXMETOR804FD_OPT_PASS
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
                    Case IXMETOR804FD_OPT_KEY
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
                    ' The literal value 4 shows all eight ports and all four B panels.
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
                ' Two entries only, so cmbPort's valid indices for this type are 0 and 1.
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CEC")
                End With
            ' Two outputs, each with an A and B label. chkPort3 and chkPort4 are not touched here,
            ' so they keep their designer visibility.
            Case IXMETOR_702, IXMETOR_502
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC2.Text = My.Resources.STR_OUT & "2A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                lblCEC2B.Text = My.Resources.STR_OUT & "2B"
                chkPort2.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CEC")
                End With
            ' Like the 702UHD branch, except that chkPort5 is shown with the caption "IN8 RS".
            Case IXMETOR_802UHD
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC2.Text = My.Resources.STR_OUT & "2A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                lblCEC2B.Text = My.Resources.STR_OUT & "2B"
                chkPort2.Visible = False
                chkPort5.Visible = True
                chkPort5.Text = "IN8 RS"
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
            ' Three cmbPort entries, so index 1 means "CC" here, while for 702 and 502 index 1
            ' means "CEC".
            Case IXMETOR_702UHD
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC2.Text = My.Resources.STR_OUT & "2A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                lblCEC2B.Text = My.Resources.STR_OUT & "2B"
                chkPort2.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
            ' One output only: everything tied to outputs 2 to 4, and chkPort4, is hidden.
            Case IXMETOR_701, IXMETOR_501
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                chkPort2.Visible = False
                chkPort4.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut2.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CEC")
                End With
            Case IXMETOR_801UHD
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                chkPort2.Visible = False
                chkPort4.Visible = False
                chkPort5.Visible = True
                chkPort5.Text = "IN8 RS"
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut2.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
            ' The second output panel is shown but labelled "1C" rather than "2A", and chkPort3
            ' and chkPort4 are shown under new captions.
            Case IXMETOR_701AMP
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                chkPort2.Visible = True
                chkPort3.Visible = True
                chkPort3.Text = "OUT C RS"
                chkPort4.Visible = True
                chkPort4.Text = "IN5 RS"
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                lblCEC2.Text = My.Resources.STR_OUT & "1C"
                grpOut2.Visible = True
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
            Case IXMETOR_701UHD
                lblCEC1.Text = My.Resources.STR_OUT & "1A"
                lblCEC1B.Text = My.Resources.STR_OUT & "1B"
                chkPort2.Visible = False
                chkPort4.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
                grpOut2.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
            ' cmbPort gets a single entry and is disabled. No lblCEC text is set, so the output
            ' labels keep their designer text.
            Case IXMETOR_EX32
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Enabled = False
                End With
                grpOut1B.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
                chkPort2.Visible = False
                chkPort3.Visible = False
                chkPort4.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Visible = False
                chkPort16.Visible = False
                chkPort17.Visible = False
                chkPort18.Visible = False
            Case IXMETOR_6203
                ' The label and visibility assignments that follow run after this call, so they
                ' take precedence for any property it also sets.
                InitDisplayInIXMETOR6203()
                lblCEC1.Text = My.Resources.STR_OUT & "1"
                lblCEC2.Text = My.Resources.STR_OUT & "2"
                lblCEC3.Text = My.Resources.STR_OUT & "3"
                chkPort2.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort18.Visible = False
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
                grpOut4.Visible = False
                grpOut1B.Visible = False
                grpOut2B.Visible = False
                grpOut3B.Visible = False
                grpOut4B.Visible = False
            ' Eight output labels numbered 1 to 8 are set, with the B row holding outputs 5 to 8.
            ' chkPort15 to chkPort18 are recaptioned as the B outputs.
            Case IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                InitDisplayInIXMETOR6203()
                lblCEC1.Text = My.Resources.STR_OUT & "1"
                lblCEC2.Text = My.Resources.STR_OUT & "2"
                lblCEC3.Text = My.Resources.STR_OUT & "3"
                lblCEC4.Text = My.Resources.STR_OUT & "4"
                lblCEC1B.Text = My.Resources.STR_OUT & "5"
                lblCEC2B.Text = My.Resources.STR_OUT & "6"
                lblCEC3B.Text = My.Resources.STR_OUT & "7"
                lblCEC4B.Text = My.Resources.STR_OUT & "8"
                chkPort2.Visible = False
                chkPort5.Visible = False
                chkPort6.Visible = False
                chkPort15.Text = My.Resources.STR_OUT & "1B"
                chkPort16.Text = My.Resources.STR_OUT & "2B"
                chkPort17.Text = My.Resources.STR_OUT & "3B"
                chkPort18.Text = My.Resources.STR_OUT & "4B"
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add("CC")
                    .Items.Add("CEC")
                End With
                ' Both checks can apply. With stOutputMax 4 both are true and all B panels hide.
                ' With 6 only the second applies, so 3B and 4B hide and 1B and 2B (outputs 5 and
                ' 6) keep their designer visibility. With 8 neither hides anything.
                If Module1.stOutputMax < 6 Then
                    grpOut1B.Visible = False
                    grpOut2B.Visible = False
                    grpOut3B.Visible = False
                    grpOut4B.Visible = False
                End If
                If Module1.stOutputMax < 8 Then
                    grpOut3B.Visible = False
                    grpOut4B.Visible = False
                End If
            ' Unlisted types get STR_TALLY as their second cmbPort entry instead of "CC", and show
            ' four plain outputs without a B row.
            Case Else
                With cmbPort
                    .Items.Clear()
                    .Items.Add(My.Resources.STR_CMD_COM)
                    .Items.Add(My.Resources.STR_TALLY)
                    .Items.Add("CEC")
                End With
                lblCEC1.Text = My.Resources.STR_OUT & "1"
                lblCEC2.Text = My.Resources.STR_OUT & "2"
                lblCEC3.Text = My.Resources.STR_OUT & "3"
                lblCEC4.Text = My.Resources.STR_OUT & "4"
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
        ' Runs after the machine switch, so anything it sets on the form is applied on top of the
        ' per-type setup above.
        MSDSSeriesCommandFormLoader.load(Me)
        Module1.gTaskFlag(TASK_CMDEDIT) = True
        ' grpKeyboad, grdPJ and pnlMaker all take pnlAscii's location, and pnlCC and pnlCEC take
        ' pnlCommand's, so each group occupies one shared spot.
        grpKeyboad.Location = pnlAscii.Location
        grdPJ.Location = pnlAscii.Location
        pnlMaker.Location = pnlAscii.Location
        ' Centres grdPJ in the width left after pnlRecv: width 800, grid 500 and receive panel 200
        ' give (800-500-200)/2 = 50. CInt rounds a .5 result to the even integer.
        grdPJ.Left = CInt((Me.Width - grdPJ.Width - pnlRecv.Width) / 2)
        pnlCC.Location = pnlCommand.Location
        pnlCEC.Location = pnlCommand.Location
        ' Index n holds label lbl(n+1), so lbl1 to lbl30 fill indices 0 to 29.
        stlblControl(0) = lbl1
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
        ' Entries 1, 2 and 5 take the full form size. Entry 0 reaches 15 px past lblMemoComment's
        ' right edge and txDary's bottom. Entry 3 is 135 px wider than entry 0 and reaches
        ' pnlCommand's bottom.
        stSize(1) = Size
        stSize(2) = Size
        stSize(5) = Size
        stSize(0).Width = lblMemoComment.Left + lblMemoComment.Width + 15
        stSize(0).Height = txDary.Top + txDary.Height + 15
        stSize(3).Width = stSize(0).Width + 135
        stSize(3).Height = pnlCommand.Top + pnlCommand.Height
        ' pnlCEC must be moved before stSize(4) is computed, because that height uses pnlCEC.Top.
        ' The later move of pnlCEC to pnlCC does not change stSize(4).
        pnlCEC.Top = pnlCommand.Top
        pnlCEC.Left = lblDelay.Left
        stSize(4).Width = lblMemoComment.Left + lblMemoComment.Width + 135
        stSize(4).Height = pnlCEC.Top + pnlCEC.Height + 80
        ' For these three types InitSizeInIXMETOR6203 runs after the default stSize entries are
        ' filled.
        Select Case Module1.stMachineType
            Case IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                InitSizeInIXMETOR6203()
        End Select
        ' Slot 0 keeps pnlRecv's own position. Slot 1, computed below, places it 5 px to the right
        ' of grdPJ at the same Y.
        stRecvCmdLocation(0) = pnlRecv.Location
        stPortSelectColor = Color.Green
        stPortPJLinkColor = Color.Blue
        stPortNormalColor = chkPort7.ForeColor
        ' pnlCC keeps its X and moves to 5 px below txDary's bottom edge.
        pos.X = pnlCC.Location.X
        pos.Y = txDary.Top + txDary.Height + 5
        pnlCC.Location = pos
        ' grdPJ's position is set again here so that stRecvCmdLocation(1) and btnInsert are
        ' derived from its current location and width.
        grdPJ.Location = pnlAscii.Location
        grdPJ.Left = CInt((Me.Width - grdPJ.Width - pnlRecv.Width) / 2)
        stRecvCmdLocation(1).X = grdPJ.Location.X + grdPJ.Size.Width + 5
        stRecvCmdLocation(1).Y = pnlRecv.Location.Y
        ' btnInsert goes 5 px below grdPJ with its right edge aligned to the grid's right edge: X
        ' = grid left + grid width - button width.
        pos.Y = grdPJ.Location.Y + grdPJ.Height + 5
        pos.X = grdPJ.Location.X + grdPJ.Width - btnInsert.Width
        btnInsert.Location = pos
        ' Lists are filled after all positions are set and before LoadMe, so the loaded entry can
        ' be shown against populated lists.
        DisplayPJ()
        DisplayMaker()
        DisplayMakerCommand(1)
        DisplayRecvCmdList()
        ' pnlCEC now follows pnlCC's new position below txDary, after stSize(4) has already used
        ' its earlier Top.
        pnlCEC.Location = pnlCC.Location
        ' stActiveControl starts as txAscii1. Of the Select calls in load, the last one,
        ' btnOK.Select, decides the final focus.
        stActiveControl = txAscii1
        txAscii1.Select()
        txMemo.Select()
        ' Index 0 is the STR_CMD_COM entry that every branch adds first, including the disabled
        ' single-entry combo.
        cmbPort.SelectedIndex = 0
        ' Runs after all three port colours are assigned.
        DisplayPortColor()
        ' Passes one less than gCmdEditNo, so 3 becomes index 2.
        LoadMe(Module1.gCmdEditNo - 1)
        ' Set before the two handlers are called directly, so they run with LoadFlag 2 and the
        ' entry LoadMe has just loaded.
        LoadFlag = 2
        cmbPort_SelectedIndexChanged(sender, e)
        cmbDisplay_SelectedIndexChanged(sender, e)
        ' Comes after every loading step, so the changes that loading makes do not remain recorded
        ' in DiffFlag.
        Module1.mClearDiffFlag(DiffFlag, btnApply)
        btnOK.Select()
    End Sub

End Class
End Namespace
