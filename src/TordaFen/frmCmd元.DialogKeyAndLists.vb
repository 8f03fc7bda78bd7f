' Partial form code that makes Enter move focus like Tab unless a plain Button has focus, and that
' fills the project-command grid and the maker grid from global tables. Both fill methods only
' append rows, so calling either one twice shows every entry twice.
Namespace TordaFen
Partial Public Class frmCmd元
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label54 As Label
    Friend WithEvents grdMakerCommand As DataGridView
    Friend WithEvents grdMaker As DataGridView
    Friend WithEvents btnInsert2 As Button
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn


    ''' <summary>
    ''' Form上のButtonがフォーカスを持ってない場合、デフォルトButtonのClickが発生しないを回避する
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' 現在ActiveなControlがButtonの場合
        ' デフォルトの挙動に任せる
        Dim activeCtrl As Control = Me.ActiveControl
        Try
            If activeCtrl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activeCtrl.Name)

                ' The exact-type comparison matches only Button itself, so a control derived from
                ' Button still gets the Enter-as-Tab handling below.
                If activeCtrl.GetType Is GetType(Button) Then
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            ' リターンキーの時
            ' Altキーを押されていない
            If ((keyData And Keys.KeyCode) = Keys.Enter) AndAlso ((keyData And (Keys.Alt Or Keys.Control)) = 0) Then

                ' Shiftキーを押されていない場合は、Tabキーと判断
                Call ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' Shift+Enter passes False and moves focus backward. Returning True marks the key
                ' as handled, so base processing does not also act on it.
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
        End Try
    End Function


    Public Sub DisplayPJ()
        Dim dRows As DataGridViewRowCollection = grdPJ.Rows
        Dim i As Integer
        ' Exactly 63 entries are read, indices 0 to 62, so gPJCmdTBL must hold at least that many.
        ' Str(i + 1) puts a leading space before positive numbers, so row 1 shows " 1".
        For i = 0 To 62 Step 1
            'PJプロジェクトコマンド table.
            dRows.Add(Str(i + 1), gPJCmdTBL(i).memo) 'command NAME
        Next i
    End Sub

    Public Sub DisplayMaker()
        Dim dRows As DataGridViewRowCollection = grdMaker.Rows
        Dim i As Integer
        ' Runs gMakerTBL.Count times, so an empty table adds no rows.
        For i = 0 To gMakerTBL.Count - 1 Step 1 ' Maker table.

            dRows.Add(gMakerTBL(i).MakerNo, gMakerTBL(i).MakerName) 'MakerNo, "Maker NAME"
        Next i

    End Sub

End Class
End Namespace
