' Shows a version dialog whose labels are filled on load from fixed text and the shared machine
' name and firmware values. Load disables the form and sets LoadFlag to 0, and the first Paint
' sets it to 2 and enables the form again. The key and OK handlers do nothing until that Paint has
' run. Hidden Ctrl shortcuts put stPassWard in the title bar or toggle Debug_Msg together with
' Button2's visibility.
Option Explicit On
Option Strict On

Namespace TordaFen
Public Class frmVersion

    ''' <summary>
    ''' 処理実行制御フラグ用(0:未処理 1:処理終了  2:処理中)
    ''' </summary>
    Private LoadFlag As Integer

    Private Sub frmVersion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If (LoadFlag <> 2) Then Exit Sub

            If e.KeyCode = Keys.P Then
                If (e.Control = True) Then

                    Me.Text = stPassWard

                End If
            End If

            If e.KeyCode = Keys.D Then
                If (e.Control = True) Then

                    ' Ctrl+D flips Debug_Msg, so any value other than 1 becomes 1, and Button2 is
                    ' shown only while the value is 1.
                    If (Debug_Msg = 1) Then
                        Debug_Msg = 0
                        Button2.Visible = False
                    Else
                        Debug_Msg = 1
                        Button2.Visible = True
                    End If
                End If
            End If

        Catch ex As Exception
            Console.Write("frmVersion_KeyDown Error =" + ex.Message)
        End Try
    End Sub
    Private Sub frmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The form stays disabled until the first Paint enables it, which blocks clicks while
            ' the labels are filled.
            Me.Enabled = False
            LoadFlag = 0

            Me.lblSoftName.Text = "Multi Switcher Configurator"
            ' The version and date are appended to the label's designer text rather than replacing
            ' it.
            Me.lblSoftVer.Text = Me.lblSoftVer.Text + "1.00.00 R1"
            Me.lblTimeCap.Text = Me.lblTimeCap.Text + " 2022/5/1"
            Me.lblSystemName.Text = ""

            Me.lblMachineName2.Text = Me.lblMachineName2.Text + " " + stMachineName
            Me.lblFirmVer.Text = Me.lblFirmVer.Text + stMachineVersion
            SetEventHandler()
        Catch ex As Exception
            Console.Write("frmVersion_Load Error =" + ex.Message)
        End Try

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' This keeps the dialog open until the first Paint has finished.
            If (LoadFlag <> 2) Then Exit Sub

            Me.Close()
        Catch ex As Exception
            Console.Write("OK_Button_Click Error =" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 画面描画ｲﾍﾞﾝﾄ
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">ｲﾍﾞﾝﾄ引数</param>
    Private Sub frmVersion_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Try
            ' This runs once per form instance, because later repaints find LoadFlag already at 2
            ' and change nothing.
            If (LoadFlag <> 2) Then
                LoadFlag = 2            'ﾌｫｰﾑ表示時に1度だけ行う処理が終了したことを設定
                Me.Enabled = True       '初回表示時以外にForms.Showを行った場合にも進行中にはしない
            End If

        Catch ex As Exception
            Console.Write("frmVersion_Paint Error =" + ex.Message)
        End Try


    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(My.Resources.STR_URL)
    End Sub

    Private Sub lblTimeCap_Click(sender As Object, e As EventArgs) Handles lblTimeCap.Click

    End Sub
    Private Sub SetEventHandler()

        ' LinkLabel1.KeyDownイベントハンドラを追加
        AddHandler LinkLabel1.KeyDown, AddressOf SetResourceSettingEvent

    End Sub
    Private Sub SetResourceSettingEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    ''' <summary>
    ''' Because of the DEBUG condition, calls to this method are dropped from builds that lack that
    ''' symbol.
    ''' </summary>
    <Conditional("DEBUG")>
    Private Sub SetResourceSetting(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        'コード－英語
        If e.KeyData = Keys.F8 Then
            My.Settings.CaltureName = "en-US"
            Exit Sub
        End If
        'コード－日本語
        If e.KeyData = Keys.F9 Then
            My.Settings.CaltureName = "ja-JP"
            Exit Sub
        End If

        ' F12 stops frmMainPanel's timer, sets the demo and flag globals, and sends an empty blue
        ' status message; any other key goes on to Demo.
        If e.KeyData = Keys.F12 Then
            frmMainPanel.Timer1.Enabled = False

            stDemoFlag = True
            gGIVFlag = True
            gTimeOutFlag = False
            frmMainPanel.ToolStripStatusMsg(Color.Blue, "", 0)
            Exit Sub
        End If

        Call Demo(e)

    End Sub

End Class
End Namespace
