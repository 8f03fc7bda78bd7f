Namespace TordaFen
''' <summary>
''' A draggable, resizable box that stands for one video output window on a combination video
''' layout. The box converts between form pixels and video pixels. On mouse up it sends changed size
''' and position through the client, redraws itself from the Output values, and raises WindowChanged
''' for listeners.
''' </summary>
Public Class WindowPictureBox
    Public Delegate Sub WindowChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub WindowSelectedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Raised once a drag or resize has been committed by Pic_MouseUp, and after
    ''' AdjustSizeByBorder, SetQuarterSizeToWindow and SetFullSizeToWindow.
    ''' </summary>
    Public Event WindowChanged As WindowChangedEventHandler
    ''' <summary>
    ''' Raised by both RaiseWindowSelect and RaiseWindowSelected. A single click on the box
    ''' therefore raises it on mouse down and again on mouse up.
    ''' </summary>
    Public Event WindowSelected As WindowSelectedEventHandler

    ''' <summary>
    ''' Assigned only by Subscribe. Every size and position message and RequestVideoOutputToUnit go
    ''' through it, so those paths need Subscribe to have run first.
    ''' </summary>
    Private Property Client As WindowSettingClient
    ''' <summary>
    ''' Taken from WindowPictureBoxLoaderGroup in the constructor. It supplies the video-size
    ''' conversion and the per-window colour, so it is usable before Subscribe.
    ''' </summary>
    Private Property Loader As IWindowPictureBoxLoader
    ''' <summary>
    ''' Pointer position inside the control at the last left-button press. CalculateMovedValue
    ''' measures drag offsets from it.
    ''' </summary>
    Public Property PreviousPositionX As Integer
    Public Property PreviousPositionY As Integer
    ''' <summary>
    ''' Snapshot of Top, Left, Width and Height taken on mouse down on the box or on a handle.
    ''' Pic_MouseUp compares the current bounds with it to decide whether to send a size, a position
    ''' or nothing.
    ''' </summary>
    Private Property PreviousRectangleSetting As tagRect
    ''' <summary>
    ''' Stays Nothing until Subscribe runs. While it is Nothing, IsCanCreateConverter returns False
    ''' and the video-pixel properties return Nothing or -1.
    ''' </summary>
    Private Property CombinationFrontPanel As CombinationVideoFrontPanel2
    ''' <summary>
    ''' When set and the size has not changed, mouse up first tries to snap the position through the
    ''' attacher before sending a plain position.
    ''' </summary>
    Public Property IsAttachToBorder As Boolean
    ''' <summary>
    ''' Pen and hatch colour used only by SetWindowBackColor.
    ''' </summary>
    Public Property LineColor As Drawing.Color = Drawing.Color.Gray
    ''' <summary>
    ''' Pic_MouseDown sets Move or Resize. Pic_MouseUp only commits changes while the mode is not
    ''' Wait, and puts it back to Wait afterwards.
    ''' </summary>
    Public Property Mode As WindowPictureBoxMode = WindowPictureBoxMode.Wait
    ''' <summary>
    ''' VisibleLabel shows and hides all handle labels together, so the visibility of Label1 serves
    ''' as the selection state. MouseMove uses the same test.
    ''' </summary>
    Public ReadOnly Property IsSelect As Boolean
        Get
            Return Label1.Visible
        End Get
    End Property

