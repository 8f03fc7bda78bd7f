' Shows a dialog for picking one of three switching modes (VA, video or audio) and hands the
' choice back through the shared values stSwitchingMode and stSetFlagSwitchingMode. On load, the
' stored mode is shown in the option buttons. Button1 writes the selected mode back, sets the
' confirmation flag and closes the dialog. Cancel closes it without changing anything. Enter moves
' focus between fields unless a button has focus.
Imports System.Security.Permissions
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Namespace TordaFen
Public Class frmSwitchingMode
    ''' <summary>
    ''' Set to 0 while Load runs and to 2 once it ends; both click handlers act only when it is 2.
    ''' </summary>
    Dim LoadFlag As Integer

    <UIPermissionAttribute(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        ' キーコードとShift・Ctrl・Altキーの押下状態に分離する
        Dim stAction As Boolean
        Dim activecon = Me.ActiveControl
        Try
            If Not activecon Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activecon.Name)
                ' This is an exact type match, so a subclass of Button does not count. A focused
                ' Button gets the default handling, so Enter presses it.
                If (activecon.GetType.Equals(GetType(System.Windows.Forms.Button))) Then

                    ' ボタンのケース
                    stAction = MyBase.ProcessDialogKey(keyData)
                    Return stAction
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' 処理はここに記述
            ' ***************************
            Dim k As Keys = keyData And Keys.KeyCode

            ' Enter without Ctrl or Alt moves focus. For example, Shift+Enter passes False to
            ' ProcessTabKey, which moves focus backward.
            If (k = Keys.Enter) AndAlso ((keyData And (Keys.Control Or Keys.Alt)) = 0) Then
                ' ひどいハードコード
                ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                ' True marks the key as handled, so the base handler does not process it.
                stAction = True
            Else
                stAction = MyBase.ProcessDialogKey(keyData)
            End If

        Catch ex As Exception

        End Try


        Return stAction
    End Function


    Private Sub frmSwitchingMode_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadFlag = 0
        Select Case stSwitchingMode

            Case SWITCHING_MODE_VA
                optVA.Checked = True
                optVideo.Checked = False
                optAudio.Checked = False

            Case SWITCHING_MODE_V
                optVA.Checked = False
                optVideo.Checked = True
                optAudio.Checked = False
            Case SWITCHING_MODE_A
                optVA.Checked = False
                optVideo.Checked = False
                optAudio.Checked = True

            ' Any unrecognised stored mode selects VA.
            Case Else
                optVA.Checked = True
                optVideo.Checked = False
                optAudio.Checked = False
        End Select
        LoadFlag = 2
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LoadFlag = 2 Then

            If optVA.Checked Then
                stSwitchingMode = SWITCHING_MODE_VA
            Else
                If optVideo.Checked Then
                    stSwitchingMode = SWITCHING_MODE_V
                Else
                    If optAudio.Checked Then
                        stSwitchingMode = SWITCHING_MODE_A
                    End If
                End If
            End If
            ' Set only on this path, so the caller can tell a confirmed choice from Cancel.
            stSetFlagSwitchingMode = True
            Close()
        End If
    End Sub


    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        If LoadFlag = 2 Then
            Close()
        End If

    End Sub
End Class
End Namespace
