' Manages the WindowPictureBox controls on one CombinationVideoFrontPanel2: Add subscribes each
' box to the group and routes its WindowSelected event so that only the selected box keeps its
' label visible. Stacking order flows both ways: SetZOrder reads the panel's control order, sends
' it to the WindowSettingClient and redraws everything, while VisibleZOrder restacks the boxes
' from gVideoFunction.WindowPriority over the channel range chosen by
' WindowPictureBoxChannlelIndexes.Create. UpdateDisplayWindowALL redraws the grid background, then
' each box, then restacks. The edge-snap helpers share mAttractIndex, which IfNeedAttractWindow
' sets before each call.
Namespace TordaFen
Public Class WindowPictureBoxGroup
    ''' <summary>
    ''' A box's position here is its window index: Add appends, so the first box added is 0, and the
    ''' priority lookup, BringToFront and SendToBack all index by it.
    ''' </summary>
    Private Property PictureBoxes As New List(Of WindowPictureBox)
    Private Property LineColor As Color
    Private Property CombinationVideoFrontPanel As CombinationVideoFrontPanel2
    Private Property Client As WindowSettingClient
    Private Property CombinationVideoGrid As CombinationVideoGrid
    ''' <summary>
    ''' Index of the box under comparison; IfNeedAttractWindow sets it before each edge check, and
    ''' the check reads it rather than taking an argument, so it must be set first.
    ''' </summary>
    Private mAttractIndex As Int32

    ''' <summary>
    ''' When 1, VisibleZOrder brings only the first box to the front instead of restacking by
    ''' priority.
    ''' </summary>
    Property OperationMode As Int32
    Property stSelectColor As Color
    Property stWindowColor As Color
    Property stGridColor As Color
    Property stHideColor As Color
    ReadOnly Property WindowCount As Int32
        Get
            If (PictureBoxes Is Nothing) Then Throw New InvalidOperationException
            Return PictureBoxes.Count
        End Get
    End Property

    Public ReadOnly Property SelectedWindow As WindowPictureBox
        Get
            For Each dPictureBox In PictureBoxes
                If dPictureBox.IsSelect Then Return dPictureBox
            Next
            Return Nothing
        End Get
    End Property

    Public Sub New(initClient As WindowSettingClient, initCombinationVideoFrontPanel As CombinationVideoFrontPanel2, initCombinationVideoGrid As CombinationVideoGrid)
        Client = initClient
        CombinationVideoFrontPanel = initCombinationVideoFrontPanel
        LineColor = Color.Gray
        Me.CombinationVideoGrid = initCombinationVideoGrid
    End Sub

    Public Sub Add(windowPictureBox As WindowPictureBox)
        PictureBoxes.Add(windowPictureBox)
        ' Adding the same box twice lists it twice and attaches HiddenLabelToExceptTarget twice;
        ' the box also receives this group, the grid, the panel and the client.
        windowPictureBox.Subscribe(Me, CombinationVideoGrid, CombinationVideoFrontPanel, Client)
        AddHandler windowPictureBox.WindowSelected, AddressOf HiddenLabelToExceptTarget
    End Sub

    Public Function SetZOrder() As String
        ' Filled in the panel's Controls order, where Windows Forms keeps the topmost control at
        ' index 0, so window numbers run front to back: pic3 on top, then pic1, pic4, pic2 gives
        ' {3, 1, 4, 2}.
        Dim dPriorities(WindowCount - 1) As Integer
        Dim dIndex As Integer = 0
        Dim dCount As Integer = 0
        Dim dCtrl As Control
        Dim dPanelID As Integer = 0

        For Each dCtrl In CombinationVideoFrontPanel.Controls()
            dPanelID += 1
            ' The exact-type test skips subclasses; a box named other than pic1 to pic4 does not
            ' advance dIndex, which leaves a trailing slot at 0.
            If dCtrl.GetType Is GetType(WindowPictureBox) Then
                Select Case dCtrl.Name
                    Case "pic1"
                        dPriorities(dIndex) = 1
                        dIndex += 1
                    Case "pic2"
                        dPriorities(dIndex) = 2
                        dIndex += 1
                    Case "pic3"
                        dPriorities(dIndex) = 3
                        dIndex += 1
                    Case "pic4"
                        dPriorities(dIndex) = 4
                        dIndex += 1
                    Case Else
                End Select
                dCount += 1
            End If
        Next dCtrl

        Client.SendWindowPriority(dPriorities)
        ' gBusyFlag is True only while the redraw runs; the Finally block clears it even if
        ' UpdateDisplayWindowALL throws.
        gBusyFlag = True
        Try
            UpdateDisplayWindowALL()
        Finally
            gBusyFlag = False
        End Try


        ' Always returns Nothing; callers use SetZOrder only for its effects.
        SetZOrder = Nothing
        Console.WriteLine("SetZOrder")
        Exit Function

    End Function


    Public Sub VisibleZOrder()
        If OperationMode = 1 Then
            PictureBoxes(0).BringToFront()
        Else
            ' Each box in turn goes to the back, so priority 1 is sent back first and ends above
            ' the rest: with three boxes the stack reads 1, 2, 3 from the top. Every slot must
            ' hold a box, or reading WindowNumber fails.
            For Each dPictureBox In CreateWindowPuctureBoxByPriority()
                Console.WriteLine(dPictureBox.WindowNumber)
                dPictureBox.SendToBack()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Redraws the grid into a fresh panel-sized bitmap and installs it as the panel's background
    ''' image.
    ''' </summary>
    Sub DrawAtcGrd()
        'This module draws the grid lines on the form according to the format selected.

        Dim dWidth As Int32
        Dim dHeigth As Int32
        Dim dX As Int32 'Vertical - Loop Vertical grid lines
        Dim dY As Int32 'Horizontal - Loop Horizontal grid lines
        Dim dWey As Int32 'Current vertical point
        Dim dUbY As Int32 'Horizontal point 
        Dim dUbX As Int32 'Vertical point
        Dim dWex As Int32 'Current horizontal point
        Dim dLocationTop As Int32
        Dim dLocationLeft As Int32
        Dim dBitmap As Bitmap
        Dim dGraphics As Graphics
        Dim distSelectPen As Pen

        ' Create a bitmap with the exact size of the PANEL APPAREANCE SCREEN
        dBitmap = New Bitmap(CombinationVideoFrontPanel.Width, CombinationVideoFrontPanel.Height)
        dGraphics = Graphics.FromImage(dBitmap)
        ' RGB packs Output(0)'s back color into an OLE value, and FromOle turns it back into a
        ' Color, which matches SetPanelBackColor.
        dGraphics.Clear(ColorTranslator.FromOle(RGB(Output(0).BackColor.Red, Output(0).BackColor.Green, Output(0).BackColor.Blue)))
        distSelectPen = New Pen(stGridColor, 1.5)
        distSelectPen.DashStyle = Drawing2D.DashStyle.Solid

        '2013.4.29 再修正 Start
        dWidth = CombinationVideoFrontPanel.Width / CombinationVideoGrid.GridH
        ' VB's / divides as Double and the value is rounded into Int32: width 641 with GridH 4
        ' gives 160.25, stored as 160. A grid count of 0 gives infinity, and that conversion
        ' overflows.
        dHeigth = CombinationVideoFrontPanel.Height / CombinationVideoGrid.GridV

        dLocationTop = 0
        dUbY = CombinationVideoFrontPanel.Height
        ' Each pass draws a full-height vertical line at x = dWidth * dY: width 640 with GridH 4
        ' gives 0, 160, 320 and 480, and the border rectangle draws the right edge.
        For dY = 0 To CombinationVideoGrid.GridH - 1
            dWey = dWidth * dY
            dUbX = dWey
            dGraphics.DrawLine(distSelectPen, dWey, dLocationTop, dUbX, dUbY)
        Next

        ' from left to right
        dLocationLeft = 0
        dUbX = CombinationVideoFrontPanel.Width
        ' Full-width horizontal lines at y = dHeigth * dX, the first at y = 0.
        For dX = 0 To CombinationVideoGrid.GridV - 1
            dWex = dHeigth * dX
            dUbY = dWex
            dGraphics.DrawLine(distSelectPen, dLocationLeft, dWex, dUbX, dUbY)
        Next

        ' Draw a rectangle on the bitmap with size of the PANEL APPAREANCE SCREEN
        dGraphics.DrawRectangle(distSelectPen, 0, 0, CombinationVideoFrontPanel.Width - 1, CombinationVideoFrontPanel.Height - 1)
        ' The old image is disposed only after the swap, so the panel never shows a disposed
        ' image; the new bitmap stays undisposed because the panel now holds it.
        Dim dOldImage As Image = CombinationVideoFrontPanel.BackgroundImage
        CombinationVideoFrontPanel.BackgroundImage = dBitmap
        If dOldImage IsNot Nothing Then dOldImage.Dispose()

        ' Dispose of objects
        If dGraphics IsNot Nothing Then
            dGraphics.Dispose()
            dGraphics = Nothing
        End If
        If distSelectPen IsNot Nothing Then
            distSelectPen.Dispose()
            distSelectPen = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The grid is redrawn first, then each box from the highest index down to 0, and VisibleZOrder
    ''' runs last so that priority stacking is applied after every update.
    ''' </summary>
    Sub UpdateDisplayWindowALL()
        Dim dIndex As Int32
        SetPanel()
        For dIndex = WindowCount - 1 To 0 Step -1
            PictureBoxes(dIndex).UpdateDisplay()
        Next
        VisibleZOrder()
    End Sub

    '2013.4.22 Add For Z-Order---------------------------------------------------------------------S
    Sub BringToFront(pWindowNo As Int32)
        ' The control moves before SetZOrder runs because SetZOrder reads the new stacking from
        ' the panel's Controls order.
        PictureBoxes(pWindowNo).BringToFront()
        SetZOrder()
    End Sub
    Sub SendToBack(pWindowNo As Int32)
        PictureBoxes(pWindowNo).SendToBack()
        SetZOrder()
    End Sub
    ''2013.4.22 Add For Z-Order---------------------------------------------------------------------E

    Public Sub SetPanelBackColor(pPanel As Panel)
        pPanel.BackColor = ColorTranslator.FromOle(RGB(Output(0).BackColor.Red, Output(0).BackColor.Green, Output(0).BackColor.Blue))
    End Sub

    Sub SetPanel()
        Dim dResStatus As Int32

        ' Get resolution status
        dResStatus = Output(0).ResolutionStatus - 1

        DrawAtcGrd()

    End Sub

    ''' <summary>
    ''' pMode 0 to 3 picks the top, right, bottom or left check, and any other value returns False.
    ''' Each box whose index differs from WindowIndex is tested in turn, and a snap moves
    ''' windowPictureBox before the next test, but only the last test's result is returned; an
    ''' exception is written to the console.
    ''' </summary>
    Private Function IfNeedAttractWindow(pMode As Int32, windowPictureBox As WindowPictureBox) As Boolean
        Dim dSelected(1) As Boolean
        Dim dSelect1 As Int32
        Try
            IfNeedAttractWindow = False
            For dSelect1 = 0 To WindowCount - 1
                If dSelect1 <> windowPictureBox.WindowIndex Then
                    mAttractIndex = dSelect1
                    Select Case pMode
                        Case 0
                            IfNeedAttractWindow = IfNeedAttractWindowTop(pMode, windowPictureBox)
                        Case 1
                            IfNeedAttractWindow = mCheckAttractWindowRight(pMode, windowPictureBox)
                        Case 2
                            IfNeedAttractWindow = mCheckAttractWindowBottom(pMode, windowPictureBox)
                        Case 3
                            IfNeedAttractWindow = mCheckAttractWindowLeft(pMode, windowPictureBox)
                    End Select
                End If
            Next
        Catch ex As Exception
            Console.Write("mCheckAttractWindow Error !!! =" & ex.Message)
        End Try

    End Function

    Private Function IfNeedAttractWindowTop(pMode As Int32, windowPictureBox As WindowPictureBox) As Boolean
        Dim dSelected(1) As Boolean
        Dim dSelect1 As Int32 = mAttractIndex
        Try
            dSelected(0) = False
            dSelected(1) = False

            ' Holds only when the other box's Bottom equals this box's Top exactly, that is, when
            ' the boxes already touch.
            If PictureBoxes(dSelect1).Bottom <= windowPictureBox.Top AndAlso windowPictureBox.Top <= PictureBoxes(dSelect1).Bottom Then
                dSelected(0) = True

                ' Horizontal overlap: this box's left or right edge lies within the other's span,
                ' or the other's left edge lies within this box; another box at x 0 to 100 with
                ' this box's Left at 80 matches.
                If PictureBoxes(dSelect1).Left <= windowPictureBox.Left And windowPictureBox.Left <= PictureBoxes(dSelect1).Right Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Left <= windowPictureBox.Right And windowPictureBox.Right <= PictureBoxes(dSelect1).Left + PictureBoxes(dSelect1).Width Then
                    dSelected(1) = True
                ElseIf windowPictureBox.Left <= PictureBoxes(dSelect1).Left And PictureBoxes(dSelect1).Left <= windowPictureBox.Right Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Left <= windowPictureBox.Right And windowPictureBox.Right <= PictureBoxes(dSelect1).Left + PictureBoxes(dSelect1).Width Then
                    dSelected(1) = True
                End If
            End If

            If dSelected(0) And dSelected(1) Then
                windowPictureBox.Top = PictureBoxes(dSelect1).Bottom
                IfNeedAttractWindowTop = True
            End If

        Catch ex As Exception
            Console.Write("mCheckAttractWindow Error !!! =" & ex.Message)
        End Try

    End Function

    Private Function mCheckAttractWindowRight(pMode As Int32, windowPictureBox As WindowPictureBox) As Boolean
        Dim dSelected(1) As Boolean
        Dim dSelect1 As Int32 = mAttractIndex
        Try
            dSelected(0) = False
            dSelected(1) = False

            ' The other box must not sit at x = 0, and this box must lie wholly to its left, at
            ' any distance, to be pulled flush.
            If PictureBoxes(dSelect1).Left <> 0 AndAlso windowPictureBox.Right <= PictureBoxes(dSelect1).Left Then
                dSelected(0) = True

                If PictureBoxes(dSelect1).Top <= windowPictureBox.Bottom AndAlso windowPictureBox.Bottom <= PictureBoxes(dSelect1).Top Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Top <= windowPictureBox.Bottom AndAlso windowPictureBox.Bottom <= PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height Then
                    dSelected(1) = True
                ElseIf windowPictureBox.Top <= PictureBoxes(dSelect1).Top AndAlso PictureBoxes(dSelect1).Top <= windowPictureBox.Bottom Then
                    dSelected(1) = True
                ElseIf windowPictureBox.Top <= PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height AndAlso PictureBoxes(dSelect1).Top - PictureBoxes(dSelect1).Height <= windowPictureBox.Bottom Then
                    dSelected(1) = True
                End If
            End If

            If dSelected(0) And dSelected(1) Then
                ' Another box's Left of 400 and this box's Width of 120 give Left 280, which puts
                ' the right edge on the other box's left edge.
                windowPictureBox.Left = PictureBoxes(dSelect1).Left - windowPictureBox.Width
                mCheckAttractWindowRight = True
            End If

        Catch ex As Exception
            Console.Write("mCheckAttractWindow Error !!! =" & ex.Message)
        End Try

    End Function

    Private Function mCheckAttractWindowBottom(pMode As Int32, windowPictureBox As WindowPictureBox) As Boolean
        Dim dSelected(1) As Boolean
        Dim dSelect1 As Int32 = mAttractIndex
        Try
            dSelected(0) = False
            dSelected(1) = False

            ' Like the right check, but vertical: the other box must not sit at y = 0, and this
            ' box must lie wholly above it.
            If PictureBoxes(dSelect1).Top <> 0 AndAlso windowPictureBox.Bottom <= PictureBoxes(dSelect1).Top Then
                dSelected(0) = True

                ' Overlap is judged by the right edge only: it falls within the other box, or it
                ' lies past the other's right edge while the other's left edge is at or before it.
                If PictureBoxes(dSelect1).Left <= windowPictureBox.Right AndAlso windowPictureBox.Right <= PictureBoxes(dSelect1).Right Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Left <= windowPictureBox.Right AndAlso windowPictureBox.Right <= PictureBoxes(dSelect1).Right Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Left <= windowPictureBox.Right AndAlso windowPictureBox.Right <= PictureBoxes(dSelect1).Right Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Left <= windowPictureBox.Right AndAlso PictureBoxes(dSelect1).Right <= windowPictureBox.Right Then
                    dSelected(1) = True
                End If
            End If

            If dSelected(0) And dSelected(1) Then
                ' Another box's Top of 300 and this box's Height of 100 give Top 200.
                windowPictureBox.Top = PictureBoxes(dSelect1).Top - windowPictureBox.Height
                mCheckAttractWindowBottom = True
            End If

        Catch ex As Exception
            Console.Write("mCheckAttractWindow Error !!! =" & ex.Message)
        End Try

    End Function

    Private Function mCheckAttractWindowLeft(pMode As Int32, windowPictureBox As WindowPictureBox) As Boolean
        Dim dSelected(1) As Boolean
        Dim dSelect1 As Int32 = mAttractIndex
        Try
            dSelected(0) = False
            dSelected(1) = False

            ' Holds only when the other box's Right equals this box's Left exactly.
            If PictureBoxes(dSelect1).Right <= windowPictureBox.Left AndAlso windowPictureBox.Left <= PictureBoxes(dSelect1).Right Then
                dSelected(0) = True

                If PictureBoxes(dSelect1).Top <= windowPictureBox.Top AndAlso windowPictureBox.Top <= PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height Then
                    dSelected(1) = True
                ElseIf PictureBoxes(dSelect1).Top <= windowPictureBox.Bottom AndAlso windowPictureBox.Bottom <= PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height Then
                    dSelected(1) = True
                ElseIf windowPictureBox.Top <= PictureBoxes(dSelect1).Top AndAlso PictureBoxes(dSelect1).Top <= windowPictureBox.Bottom Then
                    dSelected(1) = True
                ElseIf windowPictureBox.Top <= PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height AndAlso PictureBoxes(dSelect1).Top + PictureBoxes(dSelect1).Height <= windowPictureBox.Bottom Then
                    dSelected(1) = True
                End If
            End If

            If dSelected(0) And dSelected(1) Then
                windowPictureBox.Left = PictureBoxes(dSelect1).Right
                mCheckAttractWindowLeft = True
            End If

        Catch ex As Exception
            Console.Write("mCheckAttractWindow Error !!! =" & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Returns the boxes indexed by priority minus 1, over the channel range from
    ''' WindowPictureBoxChannlelIndexes.Create.
    ''' </summary>
    Private Function CreateWindowPuctureBoxByPriority() As WindowPictureBox()
        Dim dPictureBoxes(WindowCount - 1) As WindowPictureBox
        Dim dStartChannelIndex As Int32 = CombinationVideoFrontPanel.OutputNumber - 1
        Dim dLastChannelIndex As Int32 = CombinationVideoFrontPanel.OutputNumber + WindowCount - 1 - 1
        Dim dChannelIndexes = WindowPictureBoxChannlelIndexes.Create(CombinationVideoFrontPanel, WindowCount)

        ' Channel c with priority p > 0 puts box (c - start) in slot p - 1: an S-series machine
        ' with output 2 and 4 windows gives channels 4 to 7, and channel 6 at priority 1 puts box
        ' 2 in slot 0. The walk runs downward, so when two channels share a priority the lower
        ' channel wins; a priority above WindowCount throws.
        For dChannelIndex = dChannelIndexes.LastChannelIndex To dChannelIndexes.StartChannelIndex Step -1
            If gVideoFunction.WindowPriority(dChannelIndex) > 0 Then
                Dim dWindowIndex As Int32 = dChannelIndex - dChannelIndexes.StartChannelIndex
                dPictureBoxes(gVideoFunction.WindowPriority(dChannelIndex) - 1) = PictureBoxes(dWindowIndex)
            End If
        Next
        Return dPictureBoxes
    End Function
    Private Sub HiddenLabelToExceptTarget(sender As Object, e As EventArgs)
        ' sender is the box that raised WindowSelected; it shows its label while every other box
        ' hides its own.
        Dim dCurrentWindowPictureBox As WindowPictureBox = sender
        For Each dWindowPictureBox In PictureBoxes
            If Not dCurrentWindowPictureBox.Equals(dWindowPictureBox) Then
                dWindowPictureBox.VisibleLabel(False)
            Else
                dWindowPictureBox.VisibleLabel(True)
            End If
        Next
    End Sub
End Class
End Namespace
