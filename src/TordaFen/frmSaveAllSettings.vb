' Shows eight memory-slot buttons and, when one is clicked after confirmation, sends a "@SPM,n"
' command for that slot through mSendMessage, reports success and closes. Load disables the form
' and sets the button captions. The first Paint sets LoadFlag to 2, sets gTaskFlag(TASK.MEM) and
' enables the form, and Disposed clears both flags. Store and OK clicks do nothing until that
' first paint has happened.
Imports System.Windows.Forms.Form

Namespace TordaFen
Public Class frmSaveAllSettings

    ''' <summary>
    ''' The GotFocus handlers set this and stButton to the number and button of the slot button that
    ''' last received focus.
    ''' </summary>
    Dim stPattenNo As Integer
    Dim stButton As Button
    ''' <summary>
    ''' Set to 0 on load and dispose and to 2 on the first paint; handlers compare only against 2.
    ''' </summary>
    Dim LoadFlag As Integer

    ''' <summary>
    ''' All eight slot buttons share this handler, passing their memory number; any failure simply
    ''' leaves the form open.
    ''' </summary>
    Private Sub btnStore_Click(pMemoryNo As Integer, pLabel As Label)
        Dim MsgBoxAns As MsgBoxResult
        Dim cmd As String
        Dim sRtn As String

        cmd = ""
        sRtn = ""

        Try
            '2021/11/22 Add Load完了していない場合常にreturn
            If (LoadFlag <> 2) Then
                ' Leaves silently, so a click before the first paint shows no prompt.
                Exit Try
            End If

            MsgBoxAns = MsgBox(My.Resources.STR109 & " " & My.Resources.STR_MEM & " " & pMemoryNo & My.Resources.STR113 & " ?", vbQuestion + vbOKCancel)
            If MsgBoxAns = vbCancel Then
                Exit Try
            End If

            ' @OPM 2021/4/20 任意メモリー書込み変更
            cmd = "@SPM," & pMemoryNo
            ' For pMemoryNo 3 the command is "@SPM,3".
            sRtn = mSendMessage(cmd, True, 3, True, True)

            ' An empty reply is treated as failure: no success message is shown and the form stays
            ' open.
            If sRtn = "" Then
                Exit Try
            End If

            MsgBox(My.Resources.STR_MEM & " " & pMemoryNo & My.Resources.STR111, vbInformation)

            Me.Close()

        Catch ex As Exception
            ' Errors are only written to the console, and the dialog remains open.
            Console.Write("btnStore_Click Error = " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Button n stores to memory n, with btn1 mapping to 1 and btn8 mapping to 8.
    ''' </summary>
    Private Sub btnA_Click(sender As Object, e As EventArgs) Handles btn1.Click
        btnStore_Click(1, lblMem1)
    End Sub

    Private Sub btnB_Click(sender As Object, e As EventArgs) Handles btn2.Click
        btnStore_Click(2, lblMem2)
    End Sub

    Private Sub btnC_Click(sender As Object, e As EventArgs) Handles btn3.Click
        btnStore_Click(3, lblMem3)
    End Sub

    Private Sub btnD_Click(sender As Object, e As EventArgs) Handles btn4.Click
        btnStore_Click(4, lblMem4)
    End Sub

    Private Sub btnE_Click(sender As Object, e As EventArgs) Handles btn5.Click
        btnStore_Click(5, lblMem5)
    End Sub

    Private Sub btnF_Click(sender As Object, e As EventArgs) Handles btn6.Click
        btnStore_Click(6, lblMem6)
    End Sub

    Private Sub btnG_Click(sender As Object, e As EventArgs) Handles btn7.Click
        btnStore_Click(7, lblMem7)
    End Sub

    Private Sub btnH_Click(sender As Object, e As EventArgs) Handles btn8.Click
        btnStore_Click(8, lblMem8)
    End Sub

    Private Sub frmSaveAllSettings_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        LoadFlag = 0
        ' Releases the key lock taken in the first Paint, so it is freed however the form closes.
        gTaskFlag(TASK.MEM) = False
    End Sub

    Private Sub frmSaveAllSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Stays disabled until the first Paint, so no button can be used before the form is
            ' shown.
            Me.Enabled = False
            LoadFlag = 0
            ' Each caption is two stName strings on separate lines.
            btn1.Text = stName(stIndex.STR253) & vbCrLf & stName(stIndex.STR254)
            btn2.Text = stName(stIndex.STR255) & vbCrLf & stName(stIndex.STR256)
            btn3.Text = stName(stIndex.STR257) & vbCrLf & stName(stIndex.STR258)
            btn4.Text = stName(stIndex.STR259) & vbCrLf & stName(stIndex.STR260)
            btn5.Text = stName(stIndex.STR261) & vbCrLf & stName(stIndex.STR262)
            btn6.Text = stName(stIndex.STR263) & vbCrLf & stName(stIndex.STR264)
            btn7.Text = stName(stIndex.STR265) & vbCrLf & stName(stIndex.STR266)
            btn8.Text = stName(stIndex.STR267) & vbCrLf & stName(stIndex.STR268)

        Catch ex As Exception
            Console.Write("frmSaveAllSettings_Load Error = " & ex.Message)
        End Try
    End Sub

    Private Sub btnA_GotFocus(sender As Object, e As EventArgs) Handles btn1.GotFocus
        stPattenNo = 1
        stButton = btn1
    End Sub

    Private Sub btnB_GotFocus(sender As Object, e As EventArgs) Handles btn2.GotFocus
        stPattenNo = 2
        stButton = btn2
    End Sub
    Private Sub btnC_GotFocus(sender As Object, e As EventArgs) Handles btn3.GotFocus
        stPattenNo = 3
        stButton = btn3
    End Sub
    Private Sub btnD_GotFocus(sender As Object, e As EventArgs) Handles btn4.GotFocus
        stPattenNo = 4
        stButton = btn4
    End Sub
    Private Sub btnE_GotFocus(sender As Object, e As EventArgs) Handles btn5.GotFocus
        stPattenNo = 5
        stButton = btn5
    End Sub
    Private Sub btnF_GotFocus(sender As Object, e As EventArgs) Handles btn6.GotFocus
        stPattenNo = 6
        stButton = btn6
    End Sub
    Private Sub btnG_GotFocus(sender As Object, e As EventArgs) Handles btn7.GotFocus
        stPattenNo = 7
        stButton = btn7
    End Sub
    Private Sub btnH_GotFocus(sender As Object, e As EventArgs) Handles btn8.GotFocus
        stPattenNo = 8
        stButton = btn8
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        'Load事前に押された場合何もしない
        If (LoadFlag <> 2) Then
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub frmSaveAllSettings_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Only the first paint after load runs this block, because later repaints find LoadFlag
        ' already 2.
        If (LoadFlag <> 2) Then
            LoadFlag = 2
            'キーロック機能追加
            gTaskFlag(TASK.MEM) = True
            Me.Enabled = True
        End If
    End Sub

End Class
End Namespace
