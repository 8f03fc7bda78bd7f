' Copies the settings typed into the form's text boxes and combo boxes into the shared port table
' `gPortConfigTBL` and the `stGwa`/`stSub`/`stIP` arrays and their Opt counterparts, then sends
' settings to the device as comma-separated text commands. `SaveMe` must run first, because
' `SendMeLan` and `SendMeRs232c` read only the values it writes, not the controls. `SendMeLan`
' sends a command for an address set only when that set differs from the matching w array.
' `SendMeRs232c` sends every active serial port's settings without comparing. `stIXMETOR804FDOpt`
' decides, in all three methods alike, which extra network ports, serial ports and address sets
' take part.
Imports System.IO.Ports


Namespace TELVATO
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each text box is parsed with `CInt`, which throws on empty or non-numeric text. The
    ''' assignments run in order, so a failure partway leaves earlier entries already overwritten
    ''' and later ones unchanged. No range is checked: `CInt` rounds decimal text, so "12.7" is
    ''' stored as 13, and "300" is stored as 300 even for an address part.
    ''' </summary>
    Private Sub SaveMe()

        ' Network port n on the form is stored in table entry n + 5, so port 1 goes to entry 6 and
        ' port 8 to entry 13. A combo box with nothing selected stores -1, because `SelectedIndex`
        ' is copied as-is.
        gPortConfigTBL(6).Mode = cmbLAN_Func1.SelectedIndex
        gPortConfigTBL(6).PJLink = cmbPJLink1.SelectedIndex
        gPortConfigTBL(6).Port = CInt(txPort1.Text)
        ' The four boxes fill `SendIP` in order, with index 0 taken from the first box of the row.
        gPortConfigTBL(6).SendIP(0) = CInt(txSendIp11.Text)
        gPortConfigTBL(6).SendIP(1) = CInt(txSendIp12.Text)
        gPortConfigTBL(6).SendIP(2) = CInt(txSendIp13.Text)
        gPortConfigTBL(6).SendIP(3) = CInt(txSendIp14.Text)
        gPortConfigTBL(6).SendPort = CInt(txSendPort1.Text)
        gPortConfigTBL(6).Pass = txPass1.Text

        gPortConfigTBL(7).Mode = cmbLAN_Func2.SelectedIndex
        gPortConfigTBL(7).PJLink = cmbPJLink2.SelectedIndex
        gPortConfigTBL(7).Port = CInt(txPort2.Text)
        gPortConfigTBL(7).SendIP(0) = CInt(txSendIp21.Text)
        gPortConfigTBL(7).SendIP(1) = CInt(txSendIp22.Text)
        gPortConfigTBL(7).SendIP(2) = CInt(txSendIp23.Text)
        gPortConfigTBL(7).SendIP(3) = CInt(txSendIp24.Text)
        gPortConfigTBL(7).SendPort = CInt(txSendPort2.Text)
        gPortConfigTBL(7).Pass = txPass2.Text

        gPortConfigTBL(8).Mode = cmbLAN_Func3.SelectedIndex
        gPortConfigTBL(8).PJLink = cmbPJLink3.SelectedIndex
        gPortConfigTBL(8).Port = CInt(txPort3.Text)
        gPortConfigTBL(8).SendIP(0) = CInt(txSendIp31.Text)
        gPortConfigTBL(8).SendIP(1) = CInt(txSendIp32.Text)
        gPortConfigTBL(8).SendIP(2) = CInt(txSendIp33.Text)
        gPortConfigTBL(8).SendIP(3) = CInt(txSendIp34.Text)
        gPortConfigTBL(8).SendPort = CInt(txSendPort3.Text)
        gPortConfigTBL(8).Pass = txPass3.Text

        gPortConfigTBL(9).Mode = cmbLAN_Func4.SelectedIndex
        gPortConfigTBL(9).PJLink = cmbPJLink4.SelectedIndex
        gPortConfigTBL(9).Port = CInt(txPort4.Text)
        gPortConfigTBL(9).SendIP(0) = CInt(txSendIp41.Text)
        gPortConfigTBL(9).SendIP(1) = CInt(txSendIp42.Text)
        gPortConfigTBL(9).SendIP(2) = CInt(txSendIp43.Text)
        gPortConfigTBL(9).SendIP(3) = CInt(txSendIp44.Text)
        gPortConfigTBL(9).SendPort = CInt(txSendPort4.Text)
        gPortConfigTBL(9).Pass = txPass4.Text

        gPortConfigTBL(10).Mode = cmbLAN_Func5.SelectedIndex
        gPortConfigTBL(10).PJLink = cmbPJLink5.SelectedIndex
        gPortConfigTBL(10).Port = CInt(txPort5.Text)
        gPortConfigTBL(10).SendIP(0) = CInt(txSendIp51.Text)
        gPortConfigTBL(10).SendIP(1) = CInt(txSendIp52.Text)
        gPortConfigTBL(10).SendIP(2) = CInt(txSendIp53.Text)
        gPortConfigTBL(10).SendIP(3) = CInt(txSendIp54.Text)
        gPortConfigTBL(10).SendPort = CInt(txSendPort5.Text)
        gPortConfigTBL(10).Pass = txPass5.Text

        gPortConfigTBL(11).Mode = cmbLAN_Func6.SelectedIndex
        gPortConfigTBL(11).PJLink = cmbPJLink6.SelectedIndex
        gPortConfigTBL(11).Port = CInt(txPort6.Text)
        gPortConfigTBL(11).SendIP(0) = CInt(txSendIp61.Text)
        gPortConfigTBL(11).SendIP(1) = CInt(txSendIp62.Text)
        gPortConfigTBL(11).SendIP(2) = CInt(txSendIp63.Text)
        gPortConfigTBL(11).SendIP(3) = CInt(txSendIp64.Text)
        gPortConfigTBL(11).SendPort = CInt(txSendPort6.Text)
        gPortConfigTBL(11).Pass = txPass6.Text

        gPortConfigTBL(12).Mode = cmbLAN_Func7.SelectedIndex
        gPortConfigTBL(12).PJLink = cmbPJLink7.SelectedIndex
        gPortConfigTBL(12).Port = CInt(txPort7.Text)
        gPortConfigTBL(12).SendIP(0) = CInt(txSendIp71.Text)
        gPortConfigTBL(12).SendIP(1) = CInt(txSendIp72.Text)
        gPortConfigTBL(12).SendIP(2) = CInt(txSendIp73.Text)
        gPortConfigTBL(12).SendIP(3) = CInt(txSendIp74.Text)
        gPortConfigTBL(12).SendPort = CInt(txSendPort7.Text)
        gPortConfigTBL(12).Pass = txPass7.Text

        gPortConfigTBL(13).Mode = cmbLAN_Func8.SelectedIndex
        gPortConfigTBL(13).PJLink = cmbPJLink8.SelectedIndex
        gPortConfigTBL(13).Port = CInt(txPort8.Text)
        gPortConfigTBL(13).SendIP(0) = CInt(txSendIp81.Text)
        gPortConfigTBL(13).SendIP(1) = CInt(txSendIp82.Text)
        gPortConfigTBL(13).SendIP(2) = CInt(txSendIp83.Text)
        gPortConfigTBL(13).SendIP(3) = CInt(txSendIp84.Text)
        gPortConfigTBL(13).SendPort = CInt(txSendPort8.Text)
        gPortConfigTBL(13).Pass = txPass8.Text


        ' Network ports 9 and 10 (entries 14 and 15) are read only when stIXMETOR804FDOpt is above 0.
        ' Their fields are otherwise left untouched and may hold any text.
        If (stIXMETOR804FDOpt > 0) Then

            gPortConfigTBL(14).Mode = cmbLAN_Func9.SelectedIndex
            gPortConfigTBL(14).PJLink = cmbPJLink9.SelectedIndex
            gPortConfigTBL(14).Port = CInt(txPort9.Text)
            gPortConfigTBL(14).SendIP(0) = CInt(txSendIp91.Text)
            gPortConfigTBL(14).SendIP(1) = CInt(txSendIp92.Text)
            gPortConfigTBL(14).SendIP(2) = CInt(txSendIp93.Text)
            gPortConfigTBL(14).SendIP(3) = CInt(txSendIp94.Text)
            gPortConfigTBL(14).SendPort = CInt(txSendPort9.Text)
            gPortConfigTBL(14).Pass = txPass9.Text

            gPortConfigTBL(15).Mode = cmbLAN_Func10.SelectedIndex
            gPortConfigTBL(15).PJLink = cmbPJLink10.SelectedIndex
            gPortConfigTBL(15).Port = CInt(txPort10.Text)
            gPortConfigTBL(15).SendIP(0) = CInt(txSendIp101.Text)
            gPortConfigTBL(15).SendIP(1) = CInt(txSendIp102.Text)
            gPortConfigTBL(15).SendIP(2) = CInt(txSendIp103.Text)
            gPortConfigTBL(15).SendIP(3) = CInt(txSendIp104.Text)
            gPortConfigTBL(15).SendPort = CInt(txSendPort10.Text)
            gPortConfigTBL(15).Pass = txPass10.Text

        End If

        ' Network ports 11 and 12 (entries 16 and 17) need stIXMETOR804FDOpt above 2. A value of 1 or
        ' 2 therefore gives ten network ports and four serial ports.
        If (stIXMETOR804FDOpt > 2) Then

            gPortConfigTBL(16).Mode = cmbLAN_Func11.SelectedIndex
            gPortConfigTBL(16).PJLink = cmbPJLink11.SelectedIndex
            gPortConfigTBL(16).Port = CInt(txPort11.Text)
            gPortConfigTBL(16).SendIP(0) = CInt(txSendIp111.Text)
            gPortConfigTBL(16).SendIP(1) = CInt(txSendIp112.Text)
            gPortConfigTBL(16).SendIP(2) = CInt(txSendIp113.Text)
            gPortConfigTBL(16).SendIP(3) = CInt(txSendIp114.Text)
            gPortConfigTBL(16).SendPort = CInt(txSendPort11.Text)
            gPortConfigTBL(16).Pass = txPass11.Text

            gPortConfigTBL(17).Mode = cmbLAN_Func12.SelectedIndex
            gPortConfigTBL(17).PJLink = cmbPJLink12.SelectedIndex
            gPortConfigTBL(17).Port = CInt(txPort12.Text)
            gPortConfigTBL(17).SendIP(0) = CInt(txSendIp121.Text)
            gPortConfigTBL(17).SendIP(1) = CInt(txSendIp122.Text)
            gPortConfigTBL(17).SendIP(2) = CInt(txSendIp123.Text)
            gPortConfigTBL(17).SendIP(3) = CInt(txSendIp124.Text)
            gPortConfigTBL(17).SendPort = CInt(txSendPort12.Text)
            gPortConfigTBL(17).Pass = txPass12.Text

        End If


        ' Serial port n on the form goes to table entry n - 1. Ports 1 and 2 are always read, and
        ' the rest follow the same thresholds as the extra network ports. `Format` holds whatever
        ' `mGetBaudRate` returns for the four selected indexes of speed, data bits, parity and
        ' stop bits.
        gPortConfigTBL(0).Format = mGetBaudRate(cmbBps1.SelectedIndex, cmbDataBit1.SelectedIndex, _
                                            cmbParity1.SelectedIndex, cmbStopBit1.SelectedIndex)
        gPortConfigTBL(1).Format = mGetBaudRate(cmbBps2.SelectedIndex, cmbDataBit2.SelectedIndex, _
                                            cmbParity2.SelectedIndex, cmbStopBit2.SelectedIndex)

        If (stIXMETOR804FDOpt > 0) Then

            ' Read only when the option is above 0, matching `SendMeRs232c`, which sends serial
            ' ports 3 and 4 under the same test.
            gPortConfigTBL(2).Format = mGetBaudRate(cmbBps3.SelectedIndex, cmbDataBit3.SelectedIndex, _
                                                cmbParity3.SelectedIndex, cmbStopBit3.SelectedIndex)

            gPortConfigTBL(3).Format = mGetBaudRate(cmbBps4.SelectedIndex, cmbDataBit4.SelectedIndex, _
                                                 cmbParity4.SelectedIndex, cmbStopBit4.SelectedIndex)

        End If
        If (stIXMETOR804FDOpt > 2) Then

            ' Read only when the option is above 2, the same test `SendMeRs232c` uses for serial
            ' ports 5 and 6.
            gPortConfigTBL(4).Format = mGetBaudRate(cmbBps5.SelectedIndex, cmbDataBit5.SelectedIndex, _
                                                cmbParity5.SelectedIndex, cmbStopBit5.SelectedIndex)

            gPortConfigTBL(5).Format = mGetBaudRate(cmbBps6.SelectedIndex, cmbDataBit6.SelectedIndex, _
                                                cmbParity6.SelectedIndex, cmbStopBit6.SelectedIndex)

        End If

        ' Only serial ports 1 and 2 take a `Mode` from the form. Entries 2 to 5 keep whatever
        ' `Mode` they already had, and `SendMeRs232c` sends a function command only for ports 1
        ' and 2. The order of these two lines does not matter.
        gPortConfigTBL(1).Mode = cmbRS_Func2.SelectedIndex
        gPortConfigTBL(0).Mode = cmbRS_Func1.SelectedIndex

        ' The second gateway, subnet and address set exists only when stIXMETOR804FDOpt is above 0,
        ' under the same rule as network ports 9 and 10.
        If (stIXMETOR804FDOpt > 0) Then

            stGwaOpt(0) = CInt(txGwa21.Text)
            stGwaOpt(1) = CInt(txGwa22.Text)
            stGwaOpt(2) = CInt(txGwa23.Text)
            stGwaOpt(3) = CInt(txGwa24.Text)
        End If
        ' The first gateway, subnet and address set is read on every call, whatever the option
        ' value.
        stGwa(0) = CInt(txGwa11.Text)
        stGwa(1) = CInt(txGwa12.Text)
        stGwa(2) = CInt(txGwa13.Text)
        stGwa(3) = CInt(txGwa14.Text)

        If (stIXMETOR804FDOpt > 0) Then
            stSubOpt(0) = CInt(txSub21.Text)
            stSubOpt(1) = CInt(txSub22.Text)
            stSubOpt(2) = CInt(txsub23.Text)
            stSubOpt(3) = CInt(txSub24.Text)
        End If

        stSub(0) = CInt(txSub11.Text)
        stSub(1) = CInt(txSub12.Text)
        stSub(2) = CInt(txSub13.Text)
        stSub(3) = CInt(txSub14.Text)

        If (stIXMETOR804FDOpt > 0) Then

            stIPOpt(0) = CInt(txIp21.Text)
            stIPOpt(1) = CInt(txIp22.Text)
            stIPOpt(2) = CInt(txIp23.Text)
            stIPOpt(3) = CInt(txIp24.Text)
        End If

        stIP(0) = CInt(txIp11.Text)
        stIP(1) = CInt(txIp12.Text)
        stIP(2) = CInt(txIp13.Text)
        stIP(3) = CInt(txIp14.Text)

    End Sub
    ''' <summary>
    ''' Returns False only when a subnet command's reply does not contain the command text. Gateway
    ''' and address replies are never checked. Commands sent before such an early exit have already
    ''' gone out and are not undone. The second set (gateway, subnet, address) is sent before the
    ''' first set in the same order. If no array differs, nothing is sent and the result is True.
    ''' </summary>
    Private Function SendMeLan() As Boolean

        Dim i As Integer
        Dim sndMsg, rcvMsg As String
        SendMeLan = False


        Dim sndFlg As Boolean
        Dim tmpStr() As String
        If (stIXMETOR804FDOpt > 0) Then


            sndFlg = False
            ' The loop runs over `stGwaOpt`'s length, so `wGwaOpt` needs at least as many
            ' elements. Any single differing part triggers a send; for example, {192,168,0,1}
            ' against {192,168,0,254} differs at index 3, so the whole set is sent.
            For i = 0 To stGwaOpt.Count - 1
                If (wGwaOpt(i) <> stGwaOpt(i)) Then
                    sndFlg = True
                End If
            Next
            If (sndFlg = True) Then
                ' `ReDim tmpStr(7)` gives eight elements: the command prefix, then the four parts
                ' separated by commas. With `stGwaOpt` = {192,168,0,1}, the message becomes
                ' "@SBG,192,168,0,1".
                ReDim tmpStr(7)
                tmpStr(0) = "@SBG,"
                tmpStr(1) = CStr(stGwaOpt(0))
                tmpStr(2) = ","
                tmpStr(3) = CStr(stGwaOpt(1))
                tmpStr(4) = ","
                tmpStr(5) = CStr(stGwaOpt(2))
                tmpStr(6) = ","
                tmpStr(7) = CStr(stGwaOpt(3))
                sndMsg = String.Concat(tmpStr)
                ' The reply is kept in `rcvMsg` but never examined, and `wWait` runs after the
                ' send whatever came back.
                rcvMsg = mSendMessage(sndMsg, True, 3, True)
                wWait()
            End If

            sndFlg = False
            For i = 0 To stSubOpt.Count - 1
                If (wSubOpt(i) <> stSubOpt(i)) Then
                    sndFlg = True
                End If
            Next
            If (sndFlg = True) Then
                ReDim tmpStr(7)
                tmpStr(0) = "@SBS,"
                tmpStr(1) = CStr(stSubOpt(0))
                tmpStr(2) = ","
                tmpStr(3) = CStr(stSubOpt(1))
                tmpStr(4) = ","
                tmpStr(5) = CStr(stSubOpt(2))
                tmpStr(6) = ","
                tmpStr(7) = CStr(stSubOpt(3))
                sndMsg = String.Concat(tmpStr)
                ' Unlike the gateway and address sends, this call passes False as the last
                ' argument and its reply is checked. `InStr` returns 0 when the sent text does not
                ' appear anywhere in the reply, and the function then exits with False. The
                ' address set that follows is not sent.
                rcvMsg = mSendMessage(sndMsg, True, 3, False)
                If InStr(rcvMsg, sndMsg) = 0 Then Exit Function
                wWait()

            End If

            sndFlg = False
            ' The same compare-then-send pattern as the gateway, applied to `stIPOpt` against
            ' `wIPOpt`, with the "@SBI," prefix and no reply check.
            For i = 0 To stIPOpt.Count - 1
                If (wIPOpt(i) <> stIPOpt(i)) Then
                    sndFlg = True
                End If
            Next
            If (sndFlg = True) Then
                ReDim tmpStr(7)
                tmpStr(0) = "@SBI,"
                tmpStr(1) = CStr(stIPOpt(0))
                tmpStr(2) = ","
                tmpStr(3) = CStr(stIPOpt(1))
                tmpStr(4) = ","
                tmpStr(5) = CStr(stIPOpt(2))
                tmpStr(6) = ","
                tmpStr(7) = CStr(stIPOpt(3))
                sndMsg = String.Concat(tmpStr)
                rcvMsg = mSendMessage(sndMsg, True, 3, True)
                wWait()
            End If

        End If

        ' This compare runs on every call, outside the option test, so the first address set is
        ' always considered for sending.
        sndFlg = False
        For i = 0 To stGwa.Count - 1
            If (wGwa(i) <> stGwa(i)) Then
                sndFlg = True
            End If
        Next
        If (sndFlg = True) Then
            ReDim tmpStr(7)
            tmpStr(0) = "@SGW,"
            tmpStr(1) = CStr(stGwa(0))
            tmpStr(2) = ","
            tmpStr(3) = CStr(stGwa(1))
            tmpStr(4) = ","
            tmpStr(5) = CStr(stGwa(2))
            tmpStr(6) = ","
            tmpStr(7) = CStr(stGwa(3))
            sndMsg = String.Concat(tmpStr)
            rcvMsg = mSendMessage(sndMsg, True, 3, True)
            wWait()
        End If

        sndFlg = False
        For i = 0 To stSub.Count - 1
            If (wSub(i) <> stSub(i)) Then
                sndFlg = True
            End If
        Next
        ' A missing echo of this subnet command stops the method before the first address set is
        ' compared or sent.
        If (sndFlg = True) Then
            ReDim tmpStr(7)
            tmpStr(0) = "@SSB,"
            tmpStr(1) = CStr(stSub(0))
            tmpStr(2) = ","
            tmpStr(3) = CStr(stSub(1))
            tmpStr(4) = ","
            tmpStr(5) = CStr(stSub(2))
            tmpStr(6) = ","
            tmpStr(7) = CStr(stSub(3))
            sndMsg = String.Concat(tmpStr)
            rcvMsg = mSendMessage(sndMsg, True, 3, False)
            If InStr(rcvMsg, sndMsg) = 0 Then Exit Function
            wWait()
        End If

        sndFlg = False
        For i = 0 To stIP.Count - 1
            If (wIP(i) <> stIP(i)) Then
                sndFlg = True
            End If
        Next
        ' The address command goes last; its reply is not checked, so a differing address is sent
        ' even if the device rejects it.
        If (sndFlg = True) Then
            ReDim tmpStr(7)
            tmpStr(0) = "@SIP,"
            tmpStr(1) = CStr(stIP(0))
            tmpStr(2) = ","
            tmpStr(3) = CStr(stIP(1))
            tmpStr(4) = ","
            tmpStr(5) = CStr(stIP(2))
            tmpStr(6) = ","
            tmpStr(7) = CStr(stIP(3))
            sndMsg = String.Concat(tmpStr)
            rcvMsg = mSendMessage(sndMsg, True, 3, True)
            wWait()
        End If

        ' Reached once no subnet check failed, which includes the case where no set differed and
        ' nothing was sent.
        SendMeLan = True

    End Function
    Private Function SendMeRs232c() As Boolean

        Dim tmp As String
        Dim rcv As String

        SendMeRs232c = False

        ' Each of ports 1 and 2 gets its function command first, then its format command.
        tmp = "@SCF," & CStr(1) & "," & CStr(gPortConfigTBL(0).Mode)
        rcv = mSendMessage(tmp, True, 3, True)
        tmp = "@SCT," & CStr(1) & "," & CStr(gPortConfigTBL(0).Format)
        rcv = mSendMessage(tmp, True, 3, True)



        tmp = "@SCF," & CStr(2) & "," & CStr(gPortConfigTBL(1).Mode)
        rcv = mSendMessage(tmp, True, 3, True)
        tmp = "@SCT," & CStr(2) & "," & CStr(gPortConfigTBL(1).Format)
        rcv = mSendMessage(tmp, True, 3, True)

        ' Ports 3 to 6 receive only a format command, never a function command, under the same
        ' thresholds `SaveMe` used to fill their entries.
        If (stIXMETOR804FDOpt > 0) Then
            tmp = "@SCT," & CStr(3) & "," & CStr(gPortConfigTBL(2).Format)
            rcv = mSendMessage(tmp, True, 3, True)
            tmp = "@SCT," & CStr(4) & "," & CStr(gPortConfigTBL(3).Format)
            rcv = mSendMessage(tmp, True, 3, True)
        End If

        If (stIXMETOR804FDOpt > 2) Then
            tmp = "@SCT," & CStr(5) & "," & CStr(gPortConfigTBL(4).Format)
            rcv = mSendMessage(tmp, True, 3, True)
            tmp = "@SCT," & CStr(6) & "," & CStr(gPortConfigTBL(5).Format)
            rcv = mSendMessage(tmp, True, 3, True)
        End If

        SendMeRs232c = True

    End Function

End Class
End Namespace
