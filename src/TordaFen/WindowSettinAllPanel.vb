' Groups four WindowSettingsPanel children into one control that shows a consecutive block of
' window numbers starting at OutputNumber. Callers subscribe all four children to the same client
' and updater, then ask for one panel or all panels to be redrawn. Each child's ValueChanged is
' re-raised from this control, so a parent can listen in one place.
Namespace TordaFen
Public Class WindowSettinAllPanel
    ''' <summary>
    ''' Fixed at 4 to match the four child panels listed in Initialize, and it bounds
    ''' UpdateDisplayAll.
    ''' </summary>
    Private ReadOnly Property WindowCount() As Integer
        Get
            Return 4
        End Get
    End Property


    Public Property _OutputNumber As Integer = 1
    Public Property OutputNumber As Integer
        Set(value As Integer)
            _OutputNumber = value
        End Set
        Get
            Return Me._OutputNumber
        End Get
    End Property
    Private Property WindowSettingPanels() As List(Of WindowSettingsPanel)

    Public Event ValueChanged(sender As Object, e As EventArgs)

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        Initialize()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
    Private Sub WindowSettinAllPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Public Sub Subscribe(initClient As WindowSettingClient, initUpdater As WindowPriorityUpdater)
        WindowSettingsPanel1.Subscribe(initClient, initUpdater)
        WindowSettingsPanel2.Subscribe(initClient, initUpdater)
        WindowSettingsPanel3.Subscribe(initClient, initUpdater)
        WindowSettingsPanel4.Subscribe(initClient, initUpdater)
    End Sub
    Public Sub UpdateDisplayAll()
        For i As Integer = 0 To WindowCount - 1
            UpdateDisplayToWindowControls(i)
        Next
    End Sub
    ''' <summary>
    ''' Indexes outside 0..3 are ignored without any error. All four window numbers are reassigned
    ''' on every call, even though only one panel is refreshed. With OutputNumber = 5, the panels
    ''' get 5, 6, 7 and 8.
    ''' </summary>
    Public Sub UpdateDisplayToWindowControls(pWindowNo As Integer)
        If pWindowNo < 0 Or 3 < pWindowNo Then
            Exit Sub
        End If
        WindowSettingsPanel1.WindowNumber = OutputNumber
        WindowSettingsPanel2.WindowNumber = OutputNumber + 1
        WindowSettingsPanel3.WindowNumber = OutputNumber + 2
        WindowSettingsPanel4.WindowNumber = OutputNumber + 3

        WindowSettingPanels(pWindowNo).UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because the four child panels are created there. List
    ''' order fixes which panel each index in UpdateDisplayToWindowControls refers to.
    ''' </summary>
    Private Sub Initialize()
        Me.WindowSettingPanels = New List(Of WindowSettingsPanel)
        WindowSettingPanels.Add(WindowSettingsPanel1)
        WindowSettingPanels.Add(WindowSettingsPanel2)
        WindowSettingPanels.Add(WindowSettingsPanel3)
        WindowSettingPanels.Add(WindowSettingsPanel4)
        SetEventHanlder()
    End Sub
    ''' <summary>
    ''' Removes the handlers before adding them, so repeated calls leave exactly one subscription
    ''' per panel. RemoveHandler does nothing when no handler is attached.
    ''' </summary>
    Private Sub SetEventHanlder()
        RemoveEventHanlder()
        AddHandler WindowSettingsPanel1.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        AddHandler WindowSettingsPanel2.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        AddHandler WindowSettingsPanel3.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        AddHandler WindowSettingsPanel4.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
    End Sub
    Private Sub RemoveEventHanlder()
        RemoveHandler WindowSettingsPanel1.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        RemoveHandler WindowSettingsPanel2.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        RemoveHandler WindowSettingsPanel3.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        RemoveHandler WindowSettingsPanel4.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
    End Sub
    ''' <summary>
    ''' Passes on the original sender, so listeners can tell which child panel changed.
    ''' </summary>
    Private Sub WindowSettingPanels_ValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Private Sub pnlWindow_Paint(sender As Object, e As PaintEventArgs) Handles pnlWindow.Paint

    End Sub

End Class
End Namespace
