' Snaps a window rectangle, measured in video pixels, onto the borders of an evenly divided video
' grid when one of its edges lands within a set distance of a border. AttachPositionToBorder is
' the entry point; it runs four corner passes in a fixed order. Each pass rebuilds the border
' coordinates from the grid counts and the picture box's total video size, and converts the attach
' distance from application-window pixels. Only Left and Top are ever written, so the window keeps
' its size. The display is redrawn only when the position actually moved.
Namespace TordaFen
Public Class WindowAttacher

    Private Property CombinationVideoGrid() As CombinationVideoGrid
    Private Property CombinationVideoFrontPanel() As CombinationVideoFrontPanel2
    Private Property Client() As WindowSettingClient


    Public Sub New(initCombinationVideoGrid As CombinationVideoGrid, initCombinationVideoFrontPanel As CombinationVideoFrontPanel2, initClient As WindowSettingClient)
        Me.CombinationVideoGrid = initCombinationVideoGrid
        Me.CombinationVideoFrontPanel = initCombinationVideoFrontPanel
        Me.Client = initClient
    End Sub
    ''' <summary>
    ''' Saves Left and Top before snapping and compares them afterwards, so UpdateDisplay runs only
    ''' on a real move. The shared gBusyFlag is True for exactly the span of that redraw.
    ''' </summary>
    Public Sub AttachPositionToBorder(windowPictureBox As WindowPictureBox)
        Dim iNeedSendInputPositionAndSize As Integer = 0
        Dim iBeforeLeft As Integer = windowPictureBox.LeftInVideoPixel
        Dim iBeforeTop As Integer = windowPictureBox.TopInVideoPixel

        IfNeedSendInputPositionAndSizeToUnit(windowPictureBox)

        If iBeforeLeft <> windowPictureBox.LeftInVideoPixel OrElse iBeforeTop <> windowPictureBox.TopInVideoPixel Then
            iNeedSendInputPositionAndSize = 1
        End If

        If Not iNeedSendInputPositionAndSize = 0 Then
            gBusyFlag = True
            windowPictureBox.UpdateDisplay()
            gBusyFlag = False
        End If
    End Sub
    ''' <summary>
    ''' Later passes see positions already moved by earlier ones. A right or bottom snap in a later
    ''' pass can therefore override a left or top snap made earlier in the same call.
    ''' </summary>
    Private Sub IfNeedSendInputPositionAndSizeToUnit(windowPictureBox As WindowPictureBox)
        AttachWindowByTopLeft(windowPictureBox)
        AttachWindowByTopRight(windowPictureBox)
        AttachWindowByBottomLeft(windowPictureBox)
        AttachWindowByBottomRight(windowPictureBox)
    End Sub
    ''' <summary>
    ''' Left snaps to the first border b where b &lt; Left &lt;= b + attach width, and Top is
    ''' handled the same way. With 1920 pixels, GridH = 2 and an attach width of 20, the borders are
    ''' 0, 960 and 1920, so Left = 970 becomes 960. Because the lower bound is strict, a Left
    ''' already equal to a border is left as it is.
    ''' </summary>
    Private Sub AttachWindowByTopLeft(windowPictureBox As WindowPictureBox)
        Dim iVideoWindowToBorderWidths(-1) As Integer
        Dim iVideoWindowToBorderHeights(-1) As Integer

        iVideoWindowToBorderWidths = GetVideoWindowToBorderWidths(windowPictureBox)
        iVideoWindowToBorderHeights = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim iAttachWidth As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        For i As Integer = 0 To Me.CombinationVideoGrid.GridH
            If iVideoWindowToBorderWidths(i) < windowPictureBox.LeftInVideoPixel And
               windowPictureBox.LeftInVideoPixel <= iVideoWindowToBorderWidths(i) + iAttachWidth Then
                windowPictureBox.LeftInVideoPixel = iVideoWindowToBorderWidths(i)
                Exit For
            End If
        Next


        For i As Integer = 0 To Me.CombinationVideoGrid.GridV
            If iVideoWindowToBorderHeights(i) < windowPictureBox.TopInVideoPixel And
                                           windowPictureBox.TopInVideoPixel <= iVideoWindowToBorderHeights(i) + iAttachWidth Then
                windowPictureBox.TopInVideoPixel = iVideoWindowToBorderHeights(i)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Right snaps to the first border b among indices 1..GridH where b - attach width &lt; Right
    ''' &lt;= b. Left is then set to b - Width, so the right edge sits on the border. Using index i
    ''' + 1 skips border 0, which a right edge cannot meet. Top uses the same rule as in the
    ''' top-left pass.
    ''' </summary>
    Private Sub AttachWindowByTopRight(windowPictureBox As WindowPictureBox)
        Dim iVideoWindowToBorderWidths(-1) As Integer
        Dim iVideoWindowToBorderHeights(-1) As Integer

        iVideoWindowToBorderWidths = GetVideoWindowToBorderWidths(windowPictureBox)
        iVideoWindowToBorderHeights = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim iAttachWidth As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        For i As Integer = 0 To Me.CombinationVideoGrid.GridH - 1
            If iVideoWindowToBorderWidths(i + 1) - iAttachWidth < windowPictureBox.RightInVideoPixel And
               windowPictureBox.RightInVideoPixel <= iVideoWindowToBorderWidths(i + 1) Then
                windowPictureBox.LeftInVideoPixel = iVideoWindowToBorderWidths(i + 1) - windowPictureBox.WidthInVideoPixel
                Exit For
            End If
        Next

        For i As Integer = 0 To Me.CombinationVideoGrid.GridV
            If iVideoWindowToBorderHeights(i) < windowPictureBox.TopInVideoPixel And
                                           windowPictureBox.TopInVideoPixel <= iVideoWindowToBorderHeights(i) + iAttachWidth Then
                windowPictureBox.TopInVideoPixel = iVideoWindowToBorderHeights(i)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' The left edge is snapped as in the top-left pass. Bottom snaps to the first border b among
    ''' indices 1..GridV where b - attach width &lt; Bottom &lt;= b, and Top becomes b - Height.
    ''' </summary>
    Private Sub AttachWindowByBottomLeft(windowPictureBox As WindowPictureBox)
        Dim iVideoWindowToBorderWidths(-1) As Integer
        Dim iVideoWindowToBorderHeights(-1) As Integer

        iVideoWindowToBorderWidths = GetVideoWindowToBorderWidths(windowPictureBox)
        iVideoWindowToBorderHeights = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim iAttachWidth As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        For i As Integer = 0 To Me.CombinationVideoGrid.GridH
            If iVideoWindowToBorderWidths(i) < windowPictureBox.LeftInVideoPixel And
               windowPictureBox.LeftInVideoPixel <= iVideoWindowToBorderWidths(i) + iAttachWidth Then
                windowPictureBox.LeftInVideoPixel = iVideoWindowToBorderWidths(i)
                Exit For
            End If
        Next


        For i As Integer = 0 To Me.CombinationVideoGrid.GridV - 1
            If iVideoWindowToBorderHeights(i + 1) - iAttachWidth < windowPictureBox.BottomInVideoPixel And
               windowPictureBox.BottomInVideoPixel <= iVideoWindowToBorderHeights(i + 1) Then
                windowPictureBox.TopInVideoPixel = iVideoWindowToBorderHeights(i + 1) - windowPictureBox.HeightInVideoPixel
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Combines the right-edge rule from the top-right pass with the bottom-edge rule from the
    ''' bottom-left pass. This pass runs last, so its result wins where rules overlap.
    ''' </summary>
    Private Sub AttachWindowByBottomRight(windowPictureBox As WindowPictureBox)
        Dim iVideoWindowToBorderWidths(-1) As Integer
        Dim iVideoWindowToBorderHeights(-1) As Integer

        iVideoWindowToBorderWidths = GetVideoWindowToBorderWidths(windowPictureBox)
        iVideoWindowToBorderHeights = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim iAttachWidth As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)


        For i As Integer = 0 To Me.CombinationVideoGrid.GridH - 1
            If iVideoWindowToBorderWidths(i + 1) - iAttachWidth < windowPictureBox.RightInVideoPixel And
              windowPictureBox.RightInVideoPixel <= iVideoWindowToBorderWidths(i + 1) Then
                windowPictureBox.LeftInVideoPixel = iVideoWindowToBorderWidths(i + 1) - windowPictureBox.WidthInVideoPixel
                Exit For
            End If
        Next

        For i As Integer = 0 To Me.CombinationVideoGrid.GridV - 1
            If iVideoWindowToBorderHeights(i + 1) - iAttachWidth < windowPictureBox.BottomInVideoPixel And
               windowPictureBox.BottomInVideoPixel <= iVideoWindowToBorderHeights(i + 1) Then
                windowPictureBox.TopInVideoPixel = iVideoWindowToBorderHeights(i + 1) - windowPictureBox.HeightInVideoPixel
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns GridV + 1 coordinates, from 0 to the total height. The last entry is the exact total
    ''' rather than cell height times GridV, so a rounded cell size never leaves the outer border
    ''' off by a pixel. With 1080 pixels and GridV = 2 the result is 0, 540, 1080.
    ''' </summary>
    Private Function GetVideoWindowToBorderHeights(windowPictureBox As WindowPictureBox) As Integer()
        Dim iReturnValues() As Integer
        Dim iVideoWindowPixel As tagHV
        iVideoWindowPixel = GetVideoWindowPixel(windowPictureBox)

        ReDim iReturnValues(Me.CombinationVideoGrid.GridV)

        For i As Integer = 0 To Me.CombinationVideoGrid.GridV - 1
            iReturnValues(i) = iVideoWindowPixel.V * i
        Next

        iReturnValues(Me.CombinationVideoGrid.GridV) = windowPictureBox.ConbinationVideoVerticalPixel

        Return iReturnValues
    End Function

    ''' <summary>
    ''' Works like the height version on the horizontal axis. It returns GridH + 1 entries, and the
    ''' last one is the exact total width.
    ''' </summary>
    Private Function GetVideoWindowToBorderWidths(windowPictureBox As WindowPictureBox) As Integer()
        Dim iReturnValues() As Integer
        Dim iVideoWindowPixel As tagHV
        iVideoWindowPixel = GetVideoWindowPixel(windowPictureBox)

        ReDim iReturnValues(Me.CombinationVideoGrid.GridH)

        For i As Integer = 0 To Me.CombinationVideoGrid.GridH - 1
            iReturnValues(i) = iVideoWindowPixel.H * i
        Next

        iReturnValues(Me.CombinationVideoGrid.GridH) = windowPictureBox.ConbinationVideoHorizontalPixel

        Return iReturnValues
    End Function
    ''' <summary>
    ''' The Integer division with / yields a Double, and CInt rounds it to the nearest integer, with
    ''' halves going to the even value. For example, 1000 / 3 = 333.33 becomes 333. GridH and GridV
    ''' must be nonzero, because division by zero gives Infinity and CInt then throws.
    ''' </summary>
    Private Function GetVideoWindowPixel(windowPictureBox As WindowPictureBox) As tagHV
        Dim iReturnValues As tagHV
        iReturnValues.H = CInt(windowPictureBox.ConbinationVideoHorizontalPixel / Me.CombinationVideoGrid.GridH)
        iReturnValues.V = CInt(windowPictureBox.ConbinationVideoVerticalPixel / Me.CombinationVideoGrid.GridV)

        Return iReturnValues
    End Function

    ''' <summary>
    ''' The converter is built per call for the picture box's output number. The single horizontal
    ''' result serves as the threshold on both axes.
    ''' </summary>
    Private Function CalculateAttachWidthInVideoPixel(windowPictureBox As WindowPictureBox) As Integer
        Dim iReturnValue As Integer

        iReturnValue = ApplicationFormPixelConverter.CreateConverter(Me.CombinationVideoFrontPanel, windowPictureBox.CombinationVideoOutputNumber).ConvertToVideoHorizontalPixel(Me.CombinationVideoGrid.AttachWidth)     'AttachWidthはアプリケーションウィンドウ座標系であるため、映像座標系に変換
        Return iReturnValue
    End Function
End Class
End Namespace
