' Lets the user turn shared settings on or off and choose the folder that holds the shared
' settings file. Load copies stCommonSettingFlag and stCommonAppDataFolder into the checkbox and
' label, then sets LoadFlag to 2 so the other handlers start responding. DiffFlag records any
' change made after that point. OK applies a change only when DiffFlag is set: with sharing on, it
' builds the file path and either asks frmUserShareMsg whether to load or save an existing file,
' or offers to create one. With sharing off, it clears the path. gTaskFlag(TASK_SETTINGFILE) stays
' True from load until disposal.
Imports System.IO

Namespace TordaFen
Public Class frmUserShare

    ''' <summary>
    ''' 0 while Load runs and 2 once it finishes; handlers ignore events until it is 2, so setting
    ''' chkKyouyuu.Checked in Load does not mark the form as changed.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Set only by a folder pick or a checkbox toggle; if it is still False, OK just closes without
    ''' saving anything.
    ''' </summary>
    Private DiffFlag As Boolean = False

    'デストラクタ
    Private Sub frmUserShare_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_SETTINGFILE) = False
    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub frmUserShare_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DiffFlag = False
            LoadFlag = 0

            gSettingFileFlag = False

            '直近使用フォルダをラベルに設定
            chkKyouyuu.Checked = stCommonSettingFlag

            ' stCommonAppDataFolder holds a full file path, so the label shows its directory, e.g.
            ' "D:\Share\MSDV2Conf.txt" gives "D:\Share"; an empty path or "C:\" leaves the label
            ' as designed.
            If stCommonSettingFlag = True And stCommonAppDataFolder <> "" And stCommonAppDataFolder <> "C:\" Then
                lblFolder.Text = Path.GetDirectoryName(stCommonAppDataFolder)
            End If

            If chkKyouyuu.Checked Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If

            gTaskFlag(TASK_SETTINGFILE) = True

            LoadFlag = 2

        Catch ex As Exception
            Console.Write("frmUserShare_Load Error !!! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' フォルダ選択
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Using newDlg As New FolderBrowserDialog

            ' Clicks arriving before Load completes are ignored.
            If LoadFlag <> 2 Then Exit Sub
            newDlg.Description = My.Resources.STR067
            newDlg.RootFolder = Environment.SpecialFolder.Desktop
            ' The browser opens at the folder currently shown in the label.
            newDlg.SelectedPath = lblFolder.Text
            newDlg.ShowNewFolderButton = True

            If newDlg.ShowDialog(Me) = DialogResult.OK Then
                lblFolder.Text = newDlg.SelectedPath
                DiffFlag = True
            End If
            End Using

        Catch ex As Exception
            Console.Write("lblSetFolder_Click Error " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 設定ファイルを保存
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The previous path is kept so that every cancel branch below can restore it.
        Dim strOld As String = stCommonAppDataFolder
        Try
            If DiffFlag = False Then
                Me.Close()
                Exit Sub
            End If

            If chkKyouyuu.Checked Then
                ' "C:\" is the placeholder that checking the box writes, so it counts as no folder
                ' chosen.
                If lblFolder.Text = "" Or lblFolder.Text = "C:\" Then
                    MsgBox(My.Resources.STR067, MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    ' For example, "D:\Share" becomes "D:\Share\MSDV2Conf.txt".
                    stCommonAppDataFolder = lblFolder.Text & "\MSDV2Conf.txt"

                    '保存
                    mClose()
                    gBusyFlag = False
                    SendFlag = False
                    TimeOutFlag = False

                    ' Dir$ returns a non-empty name only when the file already exists.
                    If Dir$(stCommonAppDataFolder) <> "" Then
                        frmUserShareMsg.ShowDialog()      '共有方法選択画面を表示
                        frmUserShareMsg.Dispose()

                        ' gShareFlag is True only after OK in frmUserShareMsg; gShareNo 0 loads
                        ' from the shared file and 1 writes the current settings to it.
                        If gShareFlag Then
                            Select Case gShareNo
                                Case 0
                                    Call mLoadFileMe(stCommonAppDataFolder)
                                    MsgBox(My.Resources.STR119, MsgBoxStyle.Information)
                                Case 1
                                    Call mSaveFileMe(stCommonAppDataFolder)
                                    MsgBox(My.Resources.STR103, MsgBoxStyle.Information)
                            End Select
                        Else
                            stCommonAppDataFolder = strOld
                            Exit Sub
                        End If
                    Else
                        If MsgBox(My.Resources.STR068, vbOKCancel + vbQuestion) = MsgBoxResult.Ok Then
                            Call mSaveFileMe(stCommonAppDataFolder)
                        Else
                            stCommonAppDataFolder = strOld
                            Exit Sub
                        End If

                        MsgBox(My.Resources.STR120, MsgBoxStyle.Information)
                    End If
                End If
            Else
                ' Turning sharing off asks for confirmation, then clears the path before saving.
                If MsgBox(My.Resources.STR069, vbOKCancel + vbQuestion) = MsgBoxResult.Ok Then
                    stCommonAppDataFolder = ""
                    Call mSaveMe()
                    MsgBox(My.Resources.STR070, MsgBoxStyle.Information)
                Else
                    Exit Sub
                End If
            End If

            ' Only success paths reach this point; each Exit Sub above leaves stCommonSettingFlag
            ' and gSettingFileFlag untouched.
            stCommonSettingFlag = chkKyouyuu.Checked
            mSaveMe()
            gSettingFileFlag = True

            Me.Close()

        Catch ex As Exception
            Console.Write("btnSet_Click Error !!! " & ex.Message)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    'フォームクロズ
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Cancel does nothing until Load has finished.
        If LoadFlag = 2 Then Me.Close()
    End Sub

    Private Sub chkKyouyuu_CheckedChanged(sender As Object, e As EventArgs) Handles chkKyouyuu.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub

        DiffFlag = True

        ' Unchecking clears the folder; checking puts the "C:\" placeholder, which OK rejects
        ' until a real folder is picked.
        If chkKyouyuu.Checked = False Then
            lblFolder.Text = ""
            Button1.Enabled = False
        Else
            Button1.Enabled = True
            lblFolder.Text = "C:\"
        End If
    End Sub
End Class
End Namespace
