' Shows a numbered list of video output channels and reports which one the user picks. Setting
' TotalChannel rebuilds the list and selects its first entry. Each selection change is turned into
' a 1-based channel number and stored in SelectedChannel. NotificationEvent is raised only when
' that stored number actually changes.
Option Strict On
Option Explicit On

Imports TordaFen.ModuleName

Namespace TordaFen
Public Class ListBoxOutput


#Region "Private_Variable"

    Private _TotalChannel As Integer = 1
    Private _SelectedChannel As Integer = 1

#End Region

#Region "Events"


    Public Event NotificationEvent As EventHandler

#End Region

#Region "Constructor"

    Public Sub New()
        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Initiarize()
    End Sub

#End Region

#Region "Property"
    Public Property TotalChannel As Integer
        Get
            Return _TotalChannel
        End Get
        Set(value As Integer)
            ' Values below 1 are ignored and leave the list as it is.
            If value >= 1 Then
                _TotalChannel = value
                Call SetListBoxChannel()
            End If
        End Set
    End Property


    Public Property SelectedChannel As Integer
        Get
            Return _SelectedChannel
        End Get
        Set(value As Integer)
            ' Out-of-range values are silently dropped, so SelectedChannel stays within 1 to
            ' TotalChannel.
            If value >= 1 And TotalChannel >= value Then
                _SelectedChannel = value
            End If
        End Set
    End Property
#End Region

#Region "Private_Method"


    Private Sub Initiarize()
        ListChannel.Reset()
    End Sub

    Private Sub ListBoxChannel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListChannel.SelectedIndexChanged
        ' Index 2 becomes channel 3; no selection (index -1) gives 0, which the setter rejects.
        Dim Selected As Integer = ListChannel.SelectedIndex + 1
        If SelectedChannel <> Selected Then
            SelectedChannel = Selected
            ' Rechecks because the setter may have refused the value, which suppresses the event.
            If SelectedChannel = Selected Then
                RaiseEvent NotificationEvent(sender, e)
            End If
        End If
    End Sub

    Private Sub SetListBoxChannel()
        ListChannel.Items.Clear()
        For index As Integer = 0 To TotalChannel - 1
            Dim Channel As Integer = index + 1
            Dim VideoOutput As String = VideoOutputTable.GetNameUp(Channel) & VideoOutputTable.GetNameDown(Channel)
            ' An empty name falls back to the resource label plus the number, for example channel
            ' 3 gives STR_OUT followed by " 3".
            If VideoOutput <> "" Then
                ListChannel.Items.Add(VideoOutput)
            Else
                ListChannel.Items.Add(My.Resources.STR_OUT + Space(1) + CStr(Channel))
            End If
        Next
        ' Selecting the first entry fires SelectedIndexChanged, which resets SelectedChannel to 1
        ' and notifies if it was not already 1.
        ListChannel.SelectedIndex = 0
    End Sub
#End Region

#Region "COntrol_Event"
    Private Sub ListBoxOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

#End Region

#Region "GroupBox_Event"
    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
#End Region

End Class
End Namespace
