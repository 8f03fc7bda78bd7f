' Runs the unit's output-size command from a button: once the user confirms, it sends "@OAS",
' reports success when the reply contains it, and then raises event a so a containing panel can
' refresh.
Namespace TordaFen
Public Class ButtonOutputSizing

  Public Event a As EventHandler

  Private Sub ButtonOutputSizing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  End Sub

  Private Sub btnAuto_Click(sender As Object, e As EventArgs) Handles btnAuto.Click

    Try
      ' The button stays disabled during the blocking send so repeat clicks cannot start a second
      ' request, and the Finally re-enables it even if an exception escapes.
      btnAuto.Enabled = False

      ExecuteOutputSize()

      ' This is raised after every return from ExecuteOutputSize, including the timeout and Cancel
      ' exits, so listeners refresh whatever the outcome.
      RaiseEvent a(sender, e)

    Finally
      btnAuto.Enabled = True
    End Try

  End Sub

  Private Sub ExecuteOutputSize()

    If gTimeOutFlag = True Then
      'データ取得中断中は処理を中断する
      MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
      '処理終了
      Exit Sub
    End If
    '確認メッセージ
    If MsgBox(My.Resources.STR041, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
      'NG(処理中止) 画面ずれになどの問題が発生するため
      Exit Sub
    End If
    'NOK
    Dim strREC As String = mSendMessage("@OAS", True, 6, False, True)
    ' An empty reply shows nothing; the information message appears only when the reply contains
    ' the sent "@OAS" tag.
    If strREC <> "" Then
      If InStr(strREC, "@OAS") <> 0 Then
        '情報メッセージ
        MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
      End If
    End If
  End Sub
End Class
End Namespace
