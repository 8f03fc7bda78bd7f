' Modal dialog that loads combination video settings from the unit, shows the panel set chosen by
' the mode selector, and saves grid settings when it closes. ShowChildForm builds the form and
' runs UpdateDisplay before ShowDialog. UpdateDisplay creates the shared grid from My.Settings
' once, requests settings from the unit, then refreshes each panel and sets their visibility. A
' mode change re-runs that whole sequence. Closing disposes the form, and disposal writes the grid
' back to My.Settings and clears the video task flag set on load.
Namespace TordaFen
Public Class CombinationVideoForm
    Private Property CombinationVideoGrid As CombinationVideoGrid
    'Parameters
    'Functions
    Public Shared Function ShowChildForm(parent As Form) As Boolean
        Dim child As New CombinationVideoForm

        child.UpdateDisplay()
        child.ShowDialog()
        ' Always returns True, whatever result the dialog closes with.
        Return True
    End Function
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    Private Sub CombinationVideoPanel1_Load(sender As Object, e As EventArgs) Handles CombinationVideoPanel1.Load
        gTaskFlag(TASK_VIDEO_FUNCTION) = True
    End Sub
    Private Sub CombinationVideoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_VIDEO_FUNCTION) = True
        AddHandler Me.PanelModeSelect1.ModeSelectChanged, AddressOf ModeSelectChanged
    End Sub
    Public Sub RequestCombinationVideoSettingsFromUnit()
        ' Reads all video settings first, then a new WindowSettingClient requests window priority,
        ' visibility and horizontal flip from the unit.
        Call mVideoRead() 'read all
        Dim uc As New WindowSettingClient
        Call uc.RequestWindowPriorityToUnit()
        Call uc.RequestVisibleWindowToUnit()
        Call uc.RequestFlipHWindowToUnit()
    End Sub
    Public Sub UpdateDisplay()
        ' The grid exists and is subscribed before any panel refresh below runs.
        IfNeedInitialize()
        RequestCombinationVideoSettingsFromUnit()
        Call CombinationVideoPanel1.UpdateDisplay()
        Call LoadModeSelect()
        Call WindowFlipHPanel1.UpdateDisplay()
        Call ChangeVisibledControls()
    End Sub
    Private Sub IfNeedInitialize()
        ' The grid is created only once per form, so later UpdateDisplay calls, such as after a
        ' mode change, keep the same grid and its edits.
        If Me.CombinationVideoGrid Is Nothing Then
            Call SetObject()
        End If
    End Sub
    Private Sub SetObject()
        Me.CombinationVideoGrid = New CombinationVideoGrid
        With Me.CombinationVideoGrid
            .GridColor = My.Settings.BorderColor
            .AttachWidth = My.Settings.AttachWidth
            .IsAttachDefault = My.Settings.DefaultIsAttach
            .GridH = My.Settings.DivisionHorizontalCount
            .GridV = My.Settings.DivisionVerticalCount
        End With
        ' Both panels subscribe to the same grid instance, so they share its settings.
        Me.CombinationVideoPanel1.Subscribe(Me.CombinationVideoGrid)
        Me.CombinetionVideoDiginerSerringsPanel1.Subscribe(Me.CombinationVideoGrid)

    End Sub
    Private Sub LoadModeSelect()
        Call PanelModeSelect1.UpdateDisplay()
    End Sub
    Private Sub ChangeVisibledControls()
        ' Mode 0 shows only the flip panel, mode 1 shows the two grid panels, and mode 2 hides all
        ' three; any other value leaves visibility as it was.
        Select Case gVideoFunction.ModeSelect
            Case 0
                Me.WindowFlipHPanel1.Visible = True
                Me.CombinationVideoPanel1.Visible = False
                Me.CombinetionVideoDiginerSerringsPanel1.Visible = False
            Case 1
                Me.WindowFlipHPanel1.Visible = False
                Me.CombinationVideoPanel1.Visible = True
                Me.CombinetionVideoDiginerSerringsPanel1.Visible = True
            Case 2
                Me.WindowFlipHPanel1.Visible = False
                Me.CombinationVideoPanel1.Visible = False
                Me.CombinetionVideoDiginerSerringsPanel1.Visible = False
        End Select
    End Sub
    Private Sub ModeSelectChanged(sender As Object, e As EventArgs)
        ' UpdateDisplay ends with ChangeVisibledControls too, so visibility is set again after the
        ' settings are reloaded.
        ChangeVisibledControls()
        Me.UpdateDisplay()
    End Sub
    Private Sub RunProcessInClosed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Disposing here raises Disposed, whose handler saves the settings.
        Me.Dispose()
    End Sub
    Private Sub RunProcessInDisposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Call SaveSettings()
        gTaskFlag(TASK_VIDEO_FUNCTION) = False
    End Sub
    Private Sub SaveSettings()
        ' If UpdateDisplay never ran, the grid is Nothing and the stored settings stay unchanged.
        If Me.CombinationVideoGrid IsNot Nothing Then
            With Me.CombinationVideoGrid
                My.Settings.BorderColor = .GridColor
                My.Settings.AttachWidth = .AttachWidth
                My.Settings.DefaultIsAttach = .IsAttachDefault
                My.Settings.DivisionHorizontalCount = .GridH
                My.Settings.DivisionVerticalCount = .GridV
            End With
        End If
    End Sub
End Class
End Namespace
