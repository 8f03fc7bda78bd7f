' Snaps a window picture box onto a grid border of the combined video when one of its edges lies
' within an attach tolerance of that border, then sends the resulting top-left to the unit.
' AttachPositionToBorder runs four passes in a fixed order: top-left, top-right, bottom-left,
' bottom-right. Each pass reads the box's current edges, may move the box, and may overwrite the
' shared x and y, so later passes see earlier moves and a later match overrides an earlier one.
' Border coordinates come from dividing the combined video size by the grid's horizontal and
' vertical counts.
Namespace TordaFen
Public Class WindowAttacher2
    ''' <summary>
    ''' Supplies GridH, GridV and AttachWidth. Both grid counts are used as divisors, so they are
    ''' expected to be nonzero.
    ''' </summary>
    Private Property CombinationVideoGrid As CombinationVideoGrid
    ''' <summary>
    ''' Used only to build the pixel converter for the attach tolerance.
    ''' </summary>
    Private Property CombinationVideoFrontPanel As CombinationVideoFrontPanel2
    ''' <summary>
    ''' Receives the snapped position through SendOutputPosition.
    ''' </summary>
    Private Property Client As WindowSettingClient

    Public Sub New(initCombinationVideoGrid As CombinationVideoGrid, initCombinationVideoFrontPanel As CombinationVideoFrontPanel2, initClient As WindowSettingClient)
        CombinationVideoGrid = initCombinationVideoGrid
        CombinationVideoFrontPanel = initCombinationVideoFrontPanel
        Client = initClient
    End Sub

    ''' <summary>
    ''' Returns True when snapping moved the window. The position is sent to the unit either way,
    ''' and the picture box is redrawn only when it moved. With no As clause, the Boolean comes back
    ''' typed as Object.
    ''' </summary>
    Public Function AttachPositionToBorder(windowPictureBox As WindowPictureBox)
        Dim UpdatedFlag As Boolean = False
        Dim result As Boolean = IfNeedSendInputPositionAndSizeToUnit(windowPictureBox)
        UpdatedFlag = result
        If UpdatedFlag = True Then
            ' The global gBusyFlag is held True only while the box redraws and is cleared right
            ' after.
            gBusyFlag = True
            windowPictureBox.UpdateDisplay()
            gBusyFlag = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' Records the starting top-left, snaps it through the four passes, always sends the final
    ''' top-left to the unit, and reports whether either coordinate changed.
    ''' </summary>
    Private Function IfNeedSendInputPositionAndSizeToUnit(windowPictureBox As WindowPictureBox)
        Dim InputPositionX As Integer = windowPictureBox.LeftInVideoPixel
        Dim InputPositionY As Integer = windowPictureBox.TopInVideoPixel

        ' x and y start at the original position, so a pass that finds no border leaves them
        ' unchanged.
        Dim OutputPositionX As Integer = windowPictureBox.LeftInVideoPixel
        Dim OutputPositionY As Integer = windowPictureBox.TopInVideoPixel
        ' Order matters: TopRight and BottomRight can move the box again after TopLeft and
        ' BottomLeft have, so when both sides of the box are near a border, the right or bottom
        ' snap is what remains.
        AttachWindowByTopLeft(windowPictureBox, OutputPositionX, OutputPositionY)
        Console.WriteLine("Attach_TopLeft-x:" & OutputPositionX & "y:" & OutputPositionY)
        AttachWindowByTopRight(windowPictureBox, OutputPositionX, OutputPositionY)
        Console.WriteLine("Attach_TopRight-x:" & OutputPositionX & "y:" & OutputPositionY)
        AttachWindowByBottomLeft(windowPictureBox, OutputPositionX, OutputPositionY)
        Console.WriteLine("Attach_BottomLeft-x:" & OutputPositionX & "y:" & OutputPositionY)
        AttachWindowByBottomRight(windowPictureBox, OutputPositionX, OutputPositionY)
        Console.WriteLine("Attach_BottomRight-x:" & OutputPositionX & "y:" & OutputPositionY)

        ' Sent even when nothing snapped, so the unit receives the position on every call.
        UpdatePositionToUnit(windowPictureBox.WindowNumber, OutputPositionX, OutputPositionY)

        ' Or evaluates both comparisons, and the result is True if either axis moved.
        Return OutputPositionX <> InputPositionX Or OutputPositionY <> InputPositionY
    End Function

    ''' <summary>
    ''' Snaps the left edge to a border at or left of it, and the top edge to a border at or above
    ''' it, when the gap is within the attach tolerance.
    ''' </summary>
    Private Sub AttachWindowByTopLeft(windowPictureBox As WindowPictureBox, ByRef x As Integer, ByRef y As Integer)
        Dim VideoWindowXs As Integer() = GetVideoWindowToBorderWidths(windowPictureBox)
        Dim VideoWindowYs As Integer() = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim AttachWidthInVideoPixel As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        ' Checks every border from 0 up to the full width. The strict < means an edge already on a
        ' border does not match, and the first border in range wins. Example: with borders 0, 960,
        ' 1920 and tolerance 20, Left 970 gives 960 < 970 <= 980, so Left becomes 960.
        For i = 0 To CombinationVideoGrid.GridH
            Dim InRange = VideoWindowXs(i) < windowPictureBox.LeftInVideoPixel And
                           windowPictureBox.LeftInVideoPixel <= VideoWindowXs(i) + AttachWidthInVideoPixel
            If InRange Then
                windowPictureBox.LeftInVideoPixel = VideoWindowXs(i)
                x = VideoWindowXs(i)
                Exit For
            End If
        Next

        For i = 0 To CombinationVideoGrid.GridV
            Dim InRange = VideoWindowYs(i) < windowPictureBox.TopInVideoPixel And
                           windowPictureBox.TopInVideoPixel <= VideoWindowYs(i) + AttachWidthInVideoPixel
            If InRange Then
                windowPictureBox.TopInVideoPixel = VideoWindowYs(i)
                y = VideoWindowYs(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Snaps the right edge to a border at or right of it within the tolerance, moving the box by
    ''' setting Left. The top edge snaps as in TopLeft.
    ''' </summary>
    Private Sub AttachWindowByTopRight(windowPictureBox As WindowPictureBox, ByRef x As Integer, ByRef y As Integer)
        Dim VideoWindowXs As Integer() = GetVideoWindowToBorderWidths(windowPictureBox)
        Dim VideoWindowYs As Integer() = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim AttachWidthInVideoPixel As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        ' Starts at border i + 1, so the border at 0 is never a right-edge target. The range is
        ' border - tolerance < Right <= border. Example: with border 960 and tolerance 20, Right
        ' 950 gives 940 < 950 <= 960, so Left becomes 960 minus the width.
        For i = 0 To CombinationVideoGrid.GridH - 1
            Dim InRange = VideoWindowXs(i + 1) - AttachWidthInVideoPixel < windowPictureBox.RightInVideoPixel And
                          windowPictureBox.RightInVideoPixel <= VideoWindowXs(i + 1)
            If InRange Then
                windowPictureBox.LeftInVideoPixel = VideoWindowXs(i + 1) - windowPictureBox.WidthInVideoPixel
                ' The value sent uses SizeH of the global Output entry for this window, not the
                ' picture box width used on the line above. WindowNumber is 1-based, hence the -
                ' 1.
                x = VideoWindowXs(i + 1) - Output(windowPictureBox.WindowNumber - 1).SizeH
                Exit For
            End If
        Next

        For i = 0 To CombinationVideoGrid.GridV
            Dim InRange = VideoWindowYs(i) < windowPictureBox.TopInVideoPixel And
                windowPictureBox.TopInVideoPixel <= VideoWindowYs(i) + AttachWidthInVideoPixel
            If InRange Then
                windowPictureBox.TopInVideoPixel = VideoWindowYs(i)
                y = VideoWindowYs(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Snaps the left edge as TopLeft does, and the bottom edge to a border at or below it within
    ''' the tolerance.
    ''' </summary>
    Private Sub AttachWindowByBottomLeft(windowPictureBox As WindowPictureBox, ByRef x As Integer, ByRef y As Integer)
        Dim VideoWindowXs As Integer() = GetVideoWindowToBorderWidths(windowPictureBox)
        Dim VideoWindowYs As Integer() = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim AttachWidthInVideoPixel As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        For i = 0 To CombinationVideoGrid.GridH
            Dim InRange = VideoWindowXs(i) < windowPictureBox.LeftInVideoPixel And
                          windowPictureBox.LeftInVideoPixel <= VideoWindowXs(i) + AttachWidthInVideoPixel
            If InRange Then
                windowPictureBox.LeftInVideoPixel = VideoWindowXs(i)
                x = VideoWindowXs(i)
                Exit For
            End If
        Next

        For i = 0 To CombinationVideoGrid.GridV - 1
            Dim InRange = VideoWindowYs(i + 1) - AttachWidthInVideoPixel < windowPictureBox.BottomInVideoPixel And
                          windowPictureBox.BottomInVideoPixel <= VideoWindowYs(i + 1)
            If InRange Then
                windowPictureBox.TopInVideoPixel = VideoWindowYs(i + 1) - windowPictureBox.HeightInVideoPixel
                ' As in the right-edge case, the y sent subtracts the Output entry's SizeV rather
                ' than the picture box height.
                y = VideoWindowYs(i + 1) - Output(windowPictureBox.WindowNumber - 1).SizeV
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the right-edge and bottom-edge rules of the two previous passes together.
    ''' </summary>
    Private Sub AttachWindowByBottomRight(windowPictureBox As WindowPictureBox, ByRef x As Integer, ByRef y As Integer)
        Dim VideoWindowXs As Integer() = GetVideoWindowToBorderWidths(windowPictureBox)
        Dim VideoWindowYs As Integer() = GetVideoWindowToBorderHeights(windowPictureBox)
        Dim AttachWidthInVideoPixel As Integer = CalculateAttachWidthInVideoPixel(windowPictureBox)

        For i = 0 To CombinationVideoGrid.GridH - 1
            Dim InRange = VideoWindowXs(i + 1) - AttachWidthInVideoPixel < windowPictureBox.RightInVideoPixel And
                          windowPictureBox.RightInVideoPixel <= VideoWindowXs(i + 1)
            If InRange Then
                windowPictureBox.LeftInVideoPixel = VideoWindowXs(i + 1) - windowPictureBox.WidthInVideoPixel
                x = VideoWindowXs(i + 1) - Output(windowPictureBox.WindowNumber - 1).SizeH
                Exit For
            End If
        Next

        For i = 0 To CombinationVideoGrid.GridV - 1
            Dim InRange = VideoWindowYs(i + 1) - AttachWidthInVideoPixel < windowPictureBox.BottomInVideoPixel And
                          windowPictureBox.BottomInVideoPixel <= VideoWindowYs(i + 1)
            If InRange Then
                windowPictureBox.TopInVideoPixel = VideoWindowYs(i + 1) - windowPictureBox.HeightInVideoPixel
                y = VideoWindowYs(i + 1) - Output(windowPictureBox.WindowNumber - 1).SizeV
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the horizontal border lines in video pixels: i times the cell height for each i below
    ''' GridV, then the full combined height as the last entry.
    ''' </summary>
    Private Function GetVideoWindowToBorderHeights(windowPictureBox As WindowPictureBox) As Integer()
        Dim VideoWindowPixel As tagHV = GetVideoWindowPixel(windowPictureBox)
        ' VB sizes an array by its upper bound, so this has GridV + 1 elements, indexed 0 to
        ' GridV.
        Dim VideoWindowYs(CombinationVideoGrid.GridV) As Integer
        For i = 0 To CombinationVideoGrid.GridV - 1
            VideoWindowYs(i) = VideoWindowPixel.V * i
        Next
        ' Setting the last border to the exact total keeps it on the video edge even if the cell
        ' height was rounded. Example: height 1080 with GridV 4 gives 0, 270, 540, 810, 1080.
        VideoWindowYs(CombinationVideoGrid.GridV) = windowPictureBox.ConbinationVideoVerticalPixel

        Return VideoWindowYs
    End Function

    ''' <summary>
    ''' Same layout for vertical borders: GridH + 1 entries, the last being the full combined width.
    ''' </summary>
    Private Function GetVideoWindowToBorderWidths(windowPictureBox As WindowPictureBox) As Integer()
        Dim VideoWindowPixel As tagHV = GetVideoWindowPixel(windowPictureBox)
        Dim VideoWindowXs(CombinationVideoGrid.GridH) As Integer
        For i = 0 To CombinationVideoGrid.GridH - 1
            VideoWindowXs(i) = VideoWindowPixel.H * i
        Next
        VideoWindowXs(CombinationVideoGrid.GridH) = windowPictureBox.ConbinationVideoHorizontalPixel

        Return VideoWindowXs
    End Function

    Private Function GetVideoWindowPixel(windowPictureBox As WindowPictureBox) As tagHV
        Dim VideoWindowPixel As tagHV
        ' The / operator divides as floating point, and the result is stored in the tagHV field.
        VideoWindowPixel.H = windowPictureBox.ConbinationVideoHorizontalPixel / CombinationVideoGrid.GridH
        VideoWindowPixel.V = windowPictureBox.ConbinationVideoVerticalPixel / CombinationVideoGrid.GridV
        Return VideoWindowPixel
    End Function

    ''' <summary>
    ''' Converts the grid's AttachWidth to horizontal video pixels through a converter for this
    ''' window's output. The same value also serves as the vertical tolerance.
    ''' </summary>
    Private Function CalculateAttachWidthInVideoPixel(windowPictureBox As WindowPictureBox) As Integer
        Return ApplicationFormPixelConverter _
            .CreateConverter(CombinationVideoFrontPanel, windowPictureBox.CombinationVideoOutputNumber) _
            .ConvertToVideoHorizontalPixel(CombinationVideoGrid.AttachWidth)
    End Function

    ''' <summary>
    ''' Passes the window number and the snapped top-left to the unit through the client.
    ''' </summary>
    Private Sub UpdatePositionToUnit(windowNumber As Integer, x As Integer, y As Integer)
        Dim OutputPositionHV As XYValueObject
        OutputPositionHV = New XYValueObject(x, y)

        Client.SendOutputPosition(windowNumber, x, y)
    End Sub
End Class
End Namespace
