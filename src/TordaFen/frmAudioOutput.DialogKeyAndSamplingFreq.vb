' Switches this form's Enter key to move focus like Tab, and clears a shared task flag when the
' form is disposed. It also fills a sampling-frequency combo box and records, for each list
' position, a model-specific code in the shared wSamplingFreq array. chkcmbSamplingFreq maps a
' code back to a list position by searching that array, so LoadcmbSamplingFreq must run first for
' the two to agree.
Namespace TordaFen
Partial Public Class frmAudioOutput
    Inherits System.Windows.Forms.Form

    '===============================================================
    '機能：キータイプ取り込み（該当キー処理）
    '　　　｢Enter｣キーが押された場合は SendKey "{TAB}" と置き換える
    '===============================================================
<System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)> _
Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' bResult is only reached when an exception escapes before any Return, so the key is then
        ' reported as not handled (False by default).
        Dim bResult As Boolean
        Dim ActiveCtl As Control = Me.ActiveControl

        Try
            '現在アクティブなコントロールを表示
            If ActiveCtl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", _
                    ActiveCtl.Name)

                'ボタン上ではコントロールの既定押下動作を実行する
                If ActiveCtl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            'Enter キーが押された場合はフォーカスを次に移す
            If (keyData And Keys.KeyCode) = Keys.Return AndAlso _
                (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ' Shift キーが押されている場合はフォーカスを前に移す  
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                Return True
            Else
                ' All other keys, including Ctrl+Enter and Alt+Enter, get the form's default
                ' handling.
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try
        Return bResult
    End Function

    Private Sub frmAudioOutput_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        ' Marks the audio output task as no longer open in the shared flag table once this form is
        ' gone.
        gTaskFlag(TASK_AUDIO_OUTPUT) = False
    End Sub

    '----------------------------------------------------------------------------
    '   機能    :サンプリングコンボボックスに値を登録する
    '   返り値  :なし
    '   機能説明:
    '   備考    :
    '----------------------------------------------------------------------------
    Private Sub LoadcmbSamplingFreq(ByVal pCmbobox As ComboBox)
        Dim li As Integer
        'IXMETOR/SS
        If IsIXMETOR_SSeries() Then
            ' For IXMETOR/SS models the combo box and wSamplingFreq are left as they were.
            Exit Sub
        End If

        ' li is the next combo index. Each Add is paired with wSamplingFreq(li), so list position
        ' i always holds code wSamplingFreq(i).
        li = 0
        With pCmbobox
            .Items.Clear()
            ' These four models are the only ones offered 88.2kHz, giving codes 0 to 6 in list
            ' order.
            If stMachineType = IXMETOR_6203 Or stMachineType = IXMETOR_6204 Or stMachineType = IXMETOR_6206 Or stMachineType = IXMETOR_6208 Then     'add 2018/04/25
                .Items.Add(My.Resources.STR122)
                wSamplingFreq(li) = 0
                li = li + 1
                '32kHz
                .Items.Add("32kHz")
                wSamplingFreq(li) = 1
                li = li + 1
                '44.1kHz
                .Items.Add("44.1kHz")
                wSamplingFreq(li) = 2
                li = li + 1
                '48kHz
                .Items.Add("48kHz")
                wSamplingFreq(li) = 3
                li = li + 1
                '88.2kHz
                .Items.Add("88.2kHz")
                wSamplingFreq(li) = 4
                li = li + 1
                '96kHz
                .Items.Add("96kHz")
                wSamplingFreq(li) = 5
                li = li + 1
                '192kHz
                .Items.Add("192kHz")
                wSamplingFreq(li) = 6
                li = li + 1
            ElseIf stMachineType <> IXMETOR_804FD Then   '1999.10.14
                '自動
                .Items.Add(My.Resources.STR122)
                wSamplingFreq(li) = 0
                li = li + 1
                '32kHz
                .Items.Add("32kHz")
                wSamplingFreq(li) = 1
                li = li + 1
                '44.1kHz
                .Items.Add("44.1kHz")
                wSamplingFreq(li) = 2
                li = li + 1
                '48kHz
                .Items.Add("48kHz")
                wSamplingFreq(li) = 3
                li = li + 1
                '96kHz
                .Items.Add("96kHz")
                wSamplingFreq(li) = 4
                li = li + 1
                '192kHz
                .Items.Add("192kHz")
                wSamplingFreq(li) = 5
                li = li + 1
            Else
                '自動
                .Items.Add(My.Resources.STR123)
                wSamplingFreq(li) = 0
                li = li + 1
                ' Code 1 is reserved for the optional entry. With the option off, 32kHz moves up
                ' to index 1 but keeps code 2, so here positions and codes differ.
                If stIXMETOR804FDOpt <> 0 Then            '1999.10.14
                    '90kHz
                    .Items.Add(My.Resources.STR124)
                    wSamplingFreq(li) = 1
                    li = li + 1
                End If
                '32kHz
                .Items.Add("32kHz")
                wSamplingFreq(li) = 2
                li = li + 1
                '44.1kHz
                .Items.Add("44.1kHz")
                wSamplingFreq(li) = 3
                li = li + 1
                '48kHz
                .Items.Add("48kHz")
                wSamplingFreq(li) = 4
                li = li + 1
                '96kHz
                .Items.Add("96kHz")
                wSamplingFreq(li) = 5
                li = li + 1
                '192kHz
                .Items.Add("192kHz")
                wSamplingFreq(li) = 6
                li = li + 1
            End If
        End With
    End Sub

    '----------------------------------------------------------------------------
    '   機能    :サンプリング値に対応するコンボボックスの位置を返す
    '   返り値  :コンボボックスのインデックス
    '   機能説明:
    '   備考    :
    '----------------------------------------------------------------------------
    Private Function chkcmbSamplingFreq(ByVal pNo As Integer)
        Dim li As Integer
        '
        chkcmbSamplingFreq = 0
        ' Returns the first index whose code equals pNo, or 0 (the first entry) when no match is
        ' found. Example: 804FD with the option off and pNo = 2 returns index 1.
        For li = 0 To 7
            If wSamplingFreq(li) = pNo Then
                chkcmbSamplingFreq = li
                Exit Function
            End If
        Next
    End Function
End Class
End Namespace
