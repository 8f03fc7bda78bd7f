' Dialog that saves a name under a chosen preset memory number. Load marks the save task as
' active, limits the number to stPresetMax, fills the names for the current number, then sets
' LoadFlag to 2 so the other handlers start to respond. Changing the number reloads the upper and
' lower names from PresetMemoryTable and asks for the stored name with an "@PMS" message. OK asks
' for confirmation, then SendMe checks the name, stores both names, calls mSaveMe and sends an
' "@SPM" message; on success it sets gAllSetingsSetFlag and closes. Disposal clears the task flag,
' and Enter moves focus like Tab.
Option Strict On
Option Explicit On

Namespace TordaFen
Public Class frmSaveAllSettingsName


    ''' <summary>
    ''' LoadFlag is 0 while Load runs and 2 after it ends, so gated handlers skip any ValueChanged
    ''' raised while Load sets numNo.Maximum; if Load throws, it stays 0 and those handlers keep
    ''' doing nothing.
    ''' </summary>
    Dim LoadFlag As Integer
    Sub New()
        InitializeComponent()
    End Sub
    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        Dim focusedControl As Control
        focusedControl = ActiveControl    'アクティブコントロールの取得
        Try
            If (focusedControl Is Nothing) = False Then     'アクティブコントロールが存在している場合
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", focusedControl.Name)
                ' The type test is exact, so a class derived from Button does not match and gets
                ' the Enter-as-Tab behaviour.
                If focusedControl.GetType Is GetType(Button) = True Then       'ボタンの種類がBUTTONの場合はブロック
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then

                '最初の条件式は、Enterキーが押されているかを調べます。
                '次の条件式は、Ctrlキーなど、組み合わせの修飾キーが
                '押されていないかを調べます。

                'Enterキーは、「Shiftキーが押されていたら前のコントロール、
                '押されていなかったら次のコントロールにフォーカスを移動する」
                'ようにします。
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                'ProcessTabKey(Keyの場合は、True(Shift無し)で順方向)
                Return True
            Else
                '上記以外のキーは、通常通り処理します。
                Return MyBase.ProcessDialogKey(keyData)

            End If

        Catch ex As Exception
            Console.WriteLine("ProcessDialogKey !!! = " + ex.Message)
        End Try
    End Function
    Private Sub LoadName()
        Try
            ' The table is indexed by the preset number itself, but gPresetMemoryName below uses
            ' number minus one, so No.3 reads gPresetMemoryName(2).
            txCh1Up.Text = PresetMemoryTable.GetNameUp(CInt(numNo.Value))
            txCh1Down.Text = PresetMemoryTable.GetNameDown(CInt(numNo.Value))
            Dim bRet As String = mSendMessage("@PMS," & numNo.Value, True, 3, True, True)    'メッセージを送る
            ' An empty reply means failure, and txName keeps its earlier text, which is empty on
            ' first load.
            If bRet = "" Then Exit Sub
            txName.Text = mMemoSpaceCute(gPresetMemoryName(CInt(numNo.Value - 1)))
        Catch ex As Exception
            Console.WriteLine("LoadName Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub frmSaveAllSettingsName_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            gTaskFlag(TASK_MEMSAVE) = False
        Catch ex As Exception
            Console.WriteLine("frmSaveAllSettingsName Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub frmSaveAllSettingsName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadFlag = 0
            ' Reset on every open so that only a confirmed save from OK_Button sets it back to
            ' True.
            gAllSetingsSetFlag = False
            gTaskFlag(TASK_MEMSAVE) = True
            ' The maximum is set before LoadName, so the number it reads is already within range.
            numNo.Maximum = stPresetMax
            txName.Text = ""
            LoadName()
            LoadFlag = 2    '初期化終わったらフラグを2にする

        Catch ex As Exception
            Console.WriteLine("frmSaveAllSettingsName Error !!! = " + ex.Message)
        End Try

    End Sub

    Private Function SendMe() As Boolean
        SendMe = False
        Dim szWork As String
        Try
            ' The name is checked before anything is stored; on failure nothing is written and
            ' focus returns to the name box.
            If mIsMatchMemoryMemo(txName.Text) = False Then
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
                txName.Select()
                Exit Function
            End If
            ' Both names are stored and mSaveMe runs before the message is sent, so they stay
            ' stored even if the send fails.
            PresetMemoryTable.SetNameUp(txCh1Up.Text, CInt(numNo.Value))
            PresetMemoryTable.SetNameDown(txCh1Down.Text, CInt(numNo.Value))
            mSaveMe()
            ' The name field is left off when it is empty, for example No.5 with "Hall" sends
            ' "@SPM,5,Hall" and No.5 with no name sends "@SPM,5".
            If Len(txName.Text) <> 0 Then
                szWork = "@SPM," & numNo.Value & "," & txName.Text
            Else
                szWork = "@SPM," & numNo.Value
            End If
            If mSendMessage(szWork, True, 3, True, True) = "" Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
                Exit Function
            End If
            ' Reached only after every step succeeds; an exception leaves the False set at the
            ' start.
            SendMe = True
        Catch ex As Exception
            Console.WriteLine("SendMe Error !!! = " + ex.Message)
        End Try
    End Function


    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        Try
            If LoadFlag <> 2 Then Exit Sub      '初期化中は操作を受け付けない。
            Me.Close()
        Catch ex As Exception
            Console.WriteLine("btnCancel_Click Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs)
        Dim iRet As Boolean
        Try
            If LoadFlag <> 2 Then Exit Sub      '初期化中は操作を受け付けない。
            iRet = SendMe()
            If iRet = False Then
                Exit Sub
            End If
        Catch ex As Exception
            Console.WriteLine("btnApply_Click Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub numNo_Enter(sender As Object, e As EventArgs) Handles numNo.Enter
        Try
            MyControlSelect_Enter()
        Catch ex As Exception
            Console.WriteLine("numNo_Enter Error !!! = " + ex.Message)
        End Try
    End Sub
    Private Sub txName_Enter(sender As Object, e As EventArgs) Handles txName.Enter
        Try
            MyControlSelect_Enter()
        Catch ex As Exception
            Console.WriteLine("txName_Enter Error !!! = " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects all the text of the focused box; for a NumericUpDown, Controls(1) is its inner edit
    ''' box.
    ''' </summary>
    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then Exit Sub      '初期化中は操作を受け付けない。
            '他のコントロールに処理を書く時はこの処理を追加！
            If TypeOf Me.ActiveControl Is TextBox Then
                CType(Me.ActiveControl, TextBox).SelectAll()
            Else
                CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()    'テキストボックスの場合
            End If
        Catch ex As Exception
            Console.WriteLine("MyControlSelect Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            If LoadFlag <> 2 Then Exit Sub      '初期化中は操作を受け付けない。
            ' The prompt shows the preset number in brackets on its first line; choosing Cancel
            ' returns before SendMe, so nothing is stored or sent.
            If MsgBox("(" & My.Resources.STR_PRESET_MEMORY & " No." & CStr(numNo.Value) & ")" & vbNewLine & My.Resources.STR037, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            Dim iRet As Boolean
            iRet = SendMe()
            If iRet = False Then Exit Sub
            MsgBox(My.Resources.STR038, MsgBoxStyle.Information)
            ' Set only after a successful save, just before the dialog closes.
            gAllSetingsSetFlag = True       'すべての設定を読み込む
            Me.Close()
        Catch ex As Exception
            Console.WriteLine("OK_Button_Click Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub numNo_LostFocus(sender As Object, e As EventArgs) Handles numNo.LostFocus
        Try
            mNumericUpDownLostFocus(numNo)
        Catch ex As Exception
            Console.WriteLine("numNo_LostFocus Error !!! = " + ex.Message)
        End Try


    End Sub

    Private Sub numNo_ValueChanged(sender As Object, e As EventArgs) Handles numNo.ValueChanged
        Try
            If LoadFlag <> 2 Then Exit Sub      '初期化中は操作を受け付けない。
            LoadName()
        Catch ex As Exception
            Console.WriteLine("numNo_ValueChanged Error !!! = " + ex.Message)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Unlike the other buttons, this one closes without checking LoadFlag.
        Me.Close()
    End Sub

End Class
End Namespace
