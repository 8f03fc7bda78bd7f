' Builds a grid of eight audio-input panels numbered from a given starting channel. The
' constructor stores the start, the panels get consecutive channels, and they are then placed into
' TableLayoutPanel2.
Imports System.Windows.Forms

Namespace TordaFen
Public Class LayOutAudioInput

    Private NUMBER_OF_INNER_PANEL = 8

    Private InnerPanel(NUMBER_OF_INNER_PANEL - 1) As PanelAudioInput

    Private START_CHANNEL As Integer = 1

    Private Sub TableLayoutPanel2_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel2.Paint

    End Sub

    Public Sub New(start As Integer)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        START_CHANNEL = start

        Initiarize()

    End Sub

    Private Sub Initiarize()

        SetControl()

    End Sub

    Private Sub SetControl()

        InitiarizePanel()
        SetPanel()

    End Sub

    Private Sub InitiarizePanel()

        Dim st As Integer = START_CHANNEL

        For p = 0 To NUMBER_OF_INNER_PANEL - 1

            InnerPanel(p) = New PanelAudioInput
            InnerPanel(p).Channel = st

            st += 1
        Next

    End Sub

    Private Sub SetPanel()

        Dim c As Integer = TableLayoutPanel2.ColumnCount
        Dim r As Integer = TableLayoutPanel2.RowCount
        Dim p As Integer = 0

        For column As Integer = 0 To c - 1
            For row As Integer = 0 To r - 1

                ' Cells fill down each column before moving right, so with start 9 the first
                ' column's rows get channels 9, 10 and so on. Column count times row count must
                ' not exceed the eight panels.
                TableLayoutPanel2.Controls.Add(InnerPanel(p), column, row)
                p += 1

            Next
        Next

    End Sub

End Class
End Namespace