#Region "Constructor"
    ''' <summary>
    ''' Only the loader is created here. The adjuster, attacher, client and front panel stay unset
    ''' until Subscribe is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Loader = WindowPictureBoxLoaderGroup.GetLoader()
    End Sub

    ''' <summary>
    ''' Builds the adjuster and attacher over the same grid, front panel and client, then stores the
    ''' client and panel. Any call to the border, client or conversion members before this fails or
    ''' returns the no-converter results.
    ''' </summary>
    Public Sub Subscribe(ByVal initParentGroup As WindowPictureBoxGroup, ByVal initCombinationGrid As CombinationVideoGrid,
                         ByVal initCombinationFrontPanel As CombinationVideoFrontPanel2, ByVal initClient As WindowSettingClient)
        Me.Adjuster = New WindowAdjuster(initCombinationGrid, initCombinationFrontPanel, initClient)
        Me.Attacher = New WindowAttacher2(initCombinationGrid, initCombinationFrontPanel, initClient)
        Me.Client = initClient
        Me.CombinationFrontPanel = initCombinationFrontPanel
    End Sub

    ''' <summary>
    ''' The getter throws InvalidOperationException while nothing is assigned, so a missing
    ''' Subscribe shows up as that exception.
    ''' </summary>
    Private Property Adjuster As WindowAdjuster
        Get
            If Me._Adjuster Is Nothing Then
                Throw New InvalidOperationException
            End If
            Return Me._Adjuster
        End Get
        Set(value As WindowAdjuster)
            Me._Adjuster = value
        End Set
    End Property
    ''' <summary>
    ''' Same rule as Adjuster: reading it before Subscribe throws InvalidOperationException.
    ''' </summary>
    Private Property Attacher As WindowAttacher2
        Get
            If Me._Attacher Is Nothing Then
                Throw New InvalidOperationException
            End If
            Return Me._Attacher
        End Get
        Set(value As WindowAttacher2)
            Me._Attacher = value
        End Set
    End Property
    ''' <summary>
    ''' A new converter is built on every read. The setters below multiply video pixels by this
    ''' ratio, e.g. with a ratio of 0.5 a video X of 1920 becomes a form Left of 960.
    ''' </summary>
    Private ReadOnly Property VideoPixelToFormPixelRatio As XYValueObject
        Get
            Return Me.CreateConverter.Ratio
        End Get
    End Property
    ''' <summary>
    ''' Size of the whole combination video in form pixels, as computed by the loader. UpdateDisplay
    ''' derives the minimum and maximum box size from it.
    ''' </summary>
    Private Function CaluculateCombinationVideoSizePixelInForm() As XYValueObject
        Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
        Return Me.Loader.CaluculateCombinationVideoSizePixelInForm(converter, Me)
    End Function

#End Region

    ''' <summary>
    ''' Reads this window's SizeH and SizeV from Output and converts them to form pixels. UpdateSize
    ''' applies the result to Width and Height.
    ''' </summary>
    Private Function CaluculateWindowSizePixelInForm() As XYValueObject
        Dim converter As ApplicationFormPixelConverter = CreateConverter()
        Dim obj = New XYValueObject(Output(WindowIndex).SizeH, Output(WindowIndex).SizeV)
        Return converter.ConvertToFormPixel(obj)
    End Function

    ''' <summary>
    ''' Same as the size calculation, but for PosH and PosV. The result feeds Top and Left.
    ''' </summary>
    Private Function CaluculateWindowPositionPixelInForm() As XYValueObject
        Dim converter As ApplicationFormPixelConverter = CreateConverter()
        Return converter.ConvertToFormPixel(New XYValueObject(Output(WindowIndex).PosH, Output(WindowIndex).PosV))
    End Function

    ''' <summary>
    ''' CombinationVideoOutputNumber is 1 or 5, so this reads Output(0) or Output(4). For example,
    ''' window 6 gives number 5 and resolution index 4.
    ''' </summary>
    Public ReadOnly Property ConbinationVideoHorizontalPixel As Integer
        Get
            Return Output(CombinationVideoOutputNumber - 1).CalcResolution.H
        End Get
    End Property

    Public ReadOnly Property ConbinationVideoVerticalPixel As Integer
        Get
            Return Output(CombinationVideoOutputNumber - 1).CalcResolution.V
        End Get
    End Property


