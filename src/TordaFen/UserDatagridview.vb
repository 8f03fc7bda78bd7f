' Extends DataGridView so Tab, Enter and the arrow keys move the current cell to the nearest
' editable cell. Read-only cells are skipped, and the move wraps across rows or columns.
' ProcessDialogKey and OnKeyDown both pass the key to CellCurrentEvent and skip the base grid's
' handling whenever it returns True. Tab or Enter past the last editable cell hands focus to the
' next control through NextControllEvent. Cell painting leaves out the focus rectangle on
' read-only columns.
Namespace TordaFen
Public Class UserDatagridview
    Inherits DataGridView

    ''' <summary>
    ''' keyData still carries modifier bits here, so Shift+Tab or Ctrl+Right match no Case in
    ''' CellCurrentEvent, return False and fall through to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        If CellCurrentEvent(keyData) Then
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    ''' <summary>
    ''' e.KeyCode has the modifiers stripped, so here Shift+Tab is treated like Tab. When
    ''' CellCurrentEvent handles the key, MyBase.OnKeyDown is skipped so the grid's own key handling
    ''' does not also run.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If CellCurrentEvent(e.KeyCode) Then
            Return
        End If

        MyBase.OnKeyDown(e)
    End Sub

    '-------------- Function CellCurrentEvent --------------- v1.0.0 start
    Function CellCurrentEvent(keyData As Keys) As Boolean
        Dim varStorageColumn As Integer
        Dim varStorageRow As Integer

        Dim varSelectColumn As Integer
        Dim varSelectRow As Integer

        'cell selected
        Dim status As Boolean = False

        Try
            ' Storage Column and Row current Selected
            For Each item As DataGridViewCell In SelectedCells
                varStorageColumn = item.ColumnIndex
                varStorageRow = item.RowIndex
            Next

            Select Case keyData
                ' Forward row-major walk: the next cell to the right, wrapping to column 0 of the
                ' next row.
                Case Keys.Tab, Keys.Enter, Keys.Right
                    If keyData = Keys.Right Then
                        ' Right on the very last cell is consumed without moving and without
                        ' leaving the grid.
                        If varStorageRow >= RowCount - 1 AndAlso varStorageColumn >= ColumnCount - 1 Then
                            Exit Select
                        End If
                    End If
                    ' Run Up
                    If varStorageColumn >= ColumnCount - 1 Then
                        varSelectColumn = 0
                        varSelectRow = varStorageRow + 1
                    Else
                        varSelectColumn = varStorageColumn + 1
                        varSelectRow = varStorageRow
                    End If
                    ' Maximize selected Cell
                    If varSelectColumn > ColumnCount - 1 Or varSelectColumn < 0 Then
                        ' Example with 3 columns and 2 rows: Tab on (column 2, row 1) gives column
                        ' 0, row 2, which is past RowCount - 1, so focus leaves the grid.
                        NextControllEvent(keyData)
                    ElseIf varSelectRow > RowCount - 1 Or varSelectRow < 0 Then
                        NextControllEvent(keyData)
                    Else

                        ' Scans from the target cell to the end of the grid row by row. The inner
                        ' loop restarts at column 0 for each later row.
                        For i As Integer = varSelectRow To RowCount - 1
                            For i1 As Integer = varSelectColumn To ColumnCount - 1
                                ' Select Cell if Not ReadOnly
                                If Me.Item(i1, i).ReadOnly = False Then
                                    CurrentCell = Me.Item(i1, i)
                                    Return True
                                End If
                            Next
                            varSelectColumn = 0
                        Next
                        ' No editable cell remains ahead, so focus moves on. For Right,
                        ' NextControllEvent does nothing and the key is still consumed.
                        NextControllEvent(keyData)
                    End If

                    ' Run Back
                Case Keys.Left
                    ' Backward row-major walk: the previous cell, wrapping to the last column of
                    ' the row above. Left on (0,0) gives row -1 and is consumed without moving.
                    If varStorageColumn <= 0 Then
                        varSelectColumn = ColumnCount - 1
                        varSelectRow = varStorageRow - 1
                    Else
                        varSelectColumn = varStorageColumn - 1
                        varSelectRow = varStorageRow
                    End If
                    ' Maximize selected Cell
                    If varSelectColumn > ColumnCount - 1 Or varSelectColumn < 0 Then
                        Exit Select
                    ElseIf varSelectRow > RowCount - 1 Or varSelectRow < 0 Then
                        Exit Select
                    End If

                    ' i and i1 count back from the target, so cells are tried right to left within
                    ' a row, then from the last column of each earlier row. Unlike Tab, finding
                    ' none does not leave the grid.
                    For i As Integer = 0 To varSelectRow
                        For i1 As Integer = 0 To varSelectColumn
                            ' Select Cell if Not ReadOnly
                            If Me.Item(varSelectColumn - i1, varSelectRow - i).ReadOnly = False Then
                                CurrentCell = Me.Item(varSelectColumn - i1, varSelectRow - i)
                                Return True
                            End If
                        Next
                        varSelectColumn = ColumnCount - 1
                    Next

                Case Keys.Up
                    ' Column-major backward walk: one row up, or from the top row to the bottom
                    ' row of the previous column. Example with 4 rows: Up on (column 2, row 0)
                    ' targets (column 1, row 3).
                    If varStorageRow <= 0 Then
                        If varStorageColumn <= 0 Then

                            Exit Select
                        Else
                            varSelectColumn = varStorageColumn - 1
                            varSelectRow = RowCount - 1
                        End If
                    Else
                        varSelectColumn = varStorageColumn
                        varSelectRow = varStorageRow - 1
                    End If
                    ' Maximize selected Cell
                    If varSelectColumn > ColumnCount - 1 Or varSelectColumn < 0 Then
                        Exit Select
                    ElseIf varSelectRow > RowCount - 1 Or varSelectRow < 0 Then
                        Exit Select
                    End If

                    ' The outer loop steps columns leftward and the inner loop steps rows upward.
                    ' After the first column, the row restarts at the bottom.
                    For i As Integer = 0 To varSelectColumn
                        For i1 As Integer = 0 To varSelectRow
                            ' Select Cell if Not ReadOnly
                            If Me.Item(varSelectColumn - i, varSelectRow - i1).ReadOnly = False Then
                                CurrentCell = Me.Item(varSelectColumn - i, varSelectRow - i1)
                                Return True
                            End If
                        Next
                        varSelectRow = RowCount - 1
                    Next

                Case Keys.Down
                    ' Column-major forward walk: one row down, or from the bottom row to row 0 of
                    ' the next column. Down on the last cell is consumed without moving.
                    If varStorageRow >= RowCount - 1 Then
                        If varStorageColumn >= ColumnCount - 1 Then
                            Exit Select
                        Else
                            varSelectColumn = varStorageColumn + 1
                            varSelectRow = 0
                        End If
                    Else
                        varSelectColumn = varStorageColumn
                        varSelectRow = varStorageRow + 1
                    End If
                    ' Maximize selected Cell
                    If varSelectColumn > ColumnCount - 1 Or varSelectColumn < 0 Then
                        Exit Select
                    ElseIf varSelectRow > RowCount - 1 Or varSelectRow < 0 Then
                        Exit Select
                    End If

                    ' The bounds are counts of remaining columns and rows, added to the target
                    ' indices, so the scan runs from the target to the last cell column by column.
                    For i As Integer = 0 To (ColumnCount - varSelectColumn - 1)
                        For i1 As Integer = 0 To (RowCount - varSelectRow - 1)
                            ' Select Cell if Not ReadOnly
                            If Me.Item(varSelectColumn + i, varSelectRow + i1).ReadOnly = False Then
                                CurrentCell = Me.Item(varSelectColumn + i, varSelectRow + i1)
                                Return True
                            End If
                        Next
                        varSelectRow = 0
                    Next

                Case Else
                    Return status

            End Select

            status = True
            Return status

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try

    End Function
    '-------------- Function CellCurrentEvent --------------- v1.0.0 end

    Public Function NextControllEvent(keyData As Keys) As Boolean
        ' Right never leaves the grid. Both paths return the default False.
        If keyData = Keys.Right Then Return Nothing

        ' Clearing first leaves no cell shown as selected once focus has moved away.
        ClearSelection()
        ' Arguments: forward, tab-stop controls only, include nested controls, and wrap around at
        ' the end of the parent's tab order.
        Parent.SelectNextControl(Me, True, True, True, True)

    End Function

    ''' <summary>
    ''' ColumnIndex -1 is the row header, which keeps default painting. For read-only columns, every
    ''' part except Focus is painted and Handled stops the default painting, so those cells show no
    ''' focus rectangle.
    ''' </summary>
    Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
        ' line Read only column not highlighting

        If e.ColumnIndex >= 0 AndAlso (Me.Columns(e.ColumnIndex).[ReadOnly]) Then
            Dim paintParts = e.PaintParts And Not DataGridViewPaintParts.Focus
            e.Paint(e.ClipBounds, paintParts)
            e.Handled = True
        Else
            MyBase.OnCellPainting(e)
        End If
    End Sub

End Class
End Namespace
