' Lets the user store the current settings in one of eight memory slots by sending a command and
' then closing the dialog. Load disables the form and sets each button's two-line caption from
' stName. The first Paint sets LoadFlag to 2, sets gTaskFlag(38) and enables the form. Each
' numbered button click passes its slot to btnStore_Click, which asks for confirmation, sends the
' store command and closes on a non-empty reply. Disposal resets LoadFlag and clears
' gTaskFlag(38).
Namespace TELVATO
Public Class frmSaveAllSettings

    ''' <summary>
    ''' The GotFocus handlers set this to the slot number (1 to 8) of the memory button that last
    ''' received focus, and set stButton to that button.
    ''' </summary>
    Dim stPattenNo As Integer
    Dim stButton As Button
    ''' <summary>
    ''' Load sets this to 0 and the first Paint sets it to 2. Store and OK clicks do nothing until
    ''' it is 2, and Disposed sets it back to 0.
    ''' </summary>
    Dim LoadFlag As Integer
    Private Sub btnStore_Click(ByVal pMemoryNo As Integer, ByVal pLabel As Label)
        '-------------------------------------------------------------------------------
        '機能：実行中のバックアップを行う
        '引数：Integer      pMemoryNo :メモリ番号
        '      Label        pLabel    :メモリ表示ラベル
        '戻値：ない
        '-------------------------------------------------------------------------------
        Dim myAns As String                         '戻り値
        Dim strMSG As String

        Try

            ' Ignores clicks that arrive before the first Paint has made the form ready.
            If LoadFlag <> 2 Then
                Exit Sub
            End If
            ' Cancel returns without sending anything. For slot 3 the prompt has " 3" between the
            ' STR_MEM text and STR113.
            If MsgBox(My.Resources.STR109 & " " & My.Resources.STR_MEM & " " & pMemoryNo & My.Resources.STR113 & " ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            ' Sends "@SPM," followed by the slot number, for example "@SPM,3" from btn3. The
            ' arguments True, 3, True are passed as they are.
            myAns = mSendMessage("@SPM," & pMemoryNo, True, 3, True)                               'コマンド送信
            ' An empty reply ends the method with no completion message, and the form stays open.
            If myAns = "" Then Exit Sub

            strMSG = My.Resources.STR_MEM & " " & pMemoryNo & My.Resources.STR111
            MsgBox(strMSG, MsgBoxStyle.Information)

            ' The dialog closes only after a non-empty reply and the completion message.
            Me.Close()

        Catch ex As Exception
            ' Exceptions are only written to the console, and the form stays open.
            Console.Write("btnStore_Click Error = " & ex.Message)
        End Try
    End Sub

    Private Sub btnA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' Each button handler maps button n to memory slot n and passes that slot's label.
        btnStore_Click(1, lblMem1)
    End Sub

    Private Sub btnB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        btnStore_Click(2, lblMem2)
    End Sub
    Private Sub btnC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        btnStore_Click(3, lblMem3)
    End Sub
    Private Sub btnD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        btnStore_Click(4, lblMem4)
    End Sub
    Private Sub btnE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        btnStore_Click(5, lblMem5)
    End Sub
    Private Sub btnF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        btnStore_Click(6, lblMem6)
    End Sub
    Private Sub btnG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        btnStore_Click(7, lblMem7)
    End Sub
    Private Sub btnH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        btnStore_Click(8, lblMem8)
    End Sub
    Private Sub frmPatternSave_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '-------------------------------------------------------------------------------
        '機能：イベント待ちトランザクション
        '引数：Object       sender  :呼び出し元コントロール
        '      System.EventArgs e     :イベント
        '戻値：ない
        '-------------------------------------------------------------------------------


        LoadFlag = 0
        ' Undoes the setting made on the first Paint, so gTaskFlag(38) is True only from then
        ' until disposal.
        gTaskFlag(38) = False
    End Sub
    Private Sub frmPatternSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '-------------------------------------------------------------------------------
        '機能：イベント待ちトランザクション
        '引数：Object       sender  :呼び出し元コントロール
        '      System.EventArgs e     :イベント
        '戻値：ない
        '-------------------------------------------------------------------------------
        Try
            ' The form stays disabled, and LoadFlag stays 0, until the first Paint enables it.
            Me.Enabled = False
            LoadFlag = 0

            ' btn1 takes stName entries 253 and 254. btn2 through btn8 take consecutive pairs from
            ' 256 to 269, each pair on two lines.
            btn1.Text = stName(253) & vbCrLf & stName(254)
            btn2.Text = stName(256) & vbCrLf & stName(257)
            btn3.Text = stName(258) & vbCrLf & stName(259)
            btn4.Text = stName(260) & vbCrLf & stName(261)
            btn5.Text = stName(262) & vbCrLf & stName(263)
            btn6.Text = stName(264) & vbCrLf & stName(265)
            btn7.Text = stName(266) & vbCrLf & stName(267)
            btn8.Text = stName(268) & vbCrLf & stName(269)

        Catch ex As Exception
            Console.Write("frmPatternSave_Load Error = " & ex.Message)
        End Try
    End Sub

    Private Sub btnA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.GotFocus
        ' Records which slot and button last had focus.
        stPattenNo = 1
        stButton = btn1
    End Sub
    Private Sub btnB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.GotFocus
        stPattenNo = 2
        stButton = btn2
    End Sub
    Private Sub btnC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.GotFocus
        stPattenNo = 3
        stButton = btn3
    End Sub
    Private Sub btnD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.GotFocus
        stPattenNo = 4
        stButton = btn4
    End Sub
    Private Sub btnE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.GotFocus
        stPattenNo = 5
        stButton = btn5
    End Sub
    Private Sub btnF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.GotFocus
        stPattenNo = 6
        stButton = btn6
    End Sub
    Private Sub btnG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.GotFocus
        stPattenNo = 7
        stButton = btn7
    End Sub
    Private Sub btnH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.GotFocus
        stPattenNo = 8
        stButton = btn8
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Like the store buttons, OK only closes the form once the first Paint has set LoadFlag to
        ' 2.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub frmWndPtnSave_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Only the first Paint does this work, because LoadFlag stays 2 until disposal.
        If LoadFlag <> 2 Then
            LoadFlag = 2
            gTaskFlag(38) = True
            Me.Enabled = True
        End If
    End Sub
End Class
End Namespace
