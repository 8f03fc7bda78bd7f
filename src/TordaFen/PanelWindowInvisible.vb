' Shows and sets whether one channel's window is visible, using a combo box whose selected index
' is the value sent to the unit. A refresh queries the unit with @GWV and then fills the combo
' from gVideoFunction.WindowInvisible at this panel's zero-based channel index, with the change
' handler detached while it does so. A user change sends @SWV with the channel and the index. If
' the reply does not echo that command, a red status message is shown and the combo is reloaded
' from the shared data.
Imports System.ComponentModel

Namespace TordaFen
Public Class PanelWindowInvisible

    Private Property ChannelNumber As Integer = 1
    Private ReadOnly Property ChannelIndex As Integer
        Get
            ' Channel 1 maps to index 0 and channel 3 to index 2, for indexing the shared
            ' per-channel arrays.
            Return Me.ChannelNumber - 1
        End Get
    End Property

    '====================================================================================================
    '             サブルーチン     Public Sub    ChangeChannelNumber()
    ' 　　　　　　機能          操作チャンネルを設定する
    ' 　　　　　　エラー        なし
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        Me.ChannelNumber = targetChannelNumber
        UpdateDisplay()
    End Sub

    '====================================================================================================
    '             サブルーチン     Public Sub    UpdateDisplay()
    ' 　　　　　　機能          再表示処理
    ' 　　　　　　エラー        なし
    Public Sub UpdateDisplay()
        LoadDisplayData()
        ' The enabled state is set after the data load, so the combo is filled even when the panel
        ' ends up disabled.
        ChangeEnableControl()
    End Sub

    Private Sub PanelModeSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '====================================================================================================
    '             サブルーチン     Private Sub    LoadDisplayData()
    '　　　　　　機能　　　　    表示処理
    '　　　　　　エラー　　　　なし
    Private Sub LoadDisplayData()
        RequestVideoFunctionToUnit()

        RemoveEventHandlerToImageEffectControls()

        ' Setting SelectedIndex raises SelectedIndexChanged. Because the handler was removed just
        ' above, loading the unit's value does not send it straight back to the unit.
        cmbModeSelect.SelectedIndex = gVideoFunction.WindowInvisible(Me.ChannelIndex)
        AddEventHandlerToImageEffectControls()
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub AddEventHandlerToImageEffectControls()
    '                機能            値が変わった時のy関数をハンドルする
    '                エラー          なし
    '
    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first keeps the handler attached at most once, because RemoveHandler does
        ' nothing for a delegate that is not attached. A second attachment would send the command
        ' twice for each change.
        RemoveEventHandlerToImageEffectControls()
        AddHandler cmbModeSelect.SelectedIndexChanged, SendBRIVIRIOCommandSetWindowInvisibleToUnitEvent
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub RemoveEventHandlerToImageEffectControls()
    '                機能            値が変わった時に行う処理を除外する
    '                エラー          なし
    '
    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbModeSelect.SelectedIndexChanged, SendBRIVIRIOCommandSetWindowInvisibleToUnitEvent
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub ChangeEnableControl()
    '                機能            可能不可能の設定
    '                エラー          なし
    '
    Private Sub ChangeEnableControl()
        ' Only ModeSelect 1 enables the panel; every other value disables it.
        If (gVideoFunction.ModeSelect = 1) Then
            Me.Enabled = True
        Else
            Me.Enabled = False
        End If
    End Sub
    '====================================================================================================
    '             サブルーチン      Private Sub    RequestVideoFunctionToUnit()
    ' 　　　　　　機能          とりあえずデータを取得するが、受信はイベントで処理する
    ' 　　　　　　エラー        なし
    Private Sub RequestVideoFunctionToUnit()
        Dim requestCommand As String = "@GWV"
        Dim ret As String = mSendMessage(requestCommand, True, 3, False, True)

        If (ret = "") Then
            Return
        End If

    End Sub

    '====================================================================================================
    '             関数     Private Function    SendBRIVIRIOCommandSetWindowInvisibleToUnit()
    ' 　　　　　　機能          ウィンドウの表示／非表示を設定する
    '                           実際に戻ってきた値をMSDに反映する
    ' 　　　　　　エラー        空の場合エラー
    Private Function SendBRIVIRIOCommandSetWindowInvisibleToUnit() As String
        Dim ret As String = ""
        ' For channel 2 and selected index 1, the command is "@SWV,2,1".
        Dim sendCommand As String = "@SWV," & Me.ChannelNumber & "," & cmbModeSelect.SelectedIndex
        Dim receipt As String

        receipt = mSendMessage(sendCommand, True, 3, False, True)
        ' InStr returns the 1-based position of the command inside the reply, or 0 when the reply
        ' does not contain it, so an empty reply also counts as a rejection.
        If (InStr(receipt, sendCommand) = 0) Then
            ' The combo is reloaded so it shows the unit's state again when the unit rejects it.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            LoadDisplayData()
        Else
            ' On success the function returns the whole reply; on rejection it returns the empty
            ' string. The handler lambda discards the result either way.
            ret = receipt
        End If
        Return ret

    End Function

    '====================================================================================================
    '             サブルーチン     Private Sub    PanelWindowInvisible_Load()
    '　　　　　　機能　　　　    ロード時に行う処理
    '　　　　　　エラー　　　　なし
    Private Sub PanelWindowInvisible_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '====================================================================================================
    '             ハンドラー       SendBRIVIRIOCommandSetWindowInvisibleToUnitEvent
    ' 　　　　　　機能            選択が変わった時に表示／非表示を設定する
    ' 　　　　　　エラー          なし
    Private SendBRIVIRIOCommandSetWindowInvisibleToUnitEvent As EventHandler = Sub(sender, e)
                                                                              ' The lambda is kept in a field so the same delegate
                                                                              ' instance reaches both AddHandler and
                                                                              ' RemoveHandler. A fresh lambda each time would not
                                                                              ' match and could never be removed.
                                                                              SendBRIVIRIOCommandSetWindowInvisibleToUnit()
                                                                          End Sub

End Class
End Namespace
