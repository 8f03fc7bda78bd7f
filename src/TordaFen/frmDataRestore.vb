' Restores a device's settings from a backup text file chosen by the user, with backup.txt in My
' Documents as the default. OK runs btnExec_Click, which calls LoadMe to read the file's first two
' lines into wMemory. LoadMe rejects a file whose machine-type field does not fit stMachineType.
' MyRestoreALL then adjusts the second line's header and passes it to mSendMessageBackup, and
' treats an "@MRW" or "@mrw" reply as success. After success the form waits ten seconds and sets
' gRestoreFlag to True.
Option Strict Off
Option Explicit On
Namespace TordaFen
Public Class frmDataRestore

    Dim wCommand(31) As String
    Dim wRecvCommand(31) As String

    Dim wCommandLink(239) As String
    Dim wParallel(45) As String
    Dim wTally(45) As String
    Dim wAudioMixFlag(31) As String
    Dim wToggleFlag As String
    Dim wGLC As String
    Dim wGSR As String
    Dim wGVM(7) As String
    Dim wGZP(31) As String
    Dim wGBC(31) As String
    Dim wGBB(31) As String
    Dim wGBA As String
    Dim wGUP As String
    Dim wGCM(31) As String
    Dim wVersion As String
    Dim wOldSoft As Boolean
    ''' <summary>
    ''' Element 0 receives the file's first line, which holds the machine type, and element 1 the
    ''' second line, which is the command sent on restore; element 2 is not written here.
    ''' </summary>
    Dim wMemory(2) As String
    Dim wFileMachineType As String

    Private Function LoadMe(pFileName As String) As Boolean
        Dim wSS(10) As String
        Dim wFlag(1) As Boolean
        Dim sr As System.IO.StreamReader
        Dim strday As String
        LoadMe = False
        Try
            ' Dir returns an empty string for a missing file, and the jump leaves LoadMe False.
            If Dir(pFileName) = "" Then GoTo ErrTrap

            ' Code page 932 is Shift-JIS, so the file is read in that encoding.
            sr = New System.IO.StreamReader(pFileName, System.Text.Encoding.GetEncoding(932))

            strday = sr.ReadLine()

            ' mGetParamString fills wSS from the first line, and element 1 is taken as the file's
            ' machine type.
            mGetParamString(strday, wSS)
            wFileMachineType = wSS(1)
            '機種チェック
            Select Case stMachineType
                ' Each case matches on a family prefix, so a file whose type contains "IXMETOR-54"
                ' loads on any of these six models; a machine type not listed in any case skips
                ' the check.
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                    If InStr(wFileMachineType, "IXMETOR-54") = 0 Then
                        sr.Close()
                        GoTo ErrTrap
                    End If
                Case IXMETOR_804FD
                    If InStr(wFileMachineType, "IXMETOR-804FD") = 0 Then
                        sr.Close()
                        GoTo ErrTrap
                    End If
                Case IXMETOR_502, IXMETOR_501
                    If InStr(wFileMachineType, "IXMETOR-50") = 0 Then
                        sr.Close()
                        GoTo ErrTrap
                    End If
                Case IXMETOR_702, IXMETOR_701
                    If InStr(wFileMachineType, "IXMETOR-70") = 0 Then
                        sr.Close()
                        GoTo ErrTrap
                    End If
            End Select

            ' Reached only when the type check passes or does not apply.
            wMemory(0) = strday
            wMemory(1) = sr.ReadLine()
            sr.Close()
            LoadMe = True
        Catch ex As Exception
        End Try
