' Shows the picture-in-picture editing panel for one output channel and keeps its child controls
' in step. Subscribe must run first: it creates the command client, links the grid and front
' panel, groups the two window boxes and attaches event handlers. After that, setting Channel or
' any handled event redraws the panel. UpdateDisplay and the change handlers redraw the front
' panel before the window boxes.
Namespace TordaFen
Public Class IXMETOR701AMPPinPPanel
    Private Property WindowPictureBoxes As WindowPictureBoxGroup
    Private Property Client As IXMETOR701AMPPinPCommand

    Private Property CombinationVideoGrid As CombinationVideoGrid

    ''' <summary>
    ''' Channels count from 1; Index converts a channel to a zero-based position.
    ''' </summary>
    Private Property _Channel As Integer = 1
    ''' <summary>
    ''' Setting the channel pushes it to the settings panel and then redraws everything. It must not
    ''' be set before Subscribe, because UpdateDisplay uses WindowPictureBoxes, which Subscribe
    ''' creates.
    ''' </summary>
    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            _Channel = value
            PinPSettingAllPanel1.Channel = value
            UpdateDisplay()
        End Set
    End Property
    Public ReadOnly Property Index
        Get
            Return Channel - 1
        End Get
    End Property

    ''' <summary>
    ''' SetWindowIndex runs first so that the window numbers and output numbers are current before
    ''' anything is drawn. SetLocationToControls runs after the front panel has redrawn, because it
    ''' stacks the other panels from the front panel's bottom edge.
    ''' </summary>
    Public Sub UpdateDisplay()
        SetWindowIndex()

        Call Output(Index).Calculation()

        CombinationVideoFrontPanel21.UpdateDiplay()
        ResizeControls()
        PinPSettingAllPanel1.UpdateDisplayAll()
        BackgroundColorPanel1.UpdateDisplay()
        SetLocationToControls()
        WindowPictureBoxes.UpdateDisplayWindowALL()
        Console.WriteLine("UpdateDisplay")
    End Sub
    ''' <summary>
    ''' The attach setting of both boxes is copied from the grid's default before the boxes join the
    ''' group.
    ''' </summary>
    Public Sub Subscribe(initCombinationVideoGrid As CombinationVideoGrid, form As IXMETOR701AMPPinPForm)
        Client = New IXMETOR701AMPPinPCommand()
        CombinationVideoGrid = initCombinationVideoGrid

        CombinationVideoFrontPanel21.Subscribe(CombinationVideoGrid)

        PinPSettingAllPanel1.Subscribe(Client)

        WindowPictureBox1.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault
        WindowPictureBox2.IsAttachToBorder = CombinationVideoGrid.IsAttachDefault

        WindowPictureBoxes = New WindowPictureBoxGroup(New WindowSettingClient, CombinationVideoFrontPanel21, CombinationVideoGrid)
        WindowPictureBoxes.Add(WindowPictureBox1)
        WindowPictureBoxes.Add(WindowPictureBox2)

        PinPContextMenuStrip1.Subscribe(WindowPictureBoxes, form)


        InitControls()
        SetEventHandler()
    End Sub
   
    '---- [自作メソッド]for Samples
    Private Sub InitControls()
        ' The front panel is laid exactly over the background panel so the two share one area.
        CombinationVideoFrontPanel21.Top = CombinationVideoBackgroundPanel1.Top
        CombinationVideoFrontPanel21.Left = CombinationVideoBackgroundPanel1.Left
        CombinationVideoFrontPanel21.Width = CombinationVideoBackgroundPanel1.Width
        CombinationVideoFrontPanel21.Height = CombinationVideoBackgroundPanel1.Height

        SetWindowIndex()

    End Sub


    ''' <summary>
    ''' Each channel owns two consecutive window numbers, Index*2 and Index*2+1. For example,
    ''' Channel 3 gives Index 2 and windows 4 and 5. The first window gets priority 2 and the second
    ''' gets priority 1.
    ''' </summary>
    Private Sub SetWindowIndex()
        Dim window As Object
        window = Index * 2
        Dim nextWindow As Object = window + 1

        WindowPictureBox1.WindowIndex = CInt(window)
        WindowPictureBox2.WindowIndex = CInt(nextWindow)

        gVideoFunction.WindowPriority(CInt(window)) = 2
        gVideoFunction.WindowPriority(CInt(nextWindow)) = 1
        CombinationVideoFrontPanel21.OutputNumber = Channel
        BackgroundColorPanel1.OutputNumber = Channel
    End Sub


    ''' <summary>
    ''' The background panel follows the front panel's size, which is the reverse of InitControls.
    ''' </summary>
    Private Sub ResizeControls()
        CombinationVideoBackgroundPanel1.Width = CombinationVideoFrontPanel21.Width
        CombinationVideoBackgroundPanel1.Height = CombinationVideoFrontPanel21.Height
    End Sub
    Private Sub SetEventHandler()
        ' Handlers are detached before being attached, so a repeated call does not add a second
        ' handler to the same events.
        RemoveEventHandler()


        AddHandler WindowPictureBox1.WindowChanged, AddressOf WindowsChanged
        AddHandler WindowPictureBox2.WindowChanged, AddressOf WindowsChanged

        AddHandler PinPSettingAllPanel1.ValueChanged, AddressOf WindowSettingChanged


        AddHandler BackgroundColorPanel1.BackgroundColorChanged, AddressOf BackgroundColorChanged

        ' All three grid events lead to the same redraw.
        AddHandler CombinationVideoGrid.GridChanged, AddressOf DisignerSettingsChanged
        AddHandler CombinationVideoGrid.GridColorChanged, AddressOf DisignerSettingsChanged
        AddHandler CombinationVideoGrid.AttachWidthChanged, AddressOf DisignerSettingsChanged

    End Sub
    ''' <summary>
    ''' The window boxes are redrawn before the settings panel reads the selected window.
    ''' </summary>
    Private Sub WindowsChanged(sender As Object, e As EventArgs)

        WindowPictureBoxes.UpdateDisplayWindowALL()
        Dim selectedWidth As Integer = If(WindowPictureBoxes.SelectedWindow IsNot Nothing, WindowPictureBoxes.SelectedWindow.Width, 0)
        PinPSettingAllPanel1.UpdateDisplayAll()
        selectedWidth = If(WindowPictureBoxes.SelectedWindow IsNot Nothing, WindowPictureBoxes.SelectedWindow.Width, 0)
        If WindowPictureBoxes.SelectedWindow IsNot Nothing Then
            Console.WriteLine(WindowPictureBoxes.SelectedWindow.WindowNumber)
        End If

    End Sub
    Private Sub WindowSettingChanged(sender As Object, e As EventArgs)
        WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub
    'Background Color Changed
    Private Sub BackgroundColorChanged(sender As Object, e As EventArgs)
        CombinationVideoFrontPanel21.UpdateDiplay()
        BackgroundColorPanel1.UpdateDisplay()
        WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub

    'Display Setting Changed
    Private Sub DisignerSettingsChanged(sender As Object, e As EventArgs)
        CombinationVideoFrontPanel21.UpdateDiplay()
        WindowPictureBoxes.UpdateDisplayWindowALL()
    End Sub

   
    Private Sub RemoveEventHandler()
        RemoveHandler WindowPictureBox1.WindowChanged, AddressOf WindowsChanged
        RemoveHandler WindowPictureBox2.WindowChanged, AddressOf WindowsChanged

        RemoveHandler PinPSettingAllPanel1.ValueChanged, AddressOf WindowSettingChanged

        RemoveHandler BackgroundColorPanel1.BackgroundColorChanged, AddressOf BackgroundColorChanged

        RemoveHandler CombinationVideoGrid.GridChanged, AddressOf DisignerSettingsChanged
        RemoveHandler CombinationVideoGrid.GridColorChanged, AddressOf DisignerSettingsChanged
        RemoveHandler CombinationVideoGrid.AttachWidthChanged, AddressOf DisignerSettingsChanged
    End Sub

    Private Sub IXMETOR701AMPPinPPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PinPSettingAllPanel1_Load(sender As Object, e As EventArgs) Handles PinPSettingAllPanel1.Load

    End Sub
    Private Sub SetLocationToControls()
        ' The settings panel sits 13 pixels below the front panel, and the background colour panel
        ' sits 6 pixels below the settings panel.
        PinPSettingAllPanel1.Top = CombinationVideoFrontPanel21.Bottom + 13
        BackgroundColorPanel1.Top = PinPSettingAllPanel1.Bottom + 6
    End Sub
End Class

End Namespace
