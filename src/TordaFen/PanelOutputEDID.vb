' Shows and refreshes the EDID monitor status of one digital output channel, and copies that
' output's current EDID into a numbered memory slot under an optional name. The constructor
' requests status for channels 1 to 32, draws the labels, then starts a 3-second timer that keeps
' re-requesting and redrawing the selected channel. The Channel property, the numeric selector and
' the Get button all end in SetlblEDIDInfo, which builds the label from Output(ch - 1). Outputs
' are grouped four per board: gStatus.OutWearing((ch - 1) \ 4) must equal OutputBoard.Degital
' before any channel is queried or shown.
Namespace TordaFen
Public Class PanelOutputEDID
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initiarize()
    End Sub

    Private _Channel As Integer
    ''' <summary>
    ''' Setting the value also redraws lblEDIDInfo at once, so every caller that changes the channel
    ''' gets a fresh label without a separate call.
    ''' </summary>
    Public Property Channel() As Integer
        Get
            Return _Channel
        End Get
        Set(ByVal value As Integer)
            _Channel = value
            SetlblEDIDInfo(Me.Channel, Me.lblEDIDInfo)
        End Set
    End Property

    ''' <summary>
    ''' Status is requested for all channels before SetControl draws anything, and the timer is
    ''' created last, after the lock object it needs exists.
    ''' </summary>
    Private Sub Initiarize()
        LoadEDIDStatus()
        SetControl()
        GetEdidStatus(Me.Channel)
        SetTimer()
    End Sub

    Private Sub SetControl()
        SetLabelOut(numOUT.Value)

        SetlblEDIDInfo(Me.Channel, Me.lblEDIDInfo)

    End Sub

    Private Sub LoadEDIDStatus()
        Dim i As Integer

        ' Channels are 1-based here (1 to 32); the callees subtract 1 for board and Output
        ' indexes.
        For i = 0 To 31
            GetEdidStatus(i + 1)
        Next i
    End Sub

    Private Sub SetTimer()

        ' The lock object is created here, so SetTimer must run before the first Tick reaches
        ' MonitorEDID_Renew.
        SyncLockObject = New Object

        'タイマーインスタンス生成
        StatusTimer = New Timer()
        ' The interval is in milliseconds, so the status refresh runs every 3 seconds.
        StatusTimer.Interval = 3000

        'イベントハンドラの登録
        AddHandler StatusTimer.Tick, New EventHandler(Sub()
                                                          MonitorEDID_Renew()
                                                      End Sub)

        StatusTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' The lock keeps one refresh's request and redraw together. Once gTimeOutFlag is set, the
    ''' timer is stopped, and nothing shown here starts it again.
    ''' </summary>
    Private Sub MonitorEDID_Renew()
        SyncLock SyncLockObject
            If gTimeOutFlag Then
                StatusTimer.Stop()
            Else
                GetEdidStatus(Me.Channel)
                SetlblEDIDInfo(Me.Channel, Me.lblEDIDInfo)

            End If
        End SyncLock
    End Sub

    Private Sub numOUT_ValueChanged(sender As Object, e As EventArgs) Handles numOUT.ValueChanged
        ' The selector is disabled while the channel and its label are updated, then re-enabled
        ' and given focus back.
        numOUT.Enabled = False
        Me.Channel = numOUT.Value
        SetLabelOut(numOUT.Value)
        numOUT.Enabled = True
        numOUT.Focus()
    End Sub

    Private SyncLockObject As Object

    Private StatusTimer As Timer
    Private Sub btnGet1_Click(sender As Object, e As EventArgs) Handles btnGet.Click
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
        Else
            GetEdidStatus(Me.Channel)
            SetlblEDIDInfo(Me.Channel, Me.lblEDIDInfo)
        End If

    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        If mIsMatchMemoryMemo(Me.txName.Text) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Me.txName.Select()
        Else
            EdidCopySend(Me.Channel, Me.numCopyNo.Value, Me.txName.Text)
        End If
    End Sub


    ''' <summary>
    ''' Integer division maps each channel to its board: channels 1 to 4 use board 0, and channel 6
    ''' gives 5 \ 4 = 1. Non-digital boards and a false gGIVFlag return without sending anything.
    ''' </summary>
    Private Sub GetEdidStatus(ch As Integer)
        Try

            '==チェックOK出なければ返す
            If gGIVFlag = False Then Return

            If gStatus.OutWearing((ch - 1) \ 4) <> OutputBoard.Degital Then Return

            If mSendMessage("@GES," & ch & ",0", True, 3, False, True) <> "" Then

            End If

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Digital channels show the four EdidMoniterStatus lines of Output(ch - 1), each ending in a
    ''' line break. Other channels clear the label, and errors only go to the console.
    ''' </summary>
    Private Sub SetlblEDIDInfo(ch As Integer, pLabel As Label)
        Dim str As String = ""

        Try

            If gStatus.OutWearing((ch - 1) \ 4) <> OutputBoard.Degital Then
                str = ""
            Else

                str = Output(ch - 1).EdidMoniterStatus(0) & vbCrLf
                str &= Output(ch - 1).EdidMoniterStatus(1) & vbCrLf
                str &= Output(ch - 1).EdidMoniterStatus(2) & vbCrLf
                str &= Output(ch - 1).EdidMoniterStatus(3) & vbCrLf

            End If

            pLabel.Text = str

        Catch ex As Exception
            Console.Write(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the raw reply, or an empty string when not connected, when cancelled, or when the
    ''' name check fails. The name is checked again after the confirmation dialog.
    ''' </summary>
    Private Function EdidCopySend(ch As Integer, pNo As Integer, pNameString As String) As String

        Dim rtnStr As String = ""

        '== 確認画面
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical) '// "未接続です。起動してください。"
        Else

            If MsgBox(My.Resources.STR188, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Return rtnStr
            Else

                If mIsMatchMemoryMemo(Me.txName.Text) = False Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    Me.txName.Select()
                Else

                    Dim cmd As String

                    '＄1A@RME,[type no],[memory no],[Memory name] ,[CR]
                    '＄1A@RME,[type no],[memory no](answer),[Memory name] ,[CR]
                    '＄1A@RME,33,1 メモリNo.1に現在の出力EDIDのコピーバックアップ
                    '＄1A@RME,33,1,IPhone11 , (メモリNo.1に現在の出力EDIDのコピーバックアップ+メモリ名) 
                    '＄33A@RME,33,1 内容確認　メモリNo.1に現在の出力EDIDのコピーバックアップ

                    '＄1A@RME,[type no],[input no],[memory no][answer,[Input],[memory no]， CR]
                    '＄1A@RME,[type no],[input no],[memory no][answer，CR]
                    '＄1A@RME,[type no],[input no],[memory no]，CR
                    '＄1A@RME,[type no],[input no],[memory no],[answer],[name]，CR]
                    '＄1A@REM,14,1,1,OK,TOSHIBA_32BL20,12
                    '例) CH=1 タイプ=メモリー名前=0 メモリー番号=1
                    'データのコピー
                    '＜SM＞_＄1A@RME，14,1,[(S)memory No.][answer][,［data length］，[メモリータイプ］，[メモリー名］，[スケーラーワイドモード]METHOD：OK,TOSHIBA_32BL20,12<CR> 
                    '- - 設定値 - -
                    '[Input No]：１～１６
                    '[(S)memory No.]： 1～32 
                    '[Memory name]：32文字以内
                    '設定の取得
                    '＜SM＞＄1A@RME,14,1,1<CR>
                    '＜RM＞(S)OK,TOSHIBA_32BL20,12<CR>
                    cmd = "@RME," & ch & "," & pNo

                    ' The name is appended only when it is not empty: channel 3, slot 7 and name
                    ' TV give "@RME,3,7,TV", and an empty name gives "@RME,3,7".
                    If Len(pNameString) <> 0 Then
                        cmd = cmd & "," & pNameString

                    End If

                    rtnStr = mSendMessage(cmd, True, 10, False, True)

                    ' The copy counts as successful only if the reply contains the command with its
                    ' channel and slot, and the memory name when one was sent.
                    If InStr(rtnStr, "@RME," & ch & "," & pNo) <> 0 AndAlso InStr(rtnStr, pNameString) <> 0 Then
                        MsgBox(My.Resources.STR116, MsgBoxStyle.Information) '// "コピーしました。"
                    Else
                        MsgBox(My.Resources.STR055, MsgBoxStyle.Critical)
                    End If

                End If

            End If

        End If

        Return rtnStr

    End Function

    ''' <summary>
    ''' The label colour is set before the zero check, so a value of 0 still gets a colour from
    ''' board 0 but keeps its text unchanged.
    ''' </summary>
    Private Sub SetLabelOut(pValue As Integer)
        Dim str As String = ""

        Try

            '== 2019.01.24 RS232 Test Retest
            If gStatus.OutWearing((pValue - 1) \ 4) <> OutputBoard.Degital Then
                lblOUT.ForeColor = Color.Red
            Else
                lblOUT.ForeColor = Color.Black
            End If


            If pValue = 0 Then Exit Sub

            '>>>>>>>>2021.07.28 V1.13 Add
            str = VideoOutputTable.GetNameUp(pValue) & VideoOutputTable.GetNameDown(pValue)
            '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

            If Len(str) <> 0 Then
                lblOUT.Text = str
                Exit Sub
            End If

            lblOUT.Text = My.Resources.STR_OUT & pValue

        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try


    End Sub

End Class
End Namespace
