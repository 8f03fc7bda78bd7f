' Lets the user turn a shared settings file on or off and pick its folder, then applies the choice
' when OK is pressed. Load copies the shared globals stCommonSettingFlag and stCommonAppDataFolder
' into the checkbox and folder label. The checkbox, the folder button and the folder dialog mark
' the form as changed through DiffFlag. OK then loads from, saves to or clears the shared file and
' persists the settings with mSaveMe. gTaskFlag(39) is True while the form is loaded and set back
' to False on Dispose.
Namespace TELVATO
Public Class frmUserShare

    ''' <summary>
    ''' 0 while Load is running and 2 once it has finished; the handlers check for 2, so they ignore
    ''' events raised before the form is ready.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' Becomes True when the checkbox or folder changes; while it stays False, OK just closes
    ''' without saving anything.
    ''' </summary>
    Dim DiffFlag As Boolean = False

    Private Sub frmSettingFile_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(39) = False
    End Sub

    Private Sub frmSettingFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            DiffFlag = False

            LoadFlag = 0
            ' Stays False unless OK finishes applying a change, so closing by Cancel or with
            ' nothing changed leaves it False.
            gSettingFileFlag = False

            ' This raises CheckedChanged, but LoadFlag is still 0, so DiffFlag is not set by
            ' loading.
            chkKyouyuu.Checked = stCommonSettingFlag

            If stCommonSettingFlag = True Then
                If stCommonAppDataFolder <> "" And stCommonAppDataFolder <> "C:\" Then
                    ' The stored value is a full file path, so only its folder is shown, e.g.
                    ' "D:\Share\MSDENConf.txt" shows "D:\Share".
                    lblFolder.Text = System.IO.Path.GetDirectoryName(stCommonAppDataFolder)
                End If
            End If

            If chkKyouyuu.Checked = True Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If

            gTaskFlag(39) = True
            LoadFlag = 2

        Catch ex As Exception
            Console.Write("frmSettingFile_Load Error !!! " & ex.Message)

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim win As FolderBrowserDialog = Nothing

        Try

            win = New FolderBrowserDialog
            ' Ignores clicks that arrive before Load has finished; Finally still disposes the
            ' dialog.
            If LoadFlag <> 2 Then Exit Sub

            ' 選択ダイアログのタイトルを指定する
            win.Description = My.Resources.STR067
            'ルートフォルダを指定する
            'デフォルトでDesktop
            win.RootFolder = System.Environment.SpecialFolder.Desktop
            '最初に選択するフォルダを指定する
            'RootFolder以下にあるフォルダである必要がある
            win.SelectedPath = lblFolder.Text
            'ユーザーが新しいフォルダを作成できるようにする
            'デフォルトでTrue
            win.ShowNewFolderButton = True

            'ダイアログを表示する
            If win.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                'OKボタンがクリックされたとき選択されたフォルダを表示する
                lblFolder.Text = win.SelectedPath
                DiffFlag = True
            End If

        Catch ex As Exception
            Console.Write("lblSetFolder_Click Error " & ex.Message)

        Finally
            If win IsNot Nothing Then win.Dispose()
        End Try

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim strDir As String
        Dim nRtn As Integer
        Dim strOld As String

        Try

            If DiffFlag = False Then
                Me.Close()
                Exit Sub
            End If

            If chkKyouyuu.Checked = True Then

                ' An empty label and "C:\" both count as no folder chosen; "C:\" is what the
                ' checkbox handler puts in the label.
                If lblFolder.Text = "" Or lblFolder.Text = "C:\" Then
                    'フォルダが未指定
                    MsgBox(My.Resources.STR067, MsgBoxStyle.Critical)
                    Exit Sub
                End If
                strDir = lblFolder.Text
                ' Saved so the old path can be restored if the user cancels either prompt below.
                strOld = stCommonAppDataFolder
                stCommonAppDataFolder = strDir & "\MSDENConf.txt"

                mClose()
                gBusyFlag = False
                SendFlag = False
                TimeOutFlag = False

                ' Dir returns "" when the file does not exist, so this branch runs only when a
                ' shared file is already in the folder.
                If Dir(stCommonAppDataFolder, FileAttribute.Normal) <> "" Then
                    ' The prompt's Load resets gShareFlag, so a choice left over from an earlier
                    ' showing is not reused.
                    frmUserShareMsg.ShowDialog()
                    frmUserShareMsg.Dispose()

                    If gShareFlag = True Then
                        ' 0 reads the existing shared file into the app; 1 overwrites it with the
                        ' current settings.
                        Select Case gShareNo
                            Case 0
                                mLoadFileMe(stCommonAppDataFolder)
                                MsgBox(My.Resources.STR119, MsgBoxStyle.Information)
                            Case 1
                                mSaveFileMe(stCommonAppDataFolder)
                                MsgBox(My.Resources.STR103, MsgBoxStyle.Information)
                        End Select
                    Else
                        stCommonAppDataFolder = strOld
                        Exit Sub
                    End If
                Else
                    nRtn = MsgBox(My.Resources.STR068, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
                    If nRtn = MsgBoxResult.Ok Then
                        mSaveFileMe(stCommonAppDataFolder)
                    Else
                        stCommonAppDataFolder = strOld
                        Exit Sub
                    End If
                    MsgBox(My.Resources.STR120, MsgBoxStyle.Information)
                End If

            Else
                ' Turning sharing off clears the path and saves before the common save below.
                MsgBox(My.Resources.STR069, MsgBoxStyle.Information)
                stCommonAppDataFolder = ""
                mSaveMe()
                MsgBox(My.Resources.STR070, MsgBoxStyle.Information)
            End If

            ' Reached only after a successful apply; both the unchecked path and the checked path
            ' save here through mSaveMe.
            stCommonSettingFlag = chkKyouyuu.Checked
            mSaveMe()
            gSettingFileFlag = True

            Me.Close()

        Catch ex As Exception
            Console.Write("btnSet_Click Error !!! " & ex.Message)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub chkKyouyuu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKyouyuu.CheckedChanged
        If LoadFlag <> 2 Then Exit Sub
        DiffFlag = True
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
