' Saves the panel's connection, password, name and flag settings to My.Settings and loads them
' back into the shared module globals. It also reads SDS, EXC and ERR replies from the device and
' updates frmMainPanel's status bar, its display state and the tmExec timer. mSaveMe and mReadMe
' mirror each other: they use the same keyed slots and loop bounds, so a change to one must also
' be made in the other. The reply checkers match the raw reply by substring with InStr and pass
' parameter extraction to mGetParam, mGetParamStringMsg or mGetParamString. Option Strict Off lets
' each If InStr(...) treat the returned position as a Boolean, where nonzero means found.
Option Strict Off
Option Explicit On

Namespace TordaFen
Partial Module Module1
#Region "Variable Define (Public)"
    ''' <summary>
    ''' These constants serve as inclusive loop bounds. For example, NAME_FN2_B_UP = 564 gives 565
    ''' name slots (0 to 564), and NAME_VIDEO_OUT2_UP - 7 = 232 gives 233 flag slots.
    ''' </summary>
    Public Const NAME_SLAVE3_CH5_UP As Integer = 128 + 1
    Public Const NAME_VIDEO_OUT2_UP As Integer = 238 + 1
    Public Const NAME_FN2_B_UP As Integer = 563 + 1

#End Region

#Region "Sub define(Public)"
    ''' <summary>
    ''' Copies the globals into My.Settings and persists them with a single Save at the end. If any
    ''' assignment throws, control jumps to the handler before Save runs, so nothing from this call
    ''' is persisted.
    ''' </summary>
    Public Sub mSaveMe()
        Dim i As Integer, ssTemp As String

        Try
            My.Settings.MasterControl1 = gMasterControl(0)
            My.Settings.MasterControl2 = gMasterControl(1)
            My.Settings.MasterControl3 = gMasterControl(2)
            ' The stored password has the GetRandom() output in front of it. mReadMe takes
            ' characters 5 to 8 of the stored value, so the round trip gives back stPassWard only
            ' when that prefix is four characters long.
            ssTemp = GetRandom() & stPassWard
            My.Settings.Passward = ssTemp
            ' stPassWardFlag is held as a string such as "True" and converted to Boolean for
            ' storage. mReadMe converts it back with CStr.
            My.Settings.PasswardFlag = CBool(stPassWardFlag)
            My.Settings.ConnectFlag = stConnectFlag
            My.Settings.ComPortNo = stComPort
            My.Settings.BaudRate = stBaudRate
            My.Settings.IP1 = stIP(0)
            My.Settings.IP2 = stIP(1)
            My.Settings.IP3 = stIP(2)
            My.Settings.IP4 = stIP(3)
            My.Settings.PortNo = stPort

            ' Writes NAME1 to NAME565 from stName(0) to stName(564). Each key is the index plus
            ' one, so every key must exist in the settings file, or the indexer throws and the
            ' save is abandoned.
            For i = 0 To NAME_FN2_B_UP
                My.Settings("NAME" & CStr(i + 1)) = stName(i)
            Next i

            ' Writes FLAG1 to FLAG233 from stCheck(0) to stCheck(232). This bound must match the
            ' one in mReadMe.
            For i = 0 To NAME_VIDEO_OUT2_UP - 7
                My.Settings("FLAG" & CStr(i + 1)) = stCheck(i)
            Next i

            My.Settings.CommonSettingFlag = stCommonSettingFlag
            My.Settings.CommonAppDataFolder = stCommonAppDataFolder
            My.Settings.InitFlag = stInitFlag
            My.Settings.SwitchingMode = stSwitchingMode
            My.Settings.Save()

        Catch ex As Exception
            MsgBox("mSaveMe Error !!! " & ex.Message, MsgBoxStyle.Critical)
            Console.WriteLine("mSaveMe Error !!! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads My.Settings back into the globals in roughly the reverse order of mSaveMe. If an
    ''' exception occurs partway, the globals after the failing line keep their previous values.
    ''' </summary>
    Public Sub mReadMe()

        Try
            gMasterControl(0) = My.Settings.MasterControl1
            gMasterControl(1) = My.Settings.MasterControl2
            gMasterControl(2) = My.Settings.MasterControl3

            ' Drops the four-character prefix added in mSaveMe. For example, a stored "ABCD1234"
            ' yields "1234".
            stPassWard = Mid$(My.Settings.Passward, 5, 4)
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

            Dim i As Integer
            ' Reads the same 565 NAME keys and 233 FLAG keys that mSaveMe writes. The values come
            ' back as Object and are converted with CStr and CBool.
            For i = 0 To NAME_FN2_B_UP
                stName(i) = CStr(My.Settings("NAME" & CStr(i + 1)))
            Next i
            For i = 0 To NAME_VIDEO_OUT2_UP - 7
                stCheck(i) = CBool(My.Settings("FLAG" & CStr(i + 1)))
            Next i

            stInitFlag = My.Settings.InitFlag
            stSwitchingMode = My.Settings.SwitchingMode

        Catch ex As Exception
            MsgBox("mReadMe Error !!! " & ex.Message, MsgBoxStyle.Critical)
            Console.WriteLine("mReadMe Error !!! " & ex.Message)
        End Try
    End Sub

    '------------------------------------------------------------
    '   Function    : mGetPinPosition
    '   Arguments   : integer(pcode)
    '   Return      : integer(position)
    '------------------------------------------------------------
    Function mGetPinPosition(ByVal pCode As Integer) As Integer
        ' Does a linear search over the first gPinCount entries of gPinID. It returns the index of
        ' the first match, or -1 when none matches or when gPinCount is zero.
        Dim i As Integer
        Try
            mGetPinPosition = -1
            For i = 0 To gPinCount - 1
                If gPinID(i) = pCode Then
                    mGetPinPosition = i
                    Exit For
                End If
            Next i
        Catch ex As Exception
            Console.WriteLine("mGetPinPosition " & ex.Message)
        End Try
    End Function

    '------------------------------------------------------------
    '   Function    : mGetGCCID
    '   Arguments   : integer(pID)
    '   Return      : integer(position)
    '------------------------------------------------------------
    Function mGetGCCID(ByVal pID As Integer) As Integer
        ' Searches gCmdLinkTBL entries 0 to 239 for an id equal to pID and returns the first
        ' matching index, or -1 if none matches. The -1 is set before the Try, so an exception
        ' during the scan also leaves -1 unless a match was already recorded.
        Dim i As Integer
        mGetGCCID = -1
        Try
            For i = 0 To NAME_VIDEO_OUT2_UP
                If gCmdLinkTBL(i).id = pID Then
                    mGetGCCID = i
                    Exit For
                End If
            Next i
        Catch ex As Exception
            Console.WriteLine("mGetGCCID " & ex.Message)
        End Try
    End Function

    '------------------------------------------------------------
    '   Function    : mClearInfoMessage()
    '   Arguments   : none
    '   Return      : none
    '------------------------------------------------------------
    Sub mClearInfoMessage()

        Try
            ' Puts the label back to blue in case an earlier message set it to red. Refresh
            ' repaints the strip at once instead of waiting for the message loop.
            If frmMainPanel.ToolStripStatusLabel1.ForeColor <> Color.Blue Then frmMainPanel.ToolStripStatusLabel1.ForeColor = Color.Blue
            frmMainPanel.ToolStripStatusLabel1.Text = ""
            frmMainPanel.StatusStrip1.Refresh()
        Catch ex As Exception
            Console.WriteLine("mClearInfoMessage " & ex.Message)
        End Try
    End Sub

    '------------------------------------------------------------
    Sub mCheckSDSMessage(ByVal pMsg As String)
        ' Handles "@SDS," replies. A reply containing "RECV:" gives a display and power text. Any
        ' other SDS reply gives alternating input/output channel numbers that update stDisplay.
        Dim i As Integer, j As Integer
        Dim dSize As Integer
        Dim k As Integer
        Dim ssMsg(16) As String       'Param max = 16 
        Dim iParam(16) As Integer
        Dim iInCh(16) As Integer
        Dim iOutCh(16) As Integer

        For i = 0 To 15
            ssMsg(i) = ""
        Next i
        '!@SDS,R00,01,0001,02,0001,03,0001,04,0001
        If InStr(pMsg, "@SDS,") Then
            If InStr(pMsg, "RECV:") Then
                ' The status text is shown only when exactly two string parameters are found. Any
                ' other count leaves the status bar unchanged.
                If mGetParamStringMsg(pMsg, ssMsg) = 2 Then
                    frmMainPanel.ToolStripStatusLabel1.Text = My.Resources.STR_DISPLAY & " " & ssMsg(0) & " " & My.Resources.STR_POWER & " " & ssMsg(1)
                    frmMainPanel.StatusStrip1.Refresh()
                End If
            Else
                ' Pairs the numeric parameters in order: even positions are inputs and odd
                ' positions are outputs. For example, if mGetParam returns 1,3,2,5, then iInCh =
                ' {1,2}, iOutCh = {3,5}, k = 2, and stDisplay(0) = 3 and stDisplay(1) = 5. A
                ' trailing unpaired value is not counted in k.
                dSize = mGetParam(pMsg, iParam)
                k = 0
                For i = 0 To dSize - 1
                    If (i Mod 2) = 0 Then
                        iInCh(k) = iParam(i)
                    Else
                        iOutCh(k) = iParam(i)
                        k = k + 1
                    End If
                Next i

                For i = 0 To k - 1
                    ' Displays 1 to 8 are stored (the 8-output models show 5 to 8 on a second page); other pairs are read but dropped.
                    If iInCh(i) >= 1 And iInCh(i) <= 8 Then
                        stDisplay(iInCh(i) - 1) = iOutCh(i)
                    End If
                Next i
                ' Redraws displays 1 to stOutputMax from stDisplay, but only when at least one
                ' complete pair was parsed.
                If k >= 1 Then
                    For j = 0 To stOutputMax - 1
                        frmMainPanel.DisplayDisplay(j + 1, stDisplay(j))
                    Next j
                End If
            End If

        End If

    End Sub

    '------------------------------------------------------------
    Sub mCheckExcMessage(ByVal pMsg As String)
        Dim i As Integer
        Dim ssMsg(32) As String

        For i = 0 To 31
            ssMsg(i) = ""
        Next i

        If InStr(pMsg, "@EXC,A") Then
            mGetParamStringMsg(pMsg, ssMsg)   'NAME_SYSTEM_STATUS
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,B") Then
            mGetParamStringMsg(pMsg, ssMsg)  'NAME_SYSTEM_STATUS
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,C") Then
            mGetParamStringMsg(pMsg, ssMsg)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,D") Then
            mGetParamStringMsg(pMsg, ssMsg)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,E") Then
            mGetParamStringMsg(pMsg, ssMsg)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,F") Then
            mGetParamStringMsg(pMsg, ssMsg)
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,G") Then
            mGetParamStringMsg(pMsg, ssMsg) 'NAME_SYSTEM_STATUS
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,H") Then
            mGetParamStringMsg(pMsg, ssMsg)  'Play Item Name 
            frmMainPanel.tmExec.Enabled = False

        ElseIf InStr(pMsg, "@EXC,I") Then
            mGetParamStringMsg(pMsg, ssMsg)
            frmMainPanel.tmExec.Enabled = False
        End If

    End Sub

    '------------------------------------------------------------
    Sub mCheckErrorMessage(ByVal pMsg As String, ByVal pMsgFlag As Boolean)
        ' Maps each "@ERR,n" reply to a red status message shown for 3000. pMsgFlag controls only
        ' whether that message appears. For codes 10, 11, 12, 5 and 6, tmExec is stopped
        ' regardless of pMsgFlag.
        Dim ssMsg(NAME_SLAVE3_CH5_UP - 1) As String

        ' The two-digit codes must be tested before "@ERR,1", because InStr matches substrings.
        ' For example, "@ERR,12" also contains "@ERR,1" and would otherwise show STR048.
        If InStr(pMsg, "@ERR,10") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR057, 3000)
            End If
            frmMainPanel.tmExec.Enabled = False
        ElseIf InStr(pMsg, "@ERR,11") Then
            mGetParamStringMsg(pMsg, ssMsg)
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR058, 3000)
            End If
            frmMainPanel.tmExec.Enabled = False
        ElseIf InStr(pMsg, "@ERR,12") Then
            ' Code 12 is parsed with mGetParamString, while code 11 uses mGetParamStringMsg. Both
            ' fill only the local ssMsg, which has 129 slots.
            mGetParamString(pMsg, ssMsg)
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR059, 3000)
            End If
            frmMainPanel.tmExec.Enabled = False
        ElseIf InStr(pMsg, "@ERR,13") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR177, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,14") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR178, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,15") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR179, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,1") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR048, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,2") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR049, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,3") Then
            ' The ERR,3 message is held back while gTaskFlag(TASK_BACKUP) is set, and for machine types 17
            ' to 20 also while gTaskFlag(TASK_VIDEO_EDID) is set.
            Select Case stMachineType
                Case IXMETOR_701UHD To IXMETOR_802UHD
                    If gTaskFlag(TASK_VIDEO_EDID) = False And gTaskFlag(TASK_BACKUP) = False Then
                        If pMsgFlag Then
                            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
                        End If
                    End If

                Case Else
                    'ERR,3 wait until complete
                    If gTaskFlag(TASK_BACKUP) = False Then
                        If pMsgFlag Then
                            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR050, 3000)
                        End If
                    End If
            End Select

        ElseIf InStr(pMsg, "@ERR,4") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR051, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,5") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR052, 3000)
            End If
            frmMainPanel.tmExec.Enabled = False
        ElseIf InStr(pMsg, "@ERR,6") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR053, 3000)
            End If
            frmMainPanel.tmExec.Enabled = False
        ElseIf InStr(pMsg, "@ERR,7") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR054, 3000)
            End If
        ElseIf InStr(pMsg, "@ERR,9") Then
            If pMsgFlag Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR056, 3000)
            End If
        End If
    End Sub
#End Region

End Module
End Namespace
