' An owner-drawn, single-selection list box that paints every item itself. For each item,
' OnDrawItem fills the background with either a white-to-gray gradient or ItemBackColor. It then
' draws the text in bold or regular with the chosen alignment and outlines the item with a white
' border ItemBorderWidth wide. Each appearance setter calls Refresh, so a change shows at once.
' Reset detaches the event handlers, restores the defaults and then reattaches them. The
' SelectedIndexChanged handler remembers the last valid index and reselects it, so clearing the
' selection to -1 is undone, and losing focus repaints the items.
Namespace TordaFen
    Public Class UserListBox
        Inherits System.Windows.Forms.ListBox

        Private _TextAligment As HorizontalAlignment = HorizontalAlignment.Center
        Public Property TextAligment As HorizontalAlignment
            Get
                Return _TextAligment
            End Get
            Set(value As HorizontalAlignment)
                _TextAligment = value
                Refresh()
            End Set
        End Property

        Private _IsBold As Boolean = False
        Public Property IsBold As Boolean
            Get
                Return _IsBold
            End Get
            Set(value As Boolean)
                _IsBold = value
                Refresh()
            End Set
        End Property

        Private _ColumnSpace As Integer
        Public Property ColumnSpace As Integer
            Get
                Return _ColumnSpace
            End Get
            Set(value As Integer)
                _ColumnSpace = value
                Refresh()
            End Set
        End Property

        Private _AutoColumnWidth As Boolean
        Public Overridable Property AutoColumnWidth As Boolean
            Get
                Return _AutoColumnWidth
            End Get
            Set(value As Boolean)
                _AutoColumnWidth = value
                Refresh()
            End Set
        End Property

        Private _ItemBackColor As System.Drawing.Color
        Public Property ItemBackColor As System.Drawing.Color
            Get
                Return _ItemBackColor
            End Get
            Set(value As System.Drawing.Color)
                _ItemBackColor = value
                Refresh()
            End Set
        End Property

        Private _ItemBorderWidth As Integer
        Public Property ItemBorderWidth As Integer
            Get
                Return _ItemBorderWidth
            End Get
            Set(value As Integer)
                _ItemBorderWidth = value
                Refresh()
            End Set
        End Property

        ''' <summary>
        ''' Holds the last non-negative SelectedIndex seen by LastSelectedIndex_CleanUp and starts
        ''' at 0.
        ''' </summary>
        Private LastSelectIndex As Integer
        Private _GradietionMode As Boolean
        Public Property GradietionMode As Boolean
            Get
                Return _GradietionMode
            End Get
            Set(value As Boolean)
                _GradietionMode = value
                Refresh()

            End Set
        End Property


        ''' <summary>
        ''' Lock for OnDrawItem's drawing block. It belongs to the instance, so it serializes
        ''' drawing only within one list box.
        ''' </summary>
        Dim object1 As Object = New Object

        Public Sub New()
            MyBase.New()

            Reset()
        End Sub


        ''' <summary>
        ''' Handlers are removed first so that repeated calls, including the one from the
        ''' constructor, never attach them twice. RemoveHandler on a handler that is not attached
        ''' does nothing.
        ''' </summary>
        Public Sub Reset()
            RemoveEventHandler()

            DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
            SelectionMode = Windows.Forms.SelectionMode.One

            ' These are fixed owner-draw metrics. ResizeRedraw makes the whole control repaint
            ' when it is resized.
            ItemHeight = 20
            ColumnWidth = 200
            ResizeRedraw = True

            ResetColumnSpace()
            ResetTextAligment()
            ResetAutoColumnWidth()
            ResetItemBackColor()
            ResetItemBorderWidth()
            IsBold = True
            GradietionMode = True

            SetEventHandler()
        End Sub

        Public Sub ResetColumnSpace()
            ColumnSpace = 16
        End Sub

        Public Sub ResetAutoColumnWidth()
            AutoColumnWidth = True
        End Sub

        Public Sub ResetTextAligment()
            TextAligment = HorizontalAlignment.Center
        End Sub

        Public Sub ResetItemBackColor()
            ' Blue with alpha 64 out of 255, so it is semi-transparent. ClearBackGround only uses
            ' it when GradietionMode is off.
            ItemBackColor = Drawing.Color.FromArgb(64, 0, 0, 255)
        End Sub

        Public Sub ResetItemBorderWidth()
            ItemBorderWidth = 2
        End Sub

        Protected Overridable Sub LostForcus(sender As Object, e As EventArgs)
            RefreshItems()
        End Sub

        Private Sub SetEventHandler()
            AddHandler Me.LostFocus, AddressOf LostForcus
            AddHandler Me.SelectedIndexChanged, AddressOf LastSelectedIndex_CleanUp
        End Sub

        Private Sub RemoveEventHandler()
            RemoveHandler Me.LostFocus, AddressOf LostForcus
            RemoveHandler Me.SelectedIndexChanged, AddressOf LastSelectedIndex_CleanUp
        End Sub

        ''' <summary>
        ''' The handlers are detached because ClearSelected and SetSelected raise
        ''' SelectedIndexChanged again and would reenter this method. Example: LastSelectIndex is 2
        ''' and the selection is cleared to -1. LastSelectIndex stays 2 and item 2 is reselected. If
        ''' only 2 items remain, 2 is not less than 2, so nothing is selected.
        ''' </summary>
        Private Sub LastSelectedIndex_CleanUp(sender As Object, e As EventArgs)
            If LastSelectIndex <> SelectedIndex Then
                RemoveEventHandler()
                If SelectedIndex >= 0 Then
                    LastSelectIndex = SelectedIndex
                End If
                ClearSelected()
                If LastSelectIndex < Items.Count Then
                    SetSelected(LastSelectIndex, True)
                End If
                RefreshItems()
                SetEventHandler()
            End If
        End Sub

        ''' <summary>
        ''' TopIndex is saved and restored around the base call, which runs the handlers including
        ''' the reselection. This way the list keeps its scroll position.
        ''' </summary>
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            Dim y As Integer = TopIndex
            MyBase.OnSelectedIndexChanged(e)
            TopIndex = y
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            Try
                ' Indexes outside the item range, such as -1 for an empty list, are skipped after
                ' the base DrawItem has been raised.
                If e.Index < 0 OrElse e.Index > Items.Count - 1 Then
                    Exit Sub
                End If
                SyncLock object1
                    Dim bounds As Rectangle = e.Bounds
                    Dim G = e.Graphics
                    Dim drawFormat As New StringFormat(StringFormat.GenericDefault)
                    Dim text As String = GetItemText(Items(e.Index))
                    Dim TextLength As Integer
                    ' The text is measured with the same bold or regular style that DrawingString
                    ' uses, so centering matches the drawn width.
                    Using measureFont As New Font(e.Font, If(IsBold, FontStyle.Bold, FontStyle.Regular))
                        TextLength = CInt(G.MeasureString(text, measureFont).Width)
                    End Using
                    ClearBackGround(G, e)

                    '■ 文字列の描画.
                    Select Case TextAligment
                        Case HorizontalAlignment.Center
                            ' Example: item width 201 and text width 80 give (201-80)/2 = 60.5,
                            ' which CInt rounds to 60. The text then starts 60 px in and
                            ' ItemBorderWidth*2 px down. Text wider than the item keeps the
                            ' original bounds and gets no offset.
                            If bounds.Width > TextLength Then
                                Dim Left As Integer = CInt((bounds.Width - TextLength) / 2)
                                bounds = New Rectangle(Left + bounds.Left, bounds.Top + (ItemBorderWidth * 2), bounds.Width, bounds.Height)
                            End If
                        Case HorizontalAlignment.Right
                            ' Right and Left use StringFormat alignment within the full item
                            ' bounds and, unlike Center, add no vertical offset.
                            bounds = e.Bounds
                            drawFormat.Alignment = StringAlignment.Far
                        Case HorizontalAlignment.Left
                            bounds = e.Bounds
                            drawFormat.Alignment = StringAlignment.Near
                    End Select
                    Dim rf As New RectangleF(bounds.X, bounds.Y, bounds.Width,
                                            bounds.Height)
                    DrawingString(G, text, e, rf, drawFormat)
                    drawFormat.Dispose()
                    DrawingReactangle(G, e)

                    ' Single-column layout is forced on every draw, so a MultiColumn value set
                    ' elsewhere is reset here.
                    MultiColumn = False
                End SyncLock
            Catch expt As Exception
                MsgBox(expt.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the widest item text measured with the control's Font, or 0 when the list is
        ''' empty.
        ''' </summary>
        Private Function AdequateCulumnWidth(g As Graphics) As Integer
            Dim Length As Integer = Items.Count
            Dim NumberOfWidth As Integer = 0
            For i As Integer = 0 To Length - 1 Step 1
                Dim ItemWidth As Integer = CInt(g.MeasureString(GetItemText(Items(i)), Font).Width)
                If NumberOfWidth < ItemWidth Then
                    NumberOfWidth = ItemWidth
                End If
            Next
            Return NumberOfWidth

        End Function

        Private Sub ClearBackGround(g As Graphics, e As DrawItemEventArgs)
            ' The gradient spans g.VisibleClipBounds rather than e.Bounds, so its white and gray
            ' ends sit at the edges of the visible clip area.
            If GradietionMode Then
                '■ グラデーションブラシの作成.
                Dim gb As New System.Drawing.Drawing2D.LinearGradientBrush(
                    g.VisibleClipBounds,
                    Color.White,
                    Color.Gray,
                    System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
                '■ 描画.
                g.FillRectangle(gb, e.Bounds)
                gb.Dispose()
            Else
                Dim sb1 As SolidBrush = New SolidBrush(ItemBackColor)
                g.FillRectangle(sb1, e.Bounds)
                sb1.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' A fresh brush and font are created and disposed on each call. The text color comes from
        ''' e.ForeColor, which follows the item's selected state.
        ''' </summary>
        Private Sub DrawingString(ByVal g As Graphics, text As String, e As DrawItemEventArgs, rectangle As RectangleF, format As StringFormat)
            Dim sb As SolidBrush = New SolidBrush(e.ForeColor)
            Dim Font As Font

            If IsBold Then
                Font = New Font(e.Font, FontStyle.Bold)
            Else
                Font = New Font(e.Font, FontStyle.Regular)
            End If

            g.DrawString(text, Font, sb, rectangle, format)
            sb.Dispose()
            Font.Dispose()
        End Sub


        ''' <summary>
        ''' The pen is centered on the edges of e.Bounds, so part of a wide border falls outside the
        ''' item and can be overdrawn by its neighbours.
        ''' </summary>
        Private Sub DrawingReactangle(g As Graphics, e As DrawItemEventArgs)
            Dim Pen As New Pen(Color.White, ItemBorderWidth)
            g.DrawRectangle(Pen, e.Bounds)
            Pen.Dispose()
        End Sub

        ''' <summary>
        ''' Draws the dotted focus rectangle only when the item's draw state includes Focus.
        ''' </summary>
        Private Sub DrawingFocusedPattern(g As Graphics, e As DrawItemEventArgs)
            If (e.State And DrawItemState.Focus) <> 0 Then
                ControlPaint.DrawFocusRectangle(g, e.Bounds)
            End If
        End Sub

    End Class

End Namespace
