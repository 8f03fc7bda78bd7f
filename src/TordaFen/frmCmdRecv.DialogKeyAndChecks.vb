' Holds two pieces of the receive-command form: keyboard navigation and input validation for the
' fields that make up a command. ProcessDialogKey turns Enter into Tab (Shift+Enter into
' Shift+Tab) for every focused control except a plain Button, which keeps its usual Enter
' handling. CheckSizeData reports whether any of the thirty byte fields from a given index onward
' holds something other than "00". CheckMe checks the memo, the size selector and all thirty byte
' and mask fields in a fixed order, and returns 1 only when every check passes.
Namespace TordaFen
Partial Public Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    '2019.11.27 GridのTab遷移制御 ************************************************************
    '     ボタンフォーカス対応
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim result As Boolean

        Dim ctl As Control = Me.ActiveControl

        ' Any exception is swallowed here, so result stays False and the key is reported as
        ' unhandled.
        Try
            If Not (ctl Is Nothing) Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", ctl.Name)
                If ctl.GetType IsNot GetType(Button) Then
                Else
                    result = MyBase.ProcessDialogKey(keyData)
                    GoTo ExitHere
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            Dim keyCode As Keys = keyData And [Keys].KeyCode 'キー情報（keyData）からキーコードを取得
            Dim modifiers As Keys = keyData And ([Keys].Control Or [Keys].Alt) 'キー情報（keyData）から修飾キーの情報を取得

            If keyCode = [Keys].Enter AndAlso modifiers = 0 Then
                ' ProcessTabKey(True) moves focus forward and False moves it backward. Returning
                ' True marks the key as handled, so the base form does not process Enter further.
                ProcessTabKey((keyData And [Keys].Shift) <> [Keys].Shift)
                result = True
            Else
                ' Ctrl+Enter, Alt+Enter and all other keys fall through to the standard dialog-key
                ' processing.
                result = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception

        End Try

    ExitHere:
        Return result

    End Function
    '2019.11.27 GridのTab遷移制御 ************************************************************
    Private Function CheckSizeData(ByVal pNo As Integer) As Boolean
        ' Returns False unless some checked field differs from "00". A pNo above 29 skips the loop
        ' and yields False, while a negative pNo would index outside the array.
        CheckSizeData = False
        Dim CheckStr(29) As String

        CheckStr(0) = txAscii1.Text
        CheckStr(1) = txAscii2.Text
        CheckStr(2) = txAscii3.Text
        CheckStr(3) = txAscii4.Text
        CheckStr(4) = txAscii5.Text
        CheckStr(5) = txAscii6.Text
        CheckStr(6) = txAscii7.Text
        CheckStr(7) = txAscii8.Text
        CheckStr(8) = txAscii9.Text
        CheckStr(9) = txAscii10.Text
        CheckStr(10) = txAscii11.Text
        CheckStr(11) = txAscii12.Text
        CheckStr(12) = txAscii13.Text
        CheckStr(13) = txAscii14.Text
        CheckStr(14) = txAscii15.Text
        CheckStr(15) = txAscii16.Text
        CheckStr(16) = txAscii17.Text
        CheckStr(17) = txAscii18.Text
        CheckStr(18) = txAscii19.Text
        CheckStr(19) = txAscii20.Text
        CheckStr(20) = txAscii21.Text
        CheckStr(21) = txAscii22.Text
        CheckStr(22) = txAscii23.Text
        CheckStr(23) = txAscii24.Text
        CheckStr(24) = txAscii25.Text
        CheckStr(25) = txAscii26.Text
        CheckStr(26) = txAscii27.Text
        CheckStr(27) = txAscii28.Text
        CheckStr(28) = txAscii29.Text
        CheckStr(29) = txAscii30.Text

        ' Example: with pNo = 5, only txAscii6 to txAscii30 are examined. If they all read exactly
        ' "00", the result stays False, and a single "1F" among them makes it True. The comparison
        ' is an exact string match.
        For ii As Integer = pNo To 29
            If CheckStr(ii) <> "00" Then
                CheckSizeData = True
            End If
        Next

    End Function
    Private Function CheckMe() As Integer

        ' 0 means rejected and 1 means accepted. Rules are tried in order, and the first failing
        ' rule shows the shared STR004 message and moves focus to the offending control.
        CheckMe = 0

        If txMemo.Text = "" Then
            Call MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
        ElseIf InStr(txMemo.Text, ",") <> 0 Or InStr(txMemo.Text, "~") <> 0 Then
            'カンマor"~"チェック
            Call MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
        ElseIf Chk_HanZenString(txMemo.Text, 1) <> 0 Then
            'コメント入力2019.11.26
            Call MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            txMemo.Select()
        ElseIf cmbSize.Value = 0 Then
            Call MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            cmbSize.Select()
        ElseIf (mCheckHEX2(txAscii1) AndAlso
            mCheckHEX2(txAscii2) AndAlso
            mCheckHEX2(txAscii3) AndAlso
            mCheckHEX2(txAscii4) AndAlso
            mCheckHEX2(txAscii5) AndAlso
            mCheckHEX2(txAscii6) AndAlso
            mCheckHEX2(txAscii7) AndAlso
            mCheckHEX2(txAscii8) AndAlso
            mCheckHEX2(txAscii9) AndAlso
            mCheckHEX2(txAscii10) AndAlso
            mCheckHEX2(txAscii11) AndAlso
            mCheckHEX2(txAscii12) AndAlso
            mCheckHEX2(txAscii13) AndAlso
            mCheckHEX2(txAscii14) AndAlso
            mCheckHEX2(txAscii15) AndAlso
            mCheckHEX2(txAscii16) AndAlso
            mCheckHEX2(txAscii17) AndAlso
            mCheckHEX2(txAscii18) AndAlso
            mCheckHEX2(txAscii19) AndAlso
            mCheckHEX2(txAscii20) AndAlso
            mCheckHEX2(txAscii21) AndAlso
            mCheckHEX2(txAscii22) AndAlso
            mCheckHEX2(txAscii23) AndAlso
            mCheckHEX2(txAscii24) AndAlso
            mCheckHEX2(txAscii25) AndAlso
            mCheckHEX2(txAscii26) AndAlso
            mCheckHEX2(txAscii27) AndAlso
            mCheckHEX2(txAscii28) AndAlso
            mCheckHEX2(txAscii29) AndAlso
            mCheckHEX2(txAscii30) AndAlso
            mCheckMask2(txMask1) AndAlso
            mCheckMask2(txMask2) AndAlso
            mCheckMask2(txMask3) AndAlso
            mCheckMask2(txMask4) AndAlso
            mCheckMask2(txMask5) AndAlso
            mCheckMask2(txMask6) AndAlso
            mCheckMask2(txMask7) AndAlso
            mCheckMask2(txMask8) AndAlso
            mCheckMask2(txMask9) AndAlso
            mCheckMask2(txMask10) AndAlso
            mCheckMask2(txMask11) AndAlso
            mCheckMask2(txMask12) AndAlso
            mCheckMask2(txMask13) AndAlso
            mCheckMask2(txMask14) AndAlso
            mCheckMask2(txMask15) AndAlso
            mCheckMask2(txMask16) AndAlso
            mCheckMask2(txMask17) AndAlso
            mCheckMask2(txMask18) AndAlso
            mCheckMask2(txMask19) AndAlso
            mCheckMask2(txMask20) AndAlso
            mCheckMask2(txMask21) AndAlso
            mCheckMask2(txMask22) AndAlso
            mCheckMask2(txMask23) AndAlso
            mCheckMask2(txMask24) AndAlso
            mCheckMask2(txMask25) AndAlso
            mCheckMask2(txMask26) AndAlso
            mCheckMask2(txMask27) AndAlso
            mCheckMask2(txMask28) AndAlso
            mCheckMask2(txMask29) AndAlso
            mCheckMask2(txMask30)) Then

            If cmbSize.Value = 0 Then
                Call MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                cmbSize.Select()
                Exit Function
            End If

            ' Reached only when all sixty field checks returned True. AndAlso stops at the first
            ' False, so later fields go unchecked and CheckMe stays 0 without a message from this
            ' method.
            CheckMe = 1
        End If
    End Function
End Class
End Namespace
