' A memory-slot control that shows a numbered label. On save it asks for confirmation, sends a
' save command for its slot and closes an owning form, and its label joins the designer's original
' text with the current Number.
Imports System.Windows.Forms

Namespace TordaFen
Public Class btnAllSettingSave

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()

    End Sub

    Public Property Number() As Integer
        Get
            Return _Number
        End Get
        Set(value As Integer)
            ' 1未満で設定しようとされたら何もしない
            If 1 <= value Then
                _Number = value

                SetControl()
            End If
        End Set
    End Property

    Public Property CloseTarget() As Form
        Get
            Return _CloseTarget
        End Get
        Set(value As Form)
            _CloseTarget = value
        End Set
    End Property

    Private Sub Initialize()
        ' The original text is captured before any relabeling, so later Number changes rebuild the
        ' label instead of appending to it. With label text "Mem" and Number 5, the label reads
        ' "Mem 5".
        DefaultName = lblMem.Text

        SetControl()
    End Sub

    Private Sub SetControl()

        SetlblMem()

    End Sub
    Private Sub SetlblMem()
        lblMem.Text = DefaultName & Space(1) & Number
    End Sub

    Private _Number As Integer = 1
    Private DefaultName As String

    Private _CloseTarget As Form

    Private Sub btnAllSettingSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ' セーブボタンが押された
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If MsgBox(My.Resources.STR109 & " " & My.Resources.STR_MEM & " " & Number & My.Resources.STR113 & " ?", vbOKCancel + vbQuestion) = vbCancel Then
            Exit Sub
        End If

        ' 成功値の場合、空文字返ってくるケース多々あり
        If "" <> mSendMessage("@SPM," & Number, True, 3, True, True) Then
            MsgBox(My.Resources.STR_MEM & " " & Number & My.Resources.STR111, vbInformation)

            If CloseTarget IsNot Nothing Then
                CloseTarget.Close()
            End If
        End If

    End Sub
End Class
End Namespace
