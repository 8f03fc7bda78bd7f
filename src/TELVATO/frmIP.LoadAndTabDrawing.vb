' Moves focus between controls on Enter, fills the network, serial and LAN settings controls from
' shared global tables, clears a shared task flag when the form is disposed, and draws tab
' captions centred. LoadMe first removes tab pages according to stIXMETOR804FDOpt. It then copies
' the stIP/stSub/stGwa address arrays, the gPortConfigTBL entries and their stComFormat lookups
' into text boxes and combo boxes. The same option value decides which extra address sets and port
' blocks are filled and locked. TabControl1_DrawItem only has an effect when it is attached to an
' owner-drawn TabControl's DrawItem event.
Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callers must hold UI permission for all windows before this override runs.
    ''' </summary>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Only the key code part is compared with Enter, and Ctrl or Alt must not be held, but
        ' Shift is allowed; for example Shift+Enter masks to Enter, has no Ctrl/Alt bits, and so
        ' passes.
        If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = Keys.None) Then
            'TextBoxでEnterキーを押したとき
            Me.ProcessTabKey(Not ((keyData And Keys.Shift) = Keys.Shift))
            ' Because Enter is consumed here, base dialog-key handling such as the form's
            ' AcceptButton never receives it.
            Return True 'メッセージを処理したことにする
        End If

        'ProcessDialogKey()をオーバーライドしたとき、
        '他のキーの処理が普通に行えるように、基本クラスの
        'ProcessDialogKey()を呼ぶようにする
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub frmIP_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Slot 6 of the shared gTaskFlag array is set back to False when this form is disposed.
        gTaskFlag(6) = False
    End Sub

    ''' <summary>
    ''' Fills every settings control from the global tables, so it must run after those globals are
    ''' loaded and before the user edits anything.
    ''' </summary>
    Private Sub LoadMe()
        ' Only values 0 and 2 remove pages; any other value keeps every tab page.
        Select Case stIXMETOR804FDOpt
            Case 0
                ' Pages are removed from the highest index down so earlier removals do not shift
                ' later ones; removing index 2 first would move page 5 to index 4, and RemoveAt(5)
                ' would then hit the wrong page or throw.
                TabNet.TabPages.RemoveAt(1)
                TabRS.TabPages.RemoveAt(5)
                TabRS.TabPages.RemoveAt(4)
                TabRS.TabPages.RemoveAt(3)
                TabRS.TabPages.RemoveAt(2)
                TabSocket.TabPages.RemoveAt(11)
                TabSocket.TabPages.RemoveAt(10)
                TabSocket.TabPages.RemoveAt(9)
                TabSocket.TabPages.RemoveAt(8)

            ' Option 2 keeps RS pages 2 and 3 and socket pages 8 and 9, which matches the table
            ' entries filled below for values above 0 but not above 2.
            Case 2
                TabRS.TabPages.RemoveAt(5)
                TabRS.TabPages.RemoveAt(4)
                TabSocket.TabPages.RemoveAt(11)
                TabSocket.TabPages.RemoveAt(10)

        End Select

        ' Each address is held as four separate parts, one per text box, in index order 0 to 3.
        txIp11.Text = stIP(0)
        txIp12.Text = stIP(1)
        txIp13.Text = stIP(2)
        txIp14.Text = stIP(3)

        txSub11.Text = stSub(0)
        txSub12.Text = stSub(1)
        txSub13.Text = stSub(2)
        txSub14.Text = stSub(3)

        txGwa11.Text = stGwa(0)
        txGwa12.Text = stGwa(1)
        txGwa13.Text = stGwa(2)
        txGwa14.Text = stGwa(3)

        ' The second address, subnet and gateway set is loaded only when the option is non-zero;
        ' with 0 these boxes keep their designer values.
        If stIXMETOR804FDOpt <> 0 Then
            txIp21.Text = stIPOpt(0)
            txIp22.Text = stIPOpt(1)
            txIp23.Text = stIPOpt(2)
            txIp24.Text = stIPOpt(3)

            txSub21.Text = stSubOpt(0)
            txSub22.Text = stSubOpt(1)
            txsub23.Text = stSubOpt(2)
            txSub24.Text = stSubOpt(3)

            txGwa21.Text = stGwaOpt(0)
            txGwa22.Text = stGwaOpt(1)
            txGwa23.Text = stGwaOpt(2)
            txGwa24.Text = stGwaOpt(3)
        End If

        ' Mode is used directly as a combo index, and Format selects an stComFormat entry whose
        ' fields are themselves combo indices; a value outside a combo's item range makes
        ' SelectedIndex throw.
        cmbRS_Func1.SelectedIndex = gPortConfigTBL(0).Mode
        cmbBps1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).Bps
        cmbDataBit1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).DataBit
        cmbParity1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).Parity
        cmbStopBit1.SelectedIndex = stComFormat(gPortConfigTBL(0).Format).StopBit

        cmbRS_Func2.SelectedIndex = gPortConfigTBL(1).Mode
        cmbBps2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Bps
        cmbDataBit2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).DataBit
        cmbParity2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).Parity
        cmbStopBit2.SelectedIndex = stComFormat(gPortConfigTBL(1).Format).StopBit

        ' Table entries 2 and 3 fill serial blocks 3 and 4 only when the option is above 0; their
        ' function is forced to index 1 and locked rather than taken from Mode.
        If stIXMETOR804FDOpt > 0 Then
            cmbRS_Func3.SelectedIndex = 1
            cmbRS_Func3.Enabled = False
            cmbBps3.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Bps
            cmbDataBit3.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).DataBit
            cmbParity3.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).Parity
            cmbStopBit3.SelectedIndex = stComFormat(gPortConfigTBL(2).Format).StopBit

            cmbRS_Func4.SelectedIndex = 1
            cmbRS_Func4.Enabled = False
            cmbBps4.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Bps
            cmbDataBit4.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).DataBit
            cmbParity4.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).Parity
            cmbStopBit4.SelectedIndex = stComFormat(gPortConfigTBL(3).Format).StopBit
        End If
        ' Entries 4 and 5 are filled only above 2, so option 1 or 2 leaves blocks 5 and 6 at their
        ' designer defaults.
        If stIXMETOR804FDOpt > 2 Then
            cmbRS_Func5.SelectedIndex = 1
            cmbRS_Func5.Enabled = False
            cmbBps5.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).Bps
            cmbDataBit5.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).DataBit
            cmbParity5.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).Parity
            cmbStopBit5.SelectedIndex = stComFormat(gPortConfigTBL(4).Format).StopBit

            cmbRS_Func6.SelectedIndex = 1
            cmbRS_Func6.Enabled = False
            cmbBps6.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).Bps
            cmbDataBit6.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).DataBit
            cmbParity6.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).Parity
            cmbStopBit6.SelectedIndex = stComFormat(gPortConfigTBL(5).Format).StopBit
        End If

        ' Table entries 6 to 13 always fill LAN blocks 1 to 8 in the same pattern: function,
        ' PJLink choice, port, four send-address parts, send port and password.
        cmbLAN_Func1.SelectedIndex = gPortConfigTBL(6).Mode
        cmbPJLink1.SelectedIndex = gPortConfigTBL(6).PJLink
        txPort1.Text = gPortConfigTBL(6).Port
        txSendIp11.Text = gPortConfigTBL(6).SendIP(0)
        txSendIp12.Text = gPortConfigTBL(6).SendIP(1)
        txSendIp13.Text = gPortConfigTBL(6).SendIP(2)
        txSendIp14.Text = gPortConfigTBL(6).SendIP(3)
        txSendPort1.Text = gPortConfigTBL(6).SendPort
        txPass1.Text = gPortConfigTBL(6).Pass
        cmbLAN_Func2.SelectedIndex = gPortConfigTBL(7).Mode
        cmbPJLink2.SelectedIndex = gPortConfigTBL(7).PJLink
        txPort2.Text = gPortConfigTBL(7).Port
        txSendIp21.Text = gPortConfigTBL(7).SendIP(0)
        txSendIp22.Text = gPortConfigTBL(7).SendIP(1)
        txSendIp23.Text = gPortConfigTBL(7).SendIP(2)
        txSendIp24.Text = gPortConfigTBL(7).SendIP(3)
        txSendPort2.Text = gPortConfigTBL(7).SendPort
        txPass2.Text = gPortConfigTBL(7).Pass
        cmbLAN_Func3.SelectedIndex = gPortConfigTBL(8).Mode
        cmbPJLink3.SelectedIndex = gPortConfigTBL(8).PJLink
        txPort3.Text = gPortConfigTBL(8).Port
        txSendIp31.Text = gPortConfigTBL(8).SendIP(0)
        txSendIp32.Text = gPortConfigTBL(8).SendIP(1)
        txSendIp33.Text = gPortConfigTBL(8).SendIP(2)
        txSendIp34.Text = gPortConfigTBL(8).SendIP(3)
        txSendPort3.Text = gPortConfigTBL(8).SendPort
        txPass3.Text = gPortConfigTBL(8).Pass
        cmbLAN_Func4.SelectedIndex = gPortConfigTBL(9).Mode
        cmbPJLink4.SelectedIndex = gPortConfigTBL(9).PJLink
        txPort4.Text = gPortConfigTBL(9).Port
        txSendIp41.Text = gPortConfigTBL(9).SendIP(0)
        txSendIp42.Text = gPortConfigTBL(9).SendIP(1)
        txSendIp43.Text = gPortConfigTBL(9).SendIP(2)
        txSendIp44.Text = gPortConfigTBL(9).SendIP(3)
        txSendPort4.Text = gPortConfigTBL(9).SendPort
        txPass4.Text = gPortConfigTBL(9).Pass
        cmbLAN_Func5.SelectedIndex = gPortConfigTBL(10).Mode
        cmbPJLink5.SelectedIndex = gPortConfigTBL(10).PJLink
        txPort5.Text = gPortConfigTBL(10).Port
        txSendIp51.Text = gPortConfigTBL(10).SendIP(0)
        txSendIp52.Text = gPortConfigTBL(10).SendIP(1)
        txSendIp53.Text = gPortConfigTBL(10).SendIP(2)
        txSendIp54.Text = gPortConfigTBL(10).SendIP(3)
        txSendPort5.Text = gPortConfigTBL(10).SendPort
        txPass5.Text = gPortConfigTBL(10).Pass
        cmbLAN_Func6.SelectedIndex = gPortConfigTBL(11).Mode
        cmbPJLink6.SelectedIndex = gPortConfigTBL(11).PJLink
        txPort6.Text = gPortConfigTBL(11).Port
        txSendIp61.Text = gPortConfigTBL(11).SendIP(0)
        txSendIp62.Text = gPortConfigTBL(11).SendIP(1)
        txSendIp63.Text = gPortConfigTBL(11).SendIP(2)
        txSendIp64.Text = gPortConfigTBL(11).SendIP(3)
        txSendPort6.Text = gPortConfigTBL(11).SendPort
        txPass6.Text = gPortConfigTBL(11).Pass
        cmbLAN_Func7.SelectedIndex = gPortConfigTBL(12).Mode
        cmbPJLink7.SelectedIndex = gPortConfigTBL(12).PJLink
        txPort7.Text = gPortConfigTBL(12).Port
        txSendIp71.Text = gPortConfigTBL(12).SendIP(0)
        txSendIp72.Text = gPortConfigTBL(12).SendIP(1)
        txSendIp73.Text = gPortConfigTBL(12).SendIP(2)
        txSendIp74.Text = gPortConfigTBL(12).SendIP(3)
        txSendPort7.Text = gPortConfigTBL(12).SendPort
        txPass7.Text = gPortConfigTBL(12).Pass
        cmbLAN_Func8.SelectedIndex = gPortConfigTBL(13).Mode
        cmbPJLink8.SelectedIndex = gPortConfigTBL(13).PJLink
        txPort8.Text = gPortConfigTBL(13).Port
        txSendIp81.Text = gPortConfigTBL(13).SendIP(0)
        txSendIp82.Text = gPortConfigTBL(13).SendIP(1)
        txSendIp83.Text = gPortConfigTBL(13).SendIP(2)
        txSendIp84.Text = gPortConfigTBL(13).SendIP(3)
        txSendPort8.Text = gPortConfigTBL(13).SendPort
        txPass8.Text = gPortConfigTBL(13).Pass

        ' When the option is above 0, entries 14 and 15 fill LAN blocks 9 and 10. Their function
        ' is fixed at index 1 and the listening port box is disabled, while the send fields stay
        ' editable.
        If stIXMETOR804FDOpt > 0 Then
            cmbLAN_Func9.SelectedIndex = 1
            cmbLAN_Func9.Enabled = False
            cmbPJLink9.SelectedIndex = gPortConfigTBL(14).PJLink
            txPort9.Text = gPortConfigTBL(14).Port
            txPort9.Enabled = False
            txSendIp91.Text = gPortConfigTBL(14).SendIP(0)
            txSendIp92.Text = gPortConfigTBL(14).SendIP(1)
            txSendIp93.Text = gPortConfigTBL(14).SendIP(2)
            txSendIp94.Text = gPortConfigTBL(14).SendIP(3)
            txSendPort9.Text = gPortConfigTBL(14).SendPort
            txPass9.Text = gPortConfigTBL(14).Pass
            cmbLAN_Func10.SelectedIndex = 1
            cmbLAN_Func10.Enabled = False
            cmbPJLink10.SelectedIndex = gPortConfigTBL(15).PJLink
            txPort10.Text = gPortConfigTBL(15).Port
            txPort10.Enabled = False
            txSendIp101.Text = gPortConfigTBL(15).SendIP(0)
            txSendIp102.Text = gPortConfigTBL(15).SendIP(1)
            txSendIp103.Text = gPortConfigTBL(15).SendIP(2)
            txSendIp104.Text = gPortConfigTBL(15).SendIP(3)
            txSendPort10.Text = gPortConfigTBL(15).SendPort
            txPass10.Text = gPortConfigTBL(15).Pass
        End If

        ' Entries 16 and 17 fill LAN blocks 11 and 12 only above 2, with the same fixed function
        ' and disabled port box.
        If stIXMETOR804FDOpt > 2 Then
            cmbLAN_Func11.SelectedIndex = 1
            cmbLAN_Func11.Enabled = False
            cmbPJLink11.SelectedIndex = gPortConfigTBL(16).PJLink
            txPort11.Text = gPortConfigTBL(16).Port
            txPort11.Enabled = False
            txSendIp111.Text = gPortConfigTBL(16).SendIP(0)
            txSendIp112.Text = gPortConfigTBL(16).SendIP(1)
            txSendIp113.Text = gPortConfigTBL(16).SendIP(2)
            txSendIp114.Text = gPortConfigTBL(16).SendIP(3)
            txSendPort11.Text = gPortConfigTBL(16).SendPort
            txPass11.Text = gPortConfigTBL(16).Pass
            cmbLAN_Func12.SelectedIndex = 1
            cmbLAN_Func12.Enabled = False
            cmbPJLink12.SelectedIndex = gPortConfigTBL(17).PJLink
            txPort12.Text = gPortConfigTBL(17).Port
            txPort12.Enabled = False
            txSendIp121.Text = gPortConfigTBL(17).SendIP(0)
            txSendIp122.Text = gPortConfigTBL(17).SendIP(1)
            txSendIp123.Text = gPortConfigTBL(17).SendIP(2)
            txSendIp124.Text = gPortConfigTBL(17).SendIP(3)
            txSendPort12.Text = gPortConfigTBL(17).SendPort
            txPass12.Text = gPortConfigTBL(17).Pass

        End If

    End Sub

    ''' <summary>
    ''' Draws only the caption text in black, centred in the tab bounds, and paints no background or
    ''' selection highlight. It has an effect only when the control's DrawMode is owner-drawn.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        ' TabControlオブジェクトを取得
        Dim tbc As TabControl = CType(sender, TabControl)

        ' タブに表示されているテキストを取得
        Dim txt As String = tbc.TabPages(e.Index).Text

        ' 文字色を指定
        Dim foreBrush As Brush = Brushes.Black

        ' 文字列を描く範囲を決定
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' The integer tab bounds are copied into a RectangleF so the DrawString overload that
        ' takes a StringFormat can centre the text in both directions.
        Dim rectTab As New RectangleF( _
            e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)

        ' タブのテキストを中央に描画する
        e.Graphics.DrawString(txt, e.Font, foreBrush, rectTab, sf)
        ' The StringFormat is created per draw and disposed here; Brushes.Black is a shared system
        ' brush and is left undisposed.
        sf.Dispose()
    End Sub

End Class
End Namespace
