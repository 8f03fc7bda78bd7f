' A user control that shows and edits three output settings for one window, Main or PinP, of one
' channel: the no-signal image, the video switching effect and the switching effect speed.
' UpdateDisplay rebuilds both combobox lists for the current model and window, then copies the
' stored values from Output at the computed index into the controls. While it does this, the
' change handlers are detached, and it re-attaches them at the end. After that, each user edit
' runs a handler that passes the new value and GetNumber to the Command object. ChannelNumber and
' PinPWindow must be set before UpdateDisplay, because both the item lists and the index depend on
' them.
Namespace TordaFen
''' <summary>
''' IXMETOR701AMP Video Output Tabページに表示されるコントロールを定義したユーザーコントロール
''' </summary>
Public Class IXMETOR701AMPMainAndPinPOutputSettingPanel

    ''' <summary>
    ''' チャンネル番号
    ''' </summary>
    Public Property ChannelNumber As Integer = 1

    ''' <summary>
    ''' Main/PinPのタイプ
    ''' </summary>
    Public Property PinPWindow As PinPWindow

    ''' <summary>
    ''' Each panel creates its own command object, and all three change handlers send their values
    ''' through it.
    ''' </summary>
    Private Property Command As IXMETOR701AMPOutputSettingCommand = New IXMETOR701AMPOutputSettingCommand()

    ''' <summary>
    ''' チャンネルに応じているコントロールの表示をアップデートする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateDisplay()
        'Main,PinPに応じているコントロールの初期化
        LoadtoControl()
    End Sub

    ''' <summary>
    ''' フォームのロード時に起動する関数
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IXMETOR701AMPMainAndPinPOutputSettingPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Main/PinPに応じた機能のコントロールへの読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadtoControl()
        Dim index As Integer
        ' Handlers are detached first so that rebuilding the lists and setting the selections
        ' below does not send the loaded values straight back to the unit.
        RemoveEventHandler()
        ' The lists are rebuilt before anything is selected, because each Items.Clear drops the
        ' previous selection and the stored positions must fall inside the new lists.
        InitNoSignalImageCombobox()
        InitVideoSwitching()

        index = GetIndex()
        ' On S-series models the stored number is matched through SelectedValue, and on other
        ' models it is used as a list position. The change handler reads the value back the same
        ' way.
        If IsIXMETOR_SSeries() Then
            cmbNoSignalImage.SelectedValue = Output(index).VideoOutput
        Else
            cmbNoSignalImage.SelectedIndex = Output(index).VideoOutput
        End If

        ' VideoSwitching is a list position, so it must fit the list built by InitVideoSwitching.
        ' For example, the IXMETOR60 PinP list has three entries, so only 0 to 2 are valid there.
        cmbVideoSwitchingEffect.SelectedIndex = Output(index).VideoSwitching

        'switching effect speed
        numSwitchingEffectSpeed.Value = Output(index).SwitchingSpeed

        ' SetEventHandler removes the handlers before adding them, so a handler is never attached
        ' twice.
        SetEventHandler()
    End Sub

    ''' <summary>
    ''' Main/PinPと各チャンネルに応じたboardNoを獲得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetIndex() As Integer
        Dim index As Integer

        ' Main and PinP entries for the same channel sit next to each other. For example, channel
        ' 3 gives 0 + 2 * 2 = 4 for Main and 5 for PinP. For any other window value the index
        ' stays 0.
        Select Case Me.PinPWindow
            Case PinPWindow.Main
                index = 0 + (ChannelNumber - 1) * 2
            Case PinPWindow.PinP
                index = 1 + (ChannelNumber - 1) * 2
        End Select

        Return index
    End Function

    ''' <summary>
    ''' MSDのセットできる番号を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNumber() As Integer
        ' Returns the 1-based form of the same index, so channel 3 PinP gives 6.
        Return GetIndex() + 1
    End Function

    ''' <summary>
    ''' イベントハンドラのセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetEventHandler()
        ' Removing before adding keeps each change from raising a handler twice, which would send
        ' the same command to the unit twice.
        RemoveEventHandler()

        AddHandler cmbNoSignalImage.SelectedIndexChanged, AddressOf NoSignalImageCombobox_SelectedIndexChanged
        AddHandler cmbVideoSwitchingEffect.SelectedIndexChanged, AddressOf VideoSwitchingEffectCombobox_SelectedIndexChanged
        AddHandler numSwitchingEffectSpeed.ValueChanged, AddressOf SwitchingEffectNumericUpDown_ValueChanged
    End Sub

    ''' <summary>
    ''' イベントハンドラの削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveEventHandler()
        RemoveHandler cmbNoSignalImage.SelectedIndexChanged, AddressOf NoSignalImageCombobox_SelectedIndexChanged
        RemoveHandler cmbVideoSwitchingEffect.SelectedIndexChanged, AddressOf VideoSwitchingEffectCombobox_SelectedIndexChanged
        RemoveHandler numSwitchingEffectSpeed.ValueChanged, AddressOf SwitchingEffectNumericUpDown_ValueChanged
    End Sub

    ''' <summary>
    ''' 無入力時のコンボボックスが変更されたとき起動する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NoSignalImageCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)

        Dim value As Integer
        ' IIf evaluates both arguments before choosing one, so SelectedValue is converted even on
        ' non-S-series models, where the value is not used.
        value = IIf(IsIXMETOR_SSeries(), Convert.ToInt32(cmbNoSignalImage.SelectedValue), cmbNoSignalImage.SelectedIndex)
        Command.UpdateNoSignalImageToUnit(GetNumber(), value)

    End Sub

    ''' <summary>
    ''' ビデオ切り換え効果のコンボボックスが変更されたとき起動する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub VideoSwitchingEffectCombobox_SelectedIndexChanged(sender As Object, e As EventArgs)
        Command.UpdateVideoSwitchingEffectToUnit(GetNumber(), cmbVideoSwitchingEffect.SelectedIndex)
    End Sub

    ''' <summary>
    ''' 切り替え効果速度の数値が変更されたとき起動する処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SwitchingEffectNumericUpDown_ValueChanged(sender As Object, e As EventArgs)

        Dim value As Integer
        ' Rounds down to a multiple of 10 before sending. For example, 37 becomes Floor(3.7) * 10
        ' = 30, and 40 stays 40.
        value = CInt((Math.Floor(numSwitchingEffectSpeed.Value / 10)) * 10)
        Command.UpdateSwitchingEffectSpeedToUnit(GetNumber(), value)

    End Sub

    ''' <summary>
    ''' Fills the effect list whose positions match the stored VideoSwitching numbers. The 100A and
    ''' 300A lists begin with STR087 to STR089, where the other lists begin with STR084 to STR086,
    ''' so the same stored number labels a different entry depending on the model.
    ''' </summary>
    Private Sub InitVideoSwitching()
        ' The effect list depends on the model, and for IXMETOR60 also on the window.
        Select Case stMachineType
            Case MachineType.IXMETOR100A, MachineType.IXMETOR300A
                With cmbVideoSwitchingEffect
                    .Items.Clear()
                    .Items.Add(My.Resources.STR087)
                    .Items.Add(My.Resources.STR088)
                    .Items.Add(My.Resources.STR089)
                    .Items.Add(My.Resources.STR090)
                    .Items.Add(My.Resources.STR091)
                    .Items.Add(My.Resources.STR092)
                    .Items.Add(My.Resources.STR093)
                End With
            Case MachineType.IXMETOR60
                Select Case Me.PinPWindow
                    Case PinPWindow.Main
                        With cmbVideoSwitchingEffect
                            .Items.Clear()
                            .Items.Add(My.Resources.STR084)
                            .Items.Add(My.Resources.STR085)
                            .Items.Add(My.Resources.STR086)
                            .Items.Add(My.Resources.STR090)
                            .Items.Add(My.Resources.STR091)
                            .Items.Add(My.Resources.STR092)
                            .Items.Add(My.Resources.STR093)
                        End With
                    ' The IXMETOR60 PinP window offers only the first three effects.
                    Case PinPWindow.PinP
                        With cmbVideoSwitchingEffect
                            .Items.Clear()
                            .Items.Add(My.Resources.STR084)
                            .Items.Add(My.Resources.STR085)
                            .Items.Add(My.Resources.STR086)
                        End With
                End Select
            ' All other models fall through here: S-series models get the three-entry list, and
            ' the rest get the seven-entry list.
            Case Else
                If IsIXMETOR_SSeries() Then
                    With cmbVideoSwitchingEffect
                        .Items.Clear()
                        .Items.Add(My.Resources.STR084)
                        .Items.Add(My.Resources.STR085)
                        .Items.Add(My.Resources.STR086)
                    End With
                Else
                    With cmbVideoSwitchingEffect
                        .Items.Clear()
                        .Items.Add(My.Resources.STR084)
                        .Items.Add(My.Resources.STR085)
                        .Items.Add(My.Resources.STR086)
                        .Items.Add(My.Resources.STR090)
                        .Items.Add(My.Resources.STR091)
                        .Items.Add(My.Resources.STR092)
                        .Items.Add(My.Resources.STR093)
                    End With
                End If


        End Select
    End Sub

    ''' <summary>
    ''' 無入力時のコンボボックスの選択項目を初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitNoSignalImageCombobox()

        ' The Main window gets four fixed entries and every other window gets two. Each branch
        ' then passes this panel to the form loader after its fixed entries are in place.
        Select Case Me.PinPWindow
            Case PinPWindow.Main
                With cmbNoSignalImage
                    .Items.Clear()
                    .Items.Add(My.Resources.Black)
                    .Items.Add(My.Resources.Blue)
                    .Items.Add(My.Resources.BackgroundColor)
                    .Items.Add(My.Resources.STR_OFF)
                End With
                IXMETOR_SSeriesIXMETOR701AMPVideoOutputFormLoader.AddComboboxMain(Me)
            Case Else
                With cmbNoSignalImage
                    .Items.Clear()
                    .Items.Add(My.Resources.Black)
                    .Items.Add(My.Resources.Blue)
                End With
                IXMETOR_SSeriesIXMETOR701AMPVideoOutputFormLoader.AddComboboxPinP(Me)

        End Select

    End Sub

End Class
End Namespace
