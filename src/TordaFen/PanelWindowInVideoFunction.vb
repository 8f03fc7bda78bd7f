' Groups the per-channel window settings. The panel keeps a channel number, hands it to two child
' panels (one for horizontal flip, one for visibility), and then asks each child to refresh. It
' sends nothing to the unit itself, so any unit traffic happens inside the children. GroupText
' exposes the group box caption so the host can label the group.
Imports System.ComponentModel

Namespace TordaFen
Public Class PanelWindowInVideoFunction

    ''' <summary>
    ''' One-based channel number, which stays at 1 until the host calls ChangeChannelNumber.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1
    '====================================================================================================
    '             プロパティ       Public Property GroupText() as String
    ' 　　　　　　機能          グループの文字列変更
    '                           表示処理
    Public Property GroupText As String
        Get
            Return grpWindow1.Text

        End Get
        Set(value As String)
            grpWindow1.Text = value

        End Set
    End Property

    Private ReadOnly Property ChannelIndex As Integer
        Get
            Return Me.ChannelNumber - 1
        End Get
    End Property

    '====================================================================================================
    '             サブルーチン     Public Sub    ChangeChannelNumber()
    ' 　　　　　　機能          操作チャンネルを設定する
    ' 　　　　　　エラー        なし
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ' The number is stored before the children are told, so both children get the same value.
        ' LoadDisplayData then refreshes them in a fixed order, flip first and visibility second.
        Me.ChannelNumber = targetChannelNumber

        PanelWindowFlipH1.ChangeChannelNumber(Me.ChannelNumber)
        PanelWindowInvisible1.ChangeChannelNumber(Me.ChannelNumber)

        LoadDisplayData()

    End Sub

    '====================================================================================================
    '             サブルーチン     Public Sub    UpdateDisplay()
    ' 　　　　　　機能          再表示処理
    ' 　　　　　　エラー        なし
    Public Sub UpdateDisplay()
        ' This delegates to LoadDisplayData, so the host can refresh the whole group with one
        ' call, for example after the shared video settings change.
        LoadDisplayData()
    End Sub


    Private Sub PanelModeSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '====================================================================================================
    '             サブルーチン     Private Sub    LoadDisplayData()
    '　　　　　　機能　　　　    表示処理
    '　　　　　　エラー　　　　なし
    Private Sub LoadDisplayData()
        PanelWindowFlipH1.UpdateDisplay()
        PanelWindowInvisible1.UpdateDisplay()
    End Sub

    '====================================================================================================
    '             サブルーチン     Private Sub    PanelWindowInVideoFunction_Load()
    '　　　　　　機能　　　　    ロード時に行う処理
    '　　　　　　エラー　　　　なし
    Private Sub PanelWindowInVideoFunction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
