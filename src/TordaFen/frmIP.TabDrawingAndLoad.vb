' Sets up the frmIP form when it loads and draws the titles of its socket tabs. On load, the saved
' settings arrays are copied into working arrays. Controls that depend on the machine type are
' then shown, hidden or filled, the data is loaded through LoadMe, and every selection-changed
' handler is replayed once so that dependent controls match the loaded values. The tab-title
' drawer is attached only at the end of the load, and LoadFlag marks when setup has finished.
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the title of one tab, centred and in black, in the bounds the event supplies. It is
    ''' attached to TabSocket only by the AddHandler near the end of frmIP_Load, so it never runs
    ''' for TabSocket before that point.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs)
        ' 操作中のTabControlを取得
        Dim objTab As TabControl = CType(sender, TabControl)

        '描画するTabPageのTextを取得
        Dim stTabText As String = objTab.TabPages(e.Index).Text

        '描画する文字のBrushを決定する
        Dim objFore As Brush = Brushes.Black

        'Tab内の文字描画用のオブジェクトを作成
        Dim objSF As New StringFormat()

        '中央揃えにする
        objSF.Alignment = StringAlignment.Center
        ' Centring on both axes puts a one-line title in the middle of the tab, vertically as well
        ' as horizontally.
        objSF.LineAlignment = StringAlignment.Center

        'Tabのタイトル文字を描画する範囲を決定する
        Dim objBounds As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        'タイトルを描画する
        e.Graphics.DrawString(stTabText, e.Font, objFore, objBounds, objSF)
        ' The StringFormat is created again on each draw, so it is disposed here to avoid keeping
        ' one alive per paint.
        objSF.Dispose()
    End Sub

    Private Sub frmIP_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Each loop runs over the working array's Count, so every st array must hold at least as
        ' many elements as its w partner. Each option array is copied at the same index as its
        ' value.
        For i = 0 To wIP.Count - 1
            wIP(i) = stIP(i)
            wIPOpt(i) = stIPOpt(i)
        Next i
        For i = 0 To wSub.Count - 1
            wSub(i) = stSub(i)
            wSubOpt(i) = stSubOpt(i)
        Next i
        For i = 0 To wGwa.Count - 1
            wGwa(i) = stGwa(i)
            wGwaOpt(i) = stGwaOpt(i)
        Next i

        ' LoadFlag stays 0 for the whole setup below and takes CompleteMakeControl only as the
        ' last step.
        gTaskFlag(TASK_IP) = True
        LoadFlag = 0

        ' アウト側接続
        ' BSCI
        ' -接続ターミナルスイッチ(1クロスのみ)
        ' -グループ番号(1クロスのみ)(GSID)
        ' -グループ内ID(9または99)(NSID)
        Select Case stMachineType
            ' For 804FD and for any type with no case below, the BSCI connection label and list
            ' are hidden.
            Case IXMETOR_804FD
                lblOutBSCIConnect.Visible = False
                cmbOutBSCIConnect.Visible = False
            Case IXMETOR_701, IXMETOR_501, IXMETOR_701UHD
                With cmbOutBSCIConnect
                    .Items.Clear()
                    .Items.Add(My.Resources.STR181)
                    .Items.Add(My.Resources.STR182)
                End With
                lblOutBSCIConnect.Visible = True
                cmbOutBSCIConnect.Visible = True
            Case IXMETOR_702, IXMETOR_502, IXMETOR_702UHD
                With cmbOutBSCIConnect
                    .Items.Clear()
                    .Items.Add(My.Resources.STR181)
                    .Items.Add(My.Resources.STR182)
                    .Items.Add(My.Resources.STR183)
                End With
                lblOutBSCIConnect.Visible = True
                cmbOutBSCIConnect.Visible = True
            Case IXMETOR_801UHD
                With cmbOutBSCIConnect
                    .Items.Clear()
                    .Items.Add(My.Resources.STR181)
                    .Items.Add(My.Resources.STR182)
                    ' The last entry joins STR_IN with the input count. For example, with
                    ' stInputMax = 8, it reads STR_IN followed by "8".
                    .Items.Add(My.Resources.STR_IN & stInputMax.ToString)
                End With
                lblOutBSCIConnect.Visible = True
                cmbOutBSCIConnect.Visible = True
            Case IXMETOR_802UHD
                With cmbOutBSCIConnect
                    .Items.Clear()
                    .Items.Add(My.Resources.STR181)
                    .Items.Add(My.Resources.STR182)
                    .Items.Add(My.Resources.STR183)
                    .Items.Add(My.Resources.STR_IN & stInputMax.ToString)
                End With
                lblOutBSCIConnect.Visible = True
                cmbOutBSCIConnect.Visible = True
            Case Else
                lblOutBSCIConnect.Visible = False
                cmbOutBSCIConnect.Visible = False
        End Select

        ' IXMETOR-1604用(RS-232C)
        If stMachineType = IXMETOR_701AMP Then
            ' Each of the four baud-rate lists and four parity lists is filled for this model
            ' type.
            SetBaudrateComboBox(cmbBps1)
            SetBaudrateComboBox(cmbBps2)
            SetBaudrateComboBox(cmbBps1B)
            SetBaudrateComboBox(cmbBps2B)
            SetParityCheckComboBox(cmbParity1)
            SetParityCheckComboBox(cmbParity2)
            SetParityCheckComboBox(cmbParity1B)
            SetParityCheckComboBox(cmbParity2B)
        End If

        ' ボーレート/パリティが4種から7種に変更 2022.11.17
        If IsIXMETOR_SSeries() Then
            ' This runs after the IXMETOR-1604 block, so for a model that matches both, these calls
            ' are the last to fill the baud-rate and parity lists.
            IXMETOR_SSeriesIPFormLoader.SetBaudrateComboBox(cmbBps1)
            IXMETOR_SSeriesIPFormLoader.SetBaudrateComboBox(cmbBps2)
            IXMETOR_SSeriesIPFormLoader.SetBaudrateComboBox(cmbBps1B)
            IXMETOR_SSeriesIPFormLoader.SetBaudrateComboBox(cmbBps2B)
            IXMETOR_SSeriesIPFormLoader.SetParityCheckComboBox(cmbParity1)
            IXMETOR_SSeriesIPFormLoader.SetParityCheckComboBox(cmbParity2)
            IXMETOR_SSeriesIPFormLoader.SetParityCheckComboBox(cmbParity1B)
            IXMETOR_SSeriesIPFormLoader.SetParityCheckComboBox(cmbParity2B)
        End If

        ' IXMETOR-6203
        ' SCI-B接続タイプ追加
        If stMachineType = IXMETOR_6203 OrElse stMachineType = IXMETOR_6204 OrElse stMachineType = IXMETOR_6206 OrElse stMachineType = IXMETOR_6208 Then
            ' Only the four 6203-family types get these extra handlers, and the same four are the
            ' only ones that show Button1 below.
            AddEventHandlerInIXMETOR6203()
        End If

        '=== 詳細設定 ===
        If stMachineType = IXMETOR_6203 OrElse stMachineType = IXMETOR_6204 OrElse stMachineType = IXMETOR_6206 OrElse stMachineType = IXMETOR_6208 Then
            Button1.Visible = True
        Else
            Button1.Visible = False
        End If

        ' ----- 「接続」欄と「製品内容」を登録する -----
        RegistSCIConnectParameters()

        ' LoadMe runs after every list above is filled, so loaded selections can refer to the
        ' items just added.
        LoadMe()

        ' IXMETOR-6203
        cmbPJLink1_SelectedIndexChanged(sender, e)  'cmbPJLink1
        ' The handlers are called by hand, passing the load event's own sender and args, so that
        ' controls which depend on each PJLink selection reflect the loaded value.
        cmbPJLink2_SelectedIndexChanged(sender, e)  'cmbPJLink2
        cmbPJLink3_SelectedIndexChanged(sender, e)  'cmbPJLink3
        cmbPJLink4_SelectedIndexChanged(sender, e)  'cmbPJLink4
        cmbPJLink5_SelectedIndexChanged(sender, e)  'cmbPJLink5
        cmbPJLink6_SelectedIndexChanged(sender, e)  'cmbPJLink6
        cmbPJLink7_SelectedIndexChanged(sender, e)  'cmbPJLink7
        cmbPJLink8_SelectedIndexChanged(sender, e)  'cmbPJLink8
        ' The checks are strict, so an option equal to IXMETOR804FD_OPT_PASS does not replay
        ' handlers 9 and 10, and one equal to IXMETOR804FD_OPT_KEY does not replay 11 and 12.
        If stMachineType = IXMETOR_804FD Then
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                cmbPJLink9_SelectedIndexChanged(sender, e)  'cmbPJLink9
                cmbPJLink10_SelectedIndexChanged(sender, e) 'cmbPJLink10
            End If
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                cmbPJLink11_SelectedIndexChanged(sender, e) 'cmbPJLink11
                cmbPJLink12_SelectedIndexChanged(sender, e) 'cmbPJLink12
            End If
        End If

        ' The LAN function handlers for MODE3 to MODE10 are replayed in order, one per combo box.
        cmbLAN_Func1_SelectedIndexChanged(sender, e)        '(MODE3接続先)
        cmbLAN_Func2_SelectedIndexChanged(sender, e)        '(MODE4接続先)
        cmbLAN_Func3_SelectedIndexChanged(sender, e)        '(MODE5接続先)
        cmbLAN_Func4_SelectedIndexChanged(sender, e)        '(MODE6接続先)
        cmbLAN_Func5_SelectedIndexChanged(sender, e)        '(MODE7接続先)
        cmbLAN_Func6_SelectedIndexChanged(sender, e)        '(MODE8接続先)
        cmbLAN_Func7_SelectedIndexChanged(sender, e)        '(MODE9接続先)
        cmbLAN_Func8_SelectedIndexChanged(sender, e)       '(MODE10接続先)

        If stMachineType = IXMETOR_804FD Then
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                '(LAN接続機能割当9)
                cmbLAN_Func9_SelectedIndexChanged(sender, e)
                '(LAN接続機能割当10)
                cmbLAN_Func10_SelectedIndexChanged(sender, e)
            End If
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                '(LAN接続機能割当11)
                cmbLAN_Func11_SelectedIndexChanged(sender, e)
                '(LAN接続機能割当12)
                cmbLAN_Func12_SelectedIndexChanged(sender, e)
            End If
        End If

        ' PJLink 9 to 12 are replayed a second time, after the LAN function handlers, so they run
        ' with whatever state those handlers leave. This follows the same option checks as before.
        If stMachineType = IXMETOR_804FD Then
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                cmbPJLink9_SelectedIndexChanged(sender, e)  'cmbPJLink9
                cmbPJLink10_SelectedIndexChanged(sender, e) 'cmbPJLink10
            End If
            If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                cmbPJLink11_SelectedIndexChanged(sender, e) 'cmbPJLink11
                cmbPJLink12_SelectedIndexChanged(sender, e) 'cmbPJLink12
            End If
        End If

        ' The handler is added here, not with Handles, so tab titles are custom-drawn only once
        ' the load has reached this point.
        AddHandler TabSocket.DrawItem, New DrawItemEventHandler(AddressOf Me.TabControl1_DrawItem)

        ' This call comes after every replayed handler, so it sees the control state they leave,
        ' not a partial one.
        mClearDiffFlag(DiffFlag, btnApply)

        ' This is the final step, so LoadFlag holds CompleteMakeControl only after all controls
        ' are built and every handler replay is done.
        LoadFlag = LoadStatus.CompleteMakeControl
    End Sub

End Class
End Namespace