#Region "Property"
    ''' <summary>
    ''' One-based number used for the client messages and for CombinationVideoOutputNumber.
    ''' </summary>
    Public ReadOnly Property WindowNumber As Integer
        Get
            Return Me.WindowIndex + 1
        End Get
    End Property
    ''' <summary>
    ''' Setting the index reloads InputNo and InputAudioNo from the channel tables and repaints.
    ''' Since each of those setters also refreshes, one assignment triggers three Refresh calls.
    ''' </summary>
    Public Property WindowIndex As Integer
        Get
            Return Me._WindowNo
        End Get
        Set(value As Integer)
            Me._WindowNo = value
            Me.SetInputChannle()
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' The refresh makes Paint rebuild the Label9 caption with the new input number.
    ''' </summary>
    Public Property InputNo As Integer
        Get
            Return Me._InputNo
        End Get
        Set(value As Integer)
            Me._InputNo = value
            Me.Refresh()
        End Set
    End Property
    Public Property InputAudioNo As Integer
        Get
            Return Me._InputAudioNo
        End Get
        Set(value As Integer)
            Me._InputAudioNo = value
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Alias for IsAttachToBorder that also repaints.
    ''' </summary>
    Public Property pAttachiFlag As Boolean
        Get
            Return Me.IsAttachToBorder
        End Get
        Set(value As Boolean)
            Me.IsAttachToBorder = value
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' The getter returns Nothing when no converter can be built and otherwise converts Left and
    ''' Top. The setter silently does nothing in that case.
    ''' </summary>
    Public Property PositionInVideoPixel As XYValueObject
        Get
            If Not Me.IsCanCreateConverter Then
                Return Nothing
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formPosition As XYValueObject = New XYValueObject(Me.Left, Me.Top)
            Return converter.ConvertToVideoPixel(formPosition)
        End Get
        Set(value As XYValueObject)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Left = value.X * Me.VideoPixelToFormPixelRatio.X
            Me.Top = value.Y * Me.VideoPixelToFormPixelRatio.Y
        End Set
    End Property
    ''' <summary>
    ''' The getter hands the conversion to the loader with the converter and this control.
    ''' WidthInVideoPixel and HeightInVideoPixel read through it.
    ''' </summary>
    Public Property SizeInVideoPixel As XYValueObject
        Get
            If Not Me.IsCanCreateConverter Then
                Return Nothing
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formSize As XYValueObject = New XYValueObject(Me.Width, Me.Height)
            Return Loader.ConvertSizeToVideoPixel(converter, Me)
        End Get
        Set(value As XYValueObject)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Width = value.X * Me.VideoPixelToFormPixelRatio.X
            Me.Height = value.Y * Me.VideoPixelToFormPixelRatio.Y
        End Set
    End Property
    ''' <summary>
    ''' Returns -1 when no converter can be built, so callers must treat -1 as unavailable rather
    ''' than as a coordinate.
    ''' </summary>
    Public Property LeftInVideoPixel As Integer
        Get
            If Not Me.IsCanCreateConverter Then
                Return -1
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formPosition As XYValueObject = New XYValueObject(Me.Left, Me.Top)
            Return converter.ConvertToVideoPixel(formPosition).X
        End Get
        Set(value As Integer)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Left = value * Me.VideoPixelToFormPixelRatio.X
        End Set
    End Property
    Public Property TopInVideoPixel As Integer
        Get
            If Not Me.IsCanCreateConverter Then
                Return -1
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formPosition As XYValueObject = New XYValueObject(Me.Left, Me.Top)
            Return converter.ConvertToVideoPixel(formPosition).Y
        End Get
        Set(value As Integer)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Top = value * Me.VideoPixelToFormPixelRatio.Y
        End Set
    End Property
    ''' <summary>
    ''' Converts the bottom-right corner (Right = Left + Width) as a position, not as a size. It
    ''' returns -1 without a converter.
    ''' </summary>
    Public ReadOnly Property RightInVideoPixel As Integer
        Get
            If Not Me.IsCanCreateConverter Then
                Return -1
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formPosition As XYValueObject = New XYValueObject(Me.Right, Me.Bottom)
            Return converter.ConvertToVideoPixel(formPosition).X
        End Get
    End Property
    Public ReadOnly Property BottomInVideoPixel As Integer
        Get
            If Not Me.IsCanCreateConverter Then
                Return -1
            End If
            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
            Dim formPosition As XYValueObject = New XYValueObject(Me.Right, Me.Bottom)
            Return converter.ConvertToVideoPixel(formPosition).Y
        End Get
    End Property
    ''' <summary>
    ''' Goes through SizeInVideoPixel and returns -1 when that is Nothing. The setter scales by the
    ''' ratio the same way as the other setters.
    ''' </summary>
    Public Property WidthInVideoPixel As Integer
        Get
            Dim sizeInVideoPixel As XYValueObject = Me.SizeInVideoPixel
            If sizeInVideoPixel Is Nothing Then
                Return -1
            End If
            Return sizeInVideoPixel.X
        End Get
        Set(value As Integer)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Width = value * Me.VideoPixelToFormPixelRatio.X

            Console.WriteLine("WidthInVideoPixel:X" & value * Me.VideoPixelToFormPixelRatio.X)

        End Set
    End Property
    ''' <summary>
    ''' Vertical counterpart of WidthInVideoPixel, with the same -1 result when no converter exists.
    ''' </summary>
    Public Property HeightInVideoPixel As Integer
        Get
            Dim sizeInVideoPixel As XYValueObject = Me.SizeInVideoPixel
            If sizeInVideoPixel Is Nothing Then
                Return -1
            End If
            Return sizeInVideoPixel.Y
        End Get
        Set(value As Integer)
            If Not Me.IsCanCreateConverter Then
                Return
            End If
            Me.Height = value * Me.VideoPixelToFormPixelRatio.Y
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Keeps the combination video aspect ratio in form pixels. For example, with 1920x1080 video
    ''' and a ratio of 0.5 on both axes, a width of 480 gives 480/960*540 = 270. A zero resolution
    ''' makes the quotient non-finite and the assignment throws.
    ''' </summary>
    Public Sub ApplyHeightByAspect()
        Me.Height = (Me.Width / (Me.ConbinationVideoHorizontalPixel * Me.VideoPixelToFormPixelRatio.X)) * (Me.ConbinationVideoVerticalPixel * Me.VideoPixelToFormPixelRatio.Y)
    End Sub
    ''' <summary>
    ''' Inverse of ApplyHeightByAspect. With the same numbers, a height of 270 gives a width of 480.
    ''' </summary>
    Public Sub ApplyWidthByAspect()
        Me.Width = (Me.Height / (Me.ConbinationVideoVerticalPixel * Me.VideoPixelToFormPixelRatio.Y)) * (Me.ConbinationVideoHorizontalPixel * Me.VideoPixelToFormPixelRatio.X)
    End Sub
    ''' <summary>
    ''' Shows or hides the eight edge and corner handles, while the centre caption Label9 stays as
    ''' it is. Only labels whose state differs are changed.
    ''' </summary>
    Public Sub VisibleLabel(ByVal pVisible As Boolean)
        Try
            If Me.Label1.Visible <> pVisible Then Me.Label1.Visible = pVisible
            If Me.Label2.Visible <> pVisible Then Me.Label2.Visible = pVisible
            If Me.Label3.Visible <> pVisible Then Me.Label3.Visible = pVisible
            If Me.Label4.Visible <> pVisible Then Me.Label4.Visible = pVisible
            If Me.Label5.Visible <> pVisible Then Me.Label5.Visible = pVisible
            If Me.Label6.Visible <> pVisible Then Me.Label6.Visible = pVisible
            If Me.Label7.Visible <> pVisible Then Me.Label7.Visible = pVisible
            If Me.Label8.Visible <> pVisible Then Me.Label8.Visible = pVisible
        Catch ex As Exception
            Console.Write("VisibleLabel Error !!! =" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Private Fields"
    ''' <summary>
    ''' Backing stores for WindowIndex, InputNo, InputAudioNo, Adjuster and Attacher. Writing them
    ''' directly skips the refresh and the Nothing checks.
    ''' </summary>
    Private Property _WindowNo As Integer
    Private Property _InputNo As Integer
    Private Property _InputAudioNo As Integer
    Private Property _Adjuster As WindowAdjuster
    Private Property _Attacher As WindowAttacher2
#End Region

#Region "Event"

#Region "WindowPictureBox Event"

    ''' <summary>
    ''' Hiding the handles when focus leaves also clears IsSelect and stops MouseMove from dragging.
    ''' </summary>
    Private Sub WindowPictureBox_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Try
            Me.VisibleLabel(False)
            Console.WriteLine("LostFocus->" & Me.WindowNumber)
        Catch ex As Exception
            Console.WriteLine("WindowPictureBox_LostFocus Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the grab point, selects the box and snapshots its bounds. Pic_MouseDown handles the
    ''' same event and sets Mode.
    ''' </summary>
    Private Sub WindowPictureBox_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                Me.PreviousPositionX = e.X
                Me.PreviousPositionY = e.Y

                Me.VisibleLabel(True)

                Me.UpdatePreviousFormWindowRectangle()
            End If
            Console.Write("WindowPictureBox_MouseDown! =")
        Catch ex As Exception
            Console.Write("WindowPictureBox_MouseDown Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' e.X is relative to the control, which moves with the pointer, so the grab point stays under
    ''' the cursor. For example, a grab at (10,10) with the pointer now at (15,12) gives a moved
    ''' value of (-5,-2), so Left grows by 5 and Top by 2.
    ''' </summary>
    Private Sub WindowPictureBox_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Try
            If Not Me.Label1.Visible Then Return
            If e.Button = MouseButtons.Left Then
                Dim movedValue = Me.CalculateMovedValue(e)
                Me.Left -= movedValue.X
                Me.Top -= movedValue.Y
            End If
        Catch ex As Exception
            Console.Write("WindowPictureBox_MouseMove Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the window, then commits any drag or resize.
    ''' </summary>
    Private Sub WindowPictureBox_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        Try
            Console.Write("MouseUp!!! ")
            Me.RaiseWindowSelect() 'Pic_MouseUp内でRaiseWindowSelectが実行されないのでここでも実行
            Me.Pic_MouseUp()
        Catch ex As Exception
            Console.Write("WindowPictureBox_MouseUp Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The handles are re-placed on every paint. Because + binds tighter than &amp;, index 2 with
    ''' inputs 3 and 1 yields "W3(V3:A1)".
    ''' </summary>
    Private Sub WindowPictureBox_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            Me.SetLabel()
            Me.Label9.Text = "W" & Me.WindowIndex + 1 & "(V" & Me.InputNo & ":A" & Me.InputAudioNo & ")"
        Catch ex As Exception
            Console.Write("WindowPictureBox_Paint Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Places the handles, wires them to a new resizer and reinstalls the label handlers. It runs
    ''' on every Paint and on each Resize outside busy periods.
    ''' </summary>
    Private Sub SetLabel()
        Try

            Me.Label1.Location = New Point(0, 0)
            ' Centres the top handle. For a width of 200 with 10-pixel handles, 200/2 - (5+1) =
            ' 94.
            Me.Label2.Location = New Point(CInt(Me.Width / 2 - (Me.Label1.Width / 2 + 1)), Me.Label1.Top)
            ' Right-aligns the handle with a 2-pixel margin. For a width of 200 that gives 200 -
            ' 12 = 188.
            Me.Label3.Location = New Point(Me.Width - (Me.Label1.Width + 2), Me.Label1.Top)
            Me.Label4.Location = New Point(Me.Label3.Left, CInt(Me.Height / 2 - (Me.Label1.Height / 2 + 1)))
            Me.Label5.Location = New Point(Me.Label4.Left, Me.Height - (Me.Label1.Height + 2))
            Me.Label6.Location = New Point(Me.Label2.Left, Me.Label5.Top)
            Me.Label7.Location = New Point(Me.Label1.Left, Me.Label6.Top)
            Me.Label8.Location = New Point(Me.Label1.Left, Me.Label4.Top)
            ' Centres the caption horizontally on the same row as the east handle.
            Me.Label9.Location = New Point(CInt((Me.Width - Me.Label9.Width) / 2 + 1), Me.Label4.Top)

            ' A new resizer is created on each call and given to all nine labels.
            Dim Resizer = New WindowPictureBoxResizer(Me)

            Me.Label1.Subscribe(Resizer)
            Me.Label2.Subscribe(Resizer)
            Me.Label3.Subscribe(Resizer)
            Me.Label4.Subscribe(Resizer)
            Me.Label5.Subscribe(Resizer)
            Me.Label6.Subscribe(Resizer)
            Me.Label7.Subscribe(Resizer)
            Me.Label8.Subscribe(Resizer)
            Me.Label9.Subscribe(Resizer)

            Me.Label1.Mode = WindowPictureBoxLabelMode.NW
            Me.Label2.Mode = WindowPictureBoxLabelMode.N
            Me.Label3.Mode = WindowPictureBoxLabelMode.NE
            Me.Label4.Mode = WindowPictureBoxLabelMode.E
            Me.Label5.Mode = WindowPictureBoxLabelMode.SE
            Me.Label6.Mode = WindowPictureBoxLabelMode.S
            Me.Label7.Mode = WindowPictureBoxLabelMode.SW
            Me.Label8.Mode = WindowPictureBoxLabelMode.W
            Me.Label9.Mode = WindowPictureBoxLabelMode.Center
            Me.SetEventHandler()
        Catch ex As Exception
            Console.Write("SetLabel Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' gBusyFlag is set around the DisplayWindow and AttachToBorder calls in this class. Resizes
    ''' caused there therefore do not re-run SetLabel.
    ''' </summary>
    Private Sub WindowPictureBox_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If gBusyFlag Then
                Return
            End If
            Me.SetLabel()
        Catch ex As Exception
            Console.Write("WindowPictureBox_Resize Error !!! =" & ex.Message)
        End Try
    End Sub
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        Try
            Me.VisibleLabel(True)
        Catch ex As Exception
            Console.Write("Label9_Click Error !!! =" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Label Event"

    ''' <summary>
    ''' Removing first keeps each handler attached once, even though SetLabel calls this repeatedly.
    ''' Label9 forwards down, move and up to the box's own handlers, so dragging the caption moves
    ''' the whole box.
    ''' </summary>
    Private Sub SetEventHandler()
        Me.RemoveEventHandler()
        AddHandler Me.Label1.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label2.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label3.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label4.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label5.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label6.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label7.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label8.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        AddHandler Me.Label1.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label2.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label3.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label4.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label5.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label6.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label7.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label8.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        AddHandler Me.Label9.MouseDown, AddressOf Me.WindowPictureBox_MouseDown
        AddHandler Me.Label9.MouseMove, AddressOf Me.WindowPictureBox_MouseMove
        AddHandler Me.Label9.MouseUp, AddressOf Me.WindowPictureBox_MouseUp
        ' Label9 presses also set Mode through Pic_MouseDown. That method tests the box's Cursor,
        ' not the label's.
        AddHandler Me.Label9.MouseDown, AddressOf Me.Pic_MouseDown
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler Me.Label1.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label2.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label3.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label4.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label5.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label6.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label7.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label8.MouseUp, AddressOf Me.WindowPictureBoxLabel_MouseUp
        RemoveHandler Me.Label1.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label2.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label3.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label4.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label5.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label6.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label7.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label8.MouseDown, AddressOf Me.WindowPictureBoxLabel_MouseDown
        RemoveHandler Me.Label9.MouseDown, AddressOf Me.WindowPictureBox_MouseDown
        RemoveHandler Me.Label9.MouseMove, AddressOf Me.WindowPictureBox_MouseMove
        RemoveHandler Me.Label9.MouseUp, AddressOf Me.WindowPictureBox_MouseUp
        RemoveHandler Me.Label9.MouseDown, AddressOf Me.Pic_MouseDown
    End Sub

    ''' <summary>
    ''' 内包するLabelコントロールへの処理を内包してはいけない
    ''' </summary>
    Private Sub WindowPictureBoxLabel_MouseUp(sender As Object, e As MouseEventArgs)
        ' A handle release takes the same commit path as a release on the box.
        Me.ApplyPositionAndSizeToUnit()
    End Sub

    ''' <summary>
    ''' 内包するLabelコントロールへの処理を内包してはいけない
    ''' </summary>
    Private Sub WindowPictureBoxLabel_MouseDown(sender As Object, e As MouseEventArgs)

        ' Snapshots the bounds when a handle is pressed. Mode is not set here.
        Me.UpdatePreviousFormWindowRectangle()
    End Sub

    ''' <summary>
    ''' Runs the same two steps as WindowPictureBox_MouseUp: select, then commit.
    ''' </summary>
    Private Sub ApplyPositionAndSizeToUnit()
        Me.RaiseWindowSelect() 'Pic_MouseUp内でRaiseWindowSelectが実行されないのでここでも実行
        Me.Pic_MouseUp()
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the video and audio channel for this window in stVideoCh and stAudioCh by
    ''' zero-based index. Both setters repaint.
    ''' </summary>
    Private Sub SetInputChannle()
        Me.InputNo = stVideoCh(Me.WindowIndex)
        Me.InputAudioNo = stAudioCh(Me.WindowIndex)
    End Sub
#Region "Picture Event"
    ''' <summary>
    ''' If the bounds match the snapshot, the mode goes back to Wait and nothing is sent. Otherwise,
    ''' outside Wait mode, a changed size is sent first. With the size unchanged and snapping on,
    ''' the attacher runs. A changed position is then sent unless the attacher reported success. If
    ''' anything was sent, the box is redrawn from Output, and WindowChanged is raised.
    ''' </summary>
    Public Sub Pic_MouseUp()
        Dim bRet As Boolean
        Try
            Dim bMoveFlag As Boolean = False
            If Me.Attacher Is Nothing Then
                Return
            End If
            If Me.IsModeNode Then
                Me.Mode = WindowPictureBoxMode.Wait
                Return
            End If
            Select Case Me.Mode
                ' Move and Resize take the same path. What gets sent depends only on the
                ' comparison with the snapshot.
                Case Is <> WindowPictureBoxMode.Wait
                    ' A resize from the left or top edge changes both size and position. bRet is
                    ' still False there, so the position is sent as well.
                    If Me.IsDefferentSize Then
                        Dim sizeInVideoPixel As XYValueObject = Me.SizeInVideoPixel
                        Client.SendOutputSize(Me.WindowNumber, sizeInVideoPixel)
                        bMoveFlag = True
                    ElseIf Me.IsAttachToBorder Then
                        bRet = Me.AttachToBorder()
                    End If

                    If bRet = False Then
                        ' Example: a drag from Left 100 to 120 with the same size and snapping off
                        ' skips the size branch and sends only the converted position.
                        If Me.IsDefferentPosition Then
                            Dim converter As ApplicationFormPixelConverter = Me.CreateConverter
                            Dim formPosition As XYValueObject = New XYValueObject(Me.Left, Me.Top)
                            Dim positionInVideoPixel = converter.ConvertToVideoPixel(formPosition)
                            Me.Client.SendOutputPosition(Me.WindowNumber, positionInVideoPixel)
                            bMoveFlag = True
                        End If
                    Else
                        bMoveFlag = True
                    End If

                    If bMoveFlag = True Then
                        ' The busy flag keeps the Resize handler from re-laying out the labels
                        ' while DisplayWindow moves and sizes the box.
                        gBusyFlag = True
                        Me.DisplayWindow()
                        gBusyFlag = False
                    End If
                    Me.Mode = WindowPictureBoxMode.Wait
                    RaiseWindowChanged()
            End Select
            Console.Write("Pic_MouseUp!!!")
        Catch ex As Exception
            Console.Write("Pic_MouseUp Error !!! =" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An Arrow cursor means a plain drag, and any other cursor means a resize. WindowSelected is
    ''' raised for every button, not only the left one.
    ''' </summary>
    Public Sub Pic_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                If Me.Cursor = Cursors.Arrow Then
                    Me.Mode = WindowPictureBoxMode.Move
                Else
                    Me.Mode = WindowPictureBoxMode.Resize
                End If
            End If
            Me.RaiseWindowSelected()
        Catch ex As Exception
            Console.Write("Pic_MouseDown Error !!! =" & ex.Message)
        End Try
    End Sub

#End Region
#End Region

#Region "Method"
    ''' <summary>
    ''' Wraps the attacher in the busy flag. If an exception occurs, it is logged and False is
    ''' returned.
    ''' </summary>
    Public Function AttachToBorder() As Boolean
        Dim ret As Boolean
        Try

            gBusyFlag = True

            ret = False
            ret = Me.AttachPositionByBorder

            gBusyFlag = False
        Catch ex As Exception
            Console.Write("mCheckAttract2 Error !!! =" & ex.Message)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Lets the adjuster fit the size to the border and notifies listeners. Before Subscribe the
    ''' Adjuster getter throws, and nothing here catches it.
    ''' </summary>
    Public Sub AdjustSizeByBorder()
        Me.Adjuster.AdjustSizeToBorder(Me)
        Me.RaiseWindowChanged()
    End Sub

    ''' <summary>
    ''' CBool converts the attacher's result into the success flag that Pic_MouseUp uses to skip
    ''' sending the position.
    ''' </summary>
    Public Function AttachPositionByBorder() As Boolean
        Return CBool(Me.Attacher.AttachPositionToBorder(Me))
    End Function


    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
    End Sub
#End Region

#Region "Private Method"

    ''' <summary>
    ''' True only when all four bounds equal the snapshot, i.e. the press ended without moving or
    ''' resizing.
    ''' </summary>
    Private Function IsModeNode() As Boolean
        Dim isMode As Boolean
        If PreviousRectangleSetting.Top = Me.Top _
            And PreviousRectangleSetting.Left = Me.Left _
            And PreviousRectangleSetting.Width = Me.Width _
            And PreviousRectangleSetting.Height = Me.Height Then
            isMode = True
        Else
            isMode = False
        End If
        Return isMode
    End Function


    ''' <summary>
    ''' True when the width or the height differs from the snapshot.
    ''' </summary>
    Private Function IsDefferentSize() As Boolean
        Dim isDifferent As Boolean
        If PreviousRectangleSetting.Width <> Me.Width _
            Or PreviousRectangleSetting.Height <> Me.Height Then
            isDifferent = True
        Else
            Console.WriteLine("IsDefferentSize:" & Me.Width)
        End If
        Return isDifferent
    End Function

    ''' <summary>
    ''' True when Top or Left differs from the snapshot.
    ''' </summary>
    Private Function IsDefferentPosition() As Boolean
        Dim isDifferent As Boolean
        If PreviousRectangleSetting.Top <> Me.Top _
            Or PreviousRectangleSetting.Left <> Me.Left Then
            isDifferent = True
        End If
        Return isDifferent
    End Function

#End Region


#Region "Display"


    ''' <summary>
    ''' Styles the eight handles as 10x10 white bordered boxes. Each gets the resize cursor matching
    ''' its corner or edge, e.g. Label1 and Label5 share SizeNWSE. Label9 auto-sizes and gets its
    ''' text from Paint.
    ''' </summary>
    Private Sub WindowPictureBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            With Me.Label1
                .Size = New Size(10, 10)
                .AutoSize = False
                .Text = "1"
                .BackColor = Color.White
                .BorderStyle = BorderStyle.FixedSingle
                .Text = ""
                .Cursor = Cursors.SizeNWSE
            End With
            With Me.Label2
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "2"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeNS
            End With
            With Me.Label3
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "3"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeNESW
            End With
            With Me.Label4
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "4"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeWE
            End With
            With Me.Label5
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "5"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeNWSE
            End With
            With Me.Label6
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "6"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeNS
            End With
            With Me.Label7
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "7"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeNESW
            End With
            With Me.Label8
                .Size = Me.Label1.Size
                .AutoSize = False
                .Text = "8"
                .BackColor = Me.Label1.BackColor
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.SizeWE
            End With
            With Me.Label9
                .Size = New Size(Me.Label1.Width * 2, Me.Label1.Height)
                .AutoSize = True
                .Text = Me.WindowIndex
                .BackColor = Color.White
                .BorderStyle = BorderStyle.FixedSingle
                .BorderStyle = Me.Label1.BorderStyle
                .Text = ""
                .Cursor = Cursors.Default
            End With

        Catch ex As Exception
            Console.Write("WindowPictureBox_Load Error !!! =" & ex.Message)
        End Try
    End Sub


#End Region


#Region "WindowDisplay"


    ''' <summary>
    ''' Asks the unit for the current output settings, reloads the channels and lays the box out
    ''' from Output. It then limits the box to between a quarter and four times the combination
    ''' size. For example, 960x540 gives a minimum of 240x135 and a maximum of 3840x2160.
    ''' </summary>
    Public Sub UpdateDisplay()
        'ウインドウ出力設定取得
        Me.Client.RequestVideoOutputToUnit()

        'スイッチング用のチャンネル設定
        Me.SetInputChannle()

        'ウインドウ再描画
        Me.DisplayWindow()
        Dim obj As XYValueObject = Me.CaluculateCombinationVideoSizePixelInForm
        ' Fix(x + 0.5) rounds halves up for positive values. For example, 961/4 = 240.25 becomes
        ' 240.
        Me.MinimumSize = New Size(Fix(obj.X / 4 + 0.5), Fix(obj.Y / 4 + 0.5))
        Me.MaximumSize = New Size(Fix(obj.X * 4 + 0.5), Fix(obj.Y * 4 + 0.5))
    End Sub

    ''' <summary>
    ''' pMode 0 applies both position and size, 1 only position and 2 only size. Any other value
    ''' computes the size but applies nothing.
    ''' </summary>
    Public Sub UpdateSize(pMode As Integer)
        Try

            'ピクチャーボックスのサイズ計算
            'pMode = 0 : X Y W H
            'pMode = 1 : X Y
            'pMode = 2 : W H

            If pMode = 0 Or pMode = 1 Then 'X Y
                Dim pos = Me.CaluculateWindowPositionPixelInForm
                Me.Top = pos.Y
                Me.Left = pos.X
            End If

            Dim obj As XYValueObject = Me.CaluculateWindowSizePixelInForm()

            If pMode = 0 Or pMode = 2 Then 'W H
                Me.Width = obj.X
                Me.Height = obj.Y
            End If

        Catch ex As Exception
            Console.WriteLine("mRatioCalcWindow " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A window flagged invisible with a zero position and size is hidden without layout. Otherwise
    ''' the bounds come from Output and the box is shown in its colour only when the flag is 0. Any
    ''' other flag value leaves it laid out but hidden.
    ''' </summary>
    Public Sub DisplayWindow()

        '位置
        If gVideoFunction.WindowInvisible(Me.WindowIndex) = 1 _
            And Output(Me.WindowIndex).PosH = 0 _
            And Output(Me.WindowIndex).PosV = 0 _
            And Output(Me.WindowIndex).SizeH = 0 _
            And Output(Me.WindowIndex).SizeV = 0 Then
            Me.Visible = False
            Return
        End If


        Me.UpdateSize(0)

        If gVideoFunction.WindowInvisible(Me.WindowIndex) = 0 Then
            Me.Visible = True
            Me.BackColor = Me.WindowColor
        Else
            Me.Visible = False
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Colour chosen by the loader for this window index, applied when DisplayWindow shows the box.
    ''' </summary>
    Private ReadOnly Property WindowColor As Color
        Get
            Return Me.Loader.GetWindowColor(Me.WindowIndex)
        End Get
    End Property


    ''' <summary>
    ''' Halves each dimension, so the window covers a quarter of the area. Fix truncates, e.g.
    ''' 1919/2 = 959.5 gives 959. Only the size is sent, and the position is left as it is.
    ''' </summary>
    Public Sub SetQuarterSizeToWindow()

        Dim nVideoV As Integer = Fix(Me.ConbinationVideoVerticalPixel / 2.0)
        Dim nVideoH As Integer = Fix(Me.ConbinationVideoHorizontalPixel / 2.0)

        Me.Client.SendOutputSize(Me.WindowIndex + 1, nVideoH, nVideoV)

        gBusyFlag = True
        Me.DisplayWindow()
        gBusyFlag = False

        Me.RaiseWindowChanged()
    End Sub

    ''' <summary>
    ''' Sends the full combination resolution together with position (0,0), then redraws and
    ''' notifies listeners the same way as the quarter size.
    ''' </summary>
    Public Sub SetFullSizeToWindow()
        Dim nVideoV As Integer = Me.ConbinationVideoVerticalPixel
        Dim nVideoH As Integer = Me.ConbinationVideoHorizontalPixel

        Me.Client.SendOutputSize(Me.WindowIndex + 1, nVideoH, nVideoV)
        Me.Client.SendOutputPosition(Me.WindowIndex + 1, 0, 0)

        gBusyFlag = True
        Me.DisplayWindow()
        gBusyFlag = False

        Me.RaiseWindowChanged()
    End Sub

    ''' <summary>
    ''' Draws straight onto the control. It clears to the output's background colour, lays a 5
    ''' percent hatch of LineColor over it and draws a 2-pixel border. Only BackColor persists,
    ''' because the Paint handler does not repeat the hatch or the border.
    ''' </summary>
    Public Sub SetWindowBackColor()
        Dim g As System.Drawing.Graphics = Nothing
        Dim f As System.Drawing.Brush = Nothing
        Dim p As Drawing.Pen = Nothing
        Try

            Dim bc As Drawing.Color

            g = Me.CreateGraphics()
            p = New Drawing.Pen(Me.LineColor, 2)

            Dim nR As Integer = Output(Me.WindowIndex).BackColor.Red
            Dim nG As Integer = Output(Me.WindowIndex).BackColor.Green
            Dim nB As Integer = Output(Me.WindowIndex).BackColor.Blue

            ' RGB packs the three components into an OLE colour, which FromOle turns back into a
            ' Color.
            bc = ColorTranslator.FromOle(RGB(nR, nG, nB))

            g.Clear(bc)

            f = New Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.Percent05, Me.LineColor, ColorTranslator.FromOle(RGB(nR, nG, nB)))

            Me.BackColor = bc
            g.FillRectangle(f, 0, 0, Me.Width, Me.Height)
            g.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1)

        Catch ex As Exception
            Console.Write("SetWindowBackColor Error !!! =" & ex.Message)
        Finally
            ' Each drawing object is disposed if it was created, even when drawing failed partway.
            If g IsNot Nothing Then
                g.Dispose()
                g = Nothing
            End If

            If p IsNot Nothing Then
                p.Dispose()
                p = Nothing
            End If

            If f IsNot Nothing Then
                f.Dispose()
                f = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Captures the current bounds for the later comparison in Pic_MouseUp.
    ''' </summary>
    Private Sub UpdatePreviousFormWindowRectangle()
        Dim pRectangle As tagRect
        pRectangle.Top = Me.Top
        pRectangle.Left = Me.Left
        pRectangle.Width = Me.Width
        pRectangle.Height = Me.Height
        Me.PreviousRectangleSetting = pRectangle
    End Sub


    ''' <summary>
    ''' Raises the same WindowSelected event as RaiseWindowSelected.
    ''' </summary>
    Private Sub RaiseWindowSelect()
        RaiseEvent WindowSelected(Me, New EventArgs())
    End Sub

    ''' <summary>
    ''' Every caller gets a new converter built from the front panel and the combination output
    ''' number.
    ''' </summary>
    Private Function CreateConverter() As ApplicationFormPixelConverter
        Return ApplicationFormPixelConverter.CreateConverter(Me.CombinationFrontPanel, Me.CombinationVideoOutputNumber)
    End Function

    ''' <summary>
    ''' False when the panel is unset or converter creation throws InvalidOperationException. Other
    ''' exceptions propagate, and the test converter is discarded.
    ''' </summary>
    Private Function IsCanCreateConverter() As Boolean
        Try
            If Me.CombinationFrontPanel Is Nothing Then
                Return False
            End If

            ApplicationFormPixelConverter.CreateConverter(Me.CombinationFrontPanel, Me.CombinationVideoOutputNumber)
            Return True
        Catch ex As InvalidOperationException
            Return False
        End Try
    End Function

    Private Sub RaiseWindowChanged()
        RaiseEvent WindowChanged(Me, New EventArgs)
    End Sub
    Private Sub RaiseWindowSelected()
        RaiseEvent WindowSelected(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Previous minus current, so positive values mean the pointer moved left or up. MouseMove
    ''' subtracts them from Left and Top.
    ''' </summary>
    Private Function CalculateMovedValue(ByVal e As MouseEventArgs) As XYValueObject
        Dim movedX As Integer = Me.PreviousPositionX - e.X
        Dim movedY As Integer = Me.PreviousPositionY - e.Y
        Return New XYValueObject(movedX, movedY)
    End Function

    ''' <summary>
    ''' Windows 1 to 4 map to output 1, and every other number, including 0 or below, maps to output
    ''' 5.
    ''' </summary>
    Public ReadOnly Property CombinationVideoOutputNumber As Integer
        Get
            If Me.WindowNumber <= 4 Then
                Return 1
            Else
                Return 5
            End If
        End Get
    End Property
End Class
End Namespace
