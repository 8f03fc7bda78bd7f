' Runs the main panel form's lifecycle and its direct controls. Load resets channel state and
' reads saved settings. It then either enters demo mode with fixed limits or connects through the
' Com driver. After that it copies the command-form button table and draws the panel. Disposed
' closes the link and saves settings. LoadFlag ties these together: it becomes 1 at the end of
' Load and 2 on Paint. Each handler that sends a device command does nothing unless LoadFlag is 2;
' most also skip in demo mode, after a time-out, or when ChkExc returns True.
Imports TELVATO.Module1

Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadFlag is set to 0 first, so any control event raised during teardown fails the LoadFlag =
    ''' 2 checks below. gTaskFlag(0) is cleared to undo the True set at the end of Load. The link is
    ''' closed before settings are saved, and the copy in the common folder is written only when
    ''' stCommonSettingFlag is on.
    ''' </summary>
    Private Sub frmMainPanel_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        LoadFlag = 0
        gTaskFlag(0) = False
        mClose()
        mSaveMe()

        If stCommonSettingFlag = True Then
            Call mSaveFileMe(stCommonAppDataFolder)
        End If

    End Sub

    ''' <summary>
    ''' Every paint moves LoadFlag to 2, which is the only value at which the command handlers act.
    ''' Events raised before the form is first drawn therefore send nothing. Paint sets 2 whether or
    ''' not Load reached LoadFlag = 1.
    ''' </summary>
    Private Sub frmMainPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        LoadFlag = 2

    End Sub


    ''' <summary>
    ''' Copies the 128 ASCII button definitions from frmCmd into stAsciiCode before frmCmd is
    ''' disposed: column 0 takes each button's Tag and column 1 its caption. Loop index n maps to
    ''' control btnAscii(n+1), so btnAscii1 through btnAscii128 must all exist in pnlAscii. A
    ''' missing name makes the collection lookup return Nothing and the property read throw.
    ''' </summary>
    Private Sub frmCmdLoad()

        Dim lngY As Integer

        With frmCmd
            .Visible = False

            stNormalForeColor = .txAscii1.ForeColor
            stNormalBackColor = .txAscii1.BackColor

            ' The select colours are set equal to the normal colours taken from txAscii1, so
            ' within this method selected and unselected text get the same colours.
            stSelectForeColor = stNormalForeColor
            stSelectBackColor = stNormalBackColor

            For lngY = 0 To 127

                stAsciiCode(lngY, 0) = .pnlAscii.Controls("btnAscii" & CStr(lngY + 1)).Tag

                ' In WinForms a single & in a caption marks a mnemonic, so "&&" is how a literal
                ' ampersand is shown; the stored character is unescaped to "&". Any other caption,
                ' including one with a single &, is stored unchanged.
                If .pnlAscii.Controls("btnAscii" & CStr(lngY + 1)).Text = "&&" Then
                    stAsciiCode(lngY, 1) = "&"
                Else
                    stAsciiCode(lngY, 1) = .pnlAscii.Controls("btnAscii" & CStr(lngY + 1)).Text
                End If

            Next

            ' Disposed only after the loop, because every value above is read from its controls.
            .Dispose()

        End With


    End Sub

    ''' <summary>
    ''' Rebuilds the visible state of the panel from module settings: displays, switching mode,
    ''' audio tab, names and the three tab sets, then hides sections according to stCheck flags. The
    ''' audio tab and TabControl1 are set both ways. The display panels and the cross-point group
    ''' are only hidden here and are never made visible again when their flag is True.
    ''' </summary>
    Private Sub DisplayMe()
        Dim lngOut As Integer

        'メインパネルにタイトル表示
        Me.Text = My.Resources.STR_MAIN_PANEL


        ' After mGetOutputChannelFlag is called with wDisplayOutputFlag, output n+1 is redrawn
        ' from stDisplay(n) only when element n is True. For example, flags (True, False, True,
        ' False) update displays 1 and 3.
        Call mGetOutputChannelFlag(wDisplayOutputFlag)

        If wDisplayOutputFlag(0) = True Then
            Call DisplayDisplay(1, stDisplay(0))
        End If
        If wDisplayOutputFlag(1) = True Then
            Call DisplayDisplay(2, stDisplay(1))
        End If
        If wDisplayOutputFlag(2) = True Then
            Call DisplayDisplay(3, stDisplay(2))
        End If
        If wDisplayOutputFlag(3) = True Then
            Call DisplayDisplay(4, stDisplay(3))
        End If

        Call DisplaySwitchingMode(stSwitchingMode)

        ' ビデオ/オーディオ
        If stCheck(50) = False Then
            Me.tabAudio.Visible = False
        Else
            Me.tabAudio.Visible = True
            ' With gGIVFlag set, audio rows 1 to stOutputMax are drawn; the demo branch of Load
            ' sets stOutputMax to 4. Otherwise exactly rows 1 to 4 are drawn.
            If gGIVFlag = True Then
                For lngOut = 0 To stOutputMax - 1
                    Call DisplayAudioMain(lngOut + 1)
                Next

            Else
                For lngOut = 0 To 3
                    Call DisplayAudioMain(lngOut + 1)
                Next
            End If
        End If

        Call LoadName()

        DisplayMemoryTabFlag()

        DisplayCrossPointTabFlag()

        DisplayCommandTabFlag()

        ' The tab control stays visible if any one of stCheck(45), stCheck(47) or stCheck(48) is
        ' True. It is hidden only when all three are False.
        If stCheck(48) = False And stCheck(47) = False And stCheck(45) = False Then
            Me.TabControl1.Visible = False
        Else
            Me.TabControl1.Visible = True
        End If

        If stCheck(49) = False Then
            Me.pnlDisplay1.Visible = False
            Me.pnlDisplay2.Visible = False
            Me.pnlDisplay3.Visible = False
            Me.pnlDisplay4.Visible = False
        End If

        If stCheck(44) = False Then
            Me.lblCrossPoint.Visible = False
            Me.pnlOut1BG.Visible = False
            Me.lblOut1Name.Visible = False

            Me.pnlOut2BG.Visible = False
            Me.lblOut2Name.Visible = False

            Me.pnlOut3BG.Visible = False
            Me.lblOut3Name.Visible = False

            Me.pnlOut4BG.Visible = False
            Me.lblOut4Name.Visible = False

            Me.lblSwitchingMode.Visible = False

            Me.picDefV.Visible = False
            Me.lblVideo.Visible = False

            Me.picDefA.Visible = False
            Me.lblAudio.Visible = False
        End If

        DisplayMenuBar()

    End Sub

    ''' <summary>
    ''' Startup order matters. tmExec is stopped first, channel entries are set to -1, holder
    ''' objects are created, saved settings are read, and first-run names are written. Only then is
    ''' the connection or demo mode established. Only after that succeeds does it load the command
    ''' table, draw the panel, set gTaskFlag(0) and LoadFlag = 1, and start Timer1.
    ''' </summary>
    Private Sub frmMainPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lngInput As Integer
        Dim lngOut As Integer

        stMsgFlag = 0

        ' エクゼキュート処理オフ
        tmExec.Enabled = False

        stImageA = picCmd1.Image
        stImageB = picCmd2.Image

        'オーディオ用初期化フラグセット
        '=============================================================================================================

        '----------------------------------------------------------------------------
        'ビデオ未設定処理
        '----------------------------------------------------------------------------

        For lngInput = 0 To 3
            stVideoCh(lngInput) = -1
            stAudioCh(lngInput) = -1
            ' A first btnMute click after startup sees -1 rather than 1, so it sends the ",1" form
            ' of @SAM.
            stMute(lngInput) = -1
        Next

        For lngInput = 0 To 7
            stSlaveVideoCh(lngInput) = -1
            stSlaveAudioCh(lngInput) = -1
        Next

        ' TabPageManager wraps TabControl1 and is created before DisplayMe runs its tab routines.
        _tabPageManager = New TabPageManager(Me.TabControl1)

        For lngOut = 0 To 7
            Output(lngOut) = New tagOutput
        Next

        gVideoInput = New tagVideoInput

        'ワーク用データ消去
        Call mWorkClearData()

        '通信速度設定
        Call mSetComFormat()

        '設定読込み
        Call mReadMe()

        'イニシャライズの時に、デフォルトの名前を入力
        If stInitFlag = True Then
            ' On an initial start, labels go at odd indices 237 to 251, each followed by an empty
            ' string at the next index. These are four video labels and then four audio labels,
            ' each numbered 1 to 4; for example, stName(243) becomes STR_VIDEO & "4". stInitFlag
            ' is cleared before mSaveMe runs.
            stName(0) = My.Resources.STR_MAIN_PANEL
            stName(237) = My.Resources.STR_VIDEO & "1"
            stName(238) = ""

            stName(239) = My.Resources.STR_VIDEO & "2"
            stName(240) = ""

            stName(241) = My.Resources.STR_VIDEO & "3"
            stName(242) = ""

            stName(243) = My.Resources.STR_VIDEO & "4"
            stName(244) = ""

            stName(245) = My.Resources.STR_AUDIO & "1"
            stName(246) = ""

            stName(247) = My.Resources.STR_AUDIO & "2"
            stName(248) = ""

            stName(249) = My.Resources.STR_AUDIO & "3"
            stName(250) = ""

            stName(251) = My.Resources.STR_AUDIO & "4"
            stName(252) = ""

            stInitFlag = False

            Call mSaveMe()

        End If

        If stCommonSettingFlag = True Then
            If stCommonAppDataFolder <> "" Then
                If mLoadFileMe(stCommonAppDataFolder) Then
                End If
            End If
        End If

        '=============================================================================================================
        If stConnectFlag = True And stComPort = 0 Then
            ' The same test is evaluated again after the dialog closes. The values after the
            ' dialog therefore decide between demo mode and a real connection.
            frmConnect.ShowDialog()
            frmConnect.Dispose()
        End If


        If stConnectFlag = True And stComPort = 0 Then
            ' Demo mode fixes the machine identity and the limits: 4 outputs, 9 inputs, 9 cross
            ' points and 8 presets. Both stDemoFlag and gTimeOutFlag make the command handlers
            ' return before sending.
            stDemoFlag = True
            gTimeOutFlag = True
            stMachineType = 9
            stMachineName = "IXMETOR-5404"
            stMachineVersion = "1.00"

            stOutputMax = 4
            stInputMax = 9
            stCrossPointMax = 9
            stPresetMax = 8

        Else
            stDemoFlag = False
            ' mClose runs before MyConnect. On failure the form still starts Timer1 and clears
            ' gGIVFlag, but skips frmCmdLoad, DisplayMe, gTaskFlag(0) and LoadFlag = 1; Paint will
            ' still set LoadFlag to 2.
            mClose()


            If Not MyConnect() Then    ' Comドライバに接続
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Timer1.Enabled = True
                gGIVFlag = False
                Exit Sub
            End If
        End If

        'コマンドセット
        Call frmCmdLoad()

        ' DisplayMenuBar is called here and again at the end of DisplayMe.
        Call DisplayMenuBar()

        Call DisplayMe()

        ' gTaskFlag(0) becomes True only after a completed start and is cleared again in Disposed.
        gTaskFlag(0) = True

        ' TabControl1 and tabAudio share one text-drawing handler, attached only after a
        ' successful start.
        AddHandler TabControl1.DrawItem, AddressOf TabControl1_DrawItem
        AddHandler tabAudio.DrawItem, AddressOf TabControl1_DrawItem

        ' LoadFlag = 1 marks a completed Load; the next Paint raises it to 2 and unlocks the
        ' handlers.
        LoadFlag = 1

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' タブのテキストの描画
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>フォントは上位フレームワークのデフォルトのものとなる</remarks>
    Private Sub TabControl1_DrawItem(ByVal sender As System.Object, _
  ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' Draws only the tab caption: the text of page e.Index is centred both ways inside
        ' e.Bounds, in black, using e.Font. No background or selection highlight is painted here.
        ' Using disposes the StringFormat; the shared Brushes.Black is left alone.
        Dim tabctrl As TabControl = DirectCast(sender, TabControl)

        'タブページのテキストの取得
        Dim txt As String = tabctrl.TabPages(e.Index).Text
        'テキストを描画する文字列書式を決定する
        Using sf As StringFormat = New StringFormat()
        '中央揃えにする
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        '描画するテキストの書式指定
        Dim sb As Brush = Brushes.Black
        Dim rectF As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        '描画する
        e.Graphics.DrawString(txt, e.Font, sb, rectF, sf)
        End Using
    End Sub

    Private Sub TabControl2_DrawItem(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim tabctrl As TabControl = DirectCast(sender, TabControl)

        'タブページのテキストの取得
        Dim txt As String = tabctrl.TabPages(e.Index).Text
        'テキストを描画する文字列書式を決定する
        Dim sf As StringFormat = New StringFormat()
        '中央揃えにする
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        '描画するテキストの書式指定
        Dim sb As Brush = Brushes.Black
        Dim rectF As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        '描画する
        e.Graphics.DrawString(txt, e.Font, sb, rectF, sf)
    End Sub

    Private Sub btnPowerON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        strMsg = mSendMessage("@SPS,1", True, 3, True)

    End Sub

    Private Sub btnPowerOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        strMsg = mSendMessage("@SPS,0", True, 3, True)

    End Sub


    'コマンド
    '=================================================================================================================
    Private Sub btnCmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd1.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        ' The guards run in order: not yet painted, demo, time-out, then ChkExc. Any one of them
        ' stops the send.
        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,A", False, 3, False)

        If gToggle(0) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(0) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If
        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "A" & " " & strToggleStatus & My.Resources.STR042, 3000)

        ' tmExec, which Load stops at startup, is enabled after each command send.
        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd2.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        ' Same as btnCmd1 but with letter B and index 1.
        strMsg = mSendMessage("@EXC,B", False, 3, False)

        If gToggle(1) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(1) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "B" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd3.Click
        Dim strMsg As String
        Dim strToggleStatus As String


        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,C", False, 3, False)

        If gToggle(2) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(2) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "C" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd4.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,D", False, 3, False)

        If gToggle(3) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(3) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If

        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "D" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd5.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        ' Same pattern with letter E and index 4.
        strMsg = mSendMessage("@EXC,E", False, 3, False)

        If gToggle(4) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(4) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "E" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd6.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,F", False, 3, False)

        If gToggle(5) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(5) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "F" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd7.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,G", False, 3, False)

        If gToggle(6) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(6) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "G" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd8.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,H", False, 3, False)

        If gToggle(7) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(7) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "H" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnCmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmd9.Click
        Dim strMsg As String
        Dim strToggleStatus As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@EXC,I", False, 3, False)

        If gToggle(8) <> 1 Then
            strToggleStatus = ""

        Else
            If gToggleStatus(8) = 0 Then
                strToggleStatus = My.Resources.STR_PLANE_A
            Else
                strToggleStatus = My.Resources.STR_PLANE_B
            End If
        End If


        If Len(strToggleStatus) <> 0 Then
            strToggleStatus = "(" & strToggleStatus & ")"
        End If

        'ステータスバー表示
        Call ToolStripStatusMsg(Color.Blue, My.Resources.STR_CMD_SHORT & " " & "I" & " " & strToggleStatus & My.Resources.STR042, 3000)

        tmExec.Enabled = True

    End Sub

    Private Sub btnDisplay1ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay1ON.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@SDS,1,1", False, 3, False)

        tmExec.Enabled = True


    End Sub

    Private Sub btnDisplay1OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay1OFF.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        strMsg = mSendMessage("@SDS,1,0", False, 3, False)

        tmExec.Enabled = True


    End Sub

    Private Sub btnDisplay2ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay2ON.Click
        Dim strMsg As String
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,2,1", False, 3, False)

        tmExec.Enabled = True


    End Sub

    Private Sub btnDisplay2OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay2OFF.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,2,0", False, 3, False)

        tmExec.Enabled = True


    End Sub

    Private Sub btnDisplay3ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay3ON.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,3,1", False, 3, False)

        tmExec.Enabled = True

    End Sub

    Private Sub btnDisplay3OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay3OFF.Click
        Dim strMsg As String
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,3,0", False, 3, False)

        tmExec.Enabled = True

    End Sub

    Private Sub btnDisplay4ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay4ON.Click
        Dim strMsg As String
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,4,1", False, 3, False)

        tmExec.Enabled = True

    End Sub

    Private Sub btnDisplay4OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay4OFF.Click
        ' Display 4 OFF sends @SDS,4,0.
        Dim strMsg As String
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub


        strMsg = mSendMessage("@SDS,4,0", False, 3, False)

        tmExec.Enabled = True

    End Sub

    Private Sub trkBarOut1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBarOut1.ValueChanged
        Dim intLevel As Integer
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        ' Only the sliders also check gSendFlag. While it is True, a value change sends nothing
        ' and leaves the dB label unchanged.
        If gSendFlag = True Then Exit Sub

        ' The level is the slider position minus TRACKBAR_OFFSET. A position equal to
        ' TRACKBAR_OFFSET sends @SSL,1,0 and shows "0dB"; lower positions give negative levels.
        intLevel = trkBarOut1.Value - TRACKBAR_OFFSET

        strMsg = mSendMessage("@SSL,1," & intLevel, True, 3, False)

        lblOut1.Text = intLevel & "dB"

    End Sub

    Private Sub trkBarOut2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBarOut2.ValueChanged
        Dim intLevel As Integer
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        If gSendFlag = True Then Exit Sub


        ' The same offset applies to output 2, and the label shows the same integer that was sent.
        intLevel = trkBarOut2.Value - TRACKBAR_OFFSET

        strMsg = mSendMessage("@SSL,2," & intLevel, True, 3, False)

        lblOut2.Text = intLevel & "dB"

    End Sub

    Private Sub trkBarOut3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBarOut3.ValueChanged
        Dim intLevel As Integer
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        If gSendFlag = True Then Exit Sub

        intLevel = trkBarOut3.Value - TRACKBAR_OFFSET

        strMsg = mSendMessage("@SSL,3," & intLevel, True, 3, False)

        lblOut3.Text = intLevel & "dB"

    End Sub

    Private Sub trkBarOut4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBarOut4.ValueChanged
        Dim intLevel As Integer
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        If gSendFlag = True Then Exit Sub

        intLevel = trkBarOut4.Value - TRACKBAR_OFFSET

        ' Output 4's level goes out as @SSL,4,level, and the label is updated after the send.
        strMsg = mSendMessage("@SSL,4," & intLevel, True, 3, False)

        lblOut4.Text = intLevel & "dB"

    End Sub

    Private Sub btnMute1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute1.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        ' Chooses the @SAM form from stMute(0): 1 sends @SAM,1,0, and any other value, including
        ' Load's -1, sends @SAM,1,1. stMute(0) is not changed in this handler.
        If stMute(0) = 1 Then
            strMsg = mSendMessage("@SAM,1,0", True, 3, False)
        Else
            strMsg = mSendMessage("@SAM,1,1", True, 3, False)
        End If

    End Sub

    Private Sub btnMute2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute2.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        If stMute(1) = 1 Then
            strMsg = mSendMessage("@SAM,2,0", True, 3, False)
        Else
            strMsg = mSendMessage("@SAM,2,1", True, 3, False)
        End If

    End Sub

    Private Sub btnMute3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute3.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        If stMute(2) = 1 Then
            strMsg = mSendMessage("@SAM,3,0", True, 3, False)
        Else
            strMsg = mSendMessage("@SAM,3,1", True, 3, False)
        End If

    End Sub

    Private Sub btnMute4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute4.Click
        Dim strMsg As String

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        'デモ、通信遮断用
        If stDemoFlag = True Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub

        If ChkExc() = True Then Exit Sub

        ' Output 4 follows the same rule using stMute(3).
        If stMute(3) = 1 Then
            strMsg = mSendMessage("@SAM,4,0", True, 3, False)
        Else
            strMsg = mSendMessage("@SAM,4,1", True, 3, False)
        End If

    End Sub

    ''' <summary>
    ''' Edits the two-line name of input 1. stName(1) and stName(2) reach frmSetName through module
    ''' fields. stNameSetFlag is reset first, so only a dialog that sets it back to True commits the
    ''' edit. On commit, the Ch1 button of all four outputs shows both lines and the settings are
    ''' saved. This handler has no LoadFlag check.
    ''' </summary>
    Private Sub 名前を付けるToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けるToolStripMenuItem.Click
        stNameSetFlag = False
        stNameTitle = My.Resources.STR_IN & " 1"
        stNameString1 = stName(1)
        stNameString2 = stName(2)

        frmSetName.ShowDialog()
        frmSetName.Dispose()

        If stNameSetFlag Then
            stName(1) = stNameString1
            stName(2) = stNameString2

            btnOut1Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut2Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut3Ch1.Text = stName(1) & vbCrLf & stName(2)
            btnOut4Ch1.Text = stName(1) & vbCrLf & stName(2)

            Call mSaveMe()
        End If


    End Sub


End Class
End Namespace
