' Runs a numeric password check: the text in txPasswardNew must be numeric and equal to
' stPassWard, and only then is stSetPassWardFlag set True before the form closes, so the caller
' reads that flag afterwards. Load clears the flag first. Enter is turned into Tab-style focus
' movement unless a Button is active.
Namespace TordaFen
Public Class frmPassward
    ''' <summary>
    ''' Stays 0 until Load finishes and then holds 2; the Enter handler selects the text only when
    ''' it is 2.
    ''' </summary>
    Private LoadFlag As Integer

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        Dim ctl As Control = Me.ActiveControl
        Try
            If Not ctl Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)
                ' The exact type is compared, so a Button subclass does not match; a plain Button
                ' gets default Enter handling instead of focus movement.
                If ctl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ''キーコードを調べる
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso
                (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                ''Enterキーが押されたときの処理

                ''フォーカスを移動する
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ''キーをここで消費する
                Return True
            End If
            ''他のキーが押された時の処理
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
        End Try
        ' Reached only when an exception was swallowed, reporting the key as unhandled.
        Return False
    End Function
    Private Sub btnSet_Click(sender As Object, e As EventArgs) Handles btnSet.Click

        ' Input such as "12a" fails the numeric test, and any text that differs from stPassWard
        ' also fails; since Or is used, both tests always run.
        If Not IsNumeric(Me.txPasswardNew.Text) Or stPassWard <> Me.txPasswardNew.Text Then
            MsgBox(My.Resources.STR043, MsgBoxStyle.Critical)
            Me.txPasswardNew.Select()
            Exit Sub
        End If
        stSetPassWardFlag = True
        Me.Close()
    End Sub


    Private Sub frmPassward_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadFlag = 0
        ' Clearing the flag here keeps a success from an earlier showing of the form from
        ' counting.
        stSetPassWardFlag = False
        LoadFlag = 2
    End Sub

    Private Sub txPasswardNew_Enter(sender As Object, e As EventArgs) Handles txPasswardNew.Enter
        Try

            If LoadFlag <> 2 Then
                Return
            End If

            Me.txPasswardNew.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txPasswardNew_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txPasswardNew.KeyPress
        ' A carriage return typed in the box moves focus to btnSet without checking the password.
        If e.KeyChar = vbCr Then
            btnSet.Select()
        End If
    End Sub

    Private Sub txPasswardNew_TextChanged(sender As Object, e As EventArgs) Handles txPasswardNew.TextChanged

    End Sub
End Class
End Namespace
