' Shows ten drop-down lists whose selected indices mirror entries 0 to 9 of the shared
' gToggleStartupStatus, loaded once when the panel is built. After that, any change of selection
' raises RefreshToggleStartupStatus, and listeners read the current ten indices back through
' GetTenKeyToggleStartupStatus.
Namespace TordaFen
Public Class PanelOn
    ''' <summary>
    ''' Carries no data, so a handler learns the new values only by calling
    ''' GetTenKeyToggleStartupStatus.
    ''' </summary>
    Public Event RefreshToggleStartupStatus()

    ''' <summary>
    ''' Builds a new list on each call, where position n holds cmbExcn's index, and -1 means nothing
    ''' is selected in that list.
    ''' </summary>
    Public Function GetTenKeyToggleStartupStatus() As List(Of Integer)
        Return New List(Of Integer) From {cmbExc0.SelectedIndex, cmbExc1.SelectedIndex, cmbExc2.SelectedIndex, cmbExc3.SelectedIndex, cmbExc4.SelectedIndex, cmbExc5.SelectedIndex, cmbExc6.SelectedIndex, cmbExc7.SelectedIndex, cmbExc8.SelectedIndex, cmbExc9.SelectedIndex}
    End Function

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because the combo boxes do not exist before it.
    ''' </summary>
    Private Sub Initialize()
            SetControl()
    End Sub

    ''' <summary>
    ''' The source must have entries 0 to 9, and each value must be -1 or a valid item index of its
    ''' list, or the assignment throws. Every assignment that changes a selection fires its handler
    ''' below, so the event is raised during construction, before outside code can have subscribed.
    ''' </summary>
    Private Sub SetControl()
        cmbExc0.SelectedIndex = gToggleStartupStatus(0)
        cmbExc1.SelectedIndex = gToggleStartupStatus(1)
        cmbExc2.SelectedIndex = gToggleStartupStatus(2)
        cmbExc3.SelectedIndex = gToggleStartupStatus(3)
        cmbExc4.SelectedIndex = gToggleStartupStatus(4)
        cmbExc5.SelectedIndex = gToggleStartupStatus(5)
        cmbExc6.SelectedIndex = gToggleStartupStatus(6)
        cmbExc7.SelectedIndex = gToggleStartupStatus(7)
        cmbExc8.SelectedIndex = gToggleStartupStatus(8)
        cmbExc9.SelectedIndex = gToggleStartupStatus(9)
    End Sub

    Private Sub PanelOn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' All ten handlers behave alike, and none of them writes back to gToggleStartupStatus.
    ''' </summary>
    Private Sub cmbExc0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc0.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc1.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc2.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc3.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc4.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc5.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc6.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc7.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc8.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub cmbExc9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExc9.SelectedIndexChanged
        RaiseEvent RefreshToggleStartupStatus()
    End Sub

    Private Sub GrpOn_Enter(sender As Object, e As EventArgs) Handles GrpOn.Enter

    End Sub
End Class
End Namespace
