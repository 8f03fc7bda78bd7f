' Builds a numbered set of PresetMemory controls in LayoutPanelCrossPoint, and each one refreshes
' the video wall sub-panel when its click event fires. The load handler also hooks owner drawing
' of the tab headers, which are rendered as centred black text.
Namespace TordaFen
Public Class PanelDFS_UHD

  Private Const ALL_SETTING_COUNT As Integer = 8
  ''' <summary>
  ''' The upper bound is ALL_SETTING_COUNT - 1 = 7, so the array has eight slots, indices 0 to 7.
  ''' </summary>
  Dim _PresetMemoryButton As PresetMemory() = New PresetMemory(ALL_SETTING_COUNT - 1) {}

  Private Property PresetMemoryButton() As PresetMemory()
    Get
      Return _PresetMemoryButton
    End Get
    Set(value As PresetMemory())
      _PresetMemoryButton = value
    End Set
  End Property

  Public Sub UpdateDisplay()
    PanelVideoWall1.UpdateDisplay()
  End Sub
  Private Sub PanelDFS_UHD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Call initPresetMemoryButton()
    Dim targetTabControl As TabControl = Me.TabControl1
    ' Subscribe to the DrawItemEventArgs.
    AddHandler targetTabControl.DrawItem, New DrawItemEventHandler(AddressOf Me.TabControl_DrawItem)

  End Sub

  Private Sub initPresetMemoryButton()

    Dim number As Integer = 1
    ' The loop runs once per slot, so eight controls are created with channels 1 through 8, in
    ' layout order.
    For Each content As PresetMemory In PresetMemoryButton
      content = New PresetMemory()
      content.Channel = number
      AddHandler content.Click_Event, AddressOf UpdateDisplay
      LayoutPanelCrossPoint.Controls.Add(content)
      number = number + 1
    Next
  End Sub
  ''' <summary>
  ''' DrawItem is raised only when the tab control's DrawMode is owner-draw, and this handler paints
  ''' only the caption, centred in the tab's bounds.
  ''' </summary>
  Private Sub TabControl_DrawItem(sender As Object, e As DrawItemEventArgs)
    Dim tabtext As String = DirectCast(sender, TabControl).TabPages(e.Index).Text

    Dim tabAreaBrush As Brush = Brushes.Black

    Dim sf As New StringFormat()
    sf.Alignment = StringAlignment.Center
    sf.LineAlignment = StringAlignment.Center

    Dim textArea As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
    e.Graphics.DrawString(tabtext, e.Font, tabAreaBrush, textArea, sf)
    ' The StringFormat is disposed here, but Brushes.Black is a shared system brush and must not
    ' be disposed.
    sf.Dispose()

  End Sub
End Class
End Namespace
