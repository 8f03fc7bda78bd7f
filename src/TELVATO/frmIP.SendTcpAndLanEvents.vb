' Pushes the port settings held in gPortConfigTBL to the device and keeps the twelve LAN rows of
' the form consistent with their function and PJLink combos. btnSet_Click runs CheckMe and SaveMe,
' then SendMeTCP and SendMeRs232c in an order set by stConnectFlag, then SendMeLan, and it stops
' at the first send that fails. SendMeTCP builds @SLF and @SLP command strings for mSendMessage.
' The combo handlers enable or disable each row's address, port and password boxes, and for rows 1
' to 8 the function handler calls that row's PJLink handler first. Every handler marks pending
' changes through mSetDiffFlag, but the text handlers do so only when LoadFlag is 2.
Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

    Private Function SendMeTCP() As Boolean
        Dim i As Integer

        Dim strResponse As String
        Dim strMessage As String
        ' Only the closing @SLP step sets this flag. The early exits inside the loop leave the
        ' function's own return value at its default of False.
        Dim ReturnFlag As Boolean = False

        ' Eight base ports plus stIXMETOR804FDOpt more. With stIXMETOR804FDOpt = 4, the loop covers i = 0
        ' to 11, table entries 6 to 17 and device ports 1 to 12.
        Dim stIXMETOR804FDQnt As Integer = 8
        Dim stCommand As String

        ' gPortConfigTBL must have entries up to index 13 + stIXMETOR804FDOpt, or the loop raises
        ' an index error. The first table entry read is index 6, so indexes 0 to 5 are never
        ' touched here.
        For i = 0 To stIXMETOR804FDQnt + stIXMETOR804FDOpt - 1
            ' The & operator binds more loosely than +, so i + 1 is added as a number before it is
            ' joined. For example, i = 0 gives "@SLF,1," followed by the mode. A port whose mode
            ' is not 1 is sent with only these three fields.
            stCommand = "@SLF," & i + 1 & "," & gPortConfigTBL(6 + i).Mode
            ' Only mode 1 adds the target address and PJLink fields. For example, Mode 1, SendIP
            ' 192, 168, 0, 10, PJLink 0 and SendPort 5000 give "@SLF,1,1,192,168,0,10,0,5000" for
            ' the first port.
            If gPortConfigTBL(6 + i).Mode = 1 Then
                ' The four SendIP elements go out as four separate comma-separated fields, not as
                ' one dotted address.
                stCommand = stCommand & "," & gPortConfigTBL(6 + i).SendIP(0)
                stCommand = stCommand & "," & gPortConfigTBL(6 + i).SendIP(1)
                stCommand = stCommand & "," & gPortConfigTBL(6 + i).SendIP(2)
                stCommand = stCommand & "," & gPortConfigTBL(6 + i).SendIP(3)
                stCommand = stCommand & "," & gPortConfigTBL(6 + i).PJLink
                ' The final field depends on PJLink. A value of 0 sends SendPort, and any other
                ' value sends Pass instead, so the device gets exactly one of the two.
                If gPortConfigTBL(6 + i).PJLink = 0 Then
                    stCommand = stCommand & "," & gPortConfigTBL(6 + i).SendPort
                Else
                    stCommand = stCommand & "," & gPortConfigTBL(6 + i).Pass
                End If
            End If
            ' An empty string from mSendMessage is the only failure signal checked here. The text
            ' of a non-empty reply is not examined.
            strMessage = mSendMessage(stCommand, True, 3, True)
            ' Leaving here skips the remaining ports and the @SLP command, and the function
            ' returns False. Ports sent earlier in the loop have already been sent by then.
            If strMessage = "" Then Exit Function
        Next

        ' Port/value pairs for device ports 1 to 8, read from entries 6 to 13. This list always
        ' has eight pairs and does not grow with stIXMETOR804FDOpt.
        stCommand = "@SLP," & 1 & "," & gPortConfigTBL(6).Port & "," & 2 & "," & gPortConfigTBL(7).Port & _
                    "," & 3 & "," & gPortConfigTBL(8).Port & "," & 4 & "," & gPortConfigTBL(9).Port & _
                    "," & 5 & "," & gPortConfigTBL(10).Port & "," & 6 & "," & gPortConfigTBL(11).Port & _
                    "," & 7 & "," & gPortConfigTBL(12).Port & "," & 8 & "," & gPortConfigTBL(13).Port
        ' The same failure rule as the loop applies here: an empty reply leaves ReturnFlag False,
        ' and wWait is skipped.
        strMessage = mSendMessage(stCommand, True, 3, True)
        If strMessage = "" Then
        Else
            ' The pause runs only after a successful @SLP, before btnSet_Click goes on to its next
            ' send.
            wWait()
            ReturnFlag = True
        End If

        SendMeTCP = ReturnFlag

    End Function

    ''' <summary>
    ''' Validates and saves the form, then sends the TCP, RS-232C and LAN settings, and returns True
    ''' only if all three sends succeed. Although it is named like a click handler, it has no
    ''' Handles clause and returns a Boolean, so whatever calls it must check that result.
    ''' </summary>
    Public Function btnSet_Click() As Boolean
        ' RetFUnc becomes True only after SendMeLan succeeds. Every Exit Function before that
        ' point returns the default False.
        Dim RetFUnc As Boolean = False
        Dim ReturnFlag As Boolean

        ' When CheckMe returns False the function stops before SaveMe, so nothing is saved or
        ' sent.
        If Not CheckMe() Then Exit Function
        SaveMe()

        ' stConnectFlag only decides which of the two sends goes first. In both orders a failure
        ' stops the sequence, so the second send is not attempted and SendMeLan is never reached.
        If stConnectFlag = True Then
            ReturnFlag = SendMeTCP()
            If Not ReturnFlag Then Exit Function
            ReturnFlag = SendMeRs232c()
            If Not ReturnFlag Then Exit Function
        Else
            ReturnFlag = SendMeRs232c()
            If Not ReturnFlag Then Exit Function
            ReturnFlag = SendMeTCP()
            If Not ReturnFlag Then Exit Function
        End If

        ' The LAN settings are sent last, and only after both the TCP and RS-232C sends have
        ' succeeded.
        ReturnFlag = SendMeLan()
        If ReturnFlag Then
            ' If any send fails, mClearDiffFlag is skipped, so DiffFlag and btnApply keep the
            ' state that the edits gave them.
            mClearDiffFlag(DiffFlag, btnApply)
            RetFUnc = True
        Else
            Exit Function
        End If

        ' The command form's port colours are refreshed only when gTaskFlag(3) is set. This
        ' happens before the result is assigned and does not change it.
        If gTaskFlag(3) Then
            frmCmd.DisplayPortColor()
        End If

        btnSet_Click = RetFUnc
    End Function

    ''' <summary>
    ''' Despite its name, this handles cmbLAN_Func3. It calls the row-3 PJLink handler first, so
    ''' with function index 0 the disables below override any port box that handler enabled. With
    ''' index 1 it works out the port and password state again on its own.
    ''' </summary>
    Private Sub cmbMode5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func3.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        cmbPJLink3_SelectedIndexChanged(sender, e)
        ' Index 0 turns the whole row off and index 1 turns it on. Any other index, such as -1
        ' when nothing is selected, leaves the controls as they were, although the change flag has
        ' already been set.
        Select Case cmbLAN_Func3.SelectedIndex
            Case 0
                txSendIp31.Enabled = False
                txSendIp32.Enabled = False
                txSendIp33.Enabled = False
                txSendIp34.Enabled = False
                cmbPJLink3.Enabled = False
                txSendPort3.Enabled = False
                txPass3.Enabled = False
            Case 1
                txSendIp31.Enabled = True
                txSendIp32.Enabled = True
                txSendIp33.Enabled = True
                txSendIp34.Enabled = True
                cmbPJLink3.Enabled = True
                ' PJLink index 1 opens the password box and locks the port box, and any other
                ' PJLink index does the reverse. This matches what cmbPJLink3_SelectedIndexChanged
                ' has just done.
                If cmbPJLink3.SelectedIndex = 1 Then
                    txSendPort3.Enabled = False
                    txPass3.Enabled = True
                Else
                    txSendPort3.Enabled = True
                    txPass3.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Handles cmbLAN_Func4. Unlike rows 1 to 3, index 1 here only re-enables the address boxes and
    ''' the PJLink combo. The port and password boxes keep the state that
    ''' cmbPJLink4_SelectedIndexChanged set just before, which already depends on both combos.
    ''' </summary>
    Private Sub cmbMode6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func4.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)


        ' This call must come before the Select. With function index 0 and PJLink index 0 it
        ' enables txSendPort4, and the Case 0 branch then has to disable it again.
        cmbPJLink4_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func4.SelectedIndex
            Case 0
                txSendIp41.Enabled = False
                txSendIp42.Enabled = False
                txSendIp43.Enabled = False
                txSendIp44.Enabled = False
                cmbPJLink4.Enabled = False
                txSendPort4.Enabled = False
                txPass4.Enabled = False
            Case 1
                txSendIp41.Enabled = True
                txSendIp42.Enabled = True
                txSendIp43.Enabled = True
                txSendIp44.Enabled = True
                cmbPJLink4.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same shape as the row-4 handler, using cmbLAN_Func5 and the row-5 controls, including the
    ''' PJLink call that must come first.
    ''' </summary>
    Private Sub cmbMode7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func5.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink5_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func5.SelectedIndex
            Case 0
                txSendIp51.Enabled = False
                txSendIp52.Enabled = False
                txSendIp53.Enabled = False
                txSendIp54.Enabled = False
                cmbPJLink5.Enabled = False
                txSendPort5.Enabled = False
                txPass5.Enabled = False
            Case 1
                txSendIp51.Enabled = True
                txSendIp52.Enabled = True
                txSendIp53.Enabled = True
                txSendIp54.Enabled = True
                cmbPJLink5.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Row-6 copy of the row-4 logic, driven by cmbLAN_Func6.
    ''' </summary>
    Private Sub cmbMode8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func6.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink6_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func6.SelectedIndex
            Case 0
                txSendIp61.Enabled = False
                txSendIp62.Enabled = False
                txSendIp63.Enabled = False
                txSendIp64.Enabled = False
                cmbPJLink6.Enabled = False
                txSendPort6.Enabled = False
                txPass6.Enabled = False
            Case 1
                txSendIp61.Enabled = True
                txSendIp62.Enabled = True
                txSendIp63.Enabled = True
                txSendIp64.Enabled = True
                cmbPJLink6.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Row-7 copy of the row-4 logic, driven by cmbLAN_Func7.
    ''' </summary>
    Private Sub cmbMode9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func7.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink7_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func7.SelectedIndex
            Case 0
                txSendIp71.Enabled = False
                txSendIp72.Enabled = False
                txSendIp73.Enabled = False
                txSendIp74.Enabled = False
                cmbPJLink7.Enabled = False
                txSendPort7.Enabled = False
                txPass7.Enabled = False
            Case 1
                txSendIp71.Enabled = True
                txSendIp72.Enabled = True
                txSendIp73.Enabled = True
                txSendIp74.Enabled = True
                cmbPJLink7.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Row-8 copy of the row-4 logic, driven by cmbLAN_Func8.
    ''' </summary>
    Private Sub cmbMode10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func8.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink8_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func8.SelectedIndex
            Case 0
                txSendIp81.Enabled = False
                txSendIp82.Enabled = False
                txSendIp83.Enabled = False
                txSendIp84.Enabled = False
                cmbPJLink8.Enabled = False
                txSendPort8.Enabled = False
                txPass8.Enabled = False
            Case 1
                txSendIp81.Enabled = True
                txSendIp82.Enabled = True
                txSendIp83.Enabled = True
                txSendIp84.Enabled = True
                cmbPJLink8.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Sets the row-1 port and password boxes from the PJLink choice. Index 1 locks the port box
    ''' and writes 4352 into it, and it opens the password box only when the function index is not
    ''' 0, which includes -1 when nothing is selected. Index 0 reopens the port box without checking
    ''' the function combo, so a caller with function index 0 must disable that box afterwards.
    ''' </summary>
    Private Sub cmbPJLink1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink1.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink1.SelectedIndex
            Case 1
                If cmbLAN_Func1.SelectedIndex = 0 Then
                    txSendPort1.Enabled = False
                    ' The Integer is converted to the box's text, which overwrites any port typed
                    ' earlier. Switching back to index 0 does not bring the earlier value back.
                    txSendPort1.Text = 4352
                    txPass1.Enabled = False
                Else
                    txSendPort1.Enabled = False
                    txSendPort1.Text = 4352
                    txPass1.Enabled = True
                End If

            ' Any PJLink index other than 0 or 1 matches neither case and changes nothing apart
            ' from the change flag.
            Case 0
                txSendPort1.Enabled = True
                txPass1.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-2 copy of cmbPJLink1_SelectedIndexChanged, which also runs each time cmbLAN_Func2
    ''' changes.
    ''' </summary>
    Private Sub cmbPJLink2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink2.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink2.SelectedIndex
            Case 1
                If cmbLAN_Func2.SelectedIndex = 0 Then
                    txSendPort2.Enabled = False
                    txSendPort2.Text = 4352
                    txPass2.Enabled = False
                Else
                    txSendPort2.Enabled = False
                    txSendPort2.Text = 4352
                    txPass2.Enabled = True
                End If

            Case 0
                txSendPort2.Enabled = True
                txPass2.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-3 copy of the same rules. Because cmbLAN_Func3's handler calls it directly, a single
    ''' function change calls mSetDiffFlag twice.
    ''' </summary>
    Private Sub cmbPJLink3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink3.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink3.SelectedIndex
            Case 1
                If cmbLAN_Func3.SelectedIndex = 0 Then
                    txSendPort3.Enabled = False
                    txSendPort3.Text = 4352
                    txPass3.Enabled = False

                Else
                    txSendPort3.Enabled = False
                    txSendPort3.Text = 4352
                    txPass3.Enabled = True
                End If

            Case 0
                txSendPort3.Enabled = True
                txPass3.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-4 copy of the same rules. When cmbLAN_Func4 has index 1, this handler alone decides the
    ''' port and password boxes.
    ''' </summary>
    Private Sub cmbPJLink4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink4.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink4.SelectedIndex
            Case 1
                If cmbLAN_Func4.SelectedIndex = 0 Then
                    txSendPort4.Enabled = False
                    txSendPort4.Text = 4352
                    txPass4.Enabled = False

                Else
                    txSendPort4.Enabled = False
                    txSendPort4.Text = 4352
                    txPass4.Enabled = True
                End If

            Case 0
                txSendPort4.Enabled = True
                txPass4.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-5 copy, which decides row 5's port and password state when its function index is 1.
    ''' </summary>
    Private Sub cmbPJLink5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink5.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink5.SelectedIndex
            Case 1
                If cmbLAN_Func5.SelectedIndex = 0 Then
                    txSendPort5.Enabled = False
                    txSendPort5.Text = 4352
                    txPass5.Enabled = False

                Else
                    txSendPort5.Enabled = False
                    txSendPort5.Text = 4352
                    txPass5.Enabled = True
                End If

            Case 0
                txSendPort5.Enabled = True
                txPass5.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-6 copy, which decides row 6's port and password state when its function index is 1.
    ''' </summary>
    Private Sub cmbPJLink6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink6.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink6.SelectedIndex
            Case 1
                If cmbLAN_Func6.SelectedIndex = 0 Then
                    txSendPort6.Enabled = False
                    txSendPort6.Text = 4352
                    txPass6.Enabled = False

                Else
                    txSendPort6.Enabled = False
                    txSendPort6.Text = 4352
                    txPass6.Enabled = True
                End If

            Case 0
                txSendPort6.Enabled = True
                txPass6.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-7 copy, which decides row 7's port and password state when its function index is 1.
    ''' </summary>
    Private Sub cmbPJLink7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink7.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink7.SelectedIndex
            Case 1
                If cmbLAN_Func7.SelectedIndex = 0 Then
                    txSendPort7.Enabled = False
                    txSendPort7.Text = 4352
                    txPass7.Enabled = False

                Else
                    txSendPort7.Enabled = False
                    txSendPort7.Text = 4352
                    txPass7.Enabled = True
                End If

            Case 0
                txSendPort7.Enabled = True
                txPass7.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-8 copy, which decides row 8's port and password state when its function index is 1.
    ''' </summary>
    Private Sub cmbPJLink8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink8.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink8.SelectedIndex
            Case 1
                If cmbLAN_Func8.SelectedIndex = 0 Then
                    txSendPort8.Enabled = False
                    txSendPort8.Text = 4352
                    txPass8.Enabled = False

                Else
                    txSendPort8.Enabled = False
                    txSendPort8.Text = 4352
                    txPass8.Enabled = True
                End If

            Case 0
                txSendPort8.Enabled = True
                txPass8.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Handles cmbLAN_Func1 with the same sequence as the row-3 handler. The PJLink handler runs
    ''' first, then index 0 disables the row and index 1 sets the port and password boxes directly
    ''' from cmbPJLink1.
    ''' </summary>
    Private Sub cmbMode3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func1.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink1_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func1.SelectedIndex
            Case 0
                txSendIp11.Enabled = False
                txSendIp12.Enabled = False
                txSendIp13.Enabled = False
                txSendIp14.Enabled = False
                cmbPJLink1.Enabled = False
                txSendPort1.Enabled = False
                txPass1.Enabled = False
            Case 1
                txSendIp11.Enabled = True
                txSendIp12.Enabled = True
                txSendIp13.Enabled = True
                txSendIp14.Enabled = True
                cmbPJLink1.Enabled = True
                If cmbPJLink1.SelectedIndex = 1 Then
                    txSendPort1.Enabled = False
                    txPass1.Enabled = True
                Else
                    txSendPort1.Enabled = True
                    txPass1.Enabled = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Row-2 version of the same sequence, for cmbLAN_Func2.
    ''' </summary>
    Private Sub cmbMode4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func2.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink2_SelectedIndexChanged(sender, e)
        Select Case cmbLAN_Func2.SelectedIndex
            Case 0
                txSendIp21.Enabled = False
                txSendIp22.Enabled = False
                txSendIp23.Enabled = False
                txSendIp24.Enabled = False
                cmbPJLink2.Enabled = False
                txSendPort2.Enabled = False
                txPass2.Enabled = False
            Case 1
                txSendIp21.Enabled = True
                txSendIp22.Enabled = True
                txSendIp23.Enabled = True
                txSendIp24.Enabled = True
                cmbPJLink2.Enabled = True
                If cmbPJLink2.SelectedIndex = 1 Then
                    txSendPort2.Enabled = False
                    txPass2.Enabled = True
                Else
                    txSendPort2.Enabled = True
                    txPass2.Enabled = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Rows 9 to 12 do not call their PJLink handler, so changing the function here never writes
    ''' 4352 into the port box. With index 1, the port and password boxes follow only the PJLink
    ''' combo's current index.
    ''' </summary>
    Private Sub cmbLAN_Func12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func12.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbLAN_Func12.SelectedIndex
            Case 0
                txSendIp121.Enabled = False
                txSendIp122.Enabled = False
                txSendIp123.Enabled = False
                txSendIp124.Enabled = False
                cmbPJLink12.Enabled = False
                txSendPort12.Enabled = False
                txPass12.Enabled = False
            Case 1
                txSendIp121.Enabled = True
                txSendIp122.Enabled = True
                txSendIp123.Enabled = True
                txSendIp124.Enabled = True
                cmbPJLink12.Enabled = True
                If cmbPJLink12.SelectedIndex = 1 Then
                    txSendPort12.Enabled = False
                    txPass12.Enabled = True
                Else
                    txSendPort12.Enabled = True
                    txPass12.Enabled = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Row-9 version of the row-12 logic. It does not call cmbPJLink9_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbLAN_Func9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func9.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbLAN_Func9.SelectedIndex
            Case 0
                txSendIp91.Enabled = False
                txSendIp92.Enabled = False
                txSendIp93.Enabled = False
                txSendIp94.Enabled = False
                cmbPJLink9.Enabled = False
                txSendPort9.Enabled = False
                txPass9.Enabled = False
            Case 1
                txSendIp91.Enabled = True
                txSendIp92.Enabled = True
                txSendIp93.Enabled = True
                txSendIp94.Enabled = True
                cmbPJLink9.Enabled = True
                If cmbPJLink9.SelectedIndex = 1 Then
                    txSendPort9.Enabled = False
                    txPass9.Enabled = True
                Else
                    txSendPort9.Enabled = True
                    txPass9.Enabled = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Row-11 version of the row-12 logic. It does not call cmbPJLink11_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbLAN_Func11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func11.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbLAN_Func11.SelectedIndex
            Case 0
                txSendIp111.Enabled = False
                txSendIp112.Enabled = False
                txSendIp113.Enabled = False
                txSendIp114.Enabled = False
                cmbPJLink11.Enabled = False
                txSendPort11.Enabled = False
                txPass11.Enabled = False
            Case 1
                txSendIp111.Enabled = True
                txSendIp112.Enabled = True
                txSendIp113.Enabled = True
                txSendIp114.Enabled = True
                cmbPJLink11.Enabled = True
                If cmbPJLink11.SelectedIndex = 1 Then
                    txSendPort11.Enabled = False
                    txPass11.Enabled = True
                Else
                    txSendPort11.Enabled = True
                    txPass11.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row-10 version of the row-12 logic. It does not call cmbPJLink10_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbLAN_Func10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLAN_Func10.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbLAN_Func10.SelectedIndex
            Case 0
                txSendIp101.Enabled = False
                txSendIp102.Enabled = False
                txSendIp103.Enabled = False
                txSendIp104.Enabled = False
                cmbPJLink10.Enabled = False
                txSendPort10.Enabled = False
                txPass10.Enabled = False
            Case 1
                txSendIp101.Enabled = True
                txSendIp102.Enabled = True
                txSendIp103.Enabled = True
                txSendIp104.Enabled = True
                cmbPJLink10.Enabled = True
                If cmbPJLink10.SelectedIndex = 1 Then
                    txSendPort10.Enabled = False
                    txPass10.Enabled = True
                Else
                    txSendPort10.Enabled = True
                    txPass10.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row-9 PJLink handler, with the same rules as row 1. cmbLAN_Func9_SelectedIndexChanged does
    ''' not call it, so changing the function combo alone does not run it.
    ''' </summary>
    Private Sub cmbPJLink9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink9.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink9.SelectedIndex
            Case 1
                If cmbLAN_Func9.SelectedIndex = 0 Then
                    txSendPort9.Enabled = False
                    txSendPort9.Text = 4352
                    txPass9.Enabled = False

                Else
                    txSendPort9.Enabled = False
                    txSendPort9.Text = 4352
                    txPass9.Enabled = True
                End If

            Case 0
                txSendPort9.Enabled = True
                txPass9.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Row-10 PJLink handler, with the same rules as row 1 and the same 4352 overwrite when index 1
    ''' is chosen.
    ''' </summary>
    Private Sub cmbPJLink10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink10.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink10.SelectedIndex
            Case 1
                If cmbLAN_Func10.SelectedIndex = 0 Then
                    txSendPort10.Enabled = False
                    txSendPort10.Text = 4352
                    txPass10.Enabled = False

                Else
                    txSendPort10.Enabled = False
                    txSendPort10.Text = 4352
                    txPass10.Enabled = True
                End If

            Case 0
                txSendPort10.Enabled = True
                txPass10.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-11 PJLink handler, with the same rules as row 1 and the same 4352 overwrite when index 1
    ''' is chosen.
    ''' </summary>
    Private Sub cmbPJLink11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink11.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink11.SelectedIndex
            Case 1
                If cmbLAN_Func11.SelectedIndex = 0 Then
                    txSendPort11.Enabled = False
                    txSendPort11.Text = 4352
                    txPass11.Enabled = False

                Else
                    txSendPort11.Enabled = False
                    txSendPort11.Text = 4352
                    txPass11.Enabled = True
                End If

            Case 0
                txSendPort11.Enabled = True
                txPass11.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Row-12 PJLink handler, with the same rules as row 1 and the same 4352 overwrite when index 1
    ''' is chosen.
    ''' </summary>
    Private Sub cmbPJLink12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPJLink12.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        Select Case cmbPJLink12.SelectedIndex
            Case 1
                If cmbLAN_Func12.SelectedIndex = 0 Then
                    txSendPort12.Enabled = False
                    txSendPort12.Text = 4352
                    txPass12.Enabled = False

                Else
                    txSendPort12.Enabled = False
                    txSendPort12.Text = 4352
                    txPass12.Enabled = True
                End If

            Case 0
                txSendPort12.Enabled = True
                txPass12.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Returns at once unless LoadFlag equals 2, so text set while LoadFlag holds any other value
    ''' neither raises stResetFlag nor marks the form changed. With no Handles clause, it runs only
    ''' when attached with AddHandler or called directly.
    ''' </summary>
    Private Sub txIP11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        ' Among the handlers here, only the twelve txIP, txSub and txGwa handlers set stResetFlag.
        ' The combo handlers mark changes without it.
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Same guard and flags as txIP11_TextChanged.
    ''' </summary>
    Private Sub txIP12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txIP13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txIP14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The txSub handlers use the same LoadFlag guard and set the same two flags as the txIP
    ''' handlers.
    ''' </summary>
    Private Sub txSub11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSub12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSub13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSub14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' The txGwa handlers use the same LoadFlag guard and set the same two flags as the txIP
    ''' handlers.
    ''' </summary>
    Private Sub txGwa11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txGwa12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txGwa13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txGwa14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If LoadFlag <> 2 Then Exit Sub
        stResetFlag = True
        mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    ''' <summary>
    ''' Busy-waits by counting from 0 to 65535 with an empty loop body. It neither sleeps nor
    ''' yields, so it blocks the calling thread, and how long it lasts depends on the machine's
    ''' speed.
    ''' </summary>
    Private Sub wWait()
        ' Declared without a type, so i is an Object and each loop step uses runtime Object
        ' arithmetic.
        Dim i

        For i = 0 To 65535
        Next

    End Sub

End Class
End Namespace
