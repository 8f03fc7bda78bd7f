' A panel that shows and edits the settings of one amplifier audio input, chosen by the Connector
' property. Setting Connector, and the constructor, runs InitControl. InitControl sizes the group
' box, picks which controls are visible, passes the connector to the child compressor, equalizer,
' howling-suppressor and stable-wait panels, and rebuilds the reference-level list. UpdateDisplay
' then fills the controls from the shared gAudioInput array; it must follow InitControl so the
' combo list and child connectors match the current input. User edits reach the unit through
' Command, keyed by the 1-based number from GetNumber, and the change handlers are detached while
' values load so that loading sends nothing.
Namespace TordaFen
Public Class IXMETOR701AMPConnectorAudioInputPanel


#Region "Member"


    ''' <summary>
    ''' One command object, created with the panel and only read afterwards, is reused by every
    ''' change handler to send settings to the unit.
    ''' </summary>
    Private Property Command As IXMETOR701AMPAudioInputCommand = New IXMETOR701AMPAudioInputCommand

    ''' <summary>
    ''' Backing field for Me.Connector
    ''' </summary>
    Private Property _Connector As IXMETOR701AMPAudioInputConnector

#End Region

#Region "Property"

    Public Property Connector() As IXMETOR701AMPAudioInputConnector
        Get
            Return _Connector
        End Get
        Set(ByVal value As IXMETOR701AMPAudioInputConnector)
            _Connector = value

            ' Changing the connector re-lays out the panel at once but does not reload values;
            ' callers call UpdateDisplay afterwards to fill the controls.
            InitControl()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' At construction Connector still holds its enum default, so the first InitControl lays the
    ''' panel out for that value until the property is set.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitControl()

    End Sub

