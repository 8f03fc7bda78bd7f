' Backs up a connected unit's settings to a text file. The user picks a target path and ticks the
' data categories, and the OK handler packs the ticks into two bitmasks and sends them as an @MRW
' command through mSendMessageBackup. The reply is saved after a header line. Load must run first,
' because it sets LoadFlag to 2, which the OK and Cancel handlers both require, and it marks the
' backup task as running in gTaskFlag; Disposed clears that mark. MyBackup returns an empty string
' for any reply it rejects, and the OK handler reports that as an error.
Imports System.IO
Namespace TordaFen
Public Class frmdataBackup
    ''' <summary>
    ''' Set to 2 only at the end of Load, so the OK and Cancel handlers do nothing until Load has
    ''' finished.
    ''' </summary>
    Private LoadFlag As Integer
    Private MyFileName As String
    '-------------------------------------------------------------
    '   ファイル保存
    '-------------------------------------------------------------
    Private Sub SaveMe(ByVal pFileName As String, ByVal pMsg As String)
        ' Append is False, so an existing file is overwritten; code page 932 is the Windows
        ' Japanese Shift-JIS encoding.
        Dim stFile As New StreamWriter(pFileName, False, System.Text.Encoding.GetEncoding(932))
        ' The header line holds a fixed identifier, the machine name and the machine version,
        ' separated by commas and ended with CRLF, ahead of the raw reply.
        stFile.Write("IXMETOR-4402-A/4403-A V1.00," & stMachineName & "," & stMachineVersion & vbCrLf)
        stFile.Write(pMsg)
        stFile.Close()

    End Sub

    '-------------------------------------------------------------
    '   保存先ファイル選択
    '   引数
    '       sender      :イベント送信元オブジェクト
    '       ByVal e     :イベント
    '-------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim myFileDialog As New SaveFileDialog

        myFileDialog.Filter = "All files (*.*)|*.*|txt files (*.txt)|*.txt"
        ' Index 2 selects the second filter entry, so the dialog opens showing txt files.
        myFileDialog.FilterIndex = 2
        myFileDialog.RestoreDirectory = True
        ' The dialog starts in the folder of the current path, which Load sets to the Documents
        ' folder.
        myFileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(txFileName.Text)
        '
        If myFileDialog.ShowDialog() = DialogResult.OK Then
            txFileName.Text = myFileDialog.FileName
        End If
    End Sub

    Private Sub frmdataBackup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Clears the flag that Load set, so the backup task is no longer marked as running once
        ' the form is gone.
        gTaskFlag(TASK_BACKUP) = False

    End Sub

    Private Sub frmdataBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gTaskFlag(TASK_BACKUP) = True
        '
        txFileName.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\backup.txt"
        '
        Select Case stMachineType
            ' This machine type has no unit data category, so its checkbox is greyed out and the
            ' OK handler does not read it for this type.
            Case IXMETOR_804FD
                chkUnitData.Enabled = False
            Case Else
                chkUnitData.Enabled = True
        End Select
        '
        LoadFlag = 2
    End Sub
    Private wMemory(2) As String
    ''' <summary>
    ''' Reset to zero at the start of every MyBackup call.
    ''' </summary>
    Private wMemoryCount As Integer

    '-------------------------------------------------------------
    '   一括データ取り込み処理
    '-------------------------------------------------------------
    Private Function MyBackup(ByVal pMsg As String, ByVal pIPFlag As Boolean) As String
        Dim myRtn As String = ""
        '
        ProgressBar1.Maximum = 1068
        ProgressBar1.Value = ProgressBar1.Minimum
        pnl.Visible = True
        pnl.Refresh()
        wMemoryCount = 0
        '
        ProgressBar1.Value = (ProgressBar1.Maximum / 5)
        lblInfo.Text = My.Resources.STR078
        lblInfo.Refresh()
        '
        Dim myData As String = mSendMessageBackup(pMsg)
        ' 
        If InStr(myData, "@MRW", CompareMethod.Binary) <> 0 Or InStr(myData, "@mrw", CompareMethod.Binary) <> 0 Then
            ' A reply counts only if it contains "@MRW" or "@mrw"; binary compare makes the match
            ' case-sensitive, so mixed case fails.
            ProgressBar1.Value = (ProgressBar1.Maximum)
            lblInfo.Text = ""
            lblInfo.Refresh()
            ' A reply that fails the size check leaves myRtn empty, the same as a reply without
            ' the marker.
            If mCheckBackupBufferSize(myData) Then
                myRtn = myData
            End If
        End If
        Return myRtn

    End Function

    '-------------------------------------------------------------
    '   OKボタンクリック
    '   引数
    '       sender      :イベント送信元オブジェクト
    '       ByVal e     :イベント
    '-------------------------------------------------------------
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim myCmd As String
        Dim myRtn As String
        '
        Dim myMessage(15) As String
        Dim my10Data As Integer
        Dim my16Data As Integer
        Dim my10Data_2 As Integer
        Dim my16Data_2 As Integer
        '
        If LoadFlag = 2 Then
            ' Cancelling the confirmation returns before any file is touched or any command is
            ' sent.
            If MsgBox(My.Resources.STR105, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            '
            If txFileName.Text = "" Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim myFilepath As String
            Dim temp As String
            Dim myFileTitle As String
            myFilepath = txFileName.Text
            temp = System.IO.Path.GetDirectoryName(myFilepath)
            ' A bare file name with no folder, such as "backup.txt", gives an empty directory and
            ' is rejected.
            If temp = "" Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            myFileTitle = System.IO.Path.GetFileName(myFilepath)
            If myFileTitle = "" Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the file name part is checked for invalid characters, not the directory part.
            Dim invalidChars As Char() = System.IO.Path.GetInvalidFileNameChars()
            If myFileTitle.IndexOfAny(invalidChars) >= 0 Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim i As Integer
            ' Every slot starts as "1", so slots that no checkbox sets stay 1: slots 11 to 15 for
            ' all types, and slot 10 for IXMETOR_804FD.
            For i = 0 To myMessage.Count - 1
                myMessage(i) = "1"
            Next
            If chkIP.Checked = True Then
                myMessage(0) = IIf(chkIP.Checked = True, 1, 0)
                ' Inside this branch chkIP is checked, so slot 0 becomes 1 and slot 1 always
                ' becomes 0.
                myMessage(1) = IIf(chkIP.Checked = False, 1, 0)
            Else
                myMessage(0) = 0
                myMessage(1) = 0
            End If

            Select Case stMachineType
                Case IXMETOR_804FD
                    myMessage(2) = IIf(chkPresetMemory.Checked = True, 1, 0)
                    myMessage(3) = IIf(chkInputVideo.Checked = True, 1, 0)
                    myMessage(4) = IIf(chkCrossPoint.Checked = True, 1, 0)
                    myMessage(5) = IIf(chkEDID.Checked = True, 1, 0)
                    myMessage(6) = IIf(chkPresetCommand.Checked = True, 1, 0)
                    myMessage(7) = IIf(chkReplyCommand.Checked = True, 1, 0)
                    myMessage(8) = IIf(chkCommandLink.Checked = True, 1, 0)
                    myMessage(9) = IIf(chkWebBrowserName.Checked = True, 1, 0)
                ' Other types insert unit data at slot 3, which shifts each later category up one
                ' slot compared with IXMETOR_804FD.
                Case Else
                    myMessage(2) = IIf(chkPresetMemory.Checked = True, 1, 0)
                    myMessage(3) = IIf(chkUnitData.Checked = True, 1, 0)
                    myMessage(4) = IIf(chkInputVideo.Checked = True, 1, 0)
                    myMessage(5) = IIf(chkCrossPoint.Checked = True, 1, 0)
                    myMessage(6) = IIf(chkEDID.Checked = True, 1, 0)
                    myMessage(7) = IIf(chkPresetCommand.Checked = True, 1, 0)
                    myMessage(8) = IIf(chkReplyCommand.Checked = True, 1, 0)
                    myMessage(9) = IIf(chkCommandLink.Checked = True, 1, 0)
                    myMessage(10) = IIf(chkWebBrowserName.Checked = True, 1, 0)
            End Select
            '
            my10Data = (myMessage(7) & myMessage(6) & myMessage(5) & myMessage(4) & myMessage(3) & myMessage(2) & myMessage(1) & myMessage(0))
            ' Slots are joined highest first, so slot 8 becomes the lowest bit; the digit string
            ' passes through Integer, which drops leading zeros without changing the binary value.
            my10Data_2 = (myMessage(15) & myMessage(14) & myMessage(13) & myMessage(12) & myMessage(11) & myMessage(10) & myMessage(9) & myMessage(8))
            '
            my16Data = Convert.ToInt32(CStr(my10Data), 2)
            my16Data_2 = Convert.ToInt32(CStr(my10Data_2), 2)
            ' Disabling the form blocks input while the blocking transfer runs.
            Me.Enabled = False
            '
            If Dir(txFileName.Text) <> "" Then
                ' An existing target file is deleted before the transfer, so a rejected reply
                ' leaves no file at that path.
                Kill(txFileName.Text)
            End If
            '
            myCmd = "@MRW," & my16Data & "," & my16Data_2
            ' Writes the command, for example "@MRW,253,255", to the console.
            Console.Write(myCmd)
            myRtn = MyBackup(myCmd, True)
            '
            Me.Enabled = True
            pnl.Visible = False

            ' These controls are enabled again whether the backup succeeded or failed.
            txFileName.Enabled = True
            btnOpen.Enabled = True
            OK_Button.Enabled = True
            '
            If myRtn <> "" Then
                'セーブ
                SaveMe(txFileName.Text, myRtn)
                ' Reached only when MyBackup returned a reply that passed both its checks.
                MsgBox(My.Resources.STR106, MsgBoxStyle.Information)

            Else
                MsgBox(My.Resources.STR023, MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    '-------------------------------------------------------------
    '   キャンセルボタンクリック
    '   引数
    '       sender      :イベント送信元オブジェクト
    '       ByVal e     :イベント
    '-------------------------------------------------------------
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Before Load has set LoadFlag, Cancel leaves the form open.
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
