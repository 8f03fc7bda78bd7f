' Runs a dialog for storing a cross-point slot's names. On load it marks its task flag, queries
' every slot with "@CPS," commands through mSendMessage, then fills the up, down and name boxes
' for the slot chosen in numNo. Picking another slot reloads those boxes. OK asks for
' confirmation, checks the name, stores the up and down names in CrossPointTable, calls mSaveMe
' and sends an "@SCM," command. LoadFlag keeps the event handlers idle until loading ends, and
' Disposed clears the task flag again.
Namespace TordaFen
Public Class frmCRSSaveName

    ''' ----------------------------------------------------------------------
    ''' <summary>
    '''     [概要]Dialogキーが渡されたときに呼び出されます。
    ''' </summary>
    ''' <param name="keyData">
    '''     [in]渡されたキーを指定します。
    ''' </param>
    ''' <returns>
    '''     Dialogキーが処理された場合、true。処理されなかった場合は、false。
    ''' </returns>
    ''' <remarks>
    '''     Dialogキーは[Tab]キー、[Alt]キー、カーソル キーです。
    ''' </remarks>
    ''' ----------------------------------------------------------------------
    <Security.Permissions.UIPermissionAttribute(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)> _
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The active control is read once, so the log lines and the Button check below see the
        ' same control.
        Dim active As Windows.Forms.Control = Me.ActiveControl
        Try

            '// アクティブコントロールの有無確認
            If active IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", active.Name)
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            '// アクティブコントロールの種類による処理切替
            If active IsNot Nothing AndAlso active.GetType Is GetType(Windows.Forms.Button) Then
                ' The check matches the exact Button type only, so a control derived from Button
                ' falls through to the Enter handling below; a plain Button keeps the default key
                ' handling.
                Return MyBase.ProcessDialogKey(keyData)
            End If

            '// 入力されたキーが[Enter]キー押下時の処理
            If (keyData And Keys.KeyCode) = Keys.Enter Then
                '// [CTRL]または[ALT]の押下がない
                If (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                    '[Enter]キーを[Tab]キーに
                    '[Shift]キーの押下有無により「順方向/逆方向」を判定します。
                    Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                    ' Plain Enter moves focus forward and Shift+Enter moves it back, like Tab and
                    ' Shift+Tab; returning True stops further handling of the key.
                    Return True
                End If
            End If

            '[Enter]
            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' This clears the task flag that Load set, so the flag is True only while this form exists.
    ''' </summary>
    Private Sub frmCRSSaveName_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_CRSSAVE) = False
    End Sub
    ''' <summary>
    ''' The value is 0 while Load runs and 2 afterward; handlers check for 2 so events raised during
    ''' loading do nothing.
    ''' </summary>
    Dim LoadFlag As Integer
    Private Sub LoadName()
        txCh1Up.Text = CrossPointTable.GetNameUp(numNo.Value)    'データ入力
        txCh1Down.Text = CrossPointTable.GetNameDown(numNo.Value)    'データ入力
        ' The text box is filled only for a non-empty reply; on an empty reply txName keeps its
        ' previous text.
        Dim reply As String = mSendMessage("@CPS," & numNo.Value, True, 3, True, True)
        If reply = "" Then
        Else
            ' numNo counts from 1 but gCrossPoint from 0, so slot 1 reads element 0.
            txName.Text = mMemoSpaceCute(gCrossPoint(numNo.Value - 1).Name)
        End If
    End Sub

    Private Sub frmCRSSaveName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFlag = 0
        gTaskFlag(TASK_CRSSAVE) = True
        ' This flag stays False unless OK saves successfully, so after the dialog closes it shows
        ' whether a save happened.
        gCrossPointSetFlag = False
        '最大名称数表示
        numNo.Maximum = stCrossPointMax          'スロット数の最大設定

        LoadMe()
        LoadName()
        LoadFlag = 2
    End Sub

    Private Function LoadMe() As Boolean
        LoadMe = False
        Dim reply As String

        ' Slots 1 through stCrossPointMax are queried in order; the first empty reply shows one
        ' error and stops the loop.
        For I As Integer = 0 To stCrossPointMax - 1                  'データ読み込み
            reply = mSendMessage("@CPS," & I + 1, True, 3, True, True)
            If reply = "" Then
                MsgBox(My.Resources.STR003, vbCritical)
                Exit Function
            End If
        Next
        LoadMe = True
    End Function

    Private Function SendMe() As Boolean
        SendMe = False
        Dim command As String
        ' The name is checked before anything is stored, so a rejected name leaves the table and
        ' the device unchanged.
        If mIsMatchMemoryMemo(txName.Text) = False Then
            MsgBox(My.Resources.STR004, vbCritical)
            txName.Select()
            Exit Function
        End If

        CrossPointTable.SetNameUp(txCh1Up.Text, numNo.Value)
        CrossPointTable.SetNameDown(txCh1Down.Text, numNo.Value)
        ' The local table and mSaveMe run before the device command, so a failed send does not
        ' undo them.
        mSaveMe()

        ' Slot 3 with name "AB" gives "@SCM,3,AB", and an empty name gives just "@SCM,3".
        If Len(txName.Text) Then
            command = "@SCM," & numNo.Value & "," & txName.Text             '送信コマンド
        Else
            command = "@SCM," & numNo.Value                  '送信コマンド
        End If
        If mSendMessage(command, True, 3, True, True) = "" Then
            MsgBox(My.Resources.STR003, vbCritical)
            Exit Function
        End If

        SendMe = True
    End Function

    Private Sub numNo_Enter(sender As Object, e As EventArgs) Handles numNo.Enter
        MyControlSelect_Enter()
    End Sub

    Private Sub txName_Enter(sender As Object, e As EventArgs) Handles txName.Enter
        MyControlSelect_Enter()
    End Sub




    Private Sub MyControlSelect_Enter()
        Try
            If LoadFlag <> 2 Then Exit Sub
            If TypeOf Me.ActiveControl Is TextBox Then
                CType(Me.ActiveControl, TextBox).SelectAll()
            Else
                ' A NumericUpDown is not a TextBox, so its second child control is selected
                ' instead; any failure of that cast is caught and ignored.
                CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        ' Choosing Cancel here leaves the dialog open with nothing sent.
        If MsgBox("(" & My.Resources.STR_CRS_PNT & " No." & numNo.Value & ")" & vbCrLf & My.Resources.STR037, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Exit Sub
        ' SendMe shows its own error message, so a failure only keeps the dialog open.
        If SendMe() = False Then Exit Sub
        MsgBox(My.Resources.STR038, MsgBoxStyle.Information)
        gCrossPointSetFlag = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub numNo_LostFocus(sender As Object, e As EventArgs) Handles numNo.LostFocus
        mNumericUpDownLostFocus(Me.numNo)
    End Sub

    Private Sub numNo_ValueChanged(sender As Object, e As EventArgs) Handles numNo.ValueChanged
        ' Changing the slot reloads that slot's names, but only after loading has finished.
        If LoadFlag <> 2 Then Exit Sub
        LoadName()

    End Sub

    Private Sub txName_TextChanged(sender As Object, e As EventArgs) Handles txName.TextChanged

    End Sub


End Class
End Namespace
