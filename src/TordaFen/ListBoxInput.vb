' Keeps a list box of input channels in step with two 1-based properties. Setting TotalChannel
' refills the list, naming each entry from InputTable's upper and lower names or a numbered
' fallback, and then selects the first entry. When the user picks an entry, SelectedChannel is
' updated and NotificationEvent is raised, but only if the channel actually changed.
Namespace TordaFen
Public Class ListBoxInput
    Private _TotalChannel As Integer = 1
    Private _SelectedChannel As Integer = 1
    Public Property TotalChannel() As Integer
        Get
            Return (_TotalChannel)
        End Get

        Set(ByVal value As Integer)
            ' Values below 1 are ignored, so the list is never rebuilt with fewer than one entry.
            If (value >= 1) Then
                _TotalChannel = value
                SetListChannel()
            End If
        End Set
    End Property

    Public Property SelectedChannel() As Integer
        Get
            Return (_SelectedChannel)
        End Get

        Set(ByVal value As Integer)
            ' Out-of-range values are silently dropped, and the upper bound is checked against the
            ' current TotalChannel.
            If (value >= 1) And (TotalChannel >= value) Then
                _SelectedChannel = value
            End If
        End Set
    End Property


    Private Sub Initiarize()
        Call ListChannel.Reset()
    End Sub

    Public Event NotificationEvent As EventHandler
    Private Sub ListChannel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListChannel.SelectedIndexChanged

        ' List indexes are 0-based and channels are 1-based, so index 2 means channel 3. With no
        ' selection the index is -1, which gives 0 and is rejected by the next check.
        Dim intNumber As Integer = ListChannel.SelectedIndex + 1

        ' Comparing with SelectedChannel keeps the event from firing when the selection lands on
        ' the channel already held, for example when the rebuild selects the first entry while
        ' SelectedChannel is 1.
        If (intNumber >= 1) AndAlso (SelectedChannel <> intNumber) Then
            SelectedChannel = intNumber
            RaiseEvent NotificationEvent(sender, e)
        End If
    End Sub

    Private Sub SetListChannel()


        Call ListChannel.Items.Clear()
        For ForCount As Integer = 0 To TotalChannel - 1 Step 1
            Dim Number As Integer
            Dim NameUp As String
            Dim NameDown As String
            Dim StrName As String

            Number = ForCount + 1
            NameUp = InputTable.GetNameUp(Number)
            NameDown = InputTable.GetNameDown(Number)
            StrName = NameUp & NameDown
            ' If both names are empty, the entry falls back to the resource text, a space and the
            ' number, so channel 3 shows that text followed by " 3".
            If (StrName <> "") Then
                Call ListChannel.Items.Add(StrName)
            Else
                Call ListChannel.Items.Add(My.Resources.STR_IN & Space(1) & Number)
            End If
        Next

        ' Selecting index 0 fires SelectedIndexChanged, which moves SelectedChannel to 1 and
        ' notifies listeners if another channel was selected before.
        ListChannel.SelectedIndex = 0
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Initiarize()

    End Sub

    Private Sub ListBoxInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
End Class
End Namespace
