' Shows an image divided into a grid and highlights one selected tile of it. VDivisionNumber is
' the column count, HDivisionNumber the row count, and TargetPosition the selected tile as a
' 1-based column X and row Y. Each setter calls UpdateDisplay, which rebuilds a cached bitmap of
' the image under the tile and repaints, then raises its event. OnPaint draws the grid, rebuilds
' the cache when Image or Size changed, and draws the tile under a blue overlay. A click maps the
' cursor to a tile and sets TargetPosition.
Namespace TordaFen
Public Class PictureBoxMultiDisplay
    Inherits PictureBox

    Public Event ChangedDivisionNumber As EventHandler
    Public Event ChangedTargetPosition As EventHandler


#Region "DivisionNumber"
    ''Privateプロパティー
    Private Property _HDivisionNumber As Integer = 1
    ''Publicプロパティー
    Public Property HDivisionNumber
        Get
            Return _HDivisionNumber
        End Get
        Set(ByVal value)

            ' Both counts divide the control size in the tile and grid math, so a value below 1
            ' throws DivideByZeroException and the stored count stays unchanged.
            If value < 1 Then
                Throw New DivideByZeroException
            Else
                ' The display is rebuilt before ChangedDivisionNumber is raised, so handlers see
                ' the new grid. The event fires on every valid set, even an unchanged value.
                _HDivisionNumber = value
                UpdateDisplay()
                RaiseEvent ChangedDivisionNumber(Me, New EventArgs)
            End If
        End Set
    End Property

    Private Property _VDivisionNumber As Integer = 1
    Public Property VDivisionNumber
        Get
            Return _VDivisionNumber
        End Get
        Set(ByVal value)

            If value < 1 Then
                Throw New DivideByZeroException
            Else
                _VDivisionNumber = value
                UpdateDisplay()
                RaiseEvent ChangedDivisionNumber(Me, New EventArgs)
            End If
        End Set
    End Property
#End Region


#Region "TargetPosition"
    '''Privateプロパティー
    Private Property _TargetPosition As Point
    '''Publicプロパティー
    Public Property TargetPosition As Point
        Get
            Return _TargetPosition
        End Get
        Set(ByVal value As Point)
            ' X is the 1-based column and Y the 1-based row. The highlight is rebuilt and
            ' repainted before ChangedTargetPosition is raised.
            _TargetPosition = value
            UpdateDisplay()
            RaiseEvent ChangedTargetPosition(Me, New EventArgs)
        End Set
    End Property
#End Region


#Region "ImageTargetPosition"
    '''Privateフィールド
    Private _ImageTargetPosition As Image
    ''' <summary>
    ''' These hold the image reference and control size the cached tile was last built from. OnPaint
    ''' compares against them to tell when the cache is stale.
    ''' </summary>
    Private _SnapshotImage As Image
    Private _SnapshotSize As Size
    '''Privateプロパティー
    Private Property ImageTargetPosition As Image
        Get
            Return _ImageTargetPosition
        End Get
        Set(ByVal value As Image)
            _ImageTargetPosition = value
        End Set
    End Property
#End Region


#Region "UpdateDisplay"
    Public Sub UpdateDisplay()
        ChangeImageTargetPosition()
        Me.Refresh()
    End Sub
#End Region

#Region "OnPaint"
    ''***********************************************************************************
    ''   Overrides Sub OnPaint
    ''***********************************************************************************
    ''   【機能】 描画時に呼ばれる関数
    ''***********************************************************************************
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        ' The base paint draws the image first, so the grid and highlight drawn afterwards sit on
        ' top of it.
        MyBase.OnPaint(pe)
        Dim g As Graphics = pe.Graphics
        ''段組ライン描画
        Me.DrawingLine(g)
        ''ターゲットの場所を塗りつぶす
        If (Not Me.Image Is _SnapshotImage OrElse Me.Size <> _SnapshotSize) AndAlso
            Me.GetRectangleSizeOfTargetPosition().Width > 0 AndAlso
            Me.GetRectangleSizeOfTargetPosition().Height > 0 Then
            ' The cache is rebuilt only when the image object or the control size changed and the
            ' tile has positive width and height, so an empty tile is never turned into a bitmap
            ' here.
            Me.ChangeImageTargetPosition()
        End If
        Me.ColoringReactangleOfTargetPosition(g)
    End Sub
#End Region


#Region "IsMouseIn"
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        ' Cursor.Position is in screen coordinates, and PointToPosition converts it to client
        ' coordinates. Setting TargetPosition already rebuilds the highlight and repaints.
        Me.TargetPosition = Me.PointToPosition(Cursor.Position)

        Me.Refresh()
    End Sub
#End Region

