' Edits one channel's video input settings and sends each change to the device as a text command.
' Setting Channel or calling Save runs SetControl. SetControl picks the gVideoInput entry by Index
' and reads gStatus.InWearing for that index's group of four, and BoardMode then shows and fills
' the digital, analog or empty layout. Handlers are detached while values are loaded and
' reattached afterwards, so only user edits send commands. Each Send function builds a
' comma-separated command from OrdinaryNumber and current control values, and most compare the
' reply with the sent text, showing a red status message on mismatch.
Namespace TordaFen
Public Class PanelInputSetting
    Implements IFromChannel

    ''' <summary>
    ''' Backing field for Channel; Nothing until a caller assigns it, and SetControl then keeps
    ''' using the cached Index and OrdinaryNumber.
    ''' </summary>
    Private _Channel As Channel
    ''' <summary>
    ''' Position into gVideoInput.VideoInput and VideoInputTableFixed; Index \ 4 selects the
    ''' gStatus.InWearing entry, so indices 0 to 3 share entry 0 and 4 to 7 share entry 1. Starting
    ''' at 0 means loads made before a channel is assigned read the first entry.
    ''' </summary>
    Private Index As Integer = 0
    ''' <summary>
    ''' First argument of every command sent from this panel; SetControl also compares it with
    ''' Channel.Number to decide whether Index must be re-read.
    ''' </summary>
    Private OrdinaryNumber As Integer = 1 'コマンドで使用
    ''' <summary>
    ''' Snapshot taken by SetControl from gVideoInput.VideoInput(Index); the image-effect and
    ''' detection controls are filled from it rather than from the global array.
    ''' </summary>
    Private InputStatus As tagVideoInputPort


    ''' <summary>
    ''' Builds the designer controls, adds the analog sub-panel and loads initial values, in that
    ''' order.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Must follow InitializeComponent because it adds to pnlDegital and SetControl writes to
        ' designer controls; Channel is still Nothing here, so this first load uses Index 0.
        Initialize() 'PanelAnalogInput

    End Sub

    Public Property Channel As Channel Implements IFromChannel.Channel
        Get
            Return _Channel
        End Get
        Set(value As Channel)
            ' The setter stores the channel before reloading, because SetControl reads Channel to
            ' pick Index and OrdinaryNumber.
            _Channel = value
            ' Assigning Channel immediately reloads every control from stored state and re-decides
            ' the layout; no command is sent because handlers are detached during the load.
            SetControl()


        End Set
    End Property

    Private Sub Initialize()

        ' A single PanelAnalogInput is created here; BoardMode later finds it among pnlDegital's
        ' controls by type, passes Channel on and toggles its visibility.
        Dim PanelAnalogInput As New PanelAnalogInput
        pnlDegital.Controls.Add(PanelAnalogInput)


        SetControl()

    End Sub

    ''' <summary>
    ''' PC設定、ImageEfectの保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Save()

        ' SetControl, for board values 1 and 2, refills the controls from
        ' gVideoInput. The values sent below are therefore those read back from there.
        SetControl()

        ' The commands go out one after another; a mismatch in one only shows the status message
        ' and the next command is still sent.
        SBRSend(OrdinaryNumber, Convert.ToInt32(numBright.Value))
        SCOSend(OrdinaryNumber, Convert.ToInt32(numContRed.Value), Convert.ToInt32(numContGreen.Value), Convert.ToInt32(numContBlue.Value))
        SHUSend(OrdinaryNumber, Convert.ToInt32(numHue.Value))
        SSTSend(OrdinaryNumber, Convert.ToInt32(numSat.Value))
        ' The whole numSetup control is passed, and SSUSend doubles its value before sending,
        ' undoing the halving done on load.
        SSUSend(OrdinaryNumber, numSetup)
        ' With optOff checked SDTSend sends 0 whatever numCount shows.
        SDTSend(OrdinaryNumber, optOff.Checked, optOn.Checked, Convert.ToInt32(numCount.Value))

        SHESend(OrdinaryNumber, cmbHDCP.SelectedIndex)
        SIQSend(OrdinaryNumber, cmbEqu.SelectedIndex)
        ' SIDSend returns the raw reply without the echo comparison, so no status message appears
        ' for this one.
        SIDSend(OrdinaryNumber, cmbSyncOff.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Identical to Save; the same full set of commands is sent.
    ''' </summary>
    Public Sub SaveDefaultColor()
        Save()

    End Sub

    Private Sub SetControl()

        ' With no channel assigned, the cached Index and OrdinaryNumber from the last assignment,
        ' or the initial 0 and 1, stay in use.
        If Not Channel Is Nothing Then
            ' Index is re-read only when the channel number differs from the cached one; assigning
            ' a channel whose Number equals OrdinaryNumber keeps the current Index.
            If OrdinaryNumber <> Channel.Number Then
                Index = Channel.AccessIndexValue
                OrdinaryNumber = Channel.Number
            End If
        End If


        ' Taken after Index is settled so the snapshot, BoardMode and the InWearing check below
        ' all refer to the same input.
        InputStatus = gVideoInput.VideoInput(Index)

        'イベントハンドラー削除
        RemoveEventHandler()

        'ボード別にパネルの表示を制御
        BoardMode()


        'イベントハンドラー追加
        SetEventHandler()

        'In-Wearing制御
        If gStatus.InWearing(Index \ 4) < INPUT_DIGITAL Then
            ' Any InWearing value below INPUT_DIGITAL disables the whole panel, children included,
            ' after BoardMode has already laid it out; for Index 6 the entry checked is
            ' InWearing(6 \ 4) = InWearing(1).
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' GroupImgEffectのコントロールにデータを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetGropeImageEffect()

        ' NumericUpDown.Value throws ArgumentOutOfRangeException when a stored value lies outside
        ' the control's Minimum to Maximum, so this block catches it.
        Try

            'Group ImageEffect
            numBright.Value = InputStatus.Britness
            numContRed.Value = InputStatus.ContrastRed
            numContGreen.Value = InputStatus.ContrastGreen
            numContBlue.Value = InputStatus.ContrastBlue
            numHue.Value = InputStatus.Hue
            numSat.Value = InputStatus.Saturation
            ' Stored setup level is halved for display, and SSUSend doubles it again: 20 shows as
            ' 10 and is sent as 20.
            numSetup.Value = InputStatus.SetupLevel / 2
        Catch ex As Exception
            ' The message box shows the exception text; any assignments after the failing one in
            ' this block are skipped, leaving those controls at their previous values.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' INPUT Digital-pnlDegital(アナログではDebug用)のコントロールにデータを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetpnlDegital()

        ' Loads the detection radios and count first, then the digital-only combos and the
        ' table-fixed group.
        SetInputVideoDetect()

        'Panel Degital

        cmbHDCP.SelectedIndex = (InputStatus.HDCP)
        ' SelectedIndex throws for values outside -1 to Count-1, and nothing here catches it, so
        ' stored HDCP and equalizer values must be valid indexes into these combo lists.
        cmbEqu.SelectedIndex = InputStatus.Equlaizer
        ' Reached only from the digital layout; the analog layout calls SetInputTableFixed
        ' directly.
        SetInputTableFixed()

    End Sub

    ''' <summary>
    ''' Input Table Fixed のコントロールにデータを設定
    ''' </summary>
    Private Sub SetInputTableFixed()
        ' Only the two named modes set a radio; any other stored mode leaves the radios as they
        ' were.
        Select Case gVideoInput.VideoInputTableFixed(Index).SettingMode
            Case SettingMode.SELECTED
                optSelected.Checked = True
            Case SettingMode.ALL_FIXED
                optAllFixed.Checked = True
        End Select
        ' Runs after the radio is set because label and combo visibility follows
        ' optSelected.Checked.
        InputTableFixed()
        ' The three indexes are loaded even when All Fixed hides them, so switching to Selected
        ' shows the stored values.
        cmbAspect.SelectedIndex = gVideoInput.VideoInputTableFixed(Index).Aspect
        cmbAnalogtype.SelectedIndex = gVideoInput.VideoInputTableFixed(Index).AnalogType
        cmbAudioLevel.SelectedIndex = gVideoInput.VideoInputTableFixed(Index).AudioLevel

    End Sub

    ''' <summary>
    ''' Input Digital pnlDegitalのコントロールにデータを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BoardMode()

        ' Chooses one of three layouts from the InWearing entry for this input's group of four.
        Select Case gStatus.InWearing(Index \ 4)

            Case INPUT_DIGITAL
                grpDegital.Visible = True
                GroupImageEffect.Visible = True
                lblInputOffCheck.Visible = True
                cmbSyncOff.Visible = True
                ' Sync-off selection is loaded in both the digital and analog layouts, from the
                ' same InputSurveillance field.
                cmbSyncOff.SelectedIndex = InputStatus.InputSurveillance
                grpInputTableFixed.Visible = True
                ' Digital layout disables the analog-type combo and enables the audio-level combo;
                ' the analog layout does the reverse.
                cmbAnalogtype.Enabled = False
                cmbAudioLevel.Enabled = True

                'グループImageEffect
                SetGropeImageEffect()

                'パネルデジタル
                SetpnlDegital()

                '各パネルの表示設定
                For Each p In Me.pnlDegital.Controls
                    ' The sub-panel always gets the current Channel, and in the digital layout it
                    ' is kept hidden.
                    If TypeOf p Is PanelAnalogInput Then
                        CType(p, PanelAnalogInput).Channel = Me.Channel
                        CType(p, PanelAnalogInput).Visible = False
                    End If
                Next

            ' Analog layout skips SetpnlDegital, so HDCP, equalizer and detection controls keep
            ' their last values but stay hidden inside grpDegital.
            Case INPUT_ANALOG
                grpDegital.Visible = False
                GroupImageEffect.Visible = True
                lblInputOffCheck.Visible = True
                cmbSyncOff.Visible = True
                cmbSyncOff.SelectedIndex = InputStatus.InputSurveillance
                grpInputTableFixed.Visible = True
                cmbAnalogtype.Enabled = True
                cmbAudioLevel.Enabled = False

                'グループImageEffect
                SetGropeImageEffect()

                'Input Table Fixed
                SetInputTableFixed()

                '各パネルの表示設定
                For Each p In Me.pnlDegital.Controls
                    If TypeOf p Is PanelAnalogInput Then
                        CType(p, PanelAnalogInput).Channel = Me.Channel
                        CType(p, PanelAnalogInput).Visible = True
                    End If
                Next

            ' Any other InWearing value hides every group and loads no values at all.
            Case Else
                grpDegital.Visible = False
                GroupImageEffect.Visible = False
                lblInputOffCheck.Visible = False
                cmbSyncOff.Visible = False
                grpInputTableFixed.Visible = False
                cmbAnalogtype.Enabled = False
                cmbAudioLevel.Enabled = False

                '各パネルの表示設定
                For Each p In Me.pnlDegital.Controls
                    If TypeOf p Is PanelAnalogInput Then
                        ' Channel is still handed to the sub-panel even though it stays hidden.
                        CType(p, PanelAnalogInput).Channel = Me.Channel
                        CType(p, PanelAnalogInput).Visible = False
                    End If
                Next

        End Select

    End Sub

    ''' <summary>
    ''' inputVideoDetectionに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetInputVideoDetect()

        ' A stored 0 means detection off; any other value is both the on state and the count
        ' shown.
        If InputStatus.DegitalInputSurveillance = 0 Then
            optOff.Checked = True
            ' With detection off the count keeps whatever it last held and is only disabled.
            numCount.Enabled = False
        Else
            optOn.Checked = True
            numCount.Enabled = True
            numCount.Value = InputStatus.DegitalInputSurveillance
        End If

    End Sub

    ''' <summary>
    ''' コントロールのイベントハンドラー追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEventHandler()
        ' SetControl calls RemoveEventHandler before every load and this afterwards, so each
        ' AddHandler here needs a matching RemoveHandler there or that handler would gain one more
        ' subscription per reload.
        AddHandler numBright.ValueChanged, AddressOf numBright_ValueChangedEvent
        AddHandler numContRed.ValueChanged, AddressOf numContRed_ValueChangedEvent
        AddHandler numContGreen.ValueChanged, AddressOf numContGreen_ValueChangedEvent
        AddHandler numContBlue.ValueChanged, AddressOf numContBlue_ValueChangedEvent
        AddHandler numContRed.ValueChanged, AddressOf numContRed_ValueChangedEvent
        AddHandler numHue.ValueChanged, AddressOf numHue_ValueChangedEvent
        AddHandler numSat.ValueChanged, AddressOf numSat_ValueChangedEvent
        AddHandler numSetup.ValueChanged, AddressOf numSetup_ValueChangedEvent

        AddHandler numCount.ValueChanged, AddressOf numCount_ValueChangedEvent

        AddHandler optOff.CheckedChanged, AddressOf optOff_CheckedChangedEvent
        AddHandler optOn.CheckedChanged, AddressOf optOn_CheckedChangedEvent

        AddHandler cmbHDCP.SelectedIndexChanged, AddressOf cmbHDCP_SelectedChannelChangedEvent
        AddHandler cmbEqu.SelectedIndexChanged, AddressOf cmbEqu_SelectedChannelChangedEvent
        AddHandler cmbSyncOff.SelectedIndexChanged, AddressOf cmbSyncOff_SelectedChannelChangedEvent
        AddHandler optSelected.CheckedChanged, AddressOf optSelected_CheckedChangedEvent
        AddHandler optAllFixed.CheckedChanged, AddressOf optAllFixed_CheckedChangedEvent

        ' The three table-fixed combos share one handler, which sends all three current indexes
        ' together.
        AddHandler cmbAspect.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent
        AddHandler cmbAnalogtype.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent
        AddHandler cmbAudioLevel.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent

        AddHandler btn.Click, AddressOf btn_ClickEvent

    End Sub

    ''' <summary>
    ''' コントロールのイベントハンドラー削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveEventHandler()

        ' RemoveHandler for a delegate that is not attached does nothing, so the first call, made
        ' from the constructor before any handler exists, has no effect.
        RemoveHandler numBright.ValueChanged, AddressOf numBright_ValueChangedEvent
        RemoveHandler numContRed.ValueChanged, AddressOf numContRed_ValueChangedEvent
        RemoveHandler numContGreen.ValueChanged, AddressOf numContGreen_ValueChangedEvent
        RemoveHandler numContBlue.ValueChanged, AddressOf numContBlue_ValueChangedEvent
        RemoveHandler numContRed.ValueChanged, AddressOf numContRed_ValueChangedEvent
        RemoveHandler numHue.ValueChanged, AddressOf numHue_ValueChangedEvent
        RemoveHandler numSat.ValueChanged, AddressOf numSat_ValueChangedEvent
        RemoveHandler numSetup.ValueChanged, AddressOf numSetup_ValueChangedEvent

        RemoveHandler numCount.ValueChanged, AddressOf numCount_ValueChangedEvent

        RemoveHandler optOff.CheckedChanged, AddressOf optOff_CheckedChangedEvent
        RemoveHandler optOn.CheckedChanged, AddressOf optOn_CheckedChangedEvent

        RemoveHandler cmbHDCP.SelectedIndexChanged, AddressOf cmbHDCP_SelectedChannelChangedEvent
        RemoveHandler cmbEqu.SelectedIndexChanged, AddressOf cmbEqu_SelectedChannelChangedEvent
        RemoveHandler cmbSyncOff.SelectedIndexChanged, AddressOf cmbSyncOff_SelectedChannelChangedEvent
        RemoveHandler optSelected.CheckedChanged, AddressOf optSelected_CheckedChangedEvent
        RemoveHandler optAllFixed.CheckedChanged, AddressOf optAllFixed_CheckedChangedEvent

        RemoveHandler cmbAspect.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent
        RemoveHandler cmbAnalogtype.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent
        RemoveHandler cmbAudioLevel.SelectedIndexChanged, AddressOf InputTableFixedComboBoxIndexChangedEvent

        RemoveHandler btn.Click, AddressOf btn_ClickEvent

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numBright_ValueChangedEvent(sender As Object, e As EventArgs)

        ' The control is disabled while the send runs, then re-enabled and refocused, because
        ' disabling moves focus away from it.
        numBright.Enabled = False

        SBRSend(OrdinaryNumber, Convert.ToInt32(numBright.Value))

        numBright.Enabled = True
        numBright.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numContRed_ValueChangedEvent(sender As Object, e As EventArgs)

        numContRed.Enabled = False

        ' Contrast is one command carrying red, green and blue, so each of the three contrast
        ' handlers sends the full triple from the current controls.
        SCOSend(OrdinaryNumber, Convert.ToInt32(numContRed.Value), Convert.ToInt32(numContGreen.Value), Convert.ToInt32(numContBlue.Value))

        numContRed.Enabled = True
        numContRed.Focus()


    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numContGreen_ValueChangedEvent(sender As Object, e As EventArgs)

        numContGreen.Enabled = False

        SCOSend(OrdinaryNumber, Convert.ToInt32(numContRed.Value), Convert.ToInt32(numContGreen.Value), Convert.ToInt32(numContBlue.Value))

        numContGreen.Enabled = True
        numContGreen.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numContBlue_ValueChangedEvent(sender As Object, e As EventArgs)

        numContBlue.Enabled = False

        SCOSend(OrdinaryNumber, Convert.ToInt32(numContRed.Value), Convert.ToInt32(numContGreen.Value), Convert.ToInt32(numContBlue.Value))

        numContBlue.Enabled = True
        numContBlue.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numHue_ValueChangedEvent(sender As Object, e As EventArgs)

        numHue.Enabled = False

        SHUSend(OrdinaryNumber, Convert.ToInt32(numHue.Value))

        numHue.Enabled = True
        numHue.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numSat_ValueChangedEvent(sender As Object, e As EventArgs)

        numSat.Enabled = False

        SSTSend(OrdinaryNumber, Convert.ToInt32(numSat.Value))

        numSat.Enabled = True
        numSat.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ClickEvent(sender As Object, e As EventArgs)

        ' The button stays disabled for the whole query sequence in GetDefaultColor, which can
        ' send several commands.
        btn.Enabled = False
        GetDefaultColor(sender, e)
        btn.Enabled = True
        btn.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numSetup_ValueChangedEvent(sender As Object, e As EventArgs)

        numSetup.Enabled = False
        mDecimal5(numSetup)
        ' SSUSend reads numSetup after mDecimal5 has run on it, and sends twice its value.
        SSUSend(OrdinaryNumber, numSetup)

        numSetup.Enabled = True
        numSetup.Focus()

    End Sub

    ''' <summary>
    ''' InputVideoDetection Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numCount_ValueChangedEvent(sender As Object, e As EventArgs)

        numCount.Enabled = False

        ' Input Degital
        numCount.Value = Fix(numCount.Value / 100) * 100
        ' The assignment above truncates to whole hundreds, e.g. 1250 gives Fix(12.5) = 12, so
        ' 1200. Changing Value re-raises ValueChanged, and the nested run finds 1200 already
        ' rounded, so the value does not change again and no further event is raised.
        SDTSend(OrdinaryNumber, optOff.Checked, optOn.Checked, Convert.ToInt32(numCount.Value))

        numCount.Enabled = True
        numCount.Focus()


    End Sub

    ''' <summary>
    ''' InputVideoDetection Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optOff_CheckedChangedEvent(sender As Object, e As EventArgs)

        '接続
        SDTSend(OrdinaryNumber, optOff.Checked, optOn.Checked, Convert.ToInt32(numCount.Value))
        ' Switching radios raises CheckedChanged on both buttons, so both handlers run; this one
        ' disables numCount and optOn's handler enables it.
        SetInputVideo(0, numCount)

    End Sub

    ''' <summary>
    ''' InputVideoDetection Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optOn_CheckedChangedEvent(sender As Object, e As EventArgs)

        '切断
        SDTSend(OrdinaryNumber, optOff.Checked, optOn.Checked, Convert.ToInt32(numCount.Value))

        ' A mode of 1 enables numCount so a count can be entered while detection is on.
        SetInputVideo(1, numCount)

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbHDCP_SelectedChannelChangedEvent(sender As Object, e As EventArgs)

        cmbHDCP.Enabled = False
        ' SelectedIndex is sent as the HDCP value, so the combo's item order must match the values
        ' the command expects.
        SHESend(OrdinaryNumber, cmbHDCP.SelectedIndex)
        cmbHDCP.Enabled = True
        cmbHDCP.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbEqu_SelectedChannelChangedEvent(sender As Object, e As EventArgs)

        cmbEqu.Enabled = False
        SIQSend(OrdinaryNumber, cmbEqu.SelectedIndex)
        cmbEqu.Enabled = True
        cmbEqu.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbSyncOff_SelectedChannelChangedEvent(sender As Object, e As EventArgs)

        cmbSyncOff.Enabled = False
        ' The sync-off index is sent as is; SIDSend performs no echo check on the reply.
        SIDSend(OrdinaryNumber, cmbSyncOff.SelectedIndex)
        cmbSyncOff.Enabled = True
        cmbSyncOff.Focus()

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optSelected_CheckedChangedEvent(sender As Object, e As EventArgs)

        'FormatChangeMode(At Settingに直接反映)
        InputTableFixed()

        'soutSFC reWrite
        InputTableFixedChangedEvent(sender, e)

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optAllFixed_CheckedChangedEvent(sender As Object, e As EventArgs)

        'FormatChangeMode(At Settingに直接反映)
        InputTableFixed()

        'soutSFC reWrite
        InputTableFixedChangedEvent(sender, e)

    End Sub

    ''' <summary>
    ''' オプション画面の制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InputTableFixed()

        ' Only the Selected mode uses per-input aspect, analog type and audio level, so the three
        ' label and combo pairs are shown only then.
        If optSelected.Checked Then
            lblAspect.Visible = True
            lblAnalogInputType.Visible = True
            lblAudioLevel.Visible = True
            cmbAspect.Visible = True
            cmbAnalogtype.Visible = True
            cmbAudioLevel.Visible = True
        Else
            lblAspect.Visible = False
            lblAnalogInputType.Visible = False
            lblAudioLevel.Visible = False
            cmbAspect.Visible = False
            cmbAnalogtype.Visible = False
            cmbAudioLevel.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Image Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub InputTableFixedComboBoxIndexChangedEvent(sender As Object, e As EventArgs)

        ' Guards the cast because this handler is shared; senders other than a ComboBox are
        ' ignored.
        If TypeOf sender Is ComboBox Then

            Dim WorkComboBox = CType(sender, ComboBox)
            WorkComboBox.Enabled = False
            ' Sends the mode and all three current indexes, not only the one that changed.
            InputTableFixedChangedEvent(sender, e)
            WorkComboBox.Enabled = True
            WorkComboBox.Focus()

        End If

    End Sub

    Private Sub InputTableFixedChangedEvent(sender As Object, e As EventArgs)

        Dim Mode As Integer

        ' Anything other than Selected is treated as All Fixed.
        If optSelected.Checked Then
            Mode = CInt(SettingMode.SELECTED)
        Else
            Mode = CInt(SettingMode.ALL_FIXED)
        End If
        Dim tmpAspect As Integer = cmbAspect.SelectedIndex
        Dim tmpAnalogType As Integer = cmbAnalogtype.SelectedIndex
        Dim tmpAudioLevel As Integer = cmbAudioLevel.SelectedIndex

        ' The three indexes are read even when hidden; SFXSend drops them in All Fixed mode.
        SFXSend(OrdinaryNumber, Mode, tmpAspect, tmpAnalogType, tmpAudioLevel)

    End Sub

    ''' <summary>
    ''' InputVideoDetection
    ''' </summary>
    ''' <param name="pMode"></param>
    ''' <param name="pnumCount"></param>
    ''' <remarks></remarks>
    Private Sub SetInputVideo(pMode As Integer, pnumCount As NumericUpDown)

        ' Mode 0 disables the count control and any other value enables it; the value itself is
        ' left untouched.
        If pMode = 0 Then

            pnumCount.Enabled = False

        Else

            pnumCount.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Set Video Brightness
    ''' </summary>
    ''' <param name="ch">0～
    ''' </param>
    ''' <param name="pValue">50% ～ 150%
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDC/GDD</remarks>
    Private Function SBRSend(ch As Integer, pValue As Integer)

        ' An empty string is returned when the reply does not match, otherwise the full reply.
        SBRSend = ""

        Dim sendMsg = "@SBR," & ch & "," & pValue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        ' InStr returns 0 when the sent command text does not appear anywhere in the reply, which
        ' includes an empty reply; "@SBR,2,120" must be echoed back for success.
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SBRSend = RecvMesg
        End If

    End Function

    ''' <summary>
    ''' Set Video Contrast
    ''' </summary>
    ''' <param name="ch">0～</param>
    ''' <param name="pRed">0～400
    ''' </param>
    ''' <param name="pGreen">0～400
    ''' </param>
    ''' <param name="pBlue">0～400
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDD</remarks>
    Private Function SCOSend(ch As Integer, pRed As Integer, pGreen As Integer, pBlue As Integer) As String

        SCOSend = ""

        ' Red, green and blue are joined in that order, e.g. "@SCO,1,100,100,100".
        Dim sendMsg = "@SCO," & ch & "," & pRed & "," & pGreen & "," & pBlue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SCOSend = RecvMesg
        End If

    End Function

    ''' <summary>
    ''' Set Video Hue
    ''' </summary>
    ''' <param name="ch">0～</param>
    ''' <param name="pValue">±179
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDD</remarks>
    Private Function SHUSend(ch As Integer, pValue As Integer)

        SHUSend = ""

        Dim sendMsg = "@SHU," & ch & "," & pValue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SHUSend = RecvMesg
        End If

    End Function

    ''' <summary>
    ''' Set Video Saturation
    ''' </summary>
    ''' <param name="ch">0～</param>
    ''' <param name="pValue">0～200
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDD</remarks>
    Private Function SSTSend(ch As Integer, pValue As Integer) As String

        SSTSend = ""

        Dim sendMsg = "@SST," & ch & "," & pValue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SSTSend = RecvMesg

        End If

    End Function

    ''' <summary>
    ''' Set Video Setup
    ''' </summary>
    ''' <param name="ch">0～</param>
    ''' <param name="pValue">0, 10 - 100
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDD</remarks>
    Private Function SSUSend(ch As Integer, pValue As NumericUpDown)

        SSUSend = ""

        ' Fix truncates toward zero after doubling: 7.5 becomes 15 and 7.25 becomes 14.5, then 14.
        Dim sendMsg = "@SSU," & ch & "," & Fix(pValue.Value * 2)

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SSUSend = RecvMesg

        End If

    End Function

    ''' <summary>
    ''' InputVideoDetectionの設定値送信
    ''' </summary>
    ''' <param name="ch">Ch番号(0オリジン)</param>
    ''' <param name="pOff">接続の有無
    ''' </param>
    ''' <param name="pOn">接続の有無
    ''' </param>
    ''' <param name="pValue">入力切り替え前断時間/無接続動作 検出時間</param>
    ''' <returns>
    ''' レスポンス[失敗]
    ''' OBJECT_ERROR
    ''' SYSTEM_ERROR
    ''' レスポンス[成功]
    ''' 生成されたコマンド</returns>
    ''' <remarks>GDD</remarks>
    Private Function SDTSend(ch As Integer, pOff As Boolean, pOn As Boolean, pValue As Integer) As String
        SDTSend = ""

        Dim SendValue As Integer
        ' When pOff is True the value is forced to 0 whatever pValue holds; otherwise pValue is
        ' sent.
        If pOff Then
            SendValue = 0
        Else
            SendValue = Convert.ToInt32(pValue)
        End If

        Dim sendMsg = "@SDT," & ch & "," & Fix(SendValue)

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SDTSend = RecvMesg
        End If

    End Function

    ''' <summary>
    ''' Set HDCP
    ''' </summary>
    ''' <param name="Ch">0～</param>
    ''' <param name="pValue">0:"OFF"/1:"ON"/2:"AUTO"</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SHESend(Ch As Integer, pValue As Integer)

        SHESend = ""

        Dim sendMsg = "@SHE," & Ch & "," & pValue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SHESend = RecvMesg

        End If

    End Function

    ''' <summary>
    ''' SetEqu
    ''' </summary>
    ''' <param name="Ch">0～
    ''' </param>
    ''' <param name="pValue">0:"OFF"
    ''' 1:"ON"
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>SD15G13G</remarks>
    Private Function SIQSend(Ch As Integer, pValue As Integer) As String

        SIQSend = ""

        Dim sendMsg = "@SIQ," & Ch & "," & pValue

        Dim RecvMesg As String
        RecvMesg = mSendMessage(sendMsg, True, 3, True, True)
        If InStr(RecvMesg, sendMsg) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
        Else
            SIQSend = RecvMesg

        End If

    End Function

    ''' <summary>
    ''' cmbSyncOff_SelectedIndexChangedに反応
    ''' </summary>
    ''' <param name="ch">0～8</param>
    ''' <param name="pSyncOff">0～3</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SIDSend(ch As Integer, pSyncOff As Integer) As String

        Dim sendMsg = "@SID," & ch & "," & pSyncOff

        ' The raw reply is returned with no comparison and no status message.
        Return mSendMessage(sendMsg, True, 3, True, True)

    End Function

    ''' <summary>
    ''' inputTableFixed(入力映像アスペクト比 セレクトモード揃え)
    ''' </summary>
    ''' <param name="ch">0～
    ''' </param>
    ''' <param name="mode">0:"Selected"/1:"All Fixed"
    ''' </param>
    ''' <param name="aspect">0:"Default"/1:"4:3"/2:"4:3 ANAMORPHIC"/3:"16:9"
    ''' </param>
    ''' <param name="analog">0:"Default"/1:"YPbPr"/2:"RGB"
    ''' </param>
    ''' <param name="audio">0:"Default"/1:"3dB"/2:"6dB"/3:"12dB"
    ''' </param>
    ''' <returns></returns>
    ''' <remarks>GDD</remarks>
    Private Function SFXSend(ch As Integer, mode As Integer, aspect As Integer, analog As Integer, audio As Integer) As String

        Dim sendMsg As String = ""
        Dim getMessage As String

        ' Selected sends mode plus aspect, analog type and audio level; All Fixed sends only
        ' channel and mode.
        Select Case mode
            Case SettingMode.SELECTED
                sendMsg = "@SFX," & ch & "," & mode & "," & aspect & "," & analog & "," & audio
            Case SettingMode.ALL_FIXED
                sendMsg = "@SFX," & ch & "," & mode
        End Select

        ' A mode matching neither case leaves sendMsg empty, and that empty string is still passed
        ' to mSendMessage.
        getMessage = mSendMessage(sendMsg, True, 3, True, True)
        Return getMessage

    End Function

    Private Sub GetDefaultColor(sender As Object, e As EventArgs)

        Dim msgFlg As Boolean

        ' フルカラーボードかの確認
        Dim DefultByBoard = mSendMessage("@IDC," & OrdinaryNumber, True, 3, True, True)

        ' A non-empty reply only decides whether the information box is shown after a successful
        ' load.
        If DefultByBoard <> "" Then
            msgFlg = True
        End If
        ' コマンド
        Dim getMessage = mSendMessage("@GBR", True, 3, True, True)

        ' -------------------------------------
        ' PC設定として保存されているかチェック
        ' -------------------------------------

        ' フルカラーボードのみコマンドで取得可能
        If getMessage <> "" Then
            'Input
            For inputNum = 0 To stInputMax - 1
                ' Only inputs whose group reports INPUT_DIGITAL or higher are queried, with a
                ' 1-based number: inputNum 5 checks InWearing(1) and sends "@GCO,6".
                If gStatus.InWearing(inputNum \ 4) >= INPUT_DIGITAL Then
                    getMessage = mSendMessage("@GCO," & inputNum + 1, True, 3, True, True)
                    If getMessage = "" Then
                        ' An empty reply ends the whole sequence without loading values or showing
                        ' any message.
                        Exit Sub
                    End If
                End If
            Next
            ' Hue, saturation and setup queries must all return non-empty replies, in this order,
            ' before values are loaded.
            If mSendMessage("@GHU", True, 3, True, True) <> "" Then
                If mSendMessage("@GST", True, 3, True, True) <> "" Then
                    If mSendMessage("@GSU", True, 3, True, True) <> "" Then

                        ' The values are loaded from gVideoInput; the replies collected above are
                        ' only tested for being non-empty.
                        LoadDefaultColor()

                        If msgFlg = True Then
                            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
                        End If

                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reloads only the image-effect controls, with handlers detached so these assignments send no
    ''' commands.
    ''' </summary>
    Private Sub LoadDefaultColor()

        'イベントハンドラー削除
        RemoveEventHandler()

        ' Reads gVideoInput.VideoInput(Index) directly instead of InputStatus, so values stored
        ' there after the last SetControl are picked up.
        numBright.Value = gVideoInput.VideoInput(Index).Britness
        numContRed.Value = gVideoInput.VideoInput(Index).ContrastRed
        numContGreen.Value = gVideoInput.VideoInput(Index).ContrastGreen
        numContBlue.Value = gVideoInput.VideoInput(Index).ContrastBlue
        numHue.Value = gVideoInput.VideoInput(Index).Hue
        numSat.Value = gVideoInput.VideoInput(Index).Saturation
        ' Halved for display as in SetGropeImageEffect; SSUSend doubles it again on send.
        numSetup.Value = gVideoInput.VideoInput(Index).SetupLevel / 2

        'イベントハンドラー追加
        SetEventHandler()

    End Sub

    Private Sub PanelInputSetting_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
End Namespace