#Region "Public Method"

    ''' <summary>表示を更新します。</summary>
    Public Sub UpdateDisplay()

        ' コントロールを初期化する
        InitControl()

        ' Loading comes after InitControl because the reference-level combo must already hold the
        ' item list for the current connector before its SelectedIndex is set from stored data.
        LoadToControl()

    End Sub

#End Region

#Region "Event Method"

    Private Sub IXMETOR701AMPConnectorAudioInputPanel_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Handlers are attached only once the control loads, so values assigned during
        ' construction and property setup send no commands to the unit.
        SetEventHandler()

    End Sub

#End Region

#Region "Method"

    ''' <summary>コントロールを初期化します。</summary>
    Private Sub InitControl()

        '-- コントロールのサイズを変更する
        ChangeSize()

        '-- コントロールの表示を変更する
        ChangeVisibleToControls()

        ' Only Line and MIC push a connector into the compressor, equalizer and howling-suppressor
        ' panels; for other inputs they keep whatever connector they had. InitReferenceLevel below
        ' reads CompressorPanel1.Connector, so this Select must run first.
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.Line
                CompressorPanel1.Connector = IXMETOR701AMPCompressorConnector.Line
                AudioInputEqualizerGroupPanel1.Connector = IXMETOR701AMPCompressorConnector.Line
                HowllingSuppressorPanel1.Connector = IXMETOR701AMPHowllingSuppressorConnector.Line
            Case IXMETOR701AMPAudioInputConnector.MIC
                CompressorPanel1.Connector = IXMETOR701AMPCompressorConnector.MIC
                AudioInputEqualizerGroupPanel1.Connector = IXMETOR701AMPCompressorConnector.MIC
                HowllingSuppressorPanel1.Connector = IXMETOR701AMPHowllingSuppressorConnector.MIC
        End Select

        '-- リファレンスレベルを初期化する
        InitReferenceLevel()

        AudioStableWaitPanel1.Connector = Connector

        '-- コントロールのテキスト情報を変更する
        lblCH.Text = GetLabelText()

    End Sub

    ''' <summary>コントロールにデータを読み込みます。</summary>
    Private Sub LoadToControl()

        ' Detaching first keeps the assignments below from raising SelectedIndexChanged or
        ' ValueChanged and echoing the loaded values back to the unit as commands.
        RemoveEventHandler()

        ' One index selects the gAudioInput entry, e.g. InputChannel3 reads gAudioInput(2).
        Dim nIndex As Integer = GetIndex()

        ' InputSource is used directly as the item position, so it must lie within cmbSource's
        ' item count or setting SelectedIndex throws.
        cmbSource.SelectedIndex = gAudioInput(nIndex).InputSource

        lblAudioLevel.Text = Format(gAudioInput(nIndex).Level, "0") + "dB"
        ' Level and, below, LipSync must lie within the trackbar and NumericUpDown ranges or
        ' assigning Value throws ArgumentOutOfRangeException.
        trkAudioLevel.Value = gAudioInput(nIndex).Level

        numLip.Value = gAudioInput(nIndex).LipSync

        CompressorPanel1.UpdateDisplay()
        AudioInputEqualizerGroupPanel1.UpdateDisplay()

        ' The reference level is read from gAudioInput(0) for Line and gAudioInput(1) for MIC
        ' rather than from the GetIndex entry (10 or 11). It must be 0–4 for Line and 0–7 for MIC
        ' to fit InitReferenceLevel's list; other connectors leave the combo untouched.
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.Line
                cmbReferenceLevel.SelectedIndex = gAudioInput(0).ReferenceLevel
            Case IXMETOR701AMPAudioInputConnector.MIC
                cmbReferenceLevel.SelectedIndex = gAudioInput(1).ReferenceLevel
        End Select

        AudioStableWaitPanel1.UpdateDisplay()
        HowllingSuppressorPanel1.UpdateDisplay()

        ' SetEventHandler detaches again before attaching, so this call leaves exactly one
        ' subscription per event.
        SetEventHandler()

    End Sub

    ''' <summary>コントロールのサイズを変更する</summary>
    Private Sub ChangeSize()

        ' Any exception while resizing is caught and discarded, leaving the previous size in
        ' place.
        Try

            Select Case Connector
                Case IXMETOR701AMPAudioInputConnector.InputChannel1, IXMETOR701AMPAudioInputConnector.InputChannel2, IXMETOR701AMPAudioInputConnector.InputChannel3, _
                IXMETOR701AMPAudioInputConnector.InputChannel4, IXMETOR701AMPAudioInputConnector.InputChannel5, IXMETOR701AMPAudioInputConnector.InputChannel6, _
                IXMETOR701AMPAudioInputConnector.InputChannel7

                    ' The 40-pixel taller box (125 instead of 85) uses the same condition under
                    ' which ChangeVisibleToControls shows the stable-wait panel.
                    If IsCanUsedAudioStableWait Then
                        grpInput.Size = New Size(470, 125)
                    Else
                        grpInput.Size = New Size(470, 85)
                    End If

                Case IXMETOR701AMPAudioInputConnector.Analog1, IXMETOR701AMPAudioInputConnector.Analog2, IXMETOR701AMPAudioInputConnector.Analog3
                    grpInput.Size = New Size(440, 85)

                ' Line and MIC share the large 950×616 size used when the compressor and related
                ' panels are shown.
                Case IXMETOR701AMPAudioInputConnector.Line
                    grpInput.Size = New Size(950, 616)

                Case IXMETOR701AMPAudioInputConnector.MIC
                    grpInput.Size = New Size(950, 616)

            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>コントロールを表示/非表示する</summary>
    Private Sub ChangeVisibleToControls()

        ' Input channels show source selection and lip sync; analog inputs hide source, lip sync,
        ' compressor, reference level and stable wait; Line and MIC show compressor and reference
        ' level instead. HowllingSuppressorPanel1 is set only in the Line and MIC branches, so for
        ' other inputs it keeps its earlier visibility.
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.InputChannel1, IXMETOR701AMPAudioInputConnector.InputChannel2, IXMETOR701AMPAudioInputConnector.InputChannel3, _
                 IXMETOR701AMPAudioInputConnector.InputChannel4, IXMETOR701AMPAudioInputConnector.InputChannel5, IXMETOR701AMPAudioInputConnector.InputChannel6, _
                 IXMETOR701AMPAudioInputConnector.InputChannel7
                CompressorPanel1.Visible = False

                lblReferenceLevel.Visible = False
                cmbReferenceLevel.Visible = False
                LabelInputSelect.Visible = True
                lblAudioSelect.Visible = True

                cmbSource.Visible = True

                lblLipSync.Visible = True
                numLip.Visible = True
                lblLipSyncUnit.Visible = True

                If IsCanUsedAudioStableWait Then
                    AudioStableWaitPanel1.Visible = True
                Else
                    AudioStableWaitPanel1.Visible = False
                End If

            Case IXMETOR701AMPAudioInputConnector.Analog1, IXMETOR701AMPAudioInputConnector.Analog2, IXMETOR701AMPAudioInputConnector.Analog3
                CompressorPanel1.Visible = False

                lblReferenceLevel.Visible = False
                cmbReferenceLevel.Visible = False
                LabelInputSelect.Visible = False
                lblAudioSelect.Visible = False

                cmbSource.Visible = False

                lblLipSync.Visible = False
                numLip.Visible = False
                lblLipSyncUnit.Visible = False

                AudioStableWaitPanel1.Visible = False

            Case IXMETOR701AMPAudioInputConnector.Line
                CompressorPanel1.Visible = True

                lblReferenceLevel.Visible = True
                cmbReferenceLevel.Visible = True
                LabelInputSelect.Visible = False
                lblAudioSelect.Visible = False

                cmbSource.Visible = False

                lblLipSync.Visible = False
                numLip.Visible = False
                lblLipSyncUnit.Visible = False

                ' The version is compared as a number, so 2.0 or above shows the howling
                ' suppressor and anything lower hides it.
                If 2.0 <= GetMacineVersion() Then
                    HowllingSuppressorPanel1.Visible = True
                Else
                    ' Ver2以外の場合、ハウリングサプレッサーは表示しない
                    HowllingSuppressorPanel1.Visible = False
                End If

                AudioStableWaitPanel1.Visible = False

            Case IXMETOR701AMPAudioInputConnector.MIC
                CompressorPanel1.Visible = True

                lblReferenceLevel.Visible = True
                cmbReferenceLevel.Visible = True
                LabelInputSelect.Visible = False
                lblAudioSelect.Visible = False

                cmbSource.Visible = False

                lblLipSync.Visible = False
                numLip.Visible = False
                lblLipSyncUnit.Visible = False

                If 2.0 <= GetMacineVersion() Then
                    HowllingSuppressorPanel1.Visible = True
                Else
                    ' Ver2以外の場合、ハウリングサプレッサーは表示しない
                    HowllingSuppressorPanel1.Visible = False
                End If

                AudioStableWaitPanel1.Visible = False

        End Select

    End Sub

    ''' <summary>Connectorに対応するインデックス番号を取得します。</summary>
    Private Function GetIndex() As Integer

        Dim nIndex As Integer

        ' Maps the twelve connectors in order to 0–11, e.g. Analog2 gives 8; any other value falls
        ' through and returns the Integer default 0, the InputChannel1 entry.
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.InputChannel1   ' チャンネル1
                nIndex = 0
            Case IXMETOR701AMPAudioInputConnector.InputChannel2   ' チャンネル2
                nIndex = 1
            Case IXMETOR701AMPAudioInputConnector.InputChannel3   ' チャンネル3
                nIndex = 2
            Case IXMETOR701AMPAudioInputConnector.InputChannel4   ' チャンネル4
                nIndex = 3
            Case IXMETOR701AMPAudioInputConnector.InputChannel5   ' チャンネル5
                nIndex = 4
            Case IXMETOR701AMPAudioInputConnector.InputChannel6   ' チャンネル6
                nIndex = 5
            Case IXMETOR701AMPAudioInputConnector.InputChannel7   ' チャンネル7
                nIndex = 6
            Case IXMETOR701AMPAudioInputConnector.Analog1         ' ANALOG1
                nIndex = 7
            Case IXMETOR701AMPAudioInputConnector.Analog2         ' ANALOG2
                nIndex = 8
            Case IXMETOR701AMPAudioInputConnector.Analog3         ' ANALOG3
                nIndex = 9
            Case IXMETOR701AMPAudioInputConnector.Line ' LINE
                nIndex = 10
            Case IXMETOR701AMPAudioInputConnector.MIC ' MIC
                nIndex = 11
        End Select

        Return nIndex

    End Function

    ''' <summary>コントロールに表示する文字列を取得します。</summary>
    Private Function GetLabelText() As String

        Dim stText As String

        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.InputChannel1, IXMETOR701AMPAudioInputConnector.InputChannel2, IXMETOR701AMPAudioInputConnector.InputChannel3, _
                 IXMETOR701AMPAudioInputConnector.InputChannel4, IXMETOR701AMPAudioInputConnector.InputChannel5, IXMETOR701AMPAudioInputConnector.InputChannel6, _
                 IXMETOR701AMPAudioInputConnector.InputChannel7
                ' For InputChannel3 GetNumber is 3, so the text is STR_IN + "3" + " " + stName(5)
                ' + stName(6); each channel takes two consecutive stName entries.
                stText = My.Resources.STR_IN + CStr(GetNumber()) + " " + stName(GetNumber() * 2 - 1) + stName(GetNumber() * 2)

            Case IXMETOR701AMPAudioInputConnector.Analog1, IXMETOR701AMPAudioInputConnector.Analog2, IXMETOR701AMPAudioInputConnector.Analog3
                ' The number comes from the shared index range, so Analog1 shows 8, Analog2 9 and
                ' Analog3 10.
                stText = My.Resources.STR_ANALOG + CStr(GetNumber())

            Case IXMETOR701AMPAudioInputConnector.Line
                stText = My.Resources.Line

            Case IXMETOR701AMPAudioInputConnector.MIC
                stText = My.Resources.MIC
        End Select

        ' A connector outside the four groups leaves stText unassigned, so Nothing is returned.
        Return stText

    End Function

    ''' <summary>Connectorに対応する番号を取得します。</summary>
    Private Function GetNumber() As Integer
        ' Unit commands use this 1-based number, one more than the gAudioInput index; e.g. MIC is
        ' index 11 and number 12.
        Return GetIndex() + 1
    End Function

    ''' <summary>リファレンスレベルを初期化します。</summary>
    Private Sub InitReferenceLevel()

        ' Clearing also drops the previous selection, so the combo shows nothing until
        ' LoadToControl sets SelectedIndex.
        cmbReferenceLevel.Items.Clear()

        ' Line gets five levels (0 to -40 dBu) and every other connector gets eight (0 to -70
        ' dBu). The list position is the value stored and sent, so index 2 means -20 dBu in both
        ' lists.
        Select Case CompressorPanel1.Connector
            Case IXMETOR701AMPCompressorConnector.Line
                cmbReferenceLevel.Items.Add("0 dBu")
                cmbReferenceLevel.Items.Add("-10 dBu")
                cmbReferenceLevel.Items.Add("-20 dBu")
                cmbReferenceLevel.Items.Add("-30 dBu")
                cmbReferenceLevel.Items.Add("-40 dBu")

            Case Else
                cmbReferenceLevel.Items.Add("0 dBu")
                cmbReferenceLevel.Items.Add("-10 dBu")
                cmbReferenceLevel.Items.Add("-20 dBu")
                cmbReferenceLevel.Items.Add("-30 dBu")
                cmbReferenceLevel.Items.Add("-40 dBu")
                cmbReferenceLevel.Items.Add("-50 dBu")
                cmbReferenceLevel.Items.Add("-60 dBu")
                cmbReferenceLevel.Items.Add("-70 dBu")

        End Select

    End Sub

    ''' <summary>イベントハンドラを設定します。</summary>
    Private Sub SetEventHandler()

        ' RemoveHandler on a delegate that is not attached does nothing, so this pre-clear also
        ' works on the first call and prevents duplicate subscriptions when both Load and
        ' LoadToControl attach.
        RemoveEventHandler()

        AddHandler cmbSource.SelectedIndexChanged, AddressOf SourceCombobox_SelectedIndexChanged
        AddHandler trkAudioLevel.ValueChanged, AddressOf AudioLevelTrackbar_ValueChanged
        AddHandler numLip.ValueChanged, AddressOf LipSyncNumericUpDown_ValueChanged
        AddHandler cmbReferenceLevel.SelectedIndexChanged, AddressOf cmbReferenceLevel_SelectedIndexChanged

    End Sub

    ''' <summary>イベントハンドラを解除します。</summary>
    Private Sub RemoveEventHandler()

        RemoveHandler cmbSource.SelectedIndexChanged, AddressOf SourceCombobox_SelectedIndexChanged
        RemoveHandler trkAudioLevel.ValueChanged, AddressOf AudioLevelTrackbar_ValueChanged
        RemoveHandler numLip.ValueChanged, AddressOf LipSyncNumericUpDown_ValueChanged
        RemoveHandler cmbReferenceLevel.SelectedIndexChanged, AddressOf cmbReferenceLevel_SelectedIndexChanged

    End Sub

    Private Sub SourceCombobox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim nNumber As Integer = GetNumber()
        Command.UpdateInputSelectToUnit(nNumber, cmbSource.SelectedIndex)

    End Sub

    Private Sub AudioLevelTrackbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim nNumber As Integer = GetNumber()

        ' The trackbar value is sent as the input offset for the 1-based channel number.
        Command.UpdateInputOffsetToUnit(nNumber, trkAudioLevel.Value)

        Dim nIndex As Integer = GetIndex()

        ' The label is refreshed from gAudioInput rather than from the trackbar, so it shows what
        ' the shared array holds after the command call.
        lblAudioLevel.Text = Format(gAudioInput(nIndex).Level, "0") + "dB"

    End Sub

    Private Sub LipSyncNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim nNumber As Integer = GetNumber()
        ' numLip.Value is a Decimal and is passed as it stands.
        Command.UpdateLipSyncToUnit(nNumber, numLip.Value)

    End Sub

    ''' <summary>The number shown is taken when the box is left, as Mono's box may leave it uncommitted.</summary>
    Private Sub numLip_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLip.LostFocus
        ' This handler is bound with Handles, so it stays attached even while RemoveEventHandler
        ' has detached the others.
        mNumericUpDownLostFocus(numLip)
    End Sub

    Private Sub cmbReferenceLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim nNumber As Integer = GetNumber()

        ' Only Line and MIC have a reference-level command, each for a fixed input without a
        ' number; for other connectors the combo is hidden and a change sends nothing.
        Select Case Connector
            Case IXMETOR701AMPAudioInputConnector.Line
                Command.UpdateLineReferenceLevelToUnit(cmbReferenceLevel.SelectedIndex)

            Case IXMETOR701AMPAudioInputConnector.MIC
                Command.UpdateMICReferenceLevelToUnit(cmbReferenceLevel.SelectedIndex)

        End Select

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub


#End Region

#Region "Property"


    ''' <summary>
    ''' True for the IXMETOR-S series, or when stMachineType is 26 and the machine version is 2.0 or
    ''' higher.
    ''' </summary>
    Private ReadOnly Property IsCanUsedAudioStableWait
        Get

            ' IXMETOR-SはAudioStableWaitをもつ
            If True = IsIXMETOR_SSeries() Then
                ' The S series returns True without checking the machine version.
                Return True
            End If

            ' Comparisons bind tighter than And, and And does not short-circuit, so
            ' GetMacineVersion is called even when the machine type differs.
            If stMachineType = IXMETOR_701AMP And 2.0 <= GetMacineVersion() Then
                Return True
            End If

            Return False
        End Get
    End Property

#End Region


End Class
End Namespace
