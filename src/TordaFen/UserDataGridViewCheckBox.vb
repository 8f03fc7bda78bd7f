' A DataGridView check box cell that can be drawn as disabled. When its Enabled flag is false,
' Paint skips the base drawing whatever the cell value is. Instead it draws a blank background,
' the cell border and a centered unchecked disabled glyph. Otherwise the base cell paints as
' usual. Clone copies the flag because the grid creates cells by cloning a template, and a copy
' without it would fall back to false.
Namespace TordaFen
    Public Class UserDataGridViewCheckBox
        Inherits DataGridViewCheckBoxCell


        ''' <summary>
        ''' The flag is False by default, so a new cell paints as disabled until Enabled is set to
        ''' True.
        ''' </summary>
        Private SetEnable As Boolean

        Public Overrides Function Clone() As Object
            Dim CloneCell As UserDataGridViewCheckBox = CType(MyBase.Clone, UserDataGridViewCheckBox)
            CloneCell.SetEnable = SetEnable
            Return CloneCell
        End Function

        Public Property Enabled As Object
            Get
                Return SetEnable
            End Get
            Set(value As Object)
                ' CBool accepts Booleans, numbers and strings such as "True". A value it cannot
                ' convert throws here.
                SetEnable = CBool(value)
            End Set
        End Property

        Public Sub New()

        End Sub

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, elementState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            Dim SB As SolidBrush
            Dim CheckRect As Rectangle
            Try
                If SetEnable = False Then
                    SB = New SolidBrush(cellStyle.BackColor)
                    graphics.FillRectangle(SB, cellBounds)
                    SB.Dispose()

                    Dim gsize As Size
                    gsize = CheckBoxRenderer.GetGlyphSize(graphics, Windows.Forms.VisualStyles.CheckBoxState.UncheckedDisabled)
                    ' BorderWidths gives the left, top, right and bottom widths as X, Y, Width and
                    ' Height. Example: a 100x24 cell at (0,0) with borders (0,0,1,1) and a 13x13
                    ' glyph gives width 99 and height 23. X is then (99-13)/2 = 43 and Y is
                    ' (23-13)/2 = 5.
                    CheckRect.Height = cellBounds.Height - BorderWidths(advancedBorderStyle).Height
                    CheckRect.Width = cellBounds.Width - BorderWidths(advancedBorderStyle).Width
                    CheckRect.X = CInt(cellBounds.X + (CheckRect.Width - gsize.Width) / 2 + BorderWidths(advancedBorderStyle).X)
                    CheckRect.Y = CInt(cellBounds.Y + (CheckRect.Height - gsize.Height) / 2 + BorderWidths(advancedBorderStyle).Y)


                    PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
                    CheckBoxRenderer.DrawCheckBox(graphics, New Point(CheckRect.X, CheckRect.Y), Windows.Forms.VisualStyles.CheckBoxState.UncheckedDisabled)
                Else
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText,
                            cellStyle, advancedBorderStyle, paintParts)

                End If
            Catch ex As Exception
                Console.Write(ex.Message)
            End Try

        End Sub

    End Class
End Namespace