' Failed checks and caught exceptions both end here with LoadMe still False.
ErrTrap:
        Exit Function

    End Function


    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDataRestore_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the flag that the Load handler sets.
        gTaskFlag(TASK_RESTORE) = False
    End Sub

    Private Sub frmDataRestore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' gTaskFlag(TASK_RESTORE) stays True while this form exists and is cleared when it is disposed.
        gTaskFlag(TASK_RESTORE) = True
        wOldSoft = False
        gRestoreFlag = False

        txFileName.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\backup.txt"

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Dim objOFD As New OpenFileDialog()
        objOFD.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        objOFD.FilterIndex = 2
        objOFD.RestoreDirectory = True

        ' The dialog opens in the folder of the path currently in the text box.
        objOFD.InitialDirectory = System.IO.Path.GetDirectoryName(txFileName.Text)
        If objOFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txFileName.Text = objOFD.FileName
        End If
    End Sub

    Private Sub btnExec_Click()
        Dim i As Integer, Z As Integer
        Dim wStr As String

        Dim wDate1 As DateTime
        Dim wDate2 As DateTime

        Dim wIPFlag As Boolean
        Dim wFlag As Boolean
        Dim wErrMsg As String

        Try

            If MsgBox(My.Resources.STR107, vbOKCancel + vbQuestion) = vbCancel Then Exit Sub

            If txFileName.Text = "" Then
                ' MsgBox returns a nonzero result, so this always exits after showing the message.
                If MsgBox(My.Resources.STR030, vbCritical) Then
                    Exit Sub
                End If
            End If

            If Dir(txFileName.Text) = "" Then
                If MsgBox(My.Resources.STR030, vbCritical) Then
                    Exit Sub
                End If
            End If

            '機種変更対応
            If LoadMe(txFileName.Text) = False Then
                If MsgBox(My.Resources.STR187, vbCritical) Then
                    Exit Sub
                End If
            End If

            wIPFlag = True
            ' Checking chkIP makes the flag False, which selects the "@MRW,254" header in
            ' MyRestoreALL.
            If chkIP.Checked = True Then
                wIPFlag = False
            Else
                wIPFlag = True
            End If

            ' The form stays disabled while the command is sent.
            Me.Enabled = False

            wFlag = MyRestoreALL(wIPFlag)

            Me.Enabled = True

            If wFlag = False Then
                MsgBox(My.Resources.STR023, vbCritical)
                pnl.Visible = False
                Exit Sub
            End If

            lblInfo.Text = My.Resources.STR001
            lblInfo.Refresh()

            wDate1 = Date.Now
            ' Busy loop holding the UI thread for ten seconds before success is reported.
            wDate2 = wDate1.AddSeconds(10) '10秒後

            While wDate2 >= Date.Now()

            End While

            lblInfo.Text = My.Resources.STR001
            lblInfo.Refresh()

            ProgressBar1.Value = ProgressBar1.Maximum
            MsgBox(My.Resources.STR108, vbInformation)
            gRestoreFlag = True

            pnl.Visible = False

        Catch ex As Exception
            ' Re-enables the controls that MyRestoreALL disables, in case the exception came
            ' during the send.
            Me.Enabled = True
            txFileName.Enabled = True
            btnOpen.Enabled = True
            OK_Button.Enabled = True
            chkIP.Enabled = True
            MsgBox(My.Resources.STR023, vbCritical)
            pnl.Visible = False
            Exit Sub
        End Try


    End Sub

    Private Function MyRestoreALL(pIPFlag As Boolean) As Boolean
        Dim wStr As String
        Dim wErrMsg As String

        MyRestoreALL = False

        ' "@MRW,253" is eight characters, so Mid from 9 keeps the rest; for example,
        ' "@MRW,253,255,1" stays "@MRW,253,255,1" when the flag is True and becomes
        ' "@MRW,254,255,1" when it is False. Lines without this text are sent unchanged.
        If InStr(wMemory(1), "@MRW,253,255") <> 0 Then
            If pIPFlag = True Then
                '全てのコマンドを送信
                wStr = "@MRW,253" & Mid(wMemory(1), 9)
            Else
                wStr = "@MRW,254" & Mid(wMemory(1), 9)
            End If
        Else
            wStr = wMemory(1)
        End If

        ProgressBar1.Maximum = 1068
        ProgressBar1.Value = ProgressBar1.Minimum
        pnl.Visible = True


        txFileName.Enabled = False
        btnOpen.Enabled = False
        OK_Button.Enabled = False
        chkIP.Enabled = False

        lblInfo.Text = My.Resources.STR001

        ' With Option Strict Off, 1068 / 5 = 213.6 is converted to the Integer 214.
        ProgressBar1.Value = ProgressBar1.Maximum / 5


        wErrMsg = mSendMessageBackup(wStr)

        txFileName.Enabled = True
        btnOpen.Enabled = True
        OK_Button.Enabled = True
        chkIP.Enabled = True

        ' 1068 / 5 * 3 = 640.8, which becomes 641.
        ProgressBar1.Value = ProgressBar1.Maximum / 5 * 3

        ' Success depends only on the reply containing "@MRW" in upper or lower case.
        If InStr(wErrMsg, "@MRW") <> 0 Or InStr(wErrMsg, "@mrw") <> 0 Then
            MyRestoreALL = True
        End If
    End Function


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The restore itself runs in btnExec_Click, which takes no event arguments.
        btnExec_Click()
    End Sub

    Private Sub Cancel_Button_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