#Region "DrawingLine"

    ''***********************************************************************************
    ''   Private Sub DrawingLine(Byval g As Graphics)
    ''***********************************************************************************
    ''   【機能】 分割ラインを描画する関数
    ''***********************************************************************************
    Private Sub DrawingLine(Byval g As Graphics)

        ' Points come in start/end pairs, so line n uses elements 2n and 2n+1. With 3 rows and 2
        ' columns there are 10 points, count is 4, and 5 lines are drawn.
        Dim lines As PointF() = Me.GetDrawingLine()
        Dim count As Double = lines.Length / 2 - 1

        For idx As Double = 0 To count
            Dim start As PointF = lines(idx * 2)
            Dim fin As PointF = lines(idx * 2 + 1)
            g.DrawLine(Pens.DarkOliveGreen, start, fin)
        Next

    End Sub

    Private Function GetDrawingLine() As PointF()
        Dim lines As New List(Of PointF)

        lines.AddRange(Me.GetDrawingHLine())
        lines.AddRange(Me.GetDrawingVLine())

        Return lines.ToArray()
    End Function

    ''***********************************************************************************
    ''   Private Function GetDrawingHLine() As PointF()
    ''***********************************************************************************
    ''   【機能】 横線を書く関数
    ''***********************************************************************************
    ''   【戻】    PointF() 横線を描く場所から始まり終わりの２点が入った配列を返す
    ''***********************************************************************************
    Private Function GetDrawingHLine() As PointF()
        ' There is one line per row at that row's bottom edge, so the last line lies on the
        ' control's bottom. Height 100 with 3 rows gives y = 33, 67 and 100, because pdx /
        ' HDivisionNumber is floating division rounded when stored in h.
        Dim lines As PointF() = New PointF(HDivisionNumber * 2 - 1) {}
        Dim count As Double = lines.Length / 2 - 1
        For idx As Double = 0 To count
            Dim pdx As Integer = idx + 1
            Dim h As Integer = Me.Height * (pdx / HDivisionNumber)
            Dim start As New PointF(0, h)
            Dim fin As New PointF(Me.Width, h)
            lines(idx * 2) = start
            lines(idx * 2 + 1) = fin

        Next

        Return lines
    End Function

    ''***********************************************************************************
    ''   Private Function GetDrawingVLine() As PointF()
    ''***********************************************************************************
    ''   【機能】 縦線を書く関数
    ''***********************************************************************************
    Private Function GetDrawingVLine() As PointF()
        ' There is one vertical line at each column's right edge. Width 250 with 4 columns gives x
        ' = 62, 125, 188 and 250, since halves round to even.
        Dim divisionNumber = Me.VDivisionNumber
        Dim lines As PointF() = New PointF(divisionNumber * 2 - 1) {}
        Dim count As Double = lines.Length / 2 - 1
        For idx As Double = 0 To count
            Dim pdx As Integer = idx + 1
            Dim w As Integer = Me.Width * (pdx / divisionNumber)
            Dim start As New PointF(w, 0)
            Dim fin As New PointF(w, Me.Height)
            lines(idx * 2) = start
            lines(idx * 2 + 1) = fin

        Next

        Return lines
    End Function
#End Region


