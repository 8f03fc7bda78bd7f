' Hosts a panel that shows and edits the brightness and red, green and blue contrast of one output
' channel. Assigning a channel picks the index used to read the Output table and the channel
' number used in commands, then reloads the panel. Event handlers are detached while values are
' loaded, so filling the controls from code never sends a command. Edits are then sent to the
' device at once, and the effect button sends @ODC and reads the stored values back.
Namespace TordaFen
Public Class PanelOutputImageEffect : Implements IFromChannel
    Private _Channel As Channel
    ''' <summary>
    ''' Zero-based position into Output and into the board table; it is refreshed only when the
    ''' channel number changes.
    ''' </summary>
    Private Index As Integer = 0
    ''' <summary>
    ''' Channel number written into every command; it starts at 1, so a channel whose Number is 1
    ''' keeps the default Index of 0.
    ''' </summary>
    Private OrdinaryNumber As Integer = 1

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' This runs with Channel still Nothing, so the first load reads entry 0.
        Call Initialize()
    End Sub
    Public Property Channel As Channel Implements IFromChannel.Channel
        Get
            Return Me._Channel
        End Get
        Set(value As Channel)
            Me._Channel = value
            Call Initialize()
        End Set
    End Property

    Public Sub Reload()
        ' Detaching first means the handlers end up attached once, however often Reload runs, and
        ' value changes made during the load raise no command.
        Call RemoveEventHandler()

        Call LoadEffect()

        Call SetEventHandler()
    End Sub

    Private Sub Initialize()
        If Me.Channel IsNot Nothing Then
            ' If the number is unchanged, the stored Index is kept and only the reload runs.
            If Me.OrdinaryNumber <> Me.Channel.Number Then
                Me.Index = Me.Channel.AccessIndexValue
                Me.OrdinaryNumber = Me.Channel.Number
            End If
        End If
        Call Reload()
    End Sub
    Private Sub LoadEffect()
        Try
            Call SetBoardMode()

            ' Without the flag, the controls keep their current values; visibility and the enabled
            ' state are still set.
            If gGIVFlag = True Then
                Me.numBri.Value = CType(Output(Me.Index).Brightness, Decimal)
                Me.numConR.Value = CType(Output(Me.Index).ContrastR, Decimal)
                Me.numConG.Value = CType(Output(Me.Index).ContrastG, Decimal)
                Me.numConB.Value = CType(Output(Me.Index).ContrastB, Decimal)
            End If

            ' Four outputs share one board entry through integer division, for example Index 6
            ' reads entry 1; a negative entry disables the panel.
            If gStatus.OutWearing(Me.Index \ 4) < 0 Then
                Me.Enabled = False
            Else
                Me.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub SetBoardMode()
        ' Only a digital board shows the panel; analog boards and any other value hide it.
        Select Case gStatus.OutWearing(Me.Index \ 4)
            Case OutputBoard.Degital
                Me.Visible = True
            Case OutputBoard.Analog
                Me.Visible = False
            Case Else
                Me.Visible = False
        End Select
    End Sub



#Region "EventHandler"
    Private Sub RemoveEventHandler()
        RemoveHandler Me.numBri.ValueChanged, AddressOf Me.numBri_ValueChanged
        RemoveHandler Me.numConR.ValueChanged, AddressOf Me.numConR_ValueChanged
        RemoveHandler Me.numConG.ValueChanged, AddressOf Me.numConG_ValueChanged
        RemoveHandler Me.numConB.ValueChanged, AddressOf Me.numConB_ValueChanged
        RemoveHandler Me.btnEffect.Click, AddressOf Me.btnEffect_Click
    End Sub

    Private Sub SetEventHandler()
        AddHandler Me.numBri.ValueChanged, AddressOf Me.numBri_ValueChanged
        AddHandler Me.numConR.ValueChanged, AddressOf Me.numConR_ValueChanged
        AddHandler Me.numConG.ValueChanged, AddressOf Me.numConG_ValueChanged
        AddHandler Me.numConB.ValueChanged, AddressOf Me.numConB_ValueChanged
        AddHandler Me.btnEffect.Click, AddressOf Me.btnEffect_Click
    End Sub
#End Region

