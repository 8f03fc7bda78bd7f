' Runs the main control window for a switcher unit: loading reads saved settings, connects or
' falls back to fixed demo values, and builds a layout chosen by stMachineType and the stCheck
' feature flags. DisplayMe either fills the standard panels or swaps in a single EX32 or DFS-UHD
' panel under the tool bar. Button handlers send command strings through mSendMessage. They act
' only when LoadFlag is 2, which the Paint handler sets, and only when neither demo mode nor the
' time-out flag is on. Disposal closes the connection and writes the settings back.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits Form

    ''' <summary>
    ''' Runs when the form is torn down. Resetting LoadFlag to 0 makes every handler here that
    ''' checks for 2 do nothing. The connection is closed before settings are saved. The
    ''' common-folder copy is written only when stCommonSettingFlag is set, mirroring the read done
    ''' in the Load handler.
    ''' </summary>
    Private Sub frmMainPanel_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        LoadFlag = 0
        gTaskFlag(0) = False

        Call mClose()
        Call mSaveMe()
        If stCommonSettingFlag Then
            Call mSaveFileMe(stCommonAppDataFolder)
        End If
    End Sub

    Private Sub frmMainPanel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        ' Every paint moves LoadFlag to 2, the value all command and display buttons require.
        ' Commands therefore stay blocked until the window has been drawn at least once.
        LoadFlag = 2

    End Sub

    ''' <summary>
    ''' Uses frmCmd元 only as a source of data. Button btnAscii(i+1) on its pnlAscii gives row i of
    ''' stAsciiCode: the Tag goes in column 0 and the caption in column 1. All 128 buttons,
    ''' btnAscii1 to btnAscii128, must exist, or the Controls lookup returns Nothing. The form is
    ''' disposed at the end, so it cannot be read twice.
    ''' </summary>
    Private Sub frmCmdLoad()

        With frmCmd元
            .Visible = False

            ' The selection colours start equal to the normal colours of txAscii1, so nothing
            ' looks selected until they are changed.
            stNormalForeColor = .txAscii1.ForeColor
            stNormalBackColor = .txAscii1.BackColor
            stSelectForeColor = stNormalForeColor
            stSelectBackColor = stNormalBackColor

            For i As Integer = 0 To 127

                stAsciiCode(i, 0) = CStr(.pnlAscii.Controls("btnAscii" & CStr(i + 1)).Tag)
                ' In a WinForms caption "&&" shows a single ampersand because a lone & marks a
                ' mnemonic. The literal character is stored, not the escaped form.
                If .pnlAscii.Controls("btnAscii" & CStr(i + 1)).Text = "&&" Then
                    stAsciiCode(i, 1) = "&"
                Else
                    stAsciiCode(i, 1) = .pnlAscii.Controls("btnAscii" & CStr(i + 1)).Text
                End If

            Next
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Builds the standard layout from the device limits and the stCheck flags, then lets the
    ''' machine type override it. The EX32 and DFS-UHD types finish by hiding most of what was just
    ''' set up. The window minimum is released here and set again to the final Size at the end, so
    ''' the minimum follows whichever layout this call produced.
    ''' </summary>
    Private Sub DisplayMe()

        Size = stSize
        MinimumSize = MaximumSize
        Text = My.Resources.STR_MAIN_PANEL

        'This procedure is FrmMainPanel Initialize.
        SetMaximumToOutputAudioLevel()          'Maximum/Minimum value to Audio Level

        ' mGetOutputChannelFlag fills wDisplayOutputFlag. Entries 0 to 3 decide which of display
        ' rows 1 to 4 are filled from stDisplay(0) to stDisplay(3).
        Call mGetOutputChannelFlag(wDisplayOutputFlag)

        If wDisplayOutputFlag(0) Then
            DisplayDisplay(1, stDisplay(0))
        End If

        If wDisplayOutputFlag(1) Then
            DisplayDisplay(2, stDisplay(1))
        End If

        If wDisplayOutputFlag(2) Then
            DisplayDisplay(3, stDisplay(2))
        End If

        If wDisplayOutputFlag(3) Then
            DisplayDisplay(4, stDisplay(3))
        End If

        If stCheck(82) = True Then   'PinP Mode Control
            pnlSwitchingMode.Visible = True
        Else
            pnlSwitchingMode.Visible = False
        End If

        Call DisplaySwitchingMode(stSwitchingMode)

        pnlBG.Visible = True

        If stCheck(50) = False Then
            pnlAudio.Visible = False                  'Audio Group do not exist
        Else
            pnlAudio.Visible = True

            ' With gGIVFlag set, only the reported stOutputMax outputs get an audio row. Otherwise
            ' the code assumes all 32 rows; for example, stOutputMax = 4 gives rows 1 to 4 in the
            ' first case and rows 1 to 32 in the second.
            If gGIVFlag = True Then
                For i As Integer = 0 To stOutputMax - 1
                    DisplayAudioMain(i + 1)
                Next
            Else
                For i As Integer = 0 To 31
                    DisplayAudioMain(i + 1)
                Next
            End If
        End If

        ' Both branches reduce to copying one flag into Visible. Types in the IXMETOR_6203 to
        ' IXMETOR_6208 range use stCheck(83); all other types use stCheck(49).
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHD（Ex32以外）DFS-4Kシリーズ　出力切替・ディスプレイPower ON/OFF　Visibleフラグ
                pnlDisplay.Visible = If(stCheck(83) = False, False, True)
            Case Else
                'MSDｼﾘｰｽﾞは入力切替を使用する
                pnlDisplay.Visible = If(stCheck(49) = False, False, True)
        End Select


        If stCheck(44) = False Then
            pnlCrossPoint.Visible = False               'CrossPoint Group do not exist
        Else
            pnlCrossPoint.Visible = True
        End If

        If stCheck(82) = False Then
            lblSwitchingMode.Visible = False
            btnSwitchingMode.Visible = False
        Else
            lblSwitchingMode.Visible = True
            btnSwitchingMode.Visible = True
        End If

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                Call DisplayInOutputChannelSwitching()
        End Select

        LoadName()
        '2020.1.27 MemoryのVisibleを判定
        DisplayMemoryTabFlag()
        '2020.1.27 CrossPointのVisibleを判定
        DisplayCrossPointTabFlag()
        DisplayCommandTabFlag()

        ' The tab control is hidden only when every page it could hold is switched off. Types in
        ' the IXMETOR_702 to IXMETOR_501 range ignore flag 48. For example, with 45 and 47 both
        ' False, such a type hides the tabs even when 48 is True, while any other type keeps them.
        Select Case stMachineType
            Case IXMETOR_702 To IXMETOR_501
                If stCheck(47) = False And stCheck(45) = False Then
                    TabControl1.Visible = False                 'No Tab Page
                Else
                    TabControl1.Visible = True
                End If
            Case Else
                If stCheck(48) = False And stCheck(47) = False And stCheck(45) = False Then
                    TabControl1.Visible = False                  'No Tab Page
                Else
                    TabControl1.Visible = True
                End If
        End Select

        Call DisplayMenuBar()
        ' Calls DisplayGSSInput once per reported input, numbered from 1 to stInputMax.
        For i As Integer = 0 To stInputMax - 1
            Call DisplayGSSInput(i + 1)
        Next
        Call DisplayGSSOutput()
        ' The three switching buttons start hidden on each call. Only the 6203–6208 branch below
        ' shows them again, and only when stOutputMax is above 4: five outputs show them, four do
        ' not.
        btnOutputChannelSwitching.Visible = False
        btnAudioOutputSwitching.Visible = False
        btnDisplayPowerSwitching.Visible = False

        'EXシリーズ 場合 ver1.03
        Select Case stMachineType
            ' Type 16 replaces the normal layout with the EX32 panel, type 25 with a new DFS-UHD
            ' panel. Every other type detaches any EX32 panel left from an earlier call.
            Case IXMETOR_EX32
                Call DisplayMeEX32()

            Case DFS_UHD01
                DisposeControlDFS_UHD()
                Call DisplayMeInDFS_UHD()

            ' This range keeps the standard layout; the only change is that the EX32 panel is
            ' taken off the form.
            Case IXMETOR_6203 To IXMETOR_6208
                '18-3以外

                If stOutputMax > 4 Then
                    btnOutputChannelSwitching.Visible = True
                    btnDisplayPowerSwitching.Visible = True
                    btnAudioOutputSwitching.Visible = True
                End If
                DisposeControlEX32()

            Case Else

                DisposeControlEX32()
        End Select

        ' Sets the minimum to the size this call ended with, including any size the EX32 or
        ' DFS-UHD branch applied.
        MinimumSize = Size

    End Sub


    ''' <summary>
    ''' Swaps the whole window to the EX32 panel. Timer1 is stopped first so its ticks do not run
    ''' while controls are hidden and rebuilt, and it is restarted only after every Output entry has
    ''' been cleared.
    ''' </summary>
    Private Sub DisplayMeEX32()
        '「EXシリーズ・HUBシリーズ」 場合

        Timer1.Enabled = False

        Call DisplayControlEx32()

        ' Order matters below. The width is widened first because the tool bar height depends on
        ' the width. Only then is ToolStripM.Bottom read to place the panel and size the height.
        ' Example: with a panel whose Right is 800, a client width of 640 and a tool bar Bottom of
        ' 50 after widening, the client becomes 800 wide. The panel then spans from 50 to 50 plus
        ' its height, and the client height is that bottom plus the status strip height.
        Call SetPanelEx32()
        ' The window takes the whole panel under the tool bar, above the status bar; the tool bar
        ' may wrap onto fewer lines in a wider window.
        ClientSize = New System.Drawing.Size(Math.Max(ClientSize.Width, Panel_EX32.Right), ClientSize.Height)
        Panel_EX32.Top = ToolStripM.Bottom
        ClientSize = New System.Drawing.Size(ClientSize.Width, Panel_EX32.Bottom + StatusStrip1.Height)

        ' Output must hold initialised entries here. The Load handler creates 36 of them before
        ' DisplayMe can run.
        For i As Integer = 0 To Output.Count - 1
            Output(i).Clear()
        Next
        Timer1.Enabled = True

    End Sub


    ''' <summary>
    ''' After BlindControl, only the menu, the tool bar and the status strip are made visible again.
    ''' The EX32 panel added next supplies everything else.
    ''' </summary>
    Private Sub DisplayControlEx32()

        Dim ctlLists As New List(Of Control)

        ctlLists.Add(MenuStrip1)
        ctlLists.Add(ToolStripM)
        ctlLists.Add(StatusStrip1)

        'すべてのコントルール消す
        Me.BlindControl()

        '「EXシリーズ・HUBシリーズ」用　DisplayコントロールVisible True
        For Each paramCtrl As Control In ctlLists
            paramCtrl.Visible = True
        Next

    End Sub


    ''' <summary>
    ''' Any earlier panel is removed from Controls and disposed before a new one is made. Repeated
    ''' layout passes therefore leave a single EX32 panel on the form.
    ''' </summary>
    Private Sub SetPanelEx32()

        If Panel_EX32 IsNot Nothing Then
            Me.Controls.Remove(Panel_EX32)
            Panel_EX32.Dispose()
        End If

        Panel_EX32 = New PanelIXMETOR_EX32()

        ' Starts the panel just under the tool bar. DisplayMeEX32 moves it again after the window
        ' width changes.
        Panel_EX32.Location = New Point(0, ToolStripM.Location.Y + ToolStripM.Height)
        Me.Controls.Add(Panel_EX32)
    End Sub


    ''' <summary>
    ''' Finds panels by scanning Controls rather than through Panel_EX32. A panel that
    ''' DisposeControlEX32 has detached therefore receives nothing.
    ''' </summary>
    Public Sub LoadPanelEX32(pCommandNo As Integer)

        ' Every PanelIXMETOR_EX32 found in Controls receives the command number.
        For Each c As Object In Controls
            If TypeOf (c) Is PanelIXMETOR_EX32 Then
                DirectCast(c, PanelIXMETOR_EX32).LoadCommandEX32(pCommandNo)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Only detaches the panel; the Panel_EX32 reference is kept. SetPanelEx32 disposes it the next
    ''' time a panel is built.
    ''' </summary>
    Private Sub DisposeControlEX32()
        If Not Panel_EX32 Is Nothing Then
            Me.Controls.Remove(Panel_EX32)
        End If
    End Sub


    ''' <summary>
    ''' Same pattern as DisplayMeEX32 but for the DFS-UHD panel. Timer1 is paused, the other
    ''' controls are hidden, a new panel is placed, the window is fitted to it, and the outputs are
    ''' cleared before the timer restarts.
    ''' </summary>
    Private Sub DisplayMeInDFS_UHD()

        Timer1.Enabled = False

        Call DisplayControlDFS_UHD()

        Call LocatePanelDFS_UHD()

        'ぱねるサイズにウィンドウサイズをあわせる
        If PanelDFS_UHD IsNot Nothing Then

            ' The window is sized from the panel: 30 wider, and 70 plus the tool bar bottom
            ' taller. For example, a 600×400 panel with the tool bar ending at 25 gives a 630×495
            ' window.
            Size = New System.Drawing.Size(PanelDFS_UHD.Width + 30, PanelDFS_UHD.Height + ToolStripM.Bottom + 70)
            ' The tool bar of text buttons wraps onto more lines in the narrower window: the panel goes under it.
            Height += ToolStripM.Bottom - PanelDFS_UHD.Top
            ' Continuing the example, if the narrower window wraps the tool bar so it now ends at
            ' 50 while the panel top is 25, the height grows by 25 and the panel moves down to 50.
            PanelDFS_UHD.Top = ToolStripM.Bottom

            ' Anchoring all four sides makes the panel stretch and shrink with the window from
            ' here on.
            PanelDFS_UHD.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        End If


        For i As Integer = 0 To Output.Count - 1
            Output(i).Clear()
        Next
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Like DisplayControlEx32, this restores only the menu, tool bar and status strip, then turns
    ''' off a few more controls for this type.
    ''' </summary>
    Private Sub DisplayControlDFS_UHD()

        Dim ctlLists As New List(Of Control)

        ctlLists.Add(MenuStrip1)
        ctlLists.Add(ToolStripM)
        ctlLists.Add(StatusStrip1)

        'すべてのコントルール消す
        Me.BlindControl()

        '「DFS-UHDシリーズ」用Displayコントロール
        For Each paramCtrl As Control In ctlLists
            paramCtrl.Visible = True
        Next

        lblDisplay.Visible = False

        Label2.Visible = False

        btnAudioOutputSwitching.Visible = False

        'パネルたち隠す

        Me.Controls.Remove(pnlCrossPoint)
        ' These panels are taken out of Controls rather than hidden. Later Visible changes on
        ' them, such as those in DisplayMe, have no effect on the form until they are added back.
        Me.Controls.Remove(pnlDisplay)
        Me.Controls.Remove(pnlAudio)

    End Sub


    ''' <summary>
    ''' Creates a new PanelDFS_UHD each time. UpdateDisplay is called before the panel joins the
    ''' form, so it is already filled when first shown.
    ''' </summary>
    Private Sub LocatePanelDFS_UHD()

        PanelDFS_UHD = New PanelDFS_UHD()

        PanelDFS_UHD.Location = New Point(0, ToolStripM.Location.Y + ToolStripM.Height)

        PanelDFS_UHD.UpdateDisplay()

        Me.Controls.Add(PanelDFS_UHD)


    End Sub

    Public Sub LoadPanelDFS_UHD(pCommandNo As Integer)
        '「DFS-UHDシリーズ」（18-3以外）用Loadコマンド
        Dim myPanelDFS_UHD As PanelDFS_UHD

        For Each c As Object In Controls
            myPanelDFS_UHD = TryCast(c, PanelDFS_UHD)
        Next


    End Sub


    ''' <summary>
    ''' Detaches the current DFS-UHD panel from the form but keeps the reference. DisplayMe calls
    ''' this before building a replacement.
    ''' </summary>
    Private Sub DisposeControlDFS_UHD()
        If PanelDFS_UHD IsNot Nothing Then
            Me.Controls.Remove(PanelDFS_UHD)
        End If

    End Sub


    ''' <summary>
    ''' Startup order matters. State arrays and Output entries are created, settings are read, the
    ''' optional connect dialog runs, the ASCII table is loaded, and then the device is connected or
    ''' fixed demo values are used. DisplayMe and LoadFlag = 1 are reached only when the connection
    ''' succeeds or demo mode applies.
    ''' </summary>
    Private Sub frmMainPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The designer size is kept in stSize, so each later DisplayMe call starts from it before
        ' any type-specific resizing.
        stSize = Me.Size
        stMinimumSize = MinimumSize               'Security Screen Panel Size
        btnOutputChannelSwitching.Visible = False
        btnDisplayPowerSwitching.Visible = False
        btnAudioOutputSwitching.Visible = False

        ' Memory slots 9 to 12 start hidden; the later tab and memory display calls decide what is
        ' shown.
        btnMem9.Visible = False
        lblMem9.Visible = False
        btnMem10.Visible = False
        lblMem10.Visible = False
        btnMem11.Visible = False
        lblMem11.Visible = False
        btnMem12.Visible = False
        lblMem12.Visible = False

        stpnlBGTop = pnlBG.Top
        stheight = Me.Height
        stMsgFlag = 0

        tmExec.Enabled = False
        ' The two command pictures are saved in stImageA and stImageB, then both show picCmd3's
        ' image until other code puts the saved ones back.
        stImageA = picCmd1.Image
        stImageB = picCmd2.Image
        picCmd1.Image = picCmd3.Image
        picCmd2.Image = picCmd3.Image
        ' All 32 output slots for video, audio and mute, and the 8 slave slots, start at -1 before
        ' any settings or device state are read.
        For i As Integer = 0 To 31
            stVideoCh(i) = -1
            stAudioCh(i) = -1
            stMute(i) = -1
        Next

        For i As Integer = 0 To 7
            stSlaveVideoCh(i) = -1
            stSlaveAudioCh(i) = -1
        Next

        '2020.1.28 タブ管理クラスの初期化（タブ1はメモリ）
        _tabPageManager = New TabPageManager(TabControl1)

        ' Creates all 36 Output entries and gVideoInput up front. The layout routines clear Output
        ' entries later and rely on them existing.
        For i As Integer = 0 To 35
            Output(i) = New tagOutput
        Next
        gVideoInput = New tagVideoInput

        Call mWorkClearData()                                       'ワーク領域クリア
        Call mSetComFormat()

        '設定ファイル読込み
        Call mReadMe()

        ' When an initial setup is requested, default names are written and saved at once, so the
        ' next start reads them from the file.
        If stInitFlag Then                                          '初期化指定の場合
            Call mSetFormatName()                                   'Input/Output/CrossPoint/Preset/Ascii Name
            Call mSaveMe()
        End If

        ' The common-folder settings are loaded after the local ones, so any value present in both
        ' comes from the common copy.
        If stCommonSettingFlag AndAlso stCommonAppDataFolder <> "" Then       'Commonの設定がon ＆ CommonのAppDataフォルダーが設定されている場合
            Call mLoadFileMe(stCommonAppDataFolder)                 'C:\Users\<UserName>\AppData\Roaming\HDMI MacroSwitcher\SETTING.DAT
        End If
        '2020.09.10 ComPort 0の場合
        If stConnectFlag And stComPort = 0 Then
            '起動

            frmConnect.ShowDialog()
            ' The dialog may change stComPort, which is why the same condition is tested again
            ' below, after it has closed.
            frmConnect.Dispose()
        End If
        '## foe IXMETOR-808 test
        frmCmdLoad()
        '##

        'flag to set the backcolor of Tab Pages
        AddHandler TabControl1.DrawItem, AddressOf TabControl1_DrawItem

        ' Still having port 0 after the dialog means demo mode. Fixed values stand in for a device
        ' report: 4 outputs, 9 inputs, 9 crosspoints and 8 presets.
        If stConnectFlag And stComPort = 0 Then     'Com Port No Setting
            stDemoFlag = True                       'DEMO MODE
            gTimeOutFlag = True
            stMachineType = TELVATO
            stMachineName = "IXMETOR-5404"
            stMachineVersion = "1.00"
            stOutputMax = 4
            stInputMax = 9
            stCrossPointMax = 9
            stPresetMax = 8
            stCommandFlag = True
        Else
            stDemoFlag = False
            Call mClose()
            ' When the connection fails, the same fixed limits are set as in demo mode, but
            ' stDemoFlag stays False and Timer1 is started. The early Exit skips DisplayMe,
            ' gTaskFlag(0) and LoadFlag = 1.
            If MyConnect(True) = False Then         'Connect
                ToolStripStatusMsg(Color.Red, My.Resources.STR003, 0) '"Connection Error")
                Timer1.Enabled = True
                gGIVFlag = False                        'MASTER/SLAVE MODEL

                stMachineType = TELVATO
                stMachineName = "TELVATO "              'Model Name
                stMachineVersion = "1.00"           'Model Version
                stOutputMax = 4                     'Output Max
                stInputMax = 9                      'Input Max
                stCrossPointMax = 9                 'CrossPoint Max
                stPresetMax = 8                     'Preset Max
                stCommandFlag = True                'Command Data Valid?

                Exit Sub
            End If
        End If

        ' The menu is built here and again inside DisplayMe.
        Call DisplayMenuBar()                       'Set a Menu

        Call DisplayMe()
        gTaskFlag(0) = True
        ' 1 marks a completed load; the first Paint then raises it to 2.
        LoadFlag = 1                                'Start Trigger

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Draws each tab caption in black, centred both ways within the tab bounds. Brushes.Black is a
    ''' shared system brush and is not disposed; only the StringFormat created here is.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)

        With CType(sender, TabControl)
            '描画する文字列
            Dim tabText As String = .TabPages(e.Index).Text
            'フォントと色を指定
            Dim b As Brush = Brushes.Black
            'StringFormatオブジェクトを作成
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center

            '文字列を描画
            e.Graphics.DrawString(tabText, e.Font, b, e.Bounds, sf)
            sf.Dispose()
        End With

    End Sub


    ''' <summary>
    ''' Draws the same centred black caption as the TabControl1 handler.
    ''' </summary>
    Private Sub TabControl2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)


        With CType(sender, TabControl)
            '描画する文字列
            Dim tabText As String = .TabPages(e.Index).Text
            'フォントと色を指定
            Dim b As Brush = Brushes.Black
            'StringFormatオブジェクトを作成
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center

            '文字列を描画
            e.Graphics.DrawString(tabText, e.Font, b, e.Bounds, sf)
        End With


    End Sub

    ''' <summary>
    ''' Carries no Handles clause, so it runs only if wired up elsewhere. It sends only after the
    ''' first paint.
    ''' </summary>
    Private Sub btnPowerON_Click(sender As Object, e As EventArgs)
        '## 2020.01.21 Hide these buttons because they have been implement on btnDisplay1ON/OFF_Click 
        If LoadFlag <> 2 Then Exit Sub

        Call mSendMessage("@SPS,1", True, 3, True, True)
    End Sub

    Private Sub btnPowerOFF_Click(sender As Object, e As EventArgs)
        '## 2020.01.21 Hide these buttons because they have been implement on btnDisplay1ON/OFF_Click 
        If LoadFlag <> 2 Then Exit Sub

        Call mSendMessage("@SPS,0", True, 3, True, True)
    End Sub

    Private Sub btnCmd1_Click(sender As Object, e As EventArgs) Handles btnCmd1.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        ' A plane label is added only when gToggle for this button is exactly 1. Then status 0
        ' picks plane A and any other status picks plane B. Example: gToggle(0) = 1 and
        ' gToggleStatus(0) = 1 give "(" + STR_PLANE_B + ")".
        If gToggle(0) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(0) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        ' The command goes out before the status text is shown. tmExec is then started and
        ' mRecvMessage reads the reply.
        Call mSendMessage("@EXC,A", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " A" + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same as btnCmd1_Click, with index 1 and letter B.
    ''' </summary>
    Private Sub btnCmd2_Click(sender As Object, e As EventArgs) Handles btnCmd2.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(1) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(1) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,B", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " B " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 2 and letter C.
    ''' </summary>
    Private Sub btnCmd3_Click(sender As Object, e As EventArgs) Handles btnCmd3.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(2) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(2) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,C", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " C " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 3 and letter D.
    ''' </summary>
    Private Sub btnCmd4_Click(sender As Object, e As EventArgs) Handles btnCmd4.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(3) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(3) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,D", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " D " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 4 and letter E.
    ''' </summary>
    Private Sub btnCmd5_Click(sender As Object, e As EventArgs) Handles btnCmd5.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(4) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(4) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,E", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " E " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 5 and letter F.
    ''' </summary>
    Private Sub btnCmd6_Click(sender As Object, e As EventArgs) Handles btnCmd6.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(5) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(5) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,F", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " F " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 6 and letter G.
    ''' </summary>
    Private Sub btnCmd7_Click(sender As Object, e As EventArgs) Handles btnCmd7.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(6) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(6) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,G", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " G " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 7 and letter H.
    ''' </summary>
    Private Sub btnCmd8_Click(sender As Object, e As EventArgs) Handles btnCmd8.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(7) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(7) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,H", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " H " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    ''' <summary>
    ''' Same pattern, with index 8 and letter I.
    ''' </summary>
    Private Sub btnCmd9_Click(sender As Object, e As EventArgs) Handles btnCmd9.Click
        Dim wPlane As String

        If LoadFlag <> 2 Then Exit Sub

        If stDemoFlag = True Then Exit Sub          'MODE DEMO?
        If gTimeOutFlag = True Then Exit Sub        'Not CONNECTION?
        If ChkExc() = True Then Exit Sub

        If gToggle(8) <> 1 Then
            wPlane = ""
        Else
            If gToggleStatus(8) = 0 Then
                wPlane = My.Resources.STR_PLANE_A
            Else
                wPlane = My.Resources.STR_PLANE_B
            End If
        End If
        If Len(wPlane) <> 0 Then wPlane = "(" + wPlane + ")"
        Call mSendMessage("@EXC,I", False, 3, False, True)
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT + " I " + wPlane + " " + My.Resources.STR186, 3000)
        tmExec.Enabled = True
        Call mRecvMessage()

    End Sub

    Private Sub btnDisplay1ON_Click(sender As Object, e As EventArgs) Handles btnDisplay1ON.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(1, 1)
            ' Only display 1 has this IXMETOR_701AMP branch, which sends @SSK instead of @SDS.
            Case IXMETOR_701AMP
                Call mSendMessage("@SSK,1,1", True, 3, False, True)
            Case Else
                Call mSendMessage("@SDS,1,1", True, 3, False, True)
        End Select

        ' Displays 1 and 2 also pass the click to IXMETOR_SSeriesMainFormLoader; displays 3 and 4
        ' do not.
        Call IXMETOR_SSeriesMainFormLoader.btnDisplayON_Click(1)

    End Sub

    Private Sub btnDisplay1OFF_Click(sender As Object, e As EventArgs) Handles btnDisplay1OFF.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(1, 0)
            Case IXMETOR_701AMP
                Call mSendMessage("@SSK,1,0", True, 3, False, True)
            Case Else
                Call mSendMessage("@SDS,1,0", True, 3, False, True)
        End Select

        Call IXMETOR_SSeriesMainFormLoader.btnDisplayOFF_Click(1)

    End Sub

    Private Sub btnDisplay2ON_Click(sender As Object, e As EventArgs) Handles btnDisplay2ON.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(2, 1)
            Case Else
                Call mSendMessage("@SDS,2,1", True, 3, False, True)
        End Select

        Call IXMETOR_SSeriesMainFormLoader.btnDisplayON_Click(2)

    End Sub

    Private Sub btnDisplay2OFF_Click(sender As Object, e As EventArgs) Handles btnDisplay2OFF.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(2, 0)
            Case Else
                Call mSendMessage("@SDS,2,0", True, 3, False, True)
        End Select

        Call IXMETOR_SSeriesMainFormLoader.btnDisplayOFF_Click(2)

    End Sub

    ''' <summary>
    ''' Unlike displays 1 and 2, displays 3 and 4 pass False as the second mSendMessage argument.
    ''' </summary>
    Private Sub btnDisplay3ON_Click(sender As Object, e As EventArgs) Handles btnDisplay3ON.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(3, 1)
            Case Else
                Call mSendMessage("@SDS,3,1", False, 3, False, True)
        End Select

    End Sub

    Private Sub btnDisplay3OFF_Click(sender As Object, e As EventArgs) Handles btnDisplay3OFF.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(3, 0)
            Case Else
                Call mSendMessage("@SDS,3,0", False, 3, False, True)
        End Select

    End Sub

    Private Sub btnDisplay4ON_Click(sender As Object, e As EventArgs) Handles btnDisplay4ON.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(4, 1)
            Case Else
                Call mSendMessage("@SDS,4,1", False, 3, False, True)
        End Select

    End Sub

    Private Sub btnDisplay4OFF_Click(sender As Object, e As EventArgs) Handles btnDisplay4OFF.Click

        If LoadFlag <> 2 Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub  'Not CONNECTED ?

        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                'EXシリーズ・DFS-UHDシリーズ　出力切替が必要なディスプレイPowerON/OFF命令
                Call SendBRIVIRIOCommandDisplayPowerSwitchingInNeedOutputChannelSwitchingUnit(4, 0)
            Case Else
                Call mSendMessage("@SDS,4,0", False, 3, False, True)
        End Select

    End Sub

    ''' <summary>
    ''' Only Up and Down are marked handled on this track bar; all other keys pass through
    ''' unchanged.
    ''' </summary>
    Private Sub trkBarOut1_KeyDown(sender As Object, e As KeyEventArgs) Handles trkBarOut1.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
