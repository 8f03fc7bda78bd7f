' Groups two PinPSettingPanel controls, the first set to the Main window and the second to the
' PinP window, behind one channel, one command client and one ValueChanged event. Setting Channel
' copies it to both sub-panels and redraws them, and Subscribe hands the same client to both.
' WindowSettingPanels is filled in the constructor after InitializeComponent, because the
' sub-panels exist only from then, and window numbers index into it.
Imports TordaFen.clsIXMETOR701AMP

Namespace TordaFen
Public Class PinPSettingAllPanel
#Region "Parameter"
    ' Create each window's setting panel as a list
    Private Property WindowSettingPanels As List(Of PinPSettingPanel)
#End Region

#Region "Property"
    Public Property Channel As Integer
        Get
            ' The setter gives both sub-panels the same value, so the first one is read as the
            ' shared channel.
            Return PinPSettingPanel1.Channel
        End Get
        Set(value As Integer)
            PinPSettingPanel1.Channel = value
            PinPSettingPanel2.Channel = value

            UpdateDisplayAll()
        End Set
    End Property
#End Region

#Region "Event"
    Public Event ValueChanged(sender As Object, e As EventArgs)
#End Region

#Region "Public Method"

    Public Sub Subscribe(initClient As IXMETOR701AMPPinPCommand)
        PinPSettingPanel1.Subscribe(initClient)
        PinPSettingPanel2.Subscribe(initClient)
    End Sub

    Public Sub UpdateDisplayAll()
        ' Window numbers 0 and 1 are the two entries of WindowSettingPanels.
        For winNo As Integer = 0 To 1
            UpdateDisplayToWindowControls(winNo)
        Next
    End Sub

    Public Sub UpdateDisplayToWindowControls(pWindowNo As Integer)
        If (pWindowNo < 0) Or (pWindowNo > 3) Then
            Return
        End If

        ' Roles are set again before each redraw, so index 0 shows Main and index 1 shows PinP.
        PinPSettingPanel1.PinPWindow = PinPWindow.Main
        PinPSettingPanel2.PinPWindow = PinPWindow.PinP

        WindowSettingPanels(pWindowNo).UpdateDisplay()
    End Sub
#End Region

#Region "Private Method"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initialize()
    End Sub

    Private Sub Initialize()
        WindowSettingPanels = New List(Of PinPSettingPanel)
        WindowSettingPanels.Add(PinPSettingPanel1)
        WindowSettingPanels.Add(PinPSettingPanel2)

        ' Event Binding
        SetEventHanlder()
    End Sub

    ' Event Binding
    Private Sub SetEventHanlder()
        ' Unbinding first keeps one subscription per sub-panel even if this runs again.
        RemoveEventHanlder()

        AddHandler PinPSettingPanel1.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        AddHandler PinPSettingPanel2.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
    End Sub

    ' Event Unbinding
    Private Sub RemoveEventHanlder()
        RemoveHandler PinPSettingPanel1.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
        RemoveHandler PinPSettingPanel2.ValueChanged, AddressOf WindowSettingPanels_ValueChanged
    End Sub

#Region "User control method"

    ''' <summary>
    ''' Handles the ValueChanged event of the WindowSettingPanels control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub WindowSettingPanels_ValueChanged(sender As Object, e As EventArgs)
        ' The sub-panel's sender is passed on unchanged, so listeners can tell which window
        ' changed.
        RaiseEvent ValueChanged(sender, e)
    End Sub

#End Region

#End Region

    Private Sub PinPSettingAllPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
