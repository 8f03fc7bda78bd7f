Namespace TordaFen
Public Class WindowFlipHPanel

    Private mUpdatingControls As Boolean = False

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Public Sub UpdateDisplay()

        RequestVideoFunctionToUnit()
        SetValueToControls()

    End Sub

    ''' <summary>
    ''' Tags must be set before handlers are attached, because the handler reads the channel from
    ''' Tag.
    ''' </summary>
    Private Sub WindowFlipHPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SetTag()
        SetEventHandler()

    End Sub

    Private Sub RequestVideoFunctionToUnit()
        If mSendMessage("@GOI", True, 3, False, True) = "" Then

        End If
    End Sub

    Private Sub SetValueToControls()
        ' Raised before any Checked assignment. Setting Checked to a different value raises
        ' CheckedChanged synchronously, and the handler must already see the flag.
        mUpdatingControls = True
        ' The array is 0-based and the tags are 1-based, so box n shows WindowFlipH(n - 1) but
        ' sends channel n. For example, chkWindowFlipH3 reads index 2 and sends "@SOI,3,…".
        chkWindowFlipH1.Checked = gVideoFunction.WindowFlipH(0)
        chkWindowFlipH2.Checked = gVideoFunction.WindowFlipH(1)
        chkWindowFlipH3.Checked = gVideoFunction.WindowFlipH(2)
        chkWindowFlipH4.Checked = gVideoFunction.WindowFlipH(3)
        chkWindowFlipH5.Checked = gVideoFunction.WindowFlipH(4)
        chkWindowFlipH6.Checked = gVideoFunction.WindowFlipH(5)
        chkWindowFlipH7.Checked = gVideoFunction.WindowFlipH(6)
        chkWindowFlipH8.Checked = gVideoFunction.WindowFlipH(7)
        ' Cleared after the eight writes. Later changes from the user do reach the unit.
        mUpdatingControls = False

        ' Only 3, 4 and 6 hide boxes; any other value leaves all eight visible. Nothing here makes
        ' a hidden box visible again.
        If stOutputMax = 3 Then
            chkWindowFlipH4.Visible = False
            chkWindowFlipH5.Visible = False
            chkWindowFlipH6.Visible = False
            chkWindowFlipH7.Visible = False
            chkWindowFlipH8.Visible = False
        ElseIf stOutputMax = 4 Then
            chkWindowFlipH5.Visible = False
            chkWindowFlipH6.Visible = False
            chkWindowFlipH7.Visible = False
            chkWindowFlipH8.Visible = False
        ElseIf stOutputMax = 6 Then
            chkWindowFlipH7.Visible = False
            chkWindowFlipH8.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Succeeds only when the reply contains the sent command text. Otherwise it shows STR081 in
    ''' red and returns an empty string.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetWindowFlipHToUnit(channelNumber As Integer, isFliped As Boolean) As String
        Dim RetStr As String = ""
        ' For example, channel 3 flipped sends "@SOI,3,1".
        Dim FlipedInt As Integer = IIf(isFliped, 1, 0)
        ' Concatenation turns the Integer values into text, so the command has no padding. Channel
        ' 8 unflipped gives "@SOI,8,0".
        Dim Command As String = "@SOI," & channelNumber & "," & FlipedInt

        Dim RecvData As String = mSendMessage(Command, True, 3, False, True)
        ' InStr returns 0 when Command does not appear anywhere in RecvData. An empty reply also
        ' lands here, because InStr on an empty string returns 0.
        If InStr(RecvData, Command) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            Return RetStr
        Else
            RetStr = RecvData
            Return RetStr
        End If
    End Function

    ''' <summary>
    ''' Each tag is a boxed Integer matching the box's position. It is read back by Integer.Parse in
    ''' the handler, so a tag value that does not parse would throw there.
    ''' </summary>
    Private Sub SetTag()
        chkWindowFlipH1.Tag = 1
        chkWindowFlipH2.Tag = 2
        chkWindowFlipH3.Tag = 3
        chkWindowFlipH4.Tag = 4
        chkWindowFlipH5.Tag = 5
        chkWindowFlipH6.Tag = 6
        chkWindowFlipH7.Tag = 7
        chkWindowFlipH8.Tag = 8
    End Sub

    ''' <summary>
    ''' Handlers are removed first so a repeated Load does not attach them twice.
    ''' </summary>
    Private Sub SetEventHandler()
        ' RemoveHandler for a delegate that is not attached does nothing. On the first Load this
        ' call is a no-op.
        Call RemoveEventHandler()
        AddHandler chkWindowFlipH1.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH2.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH3.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH4.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH5.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH6.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH7.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        AddHandler chkWindowFlipH8.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler chkWindowFlipH1.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH2.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH3.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH4.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH5.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH6.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH7.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
        RemoveHandler chkWindowFlipH8.CheckedChanged, AddressOf chkWindowFlipH_CheckedChanged
    End Sub

    Private Sub chkWindowFlipH_CheckedChanged(sender As Object, e As EventArgs)
        If mUpdatingControls Then Exit Sub
        Dim resStr As String = ""
        ' The cast assumes the sender is a CheckBox. Only the eight boxes are wired to this
        ' handler.
        Dim CheckBox_ As CheckBox = sender
        ' The channel is the 1-based Tag, 1 to 8, set in SetTag.
        Dim Ch As Integer = Integer.Parse(CheckBox_.Tag)
        ' When the send fails, the box stays in its new state. The only sign of the failure is the
        ' red status message from the send function.
        resStr = SendBRIVIRIOCommandSetWindowFlipHToUnit(Ch, CheckBox_.Checked)
    End Sub


End Class
End Namespace
