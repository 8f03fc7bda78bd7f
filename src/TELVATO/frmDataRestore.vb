' Restores a device's settings from a backup text file chosen in the dialog. The OK handler first
' asks the user to confirm and checks the path. LoadMe then reads the file in code page 932 and
' keeps its first two lines in wMemory. MyRestoreALL sends the second line behind a command prefix
' through mSendMessageBackup, and counts the restore as done when the returned text contains the
' command name. On success the form waits ten seconds, shows a completion message and sets
' gRestoreFlag. gTaskFlag(8) is True from Load until the form is disposed.
Imports System.IO
Imports System.IO.Ports
Imports System.Text

Namespace TELVATO
Partial Public Class frmDataRestore


    ''' <summary>
    ''' These arrays are filled one line each, in declaration order, only from a file in the older
    ''' layout. Their sizes match the read loops in LoadMe, so changing one means changing both.
    ''' </summary>
    Private wCommand(32 - 1) As String              '0-31
    Private wRecvCommand(32 - 1) As String          '0-31
    Private wCommandLink(240 - 1) As String         '0-239
    Private wParallel(46 - 1) As String             '0-45
    Private wTally(46 - 1) As String                '0-45
    Private wAudioMixFlag(4 - 1) As String          '0-3
    Private wToggleFlag As String                   '0
    Private wGLC As String                          '0
    Private wGSR As String                          '0
    Private wGVM(8 - 1) As String                   '0-7
    Private wGZP(4 - 1) As String                   '0-3
    Private wGBC(4 - 1) As String                   '0-3
    Private wGBB(4 - 1) As String                   '0-3
    Private wGBA As String                          '0
    Private wGUP As String                          '0
    Private wGCM(9 - 1) As String                   '0-8

    ''' <summary>
    ''' Holds four characters taken from the ID line of an older-layout file. Its Val decides
    ''' whether wGUP and wGCM are present.
    ''' </summary>
    Private wVersion As String
    Private wOldSoft As Boolean

    ''' <summary>
    ''' Only indices 0 and 1 are assigned: the ID line and the line after it, from a current-layout
    ''' file.
    ''' </summary>
    Private wMemory(3 - 1) As String
    Private wFileMachineType As String

    ''' <summary>
    ''' Returns True only for a current-layout file whose model marker agrees with the connected
    ''' machine. Every other path, including an exception, leaves the result False.
    ''' </summary>
    Private Function LoadMe(ByVal pFileName As String) As Boolean

        Dim wStr(10) As String
        Dim wLine As String
        Dim wCount As Integer
        Dim k As Integer
        Dim pType(1) As Boolean
        Dim SW As StreamReader

        Try
            LoadMe = False

            ' Dir returns an empty string when no file matches, so a missing path fails before a
            ' reader is opened.
            If Dir(pFileName) = "" Then
                Exit Try
            End If

            ' Code page 932 is Shift_JIS.
            SW = New StreamReader(pFileName, System.Text.Encoding.GetEncoding(932))

            wLine = SW.ReadLine                        'ID
            ' The split count is kept in wCount but checked against 3 only on the older-layout
            ' path. wStr(1) is taken as the file's model.
            wCount = mGetParamString(wLine, wStr)
            wFileMachineType = wStr(1)

            pType(0) = False
            pType(1) = False

            If InStr(wFileMachineType, "IXMETOR-54") <> 0 Then
                pType(0) = True
            End If
            If InStr(stMachineName, "IXMETOR-54") <> 0 Then
                pType(1) = True
            End If

            ' Both the backup file's model and the connected model must be IXMETOR-54, or neither; a
            ' mismatch rejects the file.
            If (pType(0) = False And pType(1) = True) Or _
                (pType(0) = True And pType(1) = False) Then

                SW.Close()
                Exit Try

            End If

            ' An ID line containing "IXMETOR-4402-A" marks the current format. Only the ID line and
            ' the next line are kept, and none of the per-line arrays below are filled.
            If InStr(wLine, "IXMETOR-4402-A") = 0 Then
                wOldSoft = True
            Else
                wOldSoft = False

                wMemory(0) = wLine
                wMemory(1) = SW.ReadLine

                SW.Close()

                LoadMe = True
                Exit Try
            End If

            ' Mid is 1-based, so this takes characters 16 to 19 of the ID line.
            wVersion = Mid(wLine, 16, 4)

            If wCount <> 3 Then
                SW.Close()
                Exit Try
            End If


            wFileMachineType = wStr(1)

            For k = 0 To 32 - 1
                wCommand(k) = SW.ReadLine
            Next k
            For k = 0 To 32 - 1
                wRecvCommand(k) = SW.ReadLine
            Next k
            For k = 0 To 240 - 1
                wCommandLink(k) = SW.ReadLine
            Next k
            For k = 0 To 46 - 1
                wParallel(k) = SW.ReadLine
            Next k
            For k = 0 To 46 - 1
                wTally(k) = SW.ReadLine
            Next k
            For k = 0 To 4 - 1
                wAudioMixFlag(k) = SW.ReadLine
            Next k
            wToggleFlag = SW.ReadLine
            wGLC = SW.ReadLine
            wGSR = SW.ReadLine
            For k = 0 To 8 - 1
                wGVM(k) = SW.ReadLine
            Next k
            ' The file interleaves these three arrays, GBC, GZP then GBB for each k. Reading them
            ' in separate loops would shift every later line.
            For k = 0 To 3
                wGBC(k) = SW.ReadLine
                wGZP(k) = SW.ReadLine
                wGBB(k) = SW.ReadLine
            Next k
            wGBA = SW.ReadLine
            ' A version field of "0.02" gives 0.02, which is above 0.01, so ten more lines are
            ' read; "0.01" stops after wGBA.
            If Val(wVersion) > 0.01 Then
                wGUP = SW.ReadLine
                For k = 0 To 9 - 1
                    wGCM(k) = SW.ReadLine
                Next k
            End If

            SW.Close()

            ' The older layout fills no wMemory line, and wMemory(1) is all that MyRestoreALL
            ' sends, so it cannot be restored and counts as a failed load.
            LoadMe = False
            Exit Try

        Catch ex As Exception
        End Try

    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the flag set in Load, so the shared gTaskFlag(8) is True only while this form exists.
    ''' </summary>
    Private Sub frmRestore_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(8) = False
    End Sub

    Private Sub frmRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gTaskFlag(8) = True

        ' A fresh load starts with gRestoreFlag False, and it stays False unless a restore
        ' completes.
        wOldSoft = False
        gRestoreFlag = False
        ' The default path is backup.txt in the user's documents folder.
        TextBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\backup.txt"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim dlg As New OpenFileDialog()

        dlg.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        ' FilterIndex is 1-based, so 2 preselects the txt filter.
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True
        dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = dlg.FileName
        End If


    End Sub

    ''' <summary>
    ''' OK_Button_Click calls this directly. Each failure shows a message box and stops, leaving
    ''' gRestoreFlag False.
    ''' </summary>
    Private Sub btnExec_Click()

        Dim wEndTime As DateTime
        Dim wCurrentTime As DateTime
        Dim pIPFlag As Boolean
        Dim wResult As Boolean

        Try

            If MsgBox(My.Resources.STR107, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Try
            End If

            If TextBox1.Text = "" Then
                ' MsgBox returns a nonzero MsgBoxResult, so this branch always exits.
                If MsgBox(My.Resources.STR030, MsgBoxStyle.Critical) <> 0 Then
                    Exit Try
                End If
            End If

            If Dir(TextBox1.Text) = "" Then
                If MsgBox(My.Resources.STR030, MsgBoxStyle.Critical) <> 0 Then
                    Exit Try
                End If
            End If

            ' This is also False on a model mismatch, a malformed file or the older layout.
            If LoadMe(TextBox1.Text) = False Then
                If MsgBox(My.Resources.STR030, MsgBoxStyle.Critical) <> 0 Then
                    Exit Try
                End If
            End If

            pIPFlag = True
            ' A checked box sends the 254 form of the command and an unchecked box the 253 form
            ' (see MyRestoreALL).
            If chkIP.Checked = True Then
                pIPFlag = False
            Else
                pIPFlag = True
            End If

            wResult = MyRestoreALL(pIPFlag)
            If wResult = False Then
                MsgBox(My.Resources.STR023, MsgBoxStyle.Critical)
                pnl.Visible = False
                Exit Try
            End If

            lblInfo.Text = My.Resources.STR001
            ' Refresh paints the label now, because the wait loop below keeps the UI thread busy
            ' and nothing repaints until it ends.
            lblInfo.Refresh()
            wEndTime = DateTime.Now
            wEndTime = wEndTime.AddSeconds(10)
            ' Spins on the clock until ten seconds after the acknowledgement.
            Do
                wCurrentTime = DateTime.Now
                If wCurrentTime > wEndTime Then
                    Exit Do
                End If

            Loop

            lblInfo.Text = My.Resources.STR001
            lblInfo.Refresh()

            ' Fills the bar from the 627 left by MyRestoreALL up to its maximum of 1045.
            ProgressBar1.Value = ProgressBar1.Maximum
            MsgBox(My.Resources.STR108, MsgBoxStyle.Information)

            gRestoreFlag = True
            pnl.Visible = False

            Exit Try

        Catch ex As Exception
            pnl.Visible = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one memory-write command built from wMemory(1), so LoadMe must have succeeded first.
    ''' It also shows the progress panel, which callers hide.
    ''' </summary>
    Private Function MyRestoreALL(ByVal pIPFlag As Boolean) As Boolean

        Dim wResult As String
        Dim wSendData As String
        Dim wRet As Boolean

        MyRestoreALL = False

        If pIPFlag = True Then
            ' Mid from position 9 drops the first eight characters of the stored line, so a
            ' 20-character line contributes its last 12.
            wSendData = "@MRW,253" & Mid(wMemory(1), 9)
        Else
            wSendData = "@MRW,254" & Mid(wMemory(1), 9)
        End If

        ProgressBar1.Maximum = 1045
        ProgressBar1.Value = ProgressBar1.Minimum
        pnl.Visible = True
        lblInfo.Text = My.Resources.STR001
        ' 1045 / 5 gives 209 before sending, and 1045 / 5 * 3 gives 627 afterward.
        ProgressBar1.Value = CInt(ProgressBar1.Maximum / 5)

        wResult = mSendMessageBackup(wSendData)

        ProgressBar1.Value = CInt(ProgressBar1.Maximum / 5 * 3)

        ' Binary comparison is case-sensitive, so only an all-upper or all-lower name counts; text
        ' containing only "@Mrw" fails.
        wRet = (InStr(wResult, "@MRW", CompareMethod.Binary) <> 0)
        wRet = wRet Or (InStr(wResult, "@mrw", CompareMethod.Binary) <> 0)
        If wRet = True Then
            MyRestoreALL = True
        Else
            MyRestoreALL = False
        End If

    End Function


    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The form closes whether or not the restore succeeded, so callers learn the outcome from
        ' gRestoreFlag.
        Call btnExec_Click()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
End Namespace
