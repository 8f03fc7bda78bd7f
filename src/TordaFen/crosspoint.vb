' A user control for one numbered cross point. Setting Channel relabels the control from
' CrossPointTable and shows or hides it by that table's display flag. Clicking the button sends
' two messages, the first carrying the channel number, and then raises Click_Event.
Namespace TordaFen
Public Class CrossPoint

#Region "public define"
    Public Event Click_Event()
#End Region

#Region "Property"
    Private _Channel As Integer


    ''' <summary>
    ''' Every set, even to the same value, re-reads the names and visibility, so Channel should be
    ''' assigned after the table is filled.
    ''' </summary>
    Public Property Channel As Integer
        Set(ByVal Value As Integer)
            _Channel = Value
            Initiarize()
        End Set
        Get
            Return _Channel
        End Get
    End Property

#End Region


#Region "Constructor"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region

#Region "PublicMethode"
#End Region

#Region "PrivateMethode"

    Private Sub Initiarize()
        'ファンクション名表示
        lblCrs.Text = My.Resources.STR_CRS_PNT + Space(1) & Channel
        ' The upper and lower names form a two-line caption.
        btnCrs.Text = CrossPointTable.GetNameUp(Me.Channel) + vbCrLf + CrossPointTable.GetNameDown(Me.Channel)
        Me.Visible = CrossPointTable.GetNameDisplayFlag(Me.Channel)
    End Sub

#End Region

#Region "Event"

    Private Sub btnCrs_Click(sender As Object, e As EventArgs) Handles btnCrs.Click
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        ' The channel number is appended as text, so channel 3 sends "@RCM,3".
        mSendMessage("@RCM," & Channel, True, 3, False, True)
        mSendMessage("@GSW", True, 3, False, True)
        RaiseEvent Click_Event()
    End Sub

#End Region

    Private Sub CrossPoint_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class

End Namespace
