' Validates the network settings typed into the form and returns True only when every field that
' applies passes. At the first failure it shows the single STR004 message and returns False.
' Checks run in a fixed order: the form's own IP address, subnet mask and gateway come first, with
' a second set of each when stIXMETOR804FDOpt exceeds IXMETOR804FD_OPT_PASS. Next come port blocks
' 1 to 8, then up to four more blocks that depend on stMachineType and stIXMETOR804FDOpt. Each
' port block checks the port number, then a send address and password when its combo boxes select
' index 1, and finally mChkSousuu on the port text.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Public Class frmIP
    Inherits Form

#Region "Client Check"
    ''' <summary>
    ''' Every Exit Function below is preceded by a MsgBox, so a False result always means the user
    ''' has already seen an error. Callers need not show their own message. Only the first failing
    ''' field is reported in each call.
    ''' </summary>
    Private Function CheckMe() As Boolean
        ' Setting the result to False up front lets each early Exit Function return False without
        ' assigning it again. Only the final line turns it to True.
        CheckMe = False

        ' The first address, read from four octet boxes, is required on every machine type. A
        ' False result from mCheckIP is the only failure signal used, and this method does not
        ' move focus for address failures.
        If mCheckIP(txIp11, txIp12, txIp13, txIp14) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If

        ' The second IP address is checked only on MED_IXMETOR201WX with stIXMETOR804FDOpt above zero.
        ' Other machine types skip it.
        Select Case stMachineType
            Case [MACHINE_TYPE].MED_IXMETOR201WX
                ' The threshold is the constant IXMETOR804FD_OPT_PASS. The same comparison also
                ' gates the second subnet mask, the second gateway and ports 9 and 10.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                    If mCheckIP(txIp21, txIp22, txIp23, txIp24) = False Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                End If
        End Select

        ' The first subnet mask is validated on every machine type, after the address checks have
        ' passed.
        If mCheckSubNetMask(txSub11, txSub12, txSub13, txSub14) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        ' Unlike the second IP address, the second subnet mask is checked whenever
        ' stIXMETOR804FDOpt exceeds IXMETOR804FD_OPT_PASS, whatever stMachineType is.
        If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
            ' Visual Basic identifiers are case-insensitive, so txsub23 names the same control as
            ' txSub23.
            If mCheckSubNetMask(txSub21, txSub22, txsub23, txSub24) = False Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If
        End If
        ' The first gateway is required on every machine type and is tested with its own helper,
        ' mCheckGateway, rather than mCheckIP.
        If mCheckGateway(txGwa11, txGwa12, txGwa13, txGwa14) = False Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        ' As with the second subnet mask, the second gateway depends only on the option value and
        ' not on the machine type.
        If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
            If mCheckGateway(txGwa21, txGwa22, txGwa23, txGwa24) = False Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If
        End If

        ' This one variable is reused by every port block, and each block overwrites it from its
        ' own text box before testing it.
        Dim port As Integer

        'Port1
        port = Val(txPort1.Text)
        ' A port is accepted only if it is 23, 1100, 80, or between 5000 and 6999 inclusive. Val
        ' reads the leading number and ignores any trailing text. Because Option Strict is Off,
        ' its Double result is rounded into the Integer. For example, "80" and "80x" pass, an
        ' empty box gives 0 and fails, "4999" and "7000" fail, and "6999.6" rounds to 7000 and
        ' fails.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort1.Select()
            ' Focus moves to the port box before the message appears, so the rejected port is
            ' already selected once the user closes it.
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If

        ' Index 1 of cmbLAN_Func1 is the only selection that needs a send address. Any other
        ' index, including -1 when nothing is selected, skips both the send-address and password
        ' checks.
        If (cmbLAN_Func1.SelectedIndex = 1) Then
            ' The send address uses the same mCheckIP test as the form's own address. Like the
            ' other address failures, it leaves focus where it is.
            If (mCheckIP(txSendIp11, txSendIp12, txSendIp13, txSendIp14) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink1.SelectedIndex = 1) Then
                ' The password is validated only when cmbPJLink1 is also at index 1.
                ' Chk_HanZenString called with 1 must return exactly 0, and any other value
                ' rejects the text.
                If (Chk_HanZenString(txPass1.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    ' For password failures, focus moves to the password box after the message
                    ' rather than before it, which is the reverse of the port failures.
                    txPass1.Select()
                    Exit Function
                End If
                ' The password must also satisfy mIsMatch. Both tests show the same STR004
                ' message, so the user cannot tell which one rejected the text.
                If Not (mIsMatch(txPass1.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass1.Select()
                    Exit Function
                End If
            End If
        End If

        ' mChkSousuu runs last for each port and rejects the text when it returns True. It is
        ' reached only after the range check and any send-address and password checks have passed,
        ' and it does not move focus.
        If mChkSousuu(txPort1.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port1 End--------------------------------------

        'Port2
        port = Val(txPort2.Text)
        ' Port 2 repeats port 1's rules with its own controls: the same accepted values, the same
        ' index-1 tests and the same order of checks.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort2.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        ' The send-address and password checks for port 2 depend only on its own combo boxes, not
        ' on port 1's settings.
        If (cmbLAN_Func2.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp21, txSendIp22, txSendIp23, txSendIp24) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink2.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass2.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass2.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass2.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass2.Select()
                    Exit Function
                End If
            End If
        End If

        ' As with every port, a True result from mChkSousuu on this port's text stops validation
        ' before any later port is examined.
        If mChkSousuu(txPort2.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port2 End--------------------------------------

        'Port3
        port = Val(txPort3.Text)
        ' Port 3 is checked only after ports 1 and 2 have fully passed, so an error here means the
        ' earlier ports are valid.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort3.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        ' Index 1 of cmbLAN_Func3 again triggers the send-address test for this port.
        If (cmbLAN_Func3.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp31, txSendIp32, txSendIp33, txSendIp34) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink3.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass3.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass3.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass3.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass3.Select()
                    Exit Function
                End If
            End If
        End If

        ' This is the final check for port 3, and it runs only when every earlier check has
        ' passed.
        If mChkSousuu(txPort3.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port3 End--------------------------------------

        'Port4
        port = Val(txPort4.Text)
        ' Port 4 applies the same accepted values. For example, 5000 and 6999 pass, while 1099
        ' fails because only 1100 is allowed near it.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort4.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        If (cmbLAN_Func4.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp41, txSendIp42, txSendIp43, txSendIp44) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink4.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass4.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass4.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass4.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass4.Select()
                    Exit Function
                End If
            End If
        End If

        ' mChkSousuu for port 4 runs after its send-address and password checks.
        If mChkSousuu(txPort4.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port4 End--------------------------------------

        'Port5
        port = Val(txPort5.Text)
        ' Port 5 has the same rules. Val stops at the first character it cannot read, so a box
        ' holding "23 1" reads as 231 and fails.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort5.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        If (cmbLAN_Func5.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp51, txSendIp52, txSendIp53, txSendIp54) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink5.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass5.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass5.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass5.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass5.Select()
                    Exit Function
                End If
            End If
        End If

        If mChkSousuu(txPort5.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port5 End--------------------------------------

        'Port6
        port = Val(txPort6.Text)
        ' Port 6 follows the same pattern. A negative entry such as "-80" gives -80 and fails
        ' every accepted value.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort6.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        If (cmbLAN_Func6.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp61, txSendIp62, txSendIp63, txSendIp64) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink6.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass6.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass6.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass6.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass6.Select()
                    Exit Function
                End If
            End If
        End If

        If mChkSousuu(txPort6.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port6 End--------------------------------------

        'Port7
        port = Val(txPort7.Text)
        ' Port 7 has the same range check as the other ports.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort7.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        If (cmbLAN_Func7.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp71, txSendIp72, txSendIp73, txSendIp74) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink7.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass7.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass7.Select()
                    Exit Function
                End If
                If (cmbPJLink7.SelectedIndex = 1) Then
                    If (Chk_HanZenString(txPass7.Text, 1) <> 0) Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        txPass7.Select()
                        Exit Function
                    End If
                    ' For port 7, mIsMatch is reached only after Chk_HanZenString has returned 0
                    ' for the same text, as for the other ports.
                    If Not (mIsMatch(txPass7.Text)) Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        txPass7.Select()
                        Exit Function
                    End If
                End If
            End If
        End If

        ' This is the last check for port 7. Port 8 follows, and it is the last port validated on
        ' every machine type.
        If mChkSousuu(txPort7.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port7 End--------------------------------------

        'Port8
        port = Val(txPort8.Text)
        ' Port 8 ends the set of ports that does not depend on the machine type or the option
        ' value.
        If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                And (Not (port >= 5000 And port <= 6999)) Then

            'Not Port
            txPort8.Select()
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        If (cmbLAN_Func8.SelectedIndex = 1) Then
            If (mCheckIP(txSendIp81, txSendIp82, txSendIp83, txSendIp84) = False) Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Function
            End If

            'PJLink
            If (cmbPJLink8.SelectedIndex = 1) Then
                If (Chk_HanZenString(txPass8.Text, 1) <> 0) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass8.Select()
                    Exit Function
                End If
                If Not (mIsMatch(txPass8.Text)) Then
                    MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                    txPass8.Select()
                    Exit Function
                End If
            End If
        End If

        ' For machine types other than MED_IXMETOR201WX, passing this check leads straight to
        ' success.
        If mChkSousuu(txPort8.Text) = True Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            Exit Function
        End If
        'Port8 End--------------------------------------

        Select Case stMachineType
            ' Ports 9 and 10 exist only on MED_IXMETOR201WX when stIXMETOR804FDOpt is above zero. A value
            ' of 1 or 2 validates 10 ports, and 3 or more validates 12.
            Case [MACHINE_TYPE].MED_IXMETOR201WX
                ' Ports 9 and 10 need both the MED_IXMETOR201WX machine type and an option value
                ' above IXMETOR804FD_OPT_PASS, which is the same test that gates the second
                ' address set.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_PASS Then
                    'Port9
                    port = Val(txPort9.Text)
                    ' Port 9 uses the same accepted values as ports 1 to 8, so extra ports get no
                    ' range of their own.
                    If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                            And (Not (port >= 5000 And port <= 6999)) Then

                        'Not Port
                        txPort9.Select()
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    If (cmbLAN_Func9.SelectedIndex = 1) Then
                        If (mCheckIP(txSendIp91, txSendIp92, txSendIp93, txSendIp94) = False) Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            Exit Function
                        End If

                        'PJLink
                        If (cmbPJLink9.SelectedIndex = 1) Then
                            If (Chk_HanZenString(txPass9.Text, 1) <> 0) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass9.Select()
                                Exit Function
                            End If
                            If Not (mIsMatch(txPass9.Text)) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass9.Select()
                                Exit Function
                            End If
                        End If
                    End If

                    ' mChkSousuu for port 9 follows its send-address and password checks, as in
                    ' the earlier blocks.
                    If mChkSousuu(txPort9.Text) = True Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    'Port9 End--------------------------------------

                    'Port10
                    port = Val(txPort10.Text)
                    ' Port 10 is reached only when port 9 has fully passed.
                    If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                            And (Not (port >= 5000 And port <= 6999)) Then

                        'Not Port
                        txPort10.Select()
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    If (cmbLAN_Func10.SelectedIndex = 1) Then
                        If (mCheckIP(txSendIp101, txSendIp102, txSendIp103, txSendIp104) = False) Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            Exit Function
                        End If

                        'PJLink
                        If (cmbPJLink10.SelectedIndex = 1) Then
                            If (Chk_HanZenString(txPass10.Text, 1) <> 0) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass10.Select()
                                Exit Function
                            End If
                            If Not (mIsMatch(txPass10.Text)) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass10.Select()
                                Exit Function
                            End If
                        End If
                    End If

                    ' This completes the ports gated by IXMETOR804FD_OPT_PASS.
                    If mChkSousuu(txPort10.Text) = True Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    'Port10 End--------------------------------------
                End If
                ' Ports 11 and 12 are gated by a separate comparison with IXMETOR804FD_OPT_KEY.
                ' This test is not nested inside the one above, so whether they are checked
                ' depends only on how stIXMETOR804FDOpt compares with that constant.
                If stIXMETOR804FDOpt > IXMETOR804FD_OPT_KEY Then
                    'Port11
                    port = Val(txPort11.Text)
                    ' Port 11 applies the same accepted port values and the same focus behaviour
                    ' as every other port.
                    If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                            And (Not (port >= 5000 And port <= 6999)) Then

                        'Not Port
                        txPort11.Select()
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    ' The send-address and password checks for port 11 are driven by cmbLAN_Func11
                    ' and cmbPJLink11 at index 1.
                    If (cmbLAN_Func11.SelectedIndex = 1) Then
                        If (mCheckIP(txSendIp111, txSendIp112, txSendIp113, txSendIp114) = False) Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            Exit Function
                        End If

                        'PJLink
                        If (cmbPJLink11.SelectedIndex = 1) Then
                            If (Chk_HanZenString(txPass11.Text, 1) <> 0) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass11.Select()
                                Exit Function
                            End If
                            If Not (mIsMatch(txPass11.Text)) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass11.Select()
                                Exit Function
                            End If
                        End If
                    End If

                    If mChkSousuu(txPort11.Text) = True Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    'Port11 End--------------------------------------

                    'Port12
                    port = Val(txPort12.Text)
                    ' Port 12 is the last port this method can validate.
                    If (Not (port = 23)) And (Not (port = 1100)) And (Not (port = 80)) _
                            And (Not (port >= 5000 And port <= 6999)) Then

                        'Not Port
                        txPort12.Select()
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    If (cmbLAN_Func12.SelectedIndex = 1) Then
                        If (mCheckIP(txSendIp121, txSendIp122, txSendIp123, txSendIp124) = False) Then
                            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                            Exit Function
                        End If

                        'PJLink
                        If (cmbPJLink12.SelectedIndex = 1) Then
                            If (Chk_HanZenString(txPass12.Text, 1) <> 0) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass12.Select()
                                Exit Function
                            End If
                            If Not (mIsMatch(txPass12.Text)) Then
                                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                                txPass12.Select()
                                Exit Function
                            End If
                        End If
                    End If

                    ' This is the last possible check before success on MED_IXMETOR201WX.
                    If mChkSousuu(txPort12.Text) = True Then
                        MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                        Exit Function
                    End If
                    'Port12 End--------------------------------------
                End If
            ' Any other machine type validates only ports 1 to 8 and goes straight to the success
            ' result.
            Case Else
        End Select

        ' This line is reached only when no check failed. Success shows no message and leaves
        ' focus wherever it was.
        CheckMe = True
    End Function
#End Region

End Class
End Namespace
