' Acts as a small square drag handle on one edge, corner or center of a picture box, with Mode
' choosing which. A left-button press stores the pointer position. Each later left-button move
' turns the offset from that stored point into an XYValueObject and hands it to the
' WindowPictureBoxResizer given through Subscribe, along with the DirectionNine that matches Mode.
' Until Subscribe is called, and always in Center mode, moves do nothing.
Namespace TordaFen
Public Class WindowPictureBoxLabel
    Inherits Label

    Public Property Mode As WindowPictureBoxLabelMode
    Private Property WindowPictureBoxResizer As WindowPictureBoxResizer

    Private Property PreviousPositionX As Integer
    Private Property PreviousPositionY As Integer
    ''' <summary>
    ''' Builds a fixed 10 by 10 white bordered box with no text, then picks the cursor from Mode and
    ''' hooks up the mouse handlers.
    ''' </summary>
    Public Sub New()

        Me.Size = New Size(10, 10)
        AutoSize = False
        BackColor = Color.White
        BorderStyle = BorderStyle.FixedSingle
        Text = ""

        SetCursor()
        SetEventHanlder()
    End Sub
    Public Sub Subscribe(initWindowPictureBoxResizer As WindowPictureBoxResizer)
        WindowPictureBoxResizer = initWindowPictureBoxResizer
    End Sub
    ''' <summary>
    ''' Runs from the constructor, mapping corners to diagonal resize cursors, N and S to vertical,
    ''' E and W to horizontal, and Center to the default arrow.
    ''' </summary>
    Private Sub SetCursor()
        Select Case Mode
            Case WindowPictureBoxLabelMode.NW
                Cursor = Cursors.SizeNWSE
            Case WindowPictureBoxLabelMode.N
                Cursor = Cursors.SizeNS
            Case WindowPictureBoxLabelMode.NE
                Cursor = Cursors.SizeNESW
            Case WindowPictureBoxLabelMode.E
                Cursor = Cursors.SizeWE
            Case WindowPictureBoxLabelMode.SE
                Cursor = Cursors.SizeNWSE
            Case WindowPictureBoxLabelMode.S
                Cursor = Cursors.SizeNS
            Case WindowPictureBoxLabelMode.SW
                Cursor = Cursors.SizeNESW
            Case WindowPictureBoxLabelMode.W
                Cursor = Cursors.SizeWE
            Case WindowPictureBoxLabelMode.Center
                Cursor = Cursors.Default
        End Select
    End Sub
    ''' <summary>
    ''' Only drags with the left button held reach the resizer, and Center returns before anything
    ''' else is checked.
    ''' </summary>
    Private Sub WindowPictureBoxLabel_MouseMove(sender As Object, e As MouseEventArgs)
        If Mode = WindowPictureBoxLabelMode.Center Then Return
        If WindowPictureBoxResizer IsNot Nothing Then
            If e.Button = MouseButtons.Left Then
                WindowPictureBoxResizer.Resize(CalculateMovedValue(e), ConvertModeToDirection())
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps each edge and corner mode one-to-one onto DirectionNine; Center is left out because
    ''' MouseMove returns before calling this for it.
    ''' </summary>
    Private Function ConvertModeToDirection() As DirectionNine
        Dim dir As DirectionNine
        Select Case Mode
            Case WindowPictureBoxLabelMode.NW
                dir = DirectionNine.NW
            Case WindowPictureBoxLabelMode.N
                dir = DirectionNine.N
            Case WindowPictureBoxLabelMode.NE
                dir = DirectionNine.NE
            Case WindowPictureBoxLabelMode.E
                dir = DirectionNine.E
            Case WindowPictureBoxLabelMode.SE
                dir = DirectionNine.SE
            Case WindowPictureBoxLabelMode.S
                dir = DirectionNine.S
            Case WindowPictureBoxLabelMode.SW
                dir = DirectionNine.SW
            Case WindowPictureBoxLabelMode.W
                dir = DirectionNine.W
        End Select
        Return dir
    End Function
    Private Sub SetEventHanlder()
        AddHandler Me.MouseDown, New MouseEventHandler(AddressOf WindowPictureBoxLabel_MouseDown)
        AddHandler Me.MouseMove, New MouseEventHandler(AddressOf WindowPictureBoxLabel_MouseMove)
    End Sub

    Private Sub WindowPictureBoxLabel_MouseDown(sender As Object, e As MouseEventArgs)
        SetPreviousePosition(e)
    End Sub

    ''' <summary>
    ''' Records the press point in label coordinates; presses with other buttons leave the stored
    ''' values untouched.
    ''' </summary>
    Private Sub SetPreviousePosition(e As MouseEventArgs)
        Try
            If (e.Button = MouseButtons.Left) Then
                PreviousPositionX = e.X
                PreviousPositionY = e.Y
                Console.WriteLine("SetPreviousPositionX " & e.X)
                Console.WriteLine("SetPreviousPositionY " & e.Y)
            End If
        Catch ex As Exception
            Console.Write("Label8_MouseDown Error !!! =" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Subtracts the current pointer position from the stored press point, so the sign is the
    ''' reverse of the drag direction. Pressed at (5, 5) and now at (8, 2) gives X = 5 - 8 = -3
    ''' (dragged right) and Y = 5 - 2 = 3 (dragged up). The press point is not updated here, so
    ''' every move is measured from the same mouse-down position.
    ''' </summary>
    Private Function CalculateMovedValue(e As MouseEventArgs) As XYValueObject
        Console.WriteLine("PreviousPositionX " & PreviousPositionX)
        Console.WriteLine("PreviousPositionY " & PreviousPositionY)
        Console.WriteLine("e.X " & e.X)
        Console.WriteLine("e.Y " & e.Y)
        Dim nowX = e.X
        Dim nowY = e.Y
        Console.WriteLine("nowX " & nowX)
        Console.WriteLine("nowY  " & nowY)
        Dim movedX = PreviousPositionX - nowX
        Dim movedY = PreviousPositionY - nowY
        Console.WriteLine("movedValueX  " & movedX)
        Console.WriteLine("movedValueY " & movedY)

        Return New XYValueObject(movedX, movedY)
    End Function

End Class
End Namespace