#Region "RectangleOfTarget"


    ''***********************************************************************************
    ''   Private Sub ColoringReactangleOfTargetPosition(Byval g As Graphics)
    ''***********************************************************************************
    ''   【機能】 ターゲット場所の四角を描画する関数
    ''***********************************************************************************
    Private Sub ColoringReactangleOfTargetPosition(byVal g As Graphics)
        ' Without an image or a cached tile, no highlight is drawn.
        If Me.Image Is Nothing Then
            Return
        End If
        Dim rect As Rectangle = Me.GetRectangleOfTargetPosition()
        If Me.ImageTargetPosition Is Nothing Then
            Return
        End If
        ' The tile is drawn at its own size inside rect and then covered with blue at alpha 200 of
        ' 255, so the image shows only faintly.
        g.DrawImageUnscaledAndClipped(ImageTargetPosition, rect)

        Using brush As New System.Drawing.SolidBrush(
             System.Drawing.Color.FromArgb(200, System.Drawing.Color.Blue))
            g.FillRectangle(brush, rect)
        End Using

    End Sub

    Private Sub ChangeImageTargetPosition()
        ' The cache owns its bitmap, so the old one is disposed before the reference is replaced.
        If ImageTargetPosition Is Nothing = False Then
            ImageTargetPosition.Dispose()
            ImageTargetPosition = Nothing
        End If
        ' The snapshot is taken even when no bitmap results, so the same image and size do not
        ' make OnPaint rebuild again.
        _SnapshotImage = Me.Image
        _SnapshotSize = Me.Size
        ImageTargetPosition = Me.GetImageTargetPosition()
    End Sub

    Private Function GetImageTargetPosition() As Image

        If Me.Image Is Nothing Then
            Return Nothing
        End If

        Dim rect As Rectangle = Me.GetRectangleOfTargetPosition()
        ' rect is in control pixels, so the image is drawn at its display rectangle shifted by
        ' the tile origin. A zero tile width or height makes the Bitmap constructor throw.
        Dim bitmap As New Bitmap(rect.Width, rect.Height)

        Using g As Graphics = Graphics.FromImage(bitmap)
            Dim Rd As Rectangle = Me.GetImageDisplayRectangle()
            Rd.Offset(-rect.X, -rect.Y)

            ' Only the part of the image over the tile lands inside the bitmap, so the tile
            ' matches what the control shows there. For example, a tile at (62, 66) moves a
            ' display rectangle at (0, 25) to (-62, -41).
            g.DrawImage(Me.Image, Rd)
        End Using

        Return bitmap

    End Function

    Private Function GetImageDisplayRectangle() As Rectangle
        ' This repeats where PictureBox places the image for the current SizeMode, inside the
        ' client area less Padding, so the cached tile lines up with the painted image.
        Dim area As New Rectangle(Me.Padding.Left, Me.Padding.Top,
            Me.ClientSize.Width - Me.Padding.Horizontal, Me.ClientSize.Height - Me.Padding.Vertical)
        Dim imageSize As Size = Me.Image.Size
        Select Case Me.SizeMode
            Case PictureBoxSizeMode.StretchImage
                Return area
            Case PictureBoxSizeMode.CenterImage
                Return New Rectangle(area.X + (area.Width - imageSize.Width) \ 2,
                    area.Y + (area.Height - imageSize.Height) \ 2, imageSize.Width, imageSize.Height)
            Case PictureBoxSizeMode.Zoom
                ' The smaller scale fits the whole image and keeps its aspect ratio. A 400x100
                ' image in a 200x100 area gives ratio 0.5, size 200x50, placed at (0, 25).
                Dim ratio As Double = Math.Min(area.Width / imageSize.Width, area.Height / imageSize.Height)
                Dim w As Integer = CInt(imageSize.Width * ratio)
                Dim h As Integer = CInt(imageSize.Height * ratio)
                Return New Rectangle(area.X + (area.Width - w) \ 2, area.Y + (area.Height - h) \ 2, w, h)
            Case Else
                ' In other modes the image is drawn at its own size from the top-left of the
                ' padded area.
                Return New Rectangle(area.Location, imageSize)
        End Select
    End Function

    Private Function GetRectangleOfTargetPosition() As Rectangle
        Dim Size As Size = Me.GetRectangleSizeOfTargetPosition()
        Dim Point As Point = Me.GetRectanglePositionOfTargetPosition()

        Return New Rectangle(Point.X, Point.Y, Size.Width, Size.Height)
    End Function

    Private Function GetRectangleSizeOfTargetPosition() As Size

        ' The floating quotients are rounded to integers. Width 250 over 4 columns gives 62,
        ' because 62.5 rounds to even, and Height 100 over 3 rows gives 33.
        Return New Size(Me.Width / VDivisionNumber, Me.Height / HDivisionNumber)
    End Function

    Private Function GetRectanglePositionOfTargetPosition() As Point
        Dim referencePoint = Me.GetRectangleSizeOfTargetPosition()

        ' TargetPosition is 1-based, so tile (2, 3) with a 62x33 tile starts at (62, 66).
        Return New Point(referencePoint.Width * (Me.TargetPosition.X - 1), referencePoint.Height * (Me.TargetPosition.Y - 1))
    End Function

#End Region

#Region "PointToPosition"
    Private Function PointToPosition(Point As System.Drawing.Point) As Point

        Return New Point With {
            .X = Me.PointToHPosition(Point),
            .Y = Me.PointToVPosition(Point)
        }
    End Function

    Private Function PointToHPosition(P As Point) As Integer

        Dim HPosition As Integer = 0
        Dim RectSize As Size = Me.GetRectangleSizeOfTargetPosition()
        Dim ClientCursor As Double
        ClientCursor = Me.PointToClient(P).X

        ' The first tile whose right edge is past the cursor wins. Past the last edge the last
        ' tile is taken: Width 250 over 4 columns ends at 248, so X = 248 or more gives 4.
        For i = 0 To Me.VDivisionNumber - 1
            Dim gosub1 As Integer = i + 1
            Dim RectPosition As Integer = RectSize.Width * gosub1
            If ClientCursor < RectPosition OrElse gosub1 = Me.VDivisionNumber Then
                HPosition = gosub1
                Exit For
            End If
        Next

        Return HPosition

    End Function

    Private Function PointToVPosition(point As Point) As Integer

        Dim VPosition As Integer = 0
        Dim RectSize As Size = Me.GetRectangleSizeOfTargetPosition()
        Dim ClientCursorY As Double
        ClientCursorY = Me.PointToClient(point).Y

        ' This is the same search as for columns, using the row count and tile height. Height 100
        ' over 3 rows gives edges at 33 and 66, so Y = 40 selects row 2 and Y = 99 falls to row 3.
        For i = 0 To Me.HDivisionNumber - 1
            Dim gosub1 As Integer = (i + 1)
            Dim RectPosition As Integer = (RectSize.Height * gosub1)
            If ClientCursorY < RectPosition OrElse gosub1 = Me.HDivisionNumber Then
                VPosition = gosub1
                Exit For
            End If
        Next

        Return VPosition

    End Function
#End Region
End Class
End Namespace
