' A dialog that queries the device on load, then fills four tab pages with eight-channel
' audio-input grids covering channels 1 to 32. The grids are created first and then attached to
' tabs by the number in each tab's name.
Namespace TordaFen
Public Class frmAudioInputEX32

    Private NUMBER_OF_TAB_PAGE As Integer = 4

    Private LayOutAudioInputPage(NUMBER_OF_TAB_PAGE - 1) As LayOutAudioInput

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub frmAudioInputEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadAudioInput()

        SetControl()

    End Sub

    Private Sub SetControl()


        InitiarizeLayOutTable()
        SetLayOutTable()

    End Sub

    Private Sub InitiarizeLayOutTable()
        Dim st As Integer = 1

        For n As Integer = 0 To NUMBER_OF_TAB_PAGE - 1
            LayOutAudioInputPage(n) = New LayOutAudioInput(st)

            ' Each grid starts eight channels after the previous one, giving 1, 9, 17 and 25.
            st += 8
        Next
    End Sub

    Private Sub SetLayOutTable()

        Dim TabPage As TabPage


        For Each TabPage In TabAudioInput.TabPages
            For Page As Integer = 0 To NUMBER_OF_TAB_PAGE - 1
                Dim p As Integer = Page + 1

                ' Tab names must be "TabPage" followed by a number, or CDbl throws. TabPage2
                ' yields 2 and receives the grid at index 1, which covers channels 9 to 16.
                If CDbl(TabPage.Name.Replace("TabPage", "")) = p Then
                    TabPage.Controls.Add(LayOutAudioInputPage(Page))

                End If

            Next
        Next

    End Sub

    Private Sub LoadAudioInput()
        Dim res As String
        Dim resG As String

        ' スピーカー名の取得
        res = mSendMessage("@GSO", True, 3, True, True)

        If "" <> res Then

            ' This query is sent only when the first query returned non-empty text.
            resG = mSendMessage("@GLY", True, 3, True, True)
            If "" <> resG Then

            End If

        End If

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
