' A user control that lays four window picture boxes over a background panel and ties them to a
' window settings panel, a background color panel, a window priority updater and a shared grid.
' Subscribe must run before anything else. It creates the settings client and the priority
' updater, hands the shared objects to the child controls, groups the four boxes, fits the front
' panel to the background, assigns window indexes and attaches the event handlers. Each change
' event redraws only the children it affects. Switching the output option sets OutputNumber to 1
' or 5 and reruns UpdateDisplay.
Namespace TordaFen
Public Class CombinationVideoPanel
    Private Property WindowPictureBoxes As WindowPictureBoxGroup
    Private Property Client As WindowSettingClient
    Private Property WindowPriorityUpdater As WindowPriorityUpdater
    Private Property CombinationVideoGrid As CombinationVideoGrid
    ''' <summary>
    ''' Base for the four window indexes and the output number shown by the child panels; the option
    ''' handler only ever sets it to 1 or 5.
    ''' </summary>
    Public Property OutputNumber As Integer = 1

    Public Sub New()
        MyBase.New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
    End Sub

    ''' <summary>
    ''' SetWindowIndex runs first so every child redraws with the current output number, and
    ''' ResizeControls runs last so the background panel takes the front panel's refreshed size. It
    ''' needs WindowPictureBoxes, so it fails before Subscribe.
    ''' </summary>
    Public Sub UpdateDisplay()
        SetWindowIndex()
        WindowPictureBoxes.UpdateDisplayWindowALL()
        Me.CombinationVideoFrontPanel21.UpdateDiplay()
        Me.WindowSettingPanel1.UpdateDisplayAll()
        Me.BackgroundColorPanel1.UpdateDisplay()
        ResizeControls()
    End Sub

    ''' <summary>
    ''' The order matters: Client and WindowPriorityUpdater must exist before they go to
    ''' WindowSettingPanel1 and the context menu, and SetEventHandler comes last because it
    ''' subscribes to the updater and the grid.
    ''' </summary>
    Public Sub Subscribe(initCombinationVideoGrid As CombinationVideoGrid)
        Client = New WindowSettingClient()
        WindowPriorityUpdater = GetWindowPriorityUpdater()
        CombinationVideoGrid = initCombinationVideoGrid
        Me.CombinationVideoFrontPanel21.Subscribe(CombinationVideoGrid)
        Me.WindowSettingPanel1.Subscribe(Client, WindowPriorityUpdater)
        ' Each box takes the grid's default attach setting before it joins the group.
        Me.WindowPictureBox1.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault
        Me.WindowPictureBox2.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault
        Me.WindowPictureBox3.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault
        Me.WindowPictureBox4.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault
        ' The group shares the client, the front panel and the grid, and receives boxes 1 to 4 in
        ' that order.
        WindowPictureBoxes = New WindowPictureBoxGroup(Client, Me.CombinationVideoFrontPanel21, CombinationVideoGrid)
        WindowPictureBoxes.Add(Me.WindowPictureBox1)
        WindowPictureBoxes.Add(Me.WindowPictureBox2)
        WindowPictureBoxes.Add(Me.WindowPictureBox3)
        WindowPictureBoxes.Add(Me.WindowPictureBox4)
        Me.WindowPictureBoxContextMenuStrip1.Subscribe(WindowPictureBoxes, WindowPriorityUpdater)
        InitControls()
        SetEventHandler()
    End Sub

    'コントロールの大きさや、位置、など初期化
    Private Sub InitControls()
        ' Makes the front panel cover the background panel exactly.
        Me.CombinationVideoFrontPanel21.Top = CombinationVideoBackgroundPanel1.Top
        Me.CombinationVideoFrontPanel21.Left = CombinationVideoBackgroundPanel1.Left
        Me.CombinationVideoFrontPanel21.Width = CombinationVideoBackgroundPanel1.Width
        Me.CombinationVideoFrontPanel21.Height = CombinationVideoBackgroundPanel1.Height

        SetWindowIndex()
    End Sub

    Private Sub ResizeControls()
        ' Reverses InitControls: here the background panel follows the front panel.
        Me.CombinationVideoBackgroundPanel1.Width = Me.CombinationVideoFrontPanel21.Width
        Me.CombinationVideoBackgroundPanel1.Height = Me.CombinationVideoFrontPanel21.Height
    End Sub

    Private Sub SetWindowIndex()
        ' Indexes are zero based. OutputNumber 1 gives boxes 0, 1, 2, 3, and OutputNumber 5 gives
        ' 4, 5, 6, 7.
        Me.WindowPictureBox1.WindowIndex = OutputNumber - 1
        Me.WindowPictureBox2.WindowIndex = OutputNumber
        Me.WindowPictureBox3.WindowIndex = OutputNumber + 1
        Me.WindowPictureBox4.WindowIndex = OutputNumber + 2

        Me.CombinationVideoFrontPanel21.OutputNumber = OutputNumber
        Me.WindowSettingPanel1.OutputNumber = OutputNumber
        Me.BackgroundColorPanel1.OutputNumber = OutputNumber
    End Sub

    Private Sub CombinationVideoPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This raises CheckedChanged only if the option was not already checked and handlers are
        ' attached; it then sets OutputNumber to 1 and refreshes.
        optOut1.Checked = True
    End Sub

    '各コントロールのイベントハンドラーを設定
    Private Sub SetEventHandler()
        '重複するイベントがあったら削除
        RemoveEventHandler()
        ' SetEventHandler first clears matching handlers, so calling it again on the same objects
        ' still leaves one subscription per event.
        AddHandler WindowPictureBox1.WindowChanged, AddressOf WindowsChanged
        AddHandler WindowPictureBox2.WindowChanged, AddressOf WindowsChanged
        AddHandler WindowPictureBox3.WindowChanged, AddressOf WindowsChanged
        AddHandler WindowPictureBox4.WindowChanged, AddressOf WindowsChanged
        AddHandler Me.WindowSettingPanel1.ValueChanged, AddressOf WindowSettingChanged
        AddHandler Me.BackgroundColorPanel1.BackgroundColorChanged, AddressOf BackgroundColorChanged
        AddHandler Me.WindowPriorityUpdater.WindowPriorityChanged, AddressOf WindowPriorityChanged
        AddHandler Me.CombinationVideoGrid.GridChanged, AddressOf DisignerSettingsChanged
        AddHandler Me.CombinationVideoGrid.GridColorChanged, AddressOf DisignerSettingsChanged
        AddHandler Me.CombinationVideoGrid.AttachWidthChanged, AddressOf DisignerSettingsChanged
        ' A switch can raise CheckedChanged on both options. The handler reads optOut1.Checked
        ' instead of the sender, so each run gives the same result.
        AddHandler optOut1.CheckedChanged, AddressOf TargetOutputChannelChanged
        AddHandler optOut5.CheckedChanged, AddressOf TargetOutputChannelChanged
    End Sub

    Private Sub WindowsChanged(sender As Object, e As EventArgs)
        ' Redraws all boxes first, then lets the settings panel show the values of the selected
        ' window.
        WindowPictureBoxes.UpdateDisplayWindowALL()
        Dim tempWidth As Integer = If(Me.WindowPictureBoxes.SelectedWindow IsNot Nothing, Me.WindowPictureBoxes.SelectedWindow.Width, 0)
        Me.WindowSettingPanel1.UpdateDisplayAll()
        tempWidth = If(Me.WindowPictureBoxes.SelectedWindow IsNot Nothing, Me.WindowPictureBoxes.SelectedWindow.Width, 0)

        If Me.WindowPictureBoxes.SelectedWindow IsNot Nothing Then
            ' Logs the selected window's number to the console, and only when a window is
            ' selected.
            Console.WriteLine(Me.WindowPictureBoxes.SelectedWindow.WindowNumber)
        End If
    End Sub

    Private Sub WindowSettingChanged(sender As Object, e As EventArgs)
        WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub

    Private Sub BackgroundColorChanged(sender As Object, e As EventArgs)
        ' The front panel, the color panel and every box all draw the background color, so all
        ' three redraw.
        Me.CombinationVideoFrontPanel21.UpdateDiplay()
        Me.BackgroundColorPanel1.UpdateDisplay()
        Me.WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub

    Private Sub WindowPriorityChanged(sender As Object, e As EventArgs)
        ' A priority change can alter stacking and the settings shown, so the boxes and the
        ' settings panel both refresh.
        WindowPictureBoxes.UpdateDisplayWindowALL()
        Me.WindowSettingPanel1.UpdateDisplayAll()
    End Sub

    Private Sub DisignerSettingsChanged(sender As Object, e As EventArgs)
        ' Grid, grid color and attach width changes share this handler; the front panel redraws
        ' before the boxes.
        Me.CombinationVideoFrontPanel21.UpdateDiplay()
        Me.WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub

    '出力変換ボードのWindow優先度を取得
    Private Function GetWindowPriorityUpdater() As WindowPriorityUpdater
        ' Builds two groups from gVideoFunction.WindowPriority: indexes 0 to 3 become windows
        ' numbered 1 to 4, and indexes 4 to 7 become 5 to 8. For example, i = 5 gives
        ' WindowPriority(6, gVideoFunction.WindowPriority(5)).
        Dim windowPriority1 As New List(Of WindowPriority)
        Dim windowPriority2 As List(Of WindowPriority)
        For i As Integer = 0 To 3
            Dim priority As New WindowPriority(i + 1, gVideoFunction.WindowPriority(i))
            windowPriority1.Add(priority)
        Next

        windowPriority2 = New List(Of WindowPriority)
        For i As Integer = 4 To 7
            Dim priority As New WindowPriority(i + 1, gVideoFunction.WindowPriority(i))
            windowPriority2.Add(priority)
        Next

        Dim windowPriorities As New List(Of WindowPriorityGroup)
        Dim windowPriorityGroup1 As New WindowPriorityGroup(windowPriority1)
        Dim windowPriorityGroup2 As New WindowPriorityGroup(windowPriority2)
        windowPriorities.Add(windowPriorityGroup1)
        windowPriorities.Add(windowPriorityGroup2)
        Return New WindowPriorityUpdater(windowPriorities)
    End Function

    '重複するイベントがあったら削除
    Private Sub RemoveEventHandler()
        ' RemoveHandler raises no error when the handler is not attached, so this is harmless on
        ' the first call.
        RemoveHandler WindowPictureBox1.WindowChanged, AddressOf WindowsChanged
        RemoveHandler WindowPictureBox2.WindowChanged, AddressOf WindowsChanged
        RemoveHandler WindowPictureBox3.WindowChanged, AddressOf WindowsChanged
        RemoveHandler WindowPictureBox4.WindowChanged, AddressOf WindowsChanged
        RemoveHandler Me.WindowSettingPanel1.ValueChanged, AddressOf WindowSettingChanged
        RemoveHandler Me.BackgroundColorPanel1.BackgroundColorChanged, AddressOf BackgroundColorChanged
        RemoveHandler Me.WindowPriorityUpdater.WindowPriorityChanged, AddressOf WindowPriorityChanged
        RemoveHandler Me.CombinationVideoGrid.GridChanged, AddressOf DisignerSettingsChanged
        RemoveHandler Me.CombinationVideoGrid.GridColorChanged, AddressOf DisignerSettingsChanged
        RemoveHandler Me.CombinationVideoGrid.AttachWidthChanged, AddressOf DisignerSettingsChanged
        RemoveHandler optOut1.CheckedChanged, AddressOf TargetOutputChannelChanged
        RemoveHandler optOut5.CheckedChanged, AddressOf TargetOutputChannelChanged
    End Sub

    Private Sub TargetOutputChannelChanged(sender As Object, e As EventArgs)
        ' Only two options are wired: optOut1 gives 1, and anything else gives 5.
        If optOut1.Checked Then
            OutputNumber = 1
        Else
            OutputNumber = 5
        End If

        UpdateDisplay()
    End Sub

    Private Sub BackgroundColorPanel1_Load(sender As Object, e As EventArgs) Handles BackgroundColorPanel1.Load

    End Sub
End Class
End Namespace
