' Draws a preview of one video output. The panel's height follows that output's resolution aspect
' ratio, the background is filled with the output's back colour, and the lines of the subscribed
' CombinationVideoGrid are painted over it. Subscribe must supply the grid before UpdateDiplay,
' because the Paint handler it attaches reads that grid.
Namespace TordaFen

    Public Class CombinationVideoFrontPanel2
        Inherits Panel
        Private Property WindowPictureBoxes As WindowPictureBoxGroup

        Private Property CombinationVideoGrid As CombinationVideoGrid

        Public Property OutputNumber As Integer = 1

        ''' <summary>
        ''' Zero-based index into Output, taken from the one-based OutputNumber; the default
        ''' OutputNumber 1 gives index 0.
        ''' </summary>
        Public ReadOnly Property OutputIndex As Integer
            Get
                Return OutputNumber - 1
            End Get
        End Property

        Public Sub New()
            Initialize()
        End Sub

        Public Sub Subscribe(ByVal initCombinationVideoGrid As CombinationVideoGrid)
            Me.CombinationVideoGrid = initCombinationVideoGrid
        End Sub

        ''' <summary>
        ''' Resizing before Refresh lets the repaint draw the grid against the new height.
        ''' </summary>
        Public Sub UpdateDiplay()
            SetEventHanlder()
            ChangeSizeFromAspect()
            Refresh()
        End Sub

        Private Sub ChangeSizeFromAspect()
            ' Skips resizing when either dimension is zero, since the floating-point ratio would
            ' be infinite or undefined and CInt would throw.
            If Output(OutputIndex).CalcResolution.H = 0 OrElse Output(OutputIndex).CalcResolution.V = 0 Then
                Return
            End If

            ' Keeps the width and sets the height from V/H; for example, width 320 with 1920x1080
            ' gives 320*1080/1920 = 180.
            Me.Height = CInt(Me.Width * Output(OutputIndex).CalcResolution.V / Output(OutputIndex).CalcResolution.H)
        End Sub

        Private Sub SetBackColor(ByVal g As Graphics)
            ' RGB packs the three components into an OLE colour value, which FromOle turns back
            ' into a Color for the brush.
            Using solidBrush As SolidBrush = New SolidBrush(ColorTranslator.FromOle(RGB(Output(OutputIndex).BackColor.Red, _
                                                                                        Output(OutputIndex).BackColor.Green, _
                                                                                        Output(OutputIndex).BackColor.Blue)))
                g.FillRectangle(solidBrush, 0, 0, Width, Height)

            End Using
        End Sub

        Private Sub Initialize()
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None

        End Sub

        Private Sub SetEventHanlder()
            ' Removing first stops repeated UpdateDiplay calls from stacking handlers and drawing
            ' more than once per paint; RemoveHandler does nothing when no handler is attached.
            RemoveEventHanlder()
            AddHandler Paint, AddressOf CombinationVideoFrontPanel2_Paint
        End Sub

        Private Sub RemoveEventHanlder()
            RemoveHandler Paint, AddressOf CombinationVideoFrontPanel2_Paint
        End Sub

        Private Sub CombinationVideoFrontPanel2_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            ' The background is filled first so the grid lines drawn next stay on top.
            SetBackColor(e.Graphics)
            DrawBorderGrid(e.Graphics)
        End Sub

        Public Sub DrawBorderGrid(ByVal g As Graphics)
            Using pen As Pen = New Pen(CombinationVideoGrid.GridColor, 1.5F)
                pen.DashStyle = Drawing2D.DashStyle.Solid

                ' Cell size is rounded to whole pixels; for example, width 320 with GridH 3 gives
                ' 106.67 -> 107, so lines sit at x = 0, 107 and 214. GridH and GridV must be
                ' non-zero, or CInt throws.
                Dim vPartsWidth = CInt(Me.Width / CombinationVideoGrid.GridH)
                Dim vPartsHeight = CInt(Me.Height / CombinationVideoGrid.GridV)

                ' Index 0 draws along the left edge, and no line is drawn at the right edge.
                For index As Integer = 0 To CombinationVideoGrid.GridH - 1
                    Dim scalarLine = vPartsWidth * index
                    Dim lineStart As Point = New Point(scalarLine, 0)
                    Dim lineEnd As Point = New Point(scalarLine, Me.Height)
                    g.DrawLine(pen, lineStart, lineEnd)
                Next

                For index As Integer = 0 To CombinationVideoGrid.GridV - 1
                    Dim scalarLine = vPartsHeight * index
                    Dim lineStart As Point = New Point(0, scalarLine)
                    Dim lineEnd As Point = New Point(Me.Width, scalarLine)
                    g.DrawLine(pen, lineStart, lineEnd)
                Next

            End Using
        End Sub
    End Class

End Namespace
