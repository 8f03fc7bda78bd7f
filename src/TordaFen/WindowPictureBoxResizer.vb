' Applies a drag offset from a handle to the WindowPictureBox it was built with, moving and sizing
' it so the edge or corner opposite the dragged handle stays in place. Resize picks one routine
' per DirectionNine and then sets the box's Mode to Resize. The offset arrives sign-reversed, so
' width grows by -X for east handles and by +X for west handles, and height grows by +Y for north
' handles. NE, SE and SW set width and then call ApplyHeightByAspect, while NW sets height and
' calls ApplyWidthByAspect. Each routine writes exceptions to the console and swallows them, so
' changes made before a failure remain.
Namespace TordaFen
Public Class WindowPictureBoxResizer
    Private Property WindowPictureBox As WindowPictureBox

    Public Sub New(initWindowPictureBox As WindowPictureBox)
        Me.WindowPictureBox = initWindowPictureBox
    End Sub

    Public Sub Resize(movedValue As XYValueObject, resizeDirection As DirectionNine)
        Select Case resizeDirection
            Case DirectionNine.NW
                ResizeNW(movedValue)
            Case DirectionNine.N
                ResizeN(movedValue)
            Case DirectionNine.NE
                ResizeNE(movedValue)
            Case DirectionNine.E
                ResizeE(movedValue)
            Case DirectionNine.SE
                ResizeSE(movedValue)
            Case DirectionNine.S
                ResizeS(movedValue)
            Case DirectionNine.SW
                ResizeSW(movedValue)
            Case DirectionNine.W
                ResizeW(movedValue)
        End Select
        ' Set after every call, including directions that match no case.
        WindowPictureBox.Mode = WindowPictureBoxMode.Resize
    End Sub

    ''' <summary>
    ''' Saves right and bottom before touching the size, so that whatever width the aspect step
    ''' produces, Top and Left can be recomputed to keep that corner fixed.
    ''' </summary>
    Private Sub ResizeNW(movedValue As XYValueObject)
        Try


            Dim _Right = WindowPictureBox.Right
            Dim _Bottom = WindowPictureBox.Bottom

            WindowPictureBox.Height += movedValue.Y
            WindowPictureBox.Top = _Bottom - WindowPictureBox.Height
            WindowPictureBox.ApplyWidthByAspect()
            WindowPictureBox.Left = _Right - WindowPictureBox.Width
        Catch ex As Exception
            Console.Write("Label1_MouseMove Error !!! =" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Example with Height 50, minimum 40 and Y = -15: 50 - 15 = 35 is at or below 40, so Top moves
    ''' down by 10 and Height becomes 40, keeping the bottom edge where it was. The first check
    ''' stops further shrinking once the box is already at its minimum.
    ''' </summary>
    Private Sub ResizeN(movedValue As XYValueObject)
        Try
            If (WindowPictureBox.Height <= WindowPictureBox.MinimumSize.Height _
                        AndAlso movedValue.Y < 0) Then
                Exit Sub
            End If
            Console.WriteLine("WindowPictureBox.Top1 " & WindowPictureBox.Top)
            Console.WriteLine("WindowPictureBox.Height1 " & WindowPictureBox.Height)
            Console.WriteLine("movedValue.Y " & movedValue.Y)
            If (WindowPictureBox.Height _
                        + movedValue.Y <= WindowPictureBox.MinimumSize.Height) Then
                WindowPictureBox.Top -= (WindowPictureBox.MinimumSize.Height - WindowPictureBox.Height)
                WindowPictureBox.Height = WindowPictureBox.MinimumSize.Height
                Exit Sub
            End If

            WindowPictureBox.Top -= movedValue.Y
            WindowPictureBox.Height += movedValue.Y
            Console.WriteLine("WindowPictureBox.Top2 " & WindowPictureBox.Top)
            Console.WriteLine("WindowPictureBox.Height2 " & WindowPictureBox.Height)
        Catch ex As Exception
            Console.Write("Label2_MouseMove Error !!! =" + ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Grows width by -X, lets the aspect step set height, then rebuilds Top from the saved bottom
    ''' so the bottom-left corner stays fixed.
    ''' </summary>
    Private Sub ResizeNE(movedValue As XYValueObject)

        Try
            Dim _Bottom = WindowPictureBox.Bottom
            WindowPictureBox.Width -= movedValue.X
            WindowPictureBox.ApplyHeightByAspect()
            WindowPictureBox.Top = _Bottom - WindowPictureBox.Height
            Console.Write("Label3!!!")
        Catch ex As Exception
            Console.Write("Label3_MouseMove Error !!! =" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A positive X means a drag to the left, so it is refused once width is at the minimum; the
    ''' left edge never moves.
    ''' </summary>
    Private Sub ResizeE(movedValue As XYValueObject)
        Try
            If (WindowPictureBox.Width <= WindowPictureBox.MinimumSize.Width _
                        AndAlso 0 < movedValue.X) Then
                Exit Sub
            End If
            WindowPictureBox.Width -= movedValue.X
            Console.Write("Label4!!!")
        Catch ex As Exception
            Console.Write("Label4_MouseMove Error !!! =" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Top-left stays fixed: only width changes directly, and height follows from the aspect step.
    ''' </summary>
    Private Sub ResizeSE(movedValue As XYValueObject)
        Try
            WindowPictureBox.Width -= movedValue.X
            WindowPictureBox.ApplyHeightByAspect()
            Console.Write("Label5!!!")
        Catch ex As Exception
            Console.Write("Label5_MouseMove Error !!! =" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dragging down 3 pixels gives Y = -3, so height grows by 3 with the top edge unchanged.
    ''' </summary>
    Private Sub ResizeS(movedValue As XYValueObject)
        Try
            WindowPictureBox.Height -= movedValue.Y
        Catch ex As Exception
            Console.Write("Label6_MouseMove Error !!! =" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same clamping as ResizeW, with height recomputed from the aspect step after each width
    ''' change, including the clamped one.
    ''' </summary>
    Private Sub ResizeSW(movedValue As XYValueObject)
        Try
            If (WindowPictureBox.Width <= WindowPictureBox.MinimumSize.Width _
                        AndAlso movedValue.X < 0) Then
                Exit Sub
            End If
            If ((WindowPictureBox.Width + movedValue.X) _
                <= WindowPictureBox.MinimumSize.Width) Then
                WindowPictureBox.Left -= (WindowPictureBox.MinimumSize.Width - WindowPictureBox.Width)
                WindowPictureBox.Width = WindowPictureBox.MinimumSize.Width
                WindowPictureBox.ApplyHeightByAspect()
                Exit Sub
            End If
            WindowPictureBox.Left -= movedValue.X
            WindowPictureBox.Width += movedValue.X
            WindowPictureBox.ApplyHeightByAspect()

            Console.Write("Label7!!!")
        Catch ex As Exception
            Console.Write("Label7_MouseMove Error !!! =" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Example with Width 60, minimum 50 and X = -20 (dragged right): 60 - 20 = 40 is at or below
    ''' 50, so Left moves right by 10 and Width becomes 50, leaving the right edge where it was.
    ''' </summary>
    Private Sub ResizeW(movedValue As XYValueObject)

        Try
            If (WindowPictureBox.Width <= WindowPictureBox.MinimumSize.Width _
                        AndAlso movedValue.X < 0) Then
                Exit Sub
            End If
            If (WindowPictureBox.Width _
                    + movedValue.X <= WindowPictureBox.MinimumSize.Width) Then
                WindowPictureBox.Left -= (WindowPictureBox.MinimumSize.Width - WindowPictureBox.Width)
                WindowPictureBox.Width = WindowPictureBox.MinimumSize.Width
                Console.Write("Label8:WindowNumber:" & WindowPictureBox.WindowNumber & ":Width:" & WindowPictureBox.Width)
                Exit Sub
            End If

            ' Moving Left by -X and growing Width by X keeps the right edge, Left plus Width,
            ' where it was.
            WindowPictureBox.Left -= movedValue.X
            Console.Write("Label8_Left !!! =" & WindowPictureBox.Left)
            WindowPictureBox.Width += movedValue.X

            Console.Write("Label8:WindowNumber:" & WindowPictureBox.WindowNumber & ":Width:" & WindowPictureBox.Width)
        Catch ex As Exception
            Console.Write("Label8_MouseMove Error !!! =" + ex.Message)
        End Try

    End Sub

End Class
End Namespace
