' Persists the module's connection, password, name and flag globals to the application settings
' and loads them back, and supplies small lookups and a status-bar reset. mSaveMe and mReadMe
' mirror each other key by key, so a setting added to one must be added to the other. Both lookup
' functions return the first matching index, or -1 if nothing matches.
Namespace TELVATO
Partial Module Module1
    'defines


    Public Const NAME_MEM8_DOWN As Integer = NAME_VIDEO_OUT2_UP + 30


    'global variables

#Region "AUXILIARY FUNCTIONS AND SUBROUTINES"

    Sub mSaveMe()
        ' Any exception here stops the remaining assignments and skips Save, so none of this
        ' call's values are persisted.
        Try
            '----------
            'form object
            'one object
            '----------
            My.Settings.MasterControl1 = gMasterControl(0)
            My.Settings.MasterControl2 = gMasterControl(1)
            My.Settings.MasterControl3 = gMasterControl(2)

            'passward
            Dim stLine As String
            ' mReadMe takes characters 5 to 8 of this value, so reading back the password only
            ' works if the prefix here is four characters long.
            stLine = GetRandom() & stPassWard
            My.Settings.Passward = stLine
            My.Settings.PasswardFlag = stPassWardFlag
            My.Settings.ConnectFlag = stConnectFlag
            My.Settings.ComPortNo = stComPort
            My.Settings.BaudRate = stBaudRate
            My.Settings.IP1 = stIP(0)
            My.Settings.IP2 = stIP(1)
            My.Settings.IP3 = stIP(2)
            My.Settings.IP4 = stIP(3)
            My.Settings.PortNo = stPort

            'TELVATO stuff
            For K = 0 To NAME_MEM8_DOWN
                ' Settings are numbered from 1, so stName(0) goes to NAME1.
                My.Settings("NAME" & CStr(K + 1)) = stName(K)
            Next K
            For K = 0 To 81
                ' Fixed at 82 flags, FLAG1 to FLAG82, matching the loop in mReadMe.
                My.Settings("FLAG" & CStr(K + 1)) = stCheck(K)
            Next K

            'save
            My.Settings.CommonSettingFlag = stCommonSettingFlag
            My.Settings.CommonAppDataFolder = stCommonAppDataFolder
            My.Settings.InitFlag = stInitFlag
            My.Settings.Save()

        Catch exp As Exception
            Console.WriteLine("mWorkClearData " & exp.Message)
        End Try
    End Sub
    Sub mReadMe()
        Try

            'reload 
            My.Settings.Reload()

            'TELVATO stuff
            gMasterControl(0) = My.Settings.MasterControl1
            gMasterControl(1) = My.Settings.MasterControl2
            gMasterControl(2) = My.Settings.MasterControl3

            Dim stLine As String
            stLine = My.Settings.Passward
            ' Skips the four-character prefix written by mSaveMe and keeps the next four
            ' characters.
            stPassWard = Mid(stLine, 5, 4)
            stPassWardFlag = CStr(My.Settings.PasswardFlag)
            stConnectFlag = My.Settings.ConnectFlag
            stComPort = My.Settings.ComPortNo
            stBaudRate = My.Settings.BaudRate
            stIP(0) = My.Settings.IP1
            stIP(1) = My.Settings.IP2
            stIP(2) = My.Settings.IP3
            stIP(3) = My.Settings.IP4
            stPort = My.Settings.PortNo
            stCommonSettingFlag = My.Settings.CommonSettingFlag
            stCommonAppDataFolder = My.Settings.CommonAppDataFolder
            For K = 0 To NAME_MEM8_DOWN
                stName(K) = CStr(My.Settings("NAME" & CStr(K + 1)))
            Next K
            For K = 0 To 81
                stCheck(K) = CBool(My.Settings("FLAG" & CStr(K + 1)))
            Next K
            stInitFlag = My.Settings.InitFlag
        Catch exp As Exception
            Console.WriteLine("mReadMe " & exp.Message)
        End Try
    End Sub
    Function mGetPinPosition(pCode As Integer) As Integer
        Dim i As Integer
        Dim p As Integer
        p = -1
        Try
            ' Linear search over the first gPinCount entries; for example, with gPinID = {7, 3, 3}
            ' and pCode 3 the result is 1, the first match.
            For i = 0 To gPinCount - 1
                If gPinID(i) = pCode Then
                    p = i
                    Exit For
                End If
            Next i
        Catch exp As Exception
            Console.WriteLine("mGetPinPosition " & exp.Message)
        End Try
        mGetPinPosition = p
    End Function


    Function mGetGCCID(pID As Integer) As Integer
        Dim i As Integer
        Dim p As Integer

        p = -1
        Try
            ' Upper bound is inclusive, so NAME_VIDEO_OUT2_UP + 1 table entries are searched.
            For i = 0 To NAME_VIDEO_OUT2_UP
                If gCmdLinkTBL(i).id = pID Then
                    p = i
                    Exit For
                End If
            Next i
        Catch exp As Exception
            Console.WriteLine("mGetGCCID " & exp.Message)
        End Try
        mGetGCCID = p
    End Function
    Sub mClearInfoMessage()
        Try
            With frmMainPanel
                If .ToolStripStatusLabel1.ForeColor <> Color.Blue Then
                    .ToolStripStatusLabel1.ForeColor = Color.Blue
                End If
                .ToolStripStatusLabel1.Text = ""
                ' Repaints immediately, so the empty label shows even before the message loop runs
                ' again.
                .StatusStrip1.Refresh()
            End With
        Catch ex As Exception
            Console.WriteLine("mClearInfoMessage " & ex.Message)
        End Try

    End Sub


#End Region

End Module
End Namespace
