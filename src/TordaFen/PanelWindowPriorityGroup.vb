' Builds a horizontal row of PanelWindowPriority controls inside GroupBox3, one for each window
' number from StartWindow to LastWindow, and reads their priority values back. Initalize sets the
' range and rebuilds the row; UpdateDisplay refreshes every item, and GetWindowPrioritys returns
' their values in window order. The private list holds the items that all three work on.
Namespace TordaFen
    Public Class PanelWindowPriorityGroup

        ''' <summary>
        ''' Offset of the first item inside the group box; each later item is shifted right by one
        ''' item width.
        ''' </summary>
        Private ReadOnly LocationStart As New Point(6, 18)
        Private Property PanelWindowPrioritys As List(Of PanelWindowPriority)

        Public Property _StartWindow As Integer
        Public Property _Count As Integer


        Private Sub PanelWindowPriorityGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        End Sub

        Public Overrides Property Text As String
            Get
                Return GroupBox3.Text
            End Get
            Set(value As String)
                GroupBox3.Text = value
            End Set
        End Property

        Public Property StartWindow As Integer
            Get
                Return _StartWindow
            End Get
            Set(value As Integer)
                _StartWindow = value
            End Set
        End Property
        Public Property WindowCount As Integer
            Get
                Return _Count
            End Get
            Set(value As Integer)
                _Count = value
            End Set
        End Property

        ''' <summary>
        ''' Inclusive end of the range: start 3 with count 4 gives 6, and a count of 0 gives 2, so
        ''' the layout loop adds nothing.
        ''' </summary>
        ReadOnly Property LastWindow As Integer
            Get
                Return StartWindow + WindowCount - 1
            End Get
        End Property

        Public Sub Initalize(start As Integer, count As Integer)
            StartWindow = start
            WindowCount = count
            InitControls()
        End Sub

        Private Sub InitControls()
            ' Old items are removed from GroupBox3 before disposal so the box holds no disposed
            ' controls; on the first call the list is still Nothing and this is skipped.
            If PanelWindowPrioritys IsNot Nothing Then
                For Each oldItem In PanelWindowPrioritys
                    GroupBox3.Controls.Remove(oldItem)
                    oldItem.Dispose()
                Next
            End If
            PanelWindowPrioritys = New List(Of PanelWindowPriority)
            RayoutWindowsPriorityControls()
        End Sub

        Public Sub UpdateDisplay()
            LoadDisplayData()
        End Sub

        ''' <summary>
        ''' Call only after Initalize or a layout pass, since the list is Nothing until then.
        ''' </summary>
        Public Function GetWindowPrioritys() As List(Of Integer)
            Return PanelWindowPrioritys.Select(Function(s) s.WindowPriority).ToList
        End Function


        Private Sub LoadDisplayData()
            If PanelWindowPrioritys Is Nothing Then Exit Sub

            Dim endWindow = StartWindow + WindowCount
            For Each item In PanelWindowPrioritys
                item.UpdateDisplay()
            Next
        End Sub

        ''' <summary>
        ''' Adds items without removing existing ones; Initalize clears the old set before it calls
        ''' this.
        ''' </summary>
        Public Sub RayoutWindowsPriorityControls()
            For i = StartWindow To LastWindow
                Dim panelWindowPriorityItem = MakePanelWindowPriority(i)
                GroupBox3.Controls.Add(panelWindowPriorityItem)
            Next
        End Sub

        Private Function MakePanelWindowPriority(windowNumber As Integer) As PanelWindowPriority
            Dim paneldetectitem As New PanelWindowPriority
            paneldetectitem.ChangeWindowNumber(windowNumber)
            paneldetectitem.Text = My.Resources.STR_WINDOW & windowNumber
            ' Zero-based slot in the row: with start 5, window 7 gets slot 2 and Left = 6 + 2 ×
            ' Width.
            Dim positionx As Integer = windowNumber - StartWindow
            paneldetectitem.Left = LocationStart.X + paneldetectitem.Width * positionx
            paneldetectitem.Top = LocationStart.Y
            RegistPanelWindowPriorityToList(paneldetectitem)
            Return paneldetectitem
        End Function

        Private Sub RegistPanelWindowPriorityToList(panelWindowPriorityItem As PanelWindowPriority)
            If PanelWindowPrioritys Is Nothing Then
                PanelWindowPrioritys = New List(Of PanelWindowPriority)
            End If
            PanelWindowPrioritys.Add(panelWindowPriorityItem)
        End Sub

    End Class
End Namespace
