' Stores to one of nine numbered memory slots by sending an "@SCM,n" command through mSendMessage
' after the user confirms. Load sets the shared gTaskFlag(TASK_CRSSAVE) entry, captions the
' buttons from stName pairs, hides slot 9 for one machine type, and then sets LoadFlag to 2. Every
' button handler acts only once LoadFlag is 2. The Disposed handler clears the task flag.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Namespace TordaFen
Public Class frmCRSSave
    ''' <summary>
    ''' Set to 0 at the start of Load and to 2 at its end, so a click is ignored until Load has
    ''' finished.
    ''' </summary>
    Private LoadFlag As Integer
    '===============================================================================================
    '   種　別 ： 
    '   名　称 ：btnStore_Click
    '   機　能 ： 
    '   補　足 ： 
    '   備　考 ： 
    '   履　歴 ： 2008/05/15 Create
    '===============================================================================================
    Private Sub btnStore_Click(ByVal pMemoryNo As Integer, ByVal pLabel As Label)  'ADD 2008/05/09
        Dim w_Buf As String

        ' The prompt names the slot, for example "(" & STR_CRS_PNT & " 3)" for slot 3, followed by
        ' a line break and STR037.
        w_Buf = "(" & My.Resources.STR_CRS_PNT & " " & pMemoryNo & ")" & vbCrLf & My.Resources.STR037
        ' Choosing Cancel returns before any command is sent; choosing OK goes on to the send.
        If MsgBox(w_Buf, MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Return

        ' A non-empty reply from mSendMessage counts as success, so STR038 is shown and the form
        ' closes. An empty reply leaves the form open and shows no message.
        If mSendMessage("@SCM," & pMemoryNo, True, 3, True, True) <> "" Then      'ﾒﾓﾘ設定
            MsgBox(My.Resources.STR038, MsgBoxStyle.Information)        '登録終了
            Me.Close()
        End If
    End Sub

    '------------------------------------------------------------------------------
    '   システム標準処理              ： Form_Unload
    '   処理概要説明
    '   補足事項                      ： なし
    '   更新履歴
    '------------------------------------------------------------------------------
    Private Sub frmCRSSave_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clearing the flag here means the flag is reset whichever path disposes the form.
        gTaskFlag(TASK_CRSSAVE) = False   ' 2008/05/15
    End Sub

    '------------------------------------------------------------------------------
    '   システム標準処理              ： Form_Load
    '   処理概要説明
    '   補足事項                      ： なし
    '   更新履歴
    '------------------------------------------------------------------------------
    Private Sub frmCRSSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset first, so a button click raised while the captions are being set is ignored.
        LoadFlag = 0

        ' gTaskFlag(TASK_CRSSAVE) stays True for the life of this form and is cleared only in the Disposed
        ' handler.
        gTaskFlag(TASK_CRSSAVE) = True    ' 2008/05/15

        'ADD-S 2008/05/15 
        btn1.Text = stName(39) & vbCrLf & stName(40)
        ' Button n takes stName(37+2n) and stName(38+2n) on two lines; btn5, for example, takes
        ' entries 47 and 48.
        btn2.Text = stName(41) & vbCrLf & stName(42)
        btn3.Text = stName(43) & vbCrLf & stName(44)
        btn4.Text = stName(45) & vbCrLf & stName(46)
        btn5.Text = stName(47) & vbCrLf & stName(48)
        btn6.Text = stName(49) & vbCrLf & stName(50)
        btn7.Text = stName(51) & vbCrLf & stName(52)
        btn8.Text = stName(53) & vbCrLf & stName(54)
        btn9.Text = stName(55) & vbCrLf & stName(56)
        'ADD-E 2008/05/15 

        '--- ADD 2011/10/25 -------------------------------->>>>
        '機種別表示ON/OFF設定
        Select Case stMachineType
            ' Machine type &H0A hides slot 9's button and label; any other value shows them, so
            ' the controls are reset on each load.
            Case &H0A     '[HN-W250GDS]
                btn9.Visible = False
                lblMem9.Visible = False
            Case Else
                btn9.Visible = True
                lblMem9.Visible = True
        End Select
        '--- ADD 2011/10/25 --------------------------------<<<<

        LoadFlag = 2
    End Sub

    'ADD-S 2008/05/15 
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' Each of the nine handlers passes its own slot number and matching lblMem label to
        ' btnStore_Click.
        If LoadFlag = 2 Then
            btnStore_Click(1, lblMem1)
        End If
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        If LoadFlag = 2 Then
            btnStore_Click(2, lblMem2)
        End If
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        If LoadFlag = 2 Then
            btnStore_Click(3, lblMem3)
        End If
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        If LoadFlag = 2 Then
            btnStore_Click(4, lblMem4)
        End If
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        If LoadFlag = 2 Then
            btnStore_Click(5, lblMem5)
        End If
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        If LoadFlag = 2 Then
            btnStore_Click(6, lblMem6)
        End If
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        If LoadFlag = 2 Then
            btnStore_Click(7, lblMem7)
        End If
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        If LoadFlag = 2 Then
            btnStore_Click(8, lblMem8)
        End If
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        If LoadFlag = 2 Then
            btnStore_Click(9, lblMem9)
        End If
    End Sub
    'ADD-E 2008/05/15 

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' OK closes the form only after Load has finished, and it sends no command.
        If LoadFlag = 2 Then
            Me.Close()
        End If
    End Sub
End Class
End Namespace
