' Shows a save button for one numbered slot and, once the user confirms, sends a save command
' carrying that number, then reports success and closes the optional target form. Initialize
' captures the label's designer text once as the base name, so later Number changes append to that
' base rather than stacking.
Namespace TordaFen
Public Class btnCRSSave
    Private _Number As Integer = 1
    Private DefaultName As String
    Private _CloseTarget As Form

    Public Sub New()
        InitializeComponent()
        Initialize()
    End Sub

    Public Property Number() As Integer
        Get
            Return _Number
        End Get
        Set(ByVal Value As Integer)
            ' Values of 1 or less are ignored; since the default is already 1, slot 1 keeps the
            ' label set in Initialize.
            If 1 < Value Then
                _Number = Value
                SetControl()
            End If
        End Set
    End Property

    Public Property CloseTarget() As Form
        Get
            Return _CloseTarget
        End Get
        Set(ByVal Value As Form)
            _CloseTarget = Value
        End Set
    End Property

    Private Sub Initialize()
        DefaultName = lblMem.Text
        SetControl()
    End Sub

    Private Sub SetControl()
        SetlblMem()
    End Sub

    Private Sub SetlblMem()
        lblMem.Text = DefaultName & Space(1) & Number
    End Sub

    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        If MsgBox("(" & My.Resources.STR_CRS_PNT & " " & Number & ")" & vbCrLf & My.Resources.STR037, vbOKCancel + vbQuestion) = vbCancel Then Exit Sub
        ' An empty reply stops here, so no success message appears and the target stays open.
        If mSendMessage("@SCM," & Number, True, 3, True, True) = "" Then Exit Sub
        MsgBox(My.Resources.STR038, vbOKOnly + vbInformation)
        If (Not CloseTarget Is Nothing) Then
            CloseTarget.Close()
        End If
    End Sub
End Class
End Namespace