#Region "Control Event"
    Private Sub numBri_ValueChanged(sender As Object, e As EventArgs)
        Try
            ' The control is disabled while the command is sent, so further edits cannot raise
            ' another send in the middle of it.
            Me.numBri.Enabled = False

            Me.SOBSend(Me.OrdinaryNumber, Me.numBri)

            Me.numBri.Enabled = True
            Me.numBri.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numConR_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numConR.Enabled = False

            ' All three contrast values go in one command, whichever of them changed.
            Me.SOCSend(Me.OrdinaryNumber, Me.numConR, Me.numConG, Me.numConB)

            Me.numConR.Enabled = True
            Me.numConR.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numConG_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numConG.Enabled = False

            Me.SOCSend(Me.OrdinaryNumber, Me.numConR, Me.numConG, Me.numConB)

            Me.numConG.Enabled = True
            Me.numConG.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub numConB_ValueChanged(sender As Object, e As EventArgs)
        Try
            Me.numConB.Enabled = False

            Me.SOCSend(Me.OrdinaryNumber, Me.numConR, Me.numConG, Me.numConB)

            Me.numConB.Enabled = True
            Me.numConB.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnEffect_Click(sender As Object, e As EventArgs)
        If MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = vbCancel Then Exit Sub


        With Me.btnEffect
            .Enabled = False
            ' The button stays disabled until the command has returned; a reply containing "@ODC"
            ' counts as success.
            If InStr(Me.ODCSend(Me.OrdinaryNumber, Me.numBri, Me.numConR, Me.numConG, Me.numConB), "@ODC") <> 0 Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If    '보드 재시작 확인.
            .Enabled = True
            .Select()
        End With
    End Sub
#End Region

#Region "Command Send Data"
    Private Function SOBSend(ByVal pCh As Integer, ByVal pnumBri As NumericUpDown) As String
        Dim ret As String = ""

        Dim mRcvMessage As String
        ' Builds a command such as "@SOB,2,50" from the channel number and the control value.
        mRcvMessage = mSendMessage("@SOB," & pCh & "," & pnumBri.Value, True, 3, True, True)
        ' On an "@ERR,1" reply, the status bar shows an error and the function returns an empty
        ' string; otherwise it returns the raw reply.
        If InStr(mRcvMessage, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ret = mRcvMessage
        End If

        Return ret
    End Function
    Private Function SOCSend(ByVal pCh As Integer, ByVal pnumConR As NumericUpDown, ByVal pnumConG As NumericUpDown, ByVal pnumConB As NumericUpDown) As String
        Dim ret As String = ""

        Dim mRcvMessage As String
        ' For example, "@SOC,2,100,90,80" for red, green and blue in that order.
        mRcvMessage = mSendMessage("@SOC," & pCh & "," & pnumConR.Value & "," & pnumConG.Value & "," & pnumConB.Value, True, 3, True, True)
        If InStr(mRcvMessage, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ret = mRcvMessage
        End If

        Return ret
    End Function
    Private Function ODCSend(ByVal pCh As Integer, ByVal pBri As NumericUpDown, ByVal pConR As NumericUpDown, ByVal pConG As NumericUpDown, ByVal pConB As NumericUpDown) As String
        Dim ret As String = ""

        Dim mRcvMessage As String
        mRcvMessage = mSendMessage("@ODC" & "," & pCh, True, 3, True, True)
        If InStr(mRcvMessage, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            ret = mRcvMessage
            Call RemoveEventHandler()

            mRcvMessage = mSendMessage("@GOB", True, 3, True, True) '현재 설정된 밝기 전체.
            If mRcvMessage <> "" Then
                ' The controls are filled from Output, not from the reply text; a non-empty reply
                ' only gates the refresh. pCh - 1 turns the one-based channel number into an array
                ' position, so channel 3 reads Output(2).
                pBri.Value = CType(Output(pCh - 1).Brightness, Decimal)
                mRcvMessage = mSendMessage("@GOC," & pCh, True, 3, True, True)
                If mRcvMessage <> "" Then
                    pConR.Value = CType(Output(pCh - 1).ContrastR, Decimal)
                    pConG.Value = CType(Output(pCh - 1).ContrastG, Decimal)
                    pConB.Value = CType(Output(pCh - 1).ContrastB, Decimal)
                End If
            End If
            ' Handlers are restored whether or not the @GOB and @GOC replies came back.
            Call SetEventHandler()
        End If

        Return ret
    End Function
#End Region

    Private Sub PanelOutputImageEffect_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
