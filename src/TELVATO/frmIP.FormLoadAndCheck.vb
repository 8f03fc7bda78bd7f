' Loads the socket and network settings form and validates it before use. On load, the stored st
' arrays are copied into the working w arrays and LoadMe runs with LoadFlag at 0. Each socket's
' combo handlers are then called so that dependent controls follow the loaded selections, and
' LoadFlag ends at 2. CheckMe walks the address, subnet mask and per-socket port fields in a fixed
' order and stops at the first failure, returning True only when every check it reaches passes.
' Both methods read stIXMETOR804FDOpt to decide how many sockets and address sets are in play.
Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '* Load
    '*******************************************************************************
    Private Sub frmIP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Copies each stored value into its working slot, bounded by the working array's Count. A
        ' working array with Count 0 copies nothing, and each st array needs at least as many
        ' elements as its w counterpart.
        For i = 0 To wIP.Count - 1
            wIP(i) = stIP(i)
            wIPOpt(i) = stIPOpt(i)
        Next i
        ' The subnet and gateway arrays are copied the same way, each bounded by its own working
        ' array's Count.
        For i = 0 To wSub.Count - 1
            wSub(i) = stSub(i)
            wSubOpt(i) = stSubOpt(i)
        Next i

        For i = 0 To wGwa.Count - 1
            wGwa(i) = stGwa(i)
            wGwaOpt(i) = stGwaOpt(i)
        Next i

        ' LoadFlag is 0 while LoadMe and the handler calls below run, and it becomes 2 only at the
        ' end of Load.
        gTaskFlag(6) = True
        LoadFlag = 0
        LoadMe()

        ' The change handlers are called directly, with the form's own sender and arguments rather
        ' than a user selection. This sets the controls that depend on each combo from the values
        ' LoadMe placed.
        cmbMode3_SelectedIndexChanged(sender, e)
        cmbMode4_SelectedIndexChanged(sender, e)
        cmbMode5_SelectedIndexChanged(sender, e)
        cmbMode6_SelectedIndexChanged(sender, e)
        cmbMode7_SelectedIndexChanged(sender, e)
        cmbMode8_SelectedIndexChanged(sender, e)
        cmbMode9_SelectedIndexChanged(sender, e)
        cmbMode10_SelectedIndexChanged(sender, e)
        ' Sockets 9 and 10 are handled only when stIXMETOR804FDOpt is above 0, and 11 and 12 only when
        ' it is above 2. When it is 0, only sockets 1 to 8 are handled. CheckMe uses the same
        ' conditions, so the two places must be kept in step.
        If stIXMETOR804FDOpt > 0 Then
            cmbLAN_Func9_SelectedIndexChanged(sender, e)
            cmbLAN_Func10_SelectedIndexChanged(sender, e)
        End If
        If stIXMETOR804FDOpt > 2 Then
            cmbLAN_Func11_SelectedIndexChanged(sender, e)
            cmbLAN_Func12_SelectedIndexChanged(sender, e)
        End If

        ' The PJLink combos follow the same pattern, with the same socket-count conditions as the
        ' LAN function combos.
        cmbPJLink1_SelectedIndexChanged(sender, e)
        cmbPJLink2_SelectedIndexChanged(sender, e)
        cmbPJLink3_SelectedIndexChanged(sender, e)
        cmbPJLink4_SelectedIndexChanged(sender, e)
        cmbPJLink5_SelectedIndexChanged(sender, e)
        cmbPJLink6_SelectedIndexChanged(sender, e)
        cmbPJLink7_SelectedIndexChanged(sender, e)
        cmbPJLink8_SelectedIndexChanged(sender, e)
        If stIXMETOR804FDOpt > 0 Then
            cmbPJLink9_SelectedIndexChanged(sender, e)
            cmbPJLink10_SelectedIndexChanged(sender, e)
        End If

        If stIXMETOR804FDOpt > 2 Then
            cmbPJLink11_SelectedIndexChanged(sender, e)
            cmbPJLink12_SelectedIndexChanged(sender, e)
        End If

        ' Hooks the tab control's DrawItem event to TabControl1_DrawItem here, after the controls
        ' are populated.
        AddHandler TabSocket.DrawItem, New System.Windows.Forms.DrawItemEventHandler(AddressOf TabControl1_DrawItem)
        ' Runs after every handler call above, so it acts on DiffFlag and btnApply after anything
        ' those calls did to them.
        mClearDiffFlag(DiffFlag, btnApply)
        LoadFlag = 2

    End Sub
    '******************************************************************************
    '  Check Me
    '*******************************************************************************
    Private Function CheckMe() As Boolean
        ' b stays False until every check has passed. Each failure jumps to GoTo1 with b still
        ' False, so the function returns False.
        Dim b As Boolean
        Dim wVal As Integer
        b = False

        ' The first address set is always checked. A failing mCheckIP ends the check without any
        ' message box from this method.
        If Not mCheckIP(txIp11.Value, txIp12.Value, txIp13.Value, txIp14.Value) Then GoTo GoTo1
        ' The second address set is checked only when stIXMETOR804FDOpt is above 0. This is the same
        ' condition that enables sockets 9 and 10.
        If stIXMETOR804FDOpt > 0 Then
            If Not mCheckIP(txIp21.Value, txIp22.Value, txIp23.Value, txIp24.Value) Then GoTo GoTo1
        End If


        ' The mask octets are compared as text before the general mask check. All-255 and all-0
        ' are each rejected with STR004, and focus moves to the first octet.
        If txSub11.Text = "255" And txSub12.Text = "255" And txSub13.Text = "255" And txSub14.Text = "255" Then
            txSub11.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If txSub11.Text = "0" And txSub12.Text = "0" And txSub13.Text = "0" And txSub14.Text = "0" Then
            txSub11.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        ' On failure, focus goes to the first octet, and no message box is shown here.
        If Not mCheckSubNetMask(txSub11, txSub12, txSub13, txSub14) Then
            txSub11.Select()
            GoTo GoTo1
        End If


        ' The second mask gets the same three checks as the first, but only when stIXMETOR804FDOpt is
        ' above 0.
        If stIXMETOR804FDOpt > 0 Then
            If txSub21.Text = "255" And txSub22.Text = "255" And txsub23.Text = "255" And txSub24.Text = "255" Then
                txSub21.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If
            If txSub21.Text = "0" And txSub22.Text = "0" And txsub23.Text = "0" And txSub24.Text = "0" Then
                txSub21.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If
            If Not mCheckSubNetMask(txSub21, txSub22, txsub23, txSub24) Then
                txSub21.Select()
                GoTo GoTo1
            End If
        End If

        ' Val reads the leading number from the text, so empty or non-numeric text yields 0, which
        ' fails the range test below.
        wVal = Val(txPort1.Text)
        ' Accepted ports are 23, 1100 and 80 (the hex constants in decimal), or anything from 5000
        ' to 7000 inclusive. For example, 5000 and 7000 pass, while 4999, 7001 and 0 fail.
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort1.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        ' The send-to address is validated only when index 1 is selected in the socket's LAN
        ' function combo; any other selection skips it.
        If cmbLAN_Func1.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp11.Value, txSendIp12.Value, txSendIp13.Value, txSendIp14.Value) Then GoTo GoTo1
        End If

        ' A True result from mChkSousuu counts as a failure, the reverse of how mCheckIP's result
        ' is read.
        If mChkSousuu(txPort1.Text) Then GoTo GoTo1


        ' Sockets 2 to 8 repeat socket 1's order: the port range, then the send-to address when
        ' index 1 is selected, then mChkSousuu. The first failing socket stops the whole check, so
        ' later sockets are not examined.
        wVal = Val(txPort2.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort2.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func2.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp21.Value, txSendIp22.Value, txSendIp23.Value, txSendIp24.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort2.Text) Then GoTo GoTo1

        wVal = Val(txPort3.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort3.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func3.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp31.Value, txSendIp32.Value, txSendIp33.Value, txSendIp34.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort3.Text) Then GoTo GoTo1

        wVal = Val(txPort4.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort4.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func4.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp41.Value, txSendIp42.Value, txSendIp43.Value, txSendIp44.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort4.Text) Then GoTo GoTo1

        wVal = Val(txPort5.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort5.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func5.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp51.Value, txSendIp52.Value, txSendIp53.Value, txSendIp54.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort5.Text) Then GoTo GoTo1

        wVal = Val(txPort6.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort6.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func6.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp61.Value, txSendIp62.Value, txSendIp63.Value, txSendIp64.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort6.Text) Then GoTo GoTo1

        wVal = Val(txPort7.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort7.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func7.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp71.Value, txSendIp72.Value, txSendIp73.Value, txSendIp74.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort7.Text) Then GoTo GoTo1

        wVal = Val(txPort8.Text)
        If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
            txPort8.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            GoTo GoTo1
        End If

        If cmbLAN_Func8.SelectedIndex = 1 Then
            If Not mCheckIP(txSendIp81.Value, txSendIp82.Value, txSendIp83.Value, txSendIp84.Value) Then GoTo GoTo1
        End If

        If mChkSousuu(txPort8.Text) Then GoTo GoTo1


        ' Same condition as in Load: ports 9 and 10 are checked only when stIXMETOR804FDOpt is above
        ' 0, so their fields are ignored otherwise.
        If stIXMETOR804FDOpt > 0 Then


            ' Sockets 9 and 10 follow the same three-step order as sockets 1 to 8.
            wVal = Val(txPort9.Text)
            If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
                txPort9.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If

            If cmbLAN_Func9.SelectedIndex = 1 Then
                If Not mCheckIP(txSendIp91.Value, txSendIp92.Value, txSendIp93.Value, txSendIp94.Value) Then GoTo GoTo1
            End If

            If mChkSousuu(txPort9.Text) Then GoTo GoTo1

            wVal = Val(txPort10.Text)
            If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
                txPort10.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If

            If cmbLAN_Func10.SelectedIndex = 1 Then
                If Not mCheckIP(txSendIp101.Value, txSendIp102.Value, txSendIp103.Value, txSendIp104.Value) Then GoTo GoTo1
            End If

            If mChkSousuu(txPort10.Text) Then GoTo GoTo1

        End If

        ' Ports 11 and 12 are checked only when stIXMETOR804FDOpt is above 2. A value of 1 or 2
        ' therefore checks ten sockets.
        If stIXMETOR804FDOpt > 2 Then


            ' With stIXMETOR804FDOpt of 3 or more, all twelve sockets are checked, in the same
            ' order.
            wVal = Val(txPort11.Text)
            If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
                txPort11.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If

            If cmbLAN_Func11.SelectedIndex = 1 Then
                If Not mCheckIP(txSendIp111.Value, txSendIp112.Value, txSendIp113.Value, txSendIp114.Value) Then GoTo GoTo1
            End If

            If mChkSousuu(txPort11.Text) Then GoTo GoTo1

            wVal = Val(txPort12.Text)
            If wVal <> &H17 And wVal <> &H44C And wVal <> &H50 And Not (wVal >= &H1388 And wVal <= &H1B57) Then
                txPort12.Select()
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                GoTo GoTo1
            End If

            If cmbLAN_Func12.SelectedIndex = 1 Then
                If Not mCheckIP(txSendIp121.Value, txSendIp122.Value, txSendIp123.Value, txSendIp124.Value) Then GoTo GoTo1
            End If

            If mChkSousuu(txPort12.Text) Then GoTo GoTo1


        End If

        ' Reached only when no earlier check jumped to GoTo1.
        b = True

' Single exit point, shared by the success path and every failure jump.
GoTo1:
        CheckMe = b

    End Function
End Class
End Namespace
