' Moves the S-series device's serial and LAN port settings between the shared gPortConfigTBL
' table, the stIP, stSub and stGwa arrays and the frmIP form, and sends them to the device as text
' commands. LoadMe trims frmIP's tabs and fills its controls from the table, SaveMe writes the
' controls back into the table and arrays, and SendMeRs232c and SendMeTCP then read that same
' table to build @SCT, @SCF, @SLF and @SLP commands through mSendMessage. Entries 0 to 2 of
' gPortConfigTBL hold the three serial ports and entries 6 to 13 the eight LAN connections. Serial
' settings are stored packed in one Format number that GetComFormat unpacks into combo-box
' indexes. Every public member does nothing, or reports success, when IsIXMETOR_SSeries is false.
Imports System.Windows.Forms

Namespace TordaFen
''' <summary>
''' All members are Shared and the class has no fields of its own, so every call works directly on
''' the module-level tables.
''' </summary>
Public Class IXMETOR_SSeriesIPFormLoader
    Shared Function SendMeRs232c() As Boolean

        SendMeRs232c = False

        ' Other series need no serial commands from here, so the caller is told the step
        ' succeeded.
        If Not TordaFen.IsIXMETOR_SSeries Then
            SendMeRs232c = True
            Exit Function
        End If

        ' Software Setting of SSeries
        Dim tempFOR As tagComFormat = GetComFormat(1)

        mSendMessage("@SCT," & 1 & "," &
                     tempFOR.Bps & "," &
                     tempFOR.DataBit & "," &
                     tempFOR.Parity & "," &
                     tempFOR.StopBit, True, 3, True, True)

        For i As Integer = 1 To 3
            ' gPortConfigTBL is zero-based while the command's port number is one-based, so port 3
            ' reads entry 2.
            mSendMessage("@SCF," & i & "," & gPortConfigTBL(i - 1).Mode, True, 3, False, True)

            mSendMessage(GetUpdateFormatCommand(i), True, 3, False, True)
        Next

        SendMeRs232c = True
    End Function

    Shared Function SendMeTCP() As Boolean

        ' Stays False unless every @SLF and the final @SLP get a non-empty reply.
        SendMeTCP = False

        If Not TordaFen.IsIXMETOR_SSeries Then
            SendMeTCP = True
            Exit Function
        End If

        ' IP Settings

        Dim sRet As String

        ' Eight LAN entries (table 6 to 13) are always sent. Each unit of stIXMETOR804FDOpt adds one
        ' more entry past 13, so gPortConfigTBL must be long enough to hold them.
        For i = 0 To 8 + stIXMETOR804FDOpt - 1

            ' Each entry sends its one-based number and Mode, so entry 6 with Mode 0 gives just
            ' @SLF,1,0. The address, PJLink flag and port or password are appended only when Mode
            ' is 1.
            sRet = "@SLF," & i + 1 & "," & gPortConfigTBL(6 + i).Mode

            If gPortConfigTBL(6 + i).Mode = 1 Then
                sRet &= "," & gPortConfigTBL(6 + i).SendIP(0)
                sRet &= "," & gPortConfigTBL(6 + i).SendIP(1)
                sRet &= "," & gPortConfigTBL(6 + i).SendIP(2)
                sRet &= "," & gPortConfigTBL(6 + i).SendIP(3)
                sRet &= "," & gPortConfigTBL(6 + i).PJLink

                ' With PJLink 0 the last field is the send port; any other PJLink value puts the
                ' stored password in that place, so a Mode 1 command always has the same number of
                ' fields.
                If gPortConfigTBL(6 + i).PJLink = 0 Then
                    sRet &= "," & gPortConfigTBL(6 + i).SendPort
                Else
                    sRet &= "," & gPortConfigTBL(6 + i).Pass
                End If
            End If

            ' An empty reply leaves the function at False and skips every later entry and the @SLP
            ' command.
            If mSendMessage(sRet, True, 3, True, True) = "" Then Exit Function
        Next i

        ' TCP ports
        sRet = "@SLP," & _
                1 & "," & gPortConfigTBL(6).Port & "," & _
                2 & "," & gPortConfigTBL(7).Port & "," & _
                3 & "," & gPortConfigTBL(8).Port & "," & _
                4 & "," & gPortConfigTBL(9).Port & "," & _
                5 & "," & gPortConfigTBL(10).Port & "," & _
                6 & "," & gPortConfigTBL(11).Port & "," & _
                7 & "," & gPortConfigTBL(12).Port & "," & _
                8 & "," & gPortConfigTBL(13).Port

        ' The port command lists only entries 6 to 13, numbered 1 to 8, whatever stIXMETOR804FDOpt
        ' is. wWait and the True result follow only a non-empty reply.
        If mSendMessage(sRet, True, 3, True, True) <> "" Then
            wWait()

            SendMeTCP = True
        End If

    End Function

    ''' <summary>
    ''' Item order is the Bps index stored in Format and read back by GetComFormat, so 4800 is index
    ''' 0 and 115200 is index 6. Reordering or inserting items shifts every saved rate. For other
    ''' series the existing items are left untouched.
    ''' </summary>
    Shared Sub SetBaudrateComboBox(comboBox As ComboBox)
        If TordaFen.IsIXMETOR_SSeries() Then
            comboBox.Items.Clear()
            comboBox.Items.Add("4800")
            comboBox.Items.Add("9600")
            comboBox.Items.Add("14400")
            comboBox.Items.Add("19200")
            comboBox.Items.Add("38400")
            comboBox.Items.Add("57600")
            comboBox.Items.Add("115200")

        End If
    End Sub

    ''' <summary>
    ''' Indexes 0 to 2 match the Parity value GetComFormat extracts, (Format Mod 6) / 2 floored,
    ''' which can only be 0, 1 or 2.
    ''' </summary>
    Shared Sub SetParityCheckComboBox(comboBox As ComboBox)
        If TordaFen.IsIXMETOR_SSeries() Then
            comboBox.Items.Clear()
            comboBox.Items.Add(My.Resources.ParityNone)
            comboBox.Items.Add(My.Resources.ParityOdd)
            comboBox.Items.Add(My.Resources.ParityEven)

        End If
    End Sub

    ''' <summary>
    ''' Removes the tabs this series does not use, then loads the shared tables into frmIP. Each
    ''' SelectedIndex assignment throws ArgumentOutOfRangeException if the stored value is outside
    ''' its combo box's item range, so the combo boxes must already hold their items.
    ''' </summary>
    Shared Sub LoadMe(form As frmIP)
        If Not TordaFen.IsIXMETOR_SSeries Then Exit Sub

        Dim tempFORRS As tagComFormat
        Dim tempFORRS1B As tagComFormat
        Dim tempFORRS2B As tagComFormat

        form.TabNet.TabPages.RemoveAt(1)
        With form.TabRS
            ' Pages are removed from the highest index down, so no removal shifts a page still to
            ' be removed; changing the order would remove different pages.
            .TabPages.RemoveAt(5)
            .TabPages.RemoveAt(4)

            ' Page 3 stays only when stOutputMax is 2 or more; it is removed before page 1 so that
            ' its index is still 3 at that point.
            If stOutputMax < 2 Then .TabPages.RemoveAt(3)

            .TabPages.RemoveAt(1)
        End With

        With form.TabSocket
            ' Same highest-first order as above, for the socket pages.
            .TabPages.RemoveAt(11)
            .TabPages.RemoveAt(10)
            .TabPages.RemoveAt(9)
            .TabPages.RemoveAt(8)
        End With

        form.txIp11.Text = stIP(0)
        form.txIp12.Text = stIP(1)
        form.txIp13.Text = stIP(2)
        form.txIp14.Text = stIP(3)

        form.txSub11.Text = stSub(0)
        form.txSub12.Text = stSub(1)
        form.txSub13.Text = stSub(2)
        form.txSub14.Text = stSub(3)

        form.txGwa11.Text = stGwa(0)
        form.txGwa12.Text = stGwa(1)
        form.txGwa13.Text = stGwa(2)
        form.txGwa14.Text = stGwa(3)

        ' RS Config
        tempFORRS = GetComFormat(1)

        ' Combo indexes come straight from Mode and the unpacked Format fields, so each combo
        ' box's item order must match the stored numbers.
        form.cmbRS_Func1.SelectedIndex = gPortConfigTBL(0).Mode

        form.cmbBps1.SelectedIndex = tempFORRS.Bps
        form.cmbDataBit1.SelectedIndex = tempFORRS.DataBit
        form.cmbParity1.SelectedIndex = tempFORRS.Parity
        form.cmbStopBit1.SelectedIndex = tempFORRS.StopBit

        ' RS Config 1B
        tempFORRS1B = GetComFormat(2)

        form.cmbRS_Func1B.SelectedIndex = gPortConfigTBL(1).Mode
        form.cmbRS_Func1B.Enabled = True

        form.cmbBps1B.SelectedIndex = tempFORRS1B.Bps
        form.cmbDataBit1B.SelectedIndex = tempFORRS1B.DataBit
        form.cmbParity1B.SelectedIndex = tempFORRS1B.Parity
        form.cmbStopBit1B.SelectedIndex = tempFORRS1B.StopBit

        '  RS Config 2B
        tempFORRS2B = GetComFormat(3)

        form.cmbRS_Func2B.SelectedIndex = gPortConfigTBL(2).Mode
        form.cmbRS_Func2B.Enabled = True

        form.cmbBps2B.SelectedIndex = tempFORRS2B.Bps
        form.cmbDataBit2B.SelectedIndex = tempFORRS2B.DataBit
        form.cmbParity2B.SelectedIndex = tempFORRS2B.Parity
        form.cmbStopBit2B.SelectedIndex = tempFORRS2B.StopBit

        ' TCP1
        form.cmbLAN_Func1.SelectedIndex = gPortConfigTBL(6).Mode
        form.cmbPJLink1.SelectedIndex = gPortConfigTBL(6).PJLink
        form.txPort1.Text = gPortConfigTBL(6).Port

        form.txSendIp11.Text = gPortConfigTBL(6).SendIP(0)
        form.txSendIp12.Text = gPortConfigTBL(6).SendIP(1)
        form.txSendIp13.Text = gPortConfigTBL(6).SendIP(2)
        form.txSendIp14.Text = gPortConfigTBL(6).SendIP(3)
        form.txSendPort1.Text = gPortConfigTBL(6).SendPort

        ' The password passes through mMemoSpaceCute on its way to the form, whereas SaveMe stores
        ' the text box contents unchanged.
        form.txPass1.Text = mMemoSpaceCute(gPortConfigTBL(6).Pass)

        ' TCP2
        form.cmbLAN_Func2.SelectedIndex = gPortConfigTBL(7).Mode
        form.cmbPJLink2.SelectedIndex = gPortConfigTBL(7).PJLink
        form.txPort2.Text = gPortConfigTBL(7).Port

        form.txSendIp21.Text = gPortConfigTBL(7).SendIP(0)
        form.txSendIp22.Text = gPortConfigTBL(7).SendIP(1)
        form.txSendIp23.Text = gPortConfigTBL(7).SendIP(2)
        form.txSendIp24.Text = gPortConfigTBL(7).SendIP(3)
        form.txSendPort2.Text = gPortConfigTBL(7).SendPort

        form.txPass2.Text = mMemoSpaceCute(gPortConfigTBL(7).Pass)

        ' TCP3
        form.cmbLAN_Func3.SelectedIndex = gPortConfigTBL(8).Mode
        form.cmbPJLink3.SelectedIndex = gPortConfigTBL(8).PJLink
        form.txPort3.Text = gPortConfigTBL(8).Port

        form.txSendIp31.Text = gPortConfigTBL(8).SendIP(0)
        form.txSendIp32.Text = gPortConfigTBL(8).SendIP(1)
        form.txSendIp33.Text = gPortConfigTBL(8).SendIP(2)
        form.txSendIp34.Text = gPortConfigTBL(8).SendIP(3)
        form.txSendPort3.Text = gPortConfigTBL(8).SendPort

        form.txPass3.Text = mMemoSpaceCute(gPortConfigTBL(8).Pass)

        ' TCP4
        form.cmbLAN_Func4.SelectedIndex = gPortConfigTBL(9).Mode

        form.cmbPJLink4.SelectedIndex = gPortConfigTBL(9).PJLink
        form.txPort4.Text = gPortConfigTBL(9).Port

        form.txSendIp41.Text = gPortConfigTBL(9).SendIP(0)
        form.txSendIp42.Text = gPortConfigTBL(9).SendIP(1)
        form.txSendIp43.Text = gPortConfigTBL(9).SendIP(2)
        form.txSendIp44.Text = gPortConfigTBL(9).SendIP(3)
        form.txSendPort4.Text = gPortConfigTBL(9).SendPort

        form.txPass4.Text = mMemoSpaceCute(gPortConfigTBL(9).Pass)

        ' TCP5

        form.cmbLAN_Func5.SelectedIndex = gPortConfigTBL(10).Mode
        form.cmbPJLink5.SelectedIndex = gPortConfigTBL(10).PJLink
        form.txPort5.Text = gPortConfigTBL(10).Port

        form.txSendIp51.Text = gPortConfigTBL(10).SendIP(0)
        form.txSendIp52.Text = gPortConfigTBL(10).SendIP(1)
        form.txSendIp53.Text = gPortConfigTBL(10).SendIP(2)
        form.txSendIp54.Text = gPortConfigTBL(10).SendIP(3)
        form.txSendPort5.Text = gPortConfigTBL(10).SendPort

        form.txPass5.Text = mMemoSpaceCute(gPortConfigTBL(10).Pass)

        ' TCP6
        form.cmbLAN_Func6.SelectedIndex = gPortConfigTBL(11).Mode
        form.cmbPJLink6.SelectedIndex = gPortConfigTBL(11).PJLink
        form.txPort6.Text = gPortConfigTBL(11).Port

        form.txSendIp61.Text = gPortConfigTBL(11).SendIP(0)
        form.txSendIp62.Text = gPortConfigTBL(11).SendIP(1)
        form.txSendIp63.Text = gPortConfigTBL(11).SendIP(2)
        form.txSendIp64.Text = gPortConfigTBL(11).SendIP(3)
        form.txSendPort6.Text = gPortConfigTBL(11).SendPort

        form.txPass6.Text = mMemoSpaceCute(gPortConfigTBL(11).Pass)

        ' TCP7
        form.cmbLAN_Func7.SelectedIndex = gPortConfigTBL(12).Mode
        form.cmbPJLink7.SelectedIndex = gPortConfigTBL(12).PJLink
        form.txPort7.Text = gPortConfigTBL(12).Port

        form.txSendIp71.Text = gPortConfigTBL(12).SendIP(0)
        form.txSendIp72.Text = gPortConfigTBL(12).SendIP(1)
        form.txSendIp73.Text = gPortConfigTBL(12).SendIP(2)
        form.txSendIp74.Text = gPortConfigTBL(12).SendIP(3)
        form.txSendPort7.Text = gPortConfigTBL(12).SendPort

        form.txPass7.Text = mMemoSpaceCute(gPortConfigTBL(12).Pass)

        'TCP8
        form.cmbLAN_Func8.SelectedIndex = gPortConfigTBL(13).Mode
        ' TCP8 is the last LAN entry on the form; entries past 13, which SendMeTCP sends when
        ' stIXMETOR804FDOpt is set, have no controls here.
        form.cmbPJLink8.SelectedIndex = gPortConfigTBL(13).PJLink
        form.txPort8.Text = gPortConfigTBL(13).Port

        form.txSendIp81.Text = gPortConfigTBL(13).SendIP(0)
        form.txSendIp82.Text = gPortConfigTBL(13).SendIP(1)
        form.txSendIp83.Text = gPortConfigTBL(13).SendIP(2)
        form.txSendIp84.Text = gPortConfigTBL(13).SendIP(3)
        form.txSendPort8.Text = gPortConfigTBL(13).SendPort

        form.txPass8.Text = mMemoSpaceCute(gPortConfigTBL(13).Pass)
    End Sub

    ''' <summary>
    ''' Writes frmIP back into gPortConfigTBL and, through SetstData, into the address arrays.
    ''' Nothing is sent to the device, so SendMeRs232c and SendMeTCP must run afterwards for the
    ''' edits to reach it.
    ''' </summary>
    Shared Sub SaveMe(form As frmIP)
        If Not TordaFen.IsIXMETOR_SSeries Then Exit Sub

        ' TCP1
        gPortConfigTBL(6).Mode = form.cmbLAN_Func1.SelectedIndex
        gPortConfigTBL(6).PJLink = form.cmbPJLink1.SelectedIndex
        ' Text box contents go into Port, SendIP and SendPort with no range or format check here.
        gPortConfigTBL(6).Port = form.txPort1.Text

        gPortConfigTBL(6).SendIP(0) = form.txSendIp11.Text
        gPortConfigTBL(6).SendIP(1) = form.txSendIp12.Text
        gPortConfigTBL(6).SendIP(2) = form.txSendIp13.Text
        gPortConfigTBL(6).SendIP(3) = form.txSendIp14.Text
        gPortConfigTBL(6).SendPort = form.txSendPort1.Text

        gPortConfigTBL(6).Pass = form.txPass1.Text

        ' TCP2
        gPortConfigTBL(7).Mode = form.cmbLAN_Func2.SelectedIndex()
        gPortConfigTBL(7).PJLink = form.cmbPJLink2.SelectedIndex
        gPortConfigTBL(7).Port = form.txPort2.Text

        gPortConfigTBL(7).SendIP(0) = form.txSendIp21.Text
        gPortConfigTBL(7).SendIP(1) = form.txSendIp22.Text
        gPortConfigTBL(7).SendIP(2) = form.txSendIp23.Text
        gPortConfigTBL(7).SendIP(3) = form.txSendIp24.Text
        gPortConfigTBL(7).SendPort = form.txSendPort2.Text

        gPortConfigTBL(7).Pass = form.txPass2.Text

        ' TCP3
        gPortConfigTBL(8).Mode = form.cmbLAN_Func3.SelectedIndex()
        gPortConfigTBL(8).PJLink = form.cmbPJLink3.SelectedIndex()
        gPortConfigTBL(8).Port = form.txPort3.Text

        gPortConfigTBL(8).SendIP(0) = form.txSendIp31.Text
        gPortConfigTBL(8).SendIP(1) = form.txSendIp32.Text
        gPortConfigTBL(8).SendIP(2) = form.txSendIp33.Text
        gPortConfigTBL(8).SendIP(3) = form.txSendIp34.Text
        gPortConfigTBL(8).SendPort = form.txSendPort3.Text

        gPortConfigTBL(8).Pass = form.txPass3.Text

        ' TCP4
        gPortConfigTBL(9).Mode = form.cmbLAN_Func4.SelectedIndex()
        gPortConfigTBL(9).PJLink = form.cmbPJLink4.SelectedIndex()
        gPortConfigTBL(9).Port = form.txPort4.Text

        gPortConfigTBL(9).SendIP(0) = form.txSendIp41.Text
        gPortConfigTBL(9).SendIP(1) = form.txSendIp42.Text
        gPortConfigTBL(9).SendIP(2) = form.txSendIp43.Text
        gPortConfigTBL(9).SendIP(3) = form.txSendIp44.Text
        gPortConfigTBL(9).SendPort = form.txSendPort4.Text

        gPortConfigTBL(9).Pass = form.txPass4.Text

        ' TCP5
        gPortConfigTBL(10).Mode = form.cmbLAN_Func5.SelectedIndex
        gPortConfigTBL(10).PJLink = form.cmbPJLink5.SelectedIndex
        gPortConfigTBL(10).Port = form.txPort5.Text

        gPortConfigTBL(10).SendIP(0) = form.txSendIp51.Text
        gPortConfigTBL(10).SendIP(1) = form.txSendIp52.Text
        gPortConfigTBL(10).SendIP(2) = form.txSendIp53.Text
        gPortConfigTBL(10).SendIP(3) = form.txSendIp54.Text
        gPortConfigTBL(10).SendPort = form.txSendPort5.Text

        gPortConfigTBL(10).Pass = form.txPass5.Text

        ' TCP6
        gPortConfigTBL(11).Mode = form.cmbLAN_Func6.SelectedIndex
        gPortConfigTBL(11).PJLink = form.cmbPJLink6.SelectedIndex
        gPortConfigTBL(11).Port = form.txPort6.Text

        gPortConfigTBL(11).SendIP(0) = form.txSendIp61.Text
        gPortConfigTBL(11).SendIP(1) = form.txSendIp62.Text
        gPortConfigTBL(11).SendIP(2) = form.txSendIp63.Text
        gPortConfigTBL(11).SendIP(3) = form.txSendIp64.Text
        gPortConfigTBL(11).SendPort = form.txSendPort6.Text

        gPortConfigTBL(11).Pass = form.txPass6.Text

        ' TCP7
        gPortConfigTBL(12).Mode = form.cmbLAN_Func7.SelectedIndex
        gPortConfigTBL(12).PJLink = form.cmbPJLink7.SelectedIndex
        gPortConfigTBL(12).Port = form.txPort7.Text

        gPortConfigTBL(12).SendIP(0) = form.txSendIp71.Text
        gPortConfigTBL(12).SendIP(1) = form.txSendIp72.Text
        gPortConfigTBL(12).SendIP(2) = form.txSendIp73.Text
        gPortConfigTBL(12).SendIP(3) = form.txSendIp74.Text
        gPortConfigTBL(12).SendPort = form.txSendPort7.Text

        gPortConfigTBL(12).Pass = form.txPass7.Text

        ' TCP8
        gPortConfigTBL(13).Mode = form.cmbLAN_Func8.SelectedIndex
        gPortConfigTBL(13).PJLink = form.cmbPJLink8.SelectedIndex()
        gPortConfigTBL(13).Port = form.txPort8.Text

        gPortConfigTBL(13).SendIP(0) = form.txSendIp81.Text
        gPortConfigTBL(13).SendIP(1) = form.txSendIp82.Text
        gPortConfigTBL(13).SendIP(2) = form.txSendIp83.Text
        gPortConfigTBL(13).SendIP(3) = form.txSendIp84.Text
        gPortConfigTBL(13).SendPort = form.txSendPort8.Text

        gPortConfigTBL(13).Pass = form.txPass8.Text

        ' RS 1
        gPortConfigTBL(0).Format = mGetBaudRate(form.cmbBps1.SelectedIndex(), form.cmbDataBit1.SelectedIndex(), form.cmbParity1.SelectedIndex(), form.cmbStopBit1.SelectedIndex())

        ' 1B
        gPortConfigTBL(1).Format = mGetBaudRate(form.cmbBps1B.SelectedIndex(), form.cmbDataBit1B.SelectedIndex(), form.cmbParity1B.SelectedIndex(), form.cmbStopBit1B.SelectedIndex())

        ' 2B
        gPortConfigTBL(2).Format = mGetBaudRate(form.cmbBps2B.SelectedIndex(), form.cmbDataBit2B.SelectedIndex(), form.cmbParity2B.SelectedIndex(), form.cmbStopBit2B.SelectedIndex())

        ' Mode
        gPortConfigTBL(0).Mode = form.cmbRS_Func1.SelectedIndex()
        ' The three RS Mode values written here are what SendMeRs232c later sends as the @SCF
        ' field.
        gPortConfigTBL(1).Mode = form.cmbRS_Func1B.SelectedIndex()
        gPortConfigTBL(2).Mode = form.cmbRS_Func2B.SelectedIndex()

        ' Runs last, so the address arrays change only after every port field has been copied.
        ' SetstData repeats the series check.
        SetstData(form)
    End Sub
    ''' <summary>
    ''' Takes a one-based port number, reads entry port - 1 and unpacks its Format, which holds Bps
    ''' * 12 + DataBit * 6 + Parity * 2 + StopBit. DataBit and StopBit are 0 or 1 and Parity is 0 to
    ''' 2. For example, Format 29 gives Bps 2 (29 / 12 floored); with 5 = 29 Mod 12, it gives
    ''' DataBit 0 (5 / 6 floored), Parity 2 (5 / 2 floored) and StopBit 1 (5 Mod 2).
    ''' </summary>
    Private Shared Function GetComFormat(port As Integer) As tagComFormat
        GetComFormat = New tagComFormat

        Dim temp As Integer

        ' / is floating-point division in Visual Basic, so Math.Floor drops the fraction before
        ' the Integer assignment. Without it the value would be rounded instead: 29 / 12 = 2.42
        ' still gives 2, but for Format 35, 11 / 6 = 1.83 would give DataBit 2 instead of 1.
        temp = Math.Floor(gPortConfigTBL(port - 1).Format / 12)
        GetComFormat.Bps = temp

        temp = Math.Floor((gPortConfigTBL(port - 1).Format Mod 12) / 6)
        GetComFormat.DataBit = temp

        temp = Math.Floor(((gPortConfigTBL(port - 1).Format Mod 12) Mod 6) / 2)
        GetComFormat.Parity = temp

        temp = ((gPortConfigTBL(port - 1).Format Mod 12) Mod 6) Mod 2
        GetComFormat.StopBit = temp

    End Function
    Private Shared Function GetUpdateFormatCommand(port As Integer) As String
        Dim cf As tagComFormat

        cf = GetComFormat(port)

        GetUpdateFormatCommand = "@SCT," & port & "," & cf.Bps & "," & _
            cf.DataBit & "," & _
            cf.Parity & "," & _
            cf.StopBit
    End Function
    ''' <summary>
    ''' Copies the four octet boxes of gateway, subnet and IP address into stGwa, stSub and stIP,
    ''' with element 0 taking the first box; LoadMe fills the same boxes from the same elements.
    ''' </summary>
    Private Shared Sub SetstData(form As frmIP)
        If Not TordaFen.IsIXMETOR_SSeries Then Exit Sub

        stGwa(0) = form.txGwa11.Text
        stGwa(1) = form.txGwa12.Text
        stGwa(2) = form.txGwa13.Text
        stGwa(3) = form.txGwa14.Text

        stSub(0) = form.txSub11.Text
        stSub(1) = form.txSub12.Text
        stSub(2) = form.txSub13.Text
        stSub(3) = form.txSub14.Text

        stIP(0) = form.txIp11.Text
        stIP(1) = form.txIp12.Text
        stIP(2) = form.txIp13.Text
        stIP(3) = form.txIp14.Text
    End Sub

    ''' <summary>
    ''' Busy-waits by counting from 0 to 65535 on an Object loop variable. The delay depends on the
    ''' speed of the machine, and the calling thread, here SendMeTCP's, is blocked throughout.
    ''' </summary>
    Private Shared Sub wWait()
        Dim i As Object

        For i = 0 To 65535
        Next
    End Sub
End Class
End Namespace
