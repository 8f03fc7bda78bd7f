' A dialog that creates 32 save controls for memory slots 1 to 32 on load and places them in an
' eight-by-four layout. Each control is given this form to close after a successful save.
Imports System.Windows.Forms

Namespace TordaFen
Public Class frmAllSettingsEX32

    Private Const NUMBER_OF_ROW As Integer = 4
    Private Const NUMBER_OF_COLUMN As Integer = 8

    Private SaveButton(32) As btnAllSettingSave

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub frmAllSettingsEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SetContorl()

    End Sub

    Private Sub SetContorl()

        SetLayOutAllSettingSave()

    End Sub

    Private Sub SetLayOutAllSettingSave()

        InitiarizeSaveButton()
        SetSaveButton()

    End Sub

    Private Sub InitiarizeSaveButton()

        Dim n As Integer
        For n = 0 To 31
            SaveButton(n) = New btnAllSettingSave
            SaveButton(n).Number = n + 1

            SaveButton(n).CloseTarget = Me

        Next

    End Sub

    Private Sub SetSaveButton()

        Dim n As Integer = 0
        Dim column As Integer
        Dim row As Integer

        ' Placement runs down each column first, so column 0 holds slots 1 to 4 and column 1 holds
        ' 5 to 8. Eight columns times four rows uses exactly the 32 created controls.
        For column = 0 To NUMBER_OF_COLUMN - 1

            For row = 0 To NUMBER_OF_ROW - 1
                LayOutAllSettingSave.Controls.Add(SaveButton(n), column, row)

                n = n + 1
            Next

        Next

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
