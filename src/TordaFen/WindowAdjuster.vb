' Snaps a video window's output rectangle outward to the cells of a uniform grid laid over the
' combined video, and sends any change to the unit. AdjustSizeToBorder asks
' IfNeedSendInputPositionAndSizeToUnit whether anything was sent and, if so, redraws the window
' while the global busy flag is raised. The check first requires all four edges of the window's
' current output to fall inside some grid cell. That output is read from Module1.Output by
' one-based window number. The check then derives the snapped rectangle from the cell indices and
' sends position and size separately, each only when it differs from the stored values. Cell
' borders are recomputed from the picture box's combined-video pixel size and the grid's GridH and
' GridV counts on every call.
Namespace TordaFen
Public Class WindowAdjuster
    ''' <summary>
    ''' ウィンドウのサイズ調整を行うクラスのプロパティ
    ''' </summary>
    Private Property CombinationVideoGrid As CombinationVideoGrid

    ''' <summary>
    ''' ウィンドウのサイズ調整を行うクラスのプロパティ
    ''' </summary>
    Private Property CombinationVideoFrontPanel As CombinationVideoFrontPanel2

    ''' <summary>
    ''' ウィンドウのサイズ調整を行うクラスのプロパティ
    ''' </summary>
    Private Property Client As WindowSettingClient

    ''' <summary>
    ''' ウィンドウのサイズ調整を行うクラスの初期化
    ''' </summary>
    ''' <param name="initCombinationVideoGrid">設定対象の合成映像グリッド</param>
    ''' <param name="initCombinationVideoFrontPanel">設定対象の操作パネル</param>
    Public Sub New(ByVal initCombinationVideoGrid As CombinationVideoGrid, initCombinationVideoFrontPanel As CombinationVideoFrontPanel2, initClient As WindowSettingClient)
        ' The grid supplies the GridH and GridV cell counts used in every calculation, and the
        ' client performs the position and size sends.
        Me.CombinationVideoGrid = initCombinationVideoGrid
        Me.CombinationVideoFrontPanel = initCombinationVideoFrontPanel
        Me.Client = initClient
    End Sub

    ''' <summary>
    ''' ボーダーの大きさにウィンドウのサイズを調整するときの処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    Public Sub AdjustSizeToBorder(ByVal windowPictureBox As WindowPictureBox)
        '■初期化
        Dim isUpdated As Boolean = False

        '■アップデートの必要性を確認
        IfNeedSendInputPositionAndSizeToUnit(windowPictureBox, isUpdated)

        '■アップデートの実行
        If (isUpdated) = True Then
            ' The busy flag is raised only around the redraw, and only when at least one send took
            ' place.
            Module1.gBusyFlag = True
            windowPictureBox.UpdateDisplay()
            Module1.gBusyFlag = False
        End If
    End Sub

    ''' <summary>
    ''' ウィンドウの位置・大きさをUnitへ送信する必要があるか確認する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <param name="isUpated">アップデートの必要性</param>
    Private Sub IfNeedSendInputPositionAndSizeToUnit(ByVal windowPictureBox As WindowPictureBox, ByRef isUpated As Boolean)
        ' The flag is reset first so that a window outside the grid reports no update. The two
        ' sends below are independent, so a change may send only the position or only the size.
        isUpated = False
        If (IsInVideoRectangle(windowPictureBox) = True) Then
            Dim currentVideoPosition As Module1.tagRect = GetVideoWindowRectangle(windowPictureBox)
            ' Module1.Output is zero-based while WindowNumber is one-based, hence the minus one.
            ' The snapped rectangle is derived from these same stored values, so a window already
            ' lying on grid lines sends nothing.
            If (((Module1.Output(windowPictureBox.WindowNumber - 1).PosH <> currentVideoPosition.Left) Or (Module1.Output(windowPictureBox.WindowNumber - 1).PosV <> currentVideoPosition.Top))) Then
                Call Me.Client.SendOutputPosition(windowPictureBox.WindowNumber, CInt(currentVideoPosition.Left), CInt(currentVideoPosition.Top))
                isUpated = True
            End If
            If (((Module1.Output(windowPictureBox.WindowNumber - 1).SizeH <> currentVideoPosition.Width) Or (Module1.Output(windowPictureBox.WindowNumber - 1).SizeV <> currentVideoPosition.Height))) Then
                Call Me.Client.SendOutputSize(windowPictureBox.WindowNumber, CInt(currentVideoPosition.Width), CInt(currentVideoPosition.Height))
                isUpated = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' ウィンドウが表示範囲内にあるかの確認を行う処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ウィンドウが映像範囲内かの確認</returns>
    Private Function IsInVideoRectangle(ByVal windowPictureBox As WindowPictureBox) As Boolean

        ' Each index lookup returns -1 when its edge lies outside the grid, for instance a
        ' negative PosH or a right edge beyond the combined-video width; such a window is left
        ' unchanged.
        If (Me.GetLeftBorderIndex(windowPictureBox) < 0) Then
            Return False
        End If
        If (Me.GetTopBorderIndex(windowPictureBox) < 0) Then
            Return False
        End If
        If (Me.GetWidthBorderIndex(windowPictureBox) < 0) Then
            Return False
        End If
        If (Me.GetHeightBorderIndex(windowPictureBox) < 0) Then
            Return False
        End If

        ' Reached only when every edge maps to a cell. GetLeft, GetTop, GetWidth and GetHeight
        ' rely on this, since they index the border arrays with these results plus one.
        Return True
    End Function

    ''' <summary>
    ''' 映像の左端座標を取得する処理
    ''' </summary>
    ''' <param name="windowNumber">ウィンドウ番号</param>
    ''' <returns>左端座標</returns>
    Private Function GetVideoHorizontalStartPosition(ByVal windowNumber As Integer) As Integer
        Return Module1.Output(windowNumber - 1).PosH
    End Function

    ''' <summary>
    ''' 映像の右端座標を取得する処理
    ''' </summary>
    ''' <param name="windowNumber">ウィンドウ番号</param>
    ''' <returns>右端座標</returns>
    Private Function GetVideoHorizontalEndPosition(ByVal windowNumber As Integer) As Integer
        ' The end coordinate is exclusive: a window at PosH 0 with SizeH 480 ends at 480, exactly
        ' on the first inner border.
        Return Module1.Output(windowNumber - 1).PosH + Module1.Output(windowNumber - 1).SizeH
    End Function

    ''' <summary>
    ''' 映像の上端座標を取得する処理
    ''' </summary>
    ''' <param name="windowNumber">ウィンドウ番号</param>
    ''' <returns>上端座標</returns>
    Private Function GetVideoVerticalStartPosition(ByVal windowNumber As Integer) As Integer
        Return Module1.Output(windowNumber - 1).PosV
    End Function

    ''' <summary>
    ''' 映像の下端座標を取得する処理
    ''' </summary>
    ''' <param name="windowNumber">ウィンドウ番号</param>
    ''' <returns>下端座標</returns>
    Private Function GetVideoVerticalEndPosition(ByVal windowNumber As Integer) As Integer
        Return Module1.Output(windowNumber - 1).PosV + Module1.Output(windowNumber - 1).SizeV
    End Function

    ''' <summary>
    ''' 外枠に合わせたウィンドウの位置と大きさを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>外枠に合わせたウィンドウの位置と大きさ</returns>
    Private Function GetVideoWindowRectangle(ByVal windowPictureBox As WindowPictureBox) As Module1.tagRect
        ' With a width of 1920 and GridH 4, the borders are 0, 480, 960, 1440 and 1920. A window
        ' at PosH 500 with SizeH 600 ends at 1100, so it starts in cell 1 and ends in cell 2. It
        ' snaps to Left 480 and Width 1440 - 480 = 960, growing to cover both cells.
        Dim currentVideoPosition As Module1.tagRect = New Module1.tagRect()
        Dim currentLeft As Long = Me.GetLeft(windowPictureBox)
        Dim currentTop As Long = Me.GetTop(windowPictureBox)
        Dim currentWidth As Long = Me.GetWidth(windowPictureBox)
        Dim currentHeight As Long = Me.GetHeight(windowPictureBox)
        currentVideoPosition.Left = currentLeft
        currentVideoPosition.Top = currentTop
        currentVideoPosition.Width = currentWidth
        currentVideoPosition.Height = currentHeight
        Return currentVideoPosition
    End Function

    ''' <summary>
    ''' 外枠に合わせたウィンドウの縦の大きさを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ウィンドウの縦の大きさ</returns>
    Private Function GetHeight(ByVal windowPictureBox As WindowPictureBox) As Integer
        ' Height runs from the snapped top to the lower border of the cell holding the bottom
        ' edge. Using the array entry rather than V times an index lets the last row reach the
        ' full combined-video height despite the rounding of V.
        Return Me.GetVideoWindowToBorderHeights(windowPictureBox)(Me.GetHeightBorderIndex(windowPictureBox) + 1) - Me.GetTop(windowPictureBox)
    End Function

    ''' <summary>
    ''' 外枠に合わせたウィンドウの横の大きさを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ウィンドウの横の大きさ</returns>
    Private Function GetWidth(ByVal windowPictureBox As WindowPictureBox) As Integer
        ' Same as GetHeight along the horizontal axis, so the last column also ends at
        ' ConbinationVideoHorizontalPixel.
        Return Me.GetVideoWindowToBorderWidths(windowPictureBox)(Me.GetWidthBorderIndex(windowPictureBox) + 1) - Me.GetLeft(windowPictureBox)
    End Function

    ''' <summary>
    ''' 外枠に合わせたウィンドウの左端座標を取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ウィンドウの左端座標</returns>
    Private Function GetLeft(ByVal windowPictureBox As WindowPictureBox) As Integer
        ' Multiplying the block size by the index equals the border array entry, because the left
        ' index never reaches GridH and only the final array entry differs from H times its index.
        Return Me.GetVideoWindowPixel(windowPictureBox).H * Me.GetLeftBorderIndex(windowPictureBox)
    End Function

    ''' <summary>
    ''' 外枠に合わせたウィンドウの上端座標を取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ウィンドウの上端座標</returns>
    Private Function GetTop(ByVal windowPictureBox As WindowPictureBox) As Integer
        Return Me.GetVideoWindowPixel(windowPictureBox).V * Me.GetTopBorderIndex(windowPictureBox)
    End Function

    ''' <summary>
    ''' ボーダーの縦インデックスを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの縦インデックス</returns>
    Private Function GetHeightBorderIndex(ByVal windowPictureBox As WindowPictureBox) As Integer
        Dim currentBottomPosition As Integer = Me.GetVideoVerticalEndPosition(windowPictureBox.WindowNumber)
        Dim borderPositions() As Integer = Me.GetVideoWindowToBorderHeights(windowPictureBox)
        Dim i As Integer
        For i = 0 To CombinationVideoGrid.GridV - 1
            ' Both comparisons are inclusive, so a bottom edge exactly on an inner border matches
            ' the cell above it first. A bottom of 0 still maps to row 0, unlike
            ' GetWidthBorderIndex, whose lower bound is strict.
            If (borderPositions(i) <= currentBottomPosition And currentBottomPosition <= borderPositions(i + 1)) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' ボーダーの横インデックスを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの横インデックス</returns>
    Private Function GetWidthBorderIndex(ByVal windowPictureBox As WindowPictureBox) As Integer
        Dim currentEndPosition As Integer = Me.GetVideoHorizontalEndPosition(windowPictureBox.WindowNumber)
        Dim borderPositions() As Integer = Me.GetVideoWindowToBorderWidths(windowPictureBox)
        Dim i As Integer
        For i = 0 To CombinationVideoGrid.GridH - 1
            ' The strict lower bound treats the end as exclusive. With 480-pixel blocks, an end of
            ' exactly 480 belongs to cell 0, so a window already aligned to a border keeps its
            ' width instead of growing into the next cell.
            If (borderPositions(i) < currentEndPosition And currentEndPosition <= borderPositions(i + 1)) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' ボーダーの左インデックスを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの左インデックス</returns>
    Private Function GetLeftBorderIndex(ByVal windowPictureBox As WindowPictureBox) As Integer
        Dim currentStartPosition As Integer = Me.GetVideoHorizontalStartPosition(windowPictureBox.WindowNumber)
        Dim borderPositions() As Integer = Me.GetVideoWindowToBorderWidths(windowPictureBox)
        Dim i As Integer
        For i = 0 To CombinationVideoGrid.GridH - 1
            ' The start is inclusive and the upper bound strict, so a start on a border belongs to
            ' the cell to its right. A start at or beyond the full width returns -1;
            ' GetTopBorderIndex applies the same rule vertically.
            If (borderPositions(i) <= currentStartPosition And currentStartPosition < borderPositions(i + 1)) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' ボーダーの上インデックスを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの上インデックス</returns>
    Private Function GetTopBorderIndex(ByVal windowPictureBox As WindowPictureBox) As Integer
        Dim currentStartPosition As Integer = Me.GetVideoVerticalStartPosition(windowPictureBox.WindowNumber)
        Dim borderPositions() As Integer = Me.GetVideoWindowToBorderHeights(windowPictureBox)
        Dim i As Integer
        For i = 0 To CombinationVideoGrid.GridV - 1
            If (borderPositions(i) <= currentStartPosition And currentStartPosition < borderPositions(i + 1)) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' ボーダーの縦座標を取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの縦座標</returns>
    Private Function GetVideoWindowToBorderHeights(ByVal windowPictureBox As WindowPictureBox) As Integer()
        Dim currentWindowPixel As Module1.tagHV = Me.GetVideoWindowPixel(windowPictureBox)
        ' VB array bounds give the upper index, so this holds GridV + 1 entries: GridV starting
        ' lines plus the closing edge.
        Dim borderHeights(CombinationVideoGrid.GridV) As Integer
        For i As Integer = 0 To CombinationVideoGrid.GridV - 1
            borderHeights(i) = currentWindowPixel.V * i
        Next
        ' The last border is the true total height rather than V times GridV, so any rounding
        ' remainder is absorbed by the bottom row.
        borderHeights(CombinationVideoGrid.GridV) = windowPictureBox.ConbinationVideoVerticalPixel

        Return borderHeights
    End Function

    ''' <summary>
    ''' ボーダーの横座標を取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>ボーダーの横座標</returns>
    Private Function GetVideoWindowToBorderWidths(ByVal windowPictureBox As WindowPictureBox) As Integer()
        Dim currentWindowPixel As Module1.tagHV = Me.GetVideoWindowPixel(windowPictureBox)
        Dim borderWidths(CombinationVideoGrid.GridH) As Integer
        For i As Integer = 0 To CombinationVideoGrid.GridH - 1
            borderWidths(i) = currentWindowPixel.H * i
        Next
        ' As with the heights, the last column takes any remainder: with 1000 pixels and GridH 3
        ' the borders are 0, 333, 666 and 1000, making the last column 334 wide.
        borderWidths(CombinationVideoGrid.GridH) = windowPictureBox.ConbinationVideoHorizontalPixel

        Return borderWidths
    End Function

    ''' <summary>
    ''' 1ブロックの大きさを取得する処理
    ''' </summary>
    ''' <param name="windowPictureBox">操作対象のウィンドウ</param>
    ''' <returns>1ブロックの大きさ</returns>
    Private Function GetVideoWindowPixel(ByVal windowPictureBox As WindowPictureBox) As Module1.tagHV
        Dim currentWindowPixel As Module1.tagHV
        ' CInt rounds to nearest, with halves going to the even value, so the block size can
        ' exceed the exact quotient; 1000 over 6 gives 167. GridH and GridV must be positive,
        ' since dividing by zero gives infinity and CInt then throws an OverflowException.
        currentWindowPixel.H = CInt(CDbl(windowPictureBox.ConbinationVideoHorizontalPixel) / CDbl(CombinationVideoGrid.GridH))
        currentWindowPixel.V = CInt(CDbl(windowPictureBox.ConbinationVideoVerticalPixel) / CDbl(CombinationVideoGrid.GridV))
        Return currentWindowPixel
    End Function

End Class
End Namespace
