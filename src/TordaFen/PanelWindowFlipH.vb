Imports System.ComponentModel

Namespace TordaFen
''' <summary>
''' Shows and sets the horizontal flip of one channel's window. The selected combo index is the
''' value sent to the unit.
''' </summary>
Public Class PanelWindowFlipH
    ''' <summary>
    ''' This is a 1-based channel number. It is sent as is in the command, and it is converted to an
    ''' index only to read gVideoFunction.
    ''' </summary>
    Private Property ChannelNumber As Integer = 1
    Private ReadOnly Property ChannelIndex As Integer
        Get
            ' For example, channel 1 reads element 0. A channel number of 0 gives -1.
            Return Me.ChannelNumber - 1
        End Get
    End Property

    '====================================================================================================
    '             サブルーチン     Public Sub    ChangeChannelNumber()
    ' 　　　　　　機能          操作チャンネルを設定する
    ' 　　　　　　エラー        なし
    Public Sub ChangeChannelNumber(targetChannelNumber As Integer)
        ' No range check is made here. The new number takes effect at once, because the display
        ' reloads.
        Me.ChannelNumber = targetChannelNumber
        UpdateDisplay()
    End Sub

    '====================================================================================================
    '             サブルーチン     Public Sub    UpdateDisplay()
    ' 　　　　　　機能          再表示処理
    ' 　　　　　　エラー        なし
    Public Sub UpdateDisplay()
        LoadDisplayData()
        ChangeEnabledControl()
    End Sub

    Private Sub PanelModeSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    '====================================================================================================
    '             サブルーチン     Private Sub    LoadDisplayData()
    '　　　　　　機能　　　　    表示処理
    '　　　　　　エラー　　　　なし
    Private Sub LoadDisplayData()
        ' The reply is not parsed here. The combo below shows whatever gVideoFunction holds when
        ' this returns.
        RequestVideoFunctionToUnit()

        ' This detaches the handler first, so showing the stored value does not send @SOI back to
        ' the unit.
        RemoveEventHandlerToImageEffectControls()

        ' The combo has two items, so the stored value must be 0 or 1. Values below -1 or above 1
        ' make SelectedIndex throw.
        cmbModeSelect.SelectedIndex = gVideoFunction.WindowFlipH(Me.ChannelIndex)

        AddEventHandlerToImageEffectControls()
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub AddEventHandlerToImageEffectControls()
    '                機能            値が変わった時のy関数をハンドルする
    '                エラー          なし
    '
    Private Sub AddEventHandlerToImageEffectControls()
        ' Removing first means repeated calls never attach the handler twice. Removing a handler
        ' that is not attached does nothing.
        RemoveEventHandlerToImageEffectControls()
        AddHandler cmbModeSelect.SelectedIndexChanged, SendBRIVIRIOCommandSetWindowFlipHToUnitEvent
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub RemoveEventHandlerToImageEffectControls()
    '                機能            値が変わった時に行う処理を除外する
    '                エラー          なし
    '
    Private Sub RemoveEventHandlerToImageEffectControls()
        RemoveHandler cmbModeSelect.SelectedIndexChanged, SendBRIVIRIOCommandSetWindowFlipHToUnitEvent
    End Sub

    '====================================================================================================
    '             サブルーチン       Private Sub ChangeEnabledControl()
    '                機能            可能不可能の設定
    '                エラー          なし
    '
    Private Sub ChangeEnabledControl()
        ' Only ModeSelect 2 disables this panel; every other value enables it.
        If (gVideoFunction.ModeSelect = 2) Then
            Me.Enabled = False
        Else
            Me.Enabled = True
        End If
    End Sub
    '====================================================================================================
    '             サブルーチン      Private Sub    RequestVideoFunctionToUnit()
    ' 　　　　　　機能          とりあえずデータを取得するが、受信はイベントで処理する
    ' 　　　　　　エラー        なし
    Private Sub RequestVideoFunctionToUnit()
        Dim requestCommand As String = "@GOI"
        Dim ret As String = mSendMessage(requestCommand, True, 3, False, True)

        If (ret = "") Then
            Return
        End If

    End Sub

    '====================================================================================================
    '             関数          Private Function  SendBRIVIRIOCommandSetWindowFlipHToUnit() as string
    '                  機能    ウィンドウの左右反転を設定する
    '                  戻り    受信した値
    '
    '                  エラー  空の場合エラー
    Private Function SendBRIVIRIOCommandSetWindowFlipHToUnit() As String
        Dim ret As String = ""
        ' For example, channel 2 with the second item selected sends "@SOI,2,1".
        Dim sendCommand As String = "@SOI," & Me.ChannelNumber & "," & cmbModeSelect.SelectedIndex
        Dim receipt As String

        receipt = mSendMessage(sendCommand, True, 3, False, True)
        ' A reply counts as accepted only if it contains the sent command text. An empty reply
        ' gives 0 and is treated as a failure.
        If (InStr(receipt, sendCommand) = 0) Then
            ' The combo is reloaded so it shows the unit's state again when the unit rejects it.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
            LoadDisplayData()
        Else

            ret = receipt
        End If
        ' This returns an empty string on failure and the full reply on success. The event handler
        ' ignores it.
        Return ret

    End Function

    '====================================================================================================
    '             サブルーチン     Private Sub    panelWindowFlipH_Load()
    '　　　　　　機能　　　　    ロード時に行う処理
    '　　　　　　エラー　　　　なし
    Private Sub panelWindowFlipH_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '====================================================================================================
    '             ハンドラー     SendBRIVIRIOCommandSetWindowFlipHToUnitEvent
    ' 　　　　　　機能          選択が変わった時に左右反転を設定する
    ' 　　　　　　エラー        なし
    Private SendBRIVIRIOCommandSetWindowFlipHToUnitEvent As EventHandler = Sub(sender, e)
                                                                          ' The handler is held in a field so Add and
                                                                          ' RemoveHandler get the same delegate instance. An
                                                                          ' inline lambda would never be removed.
                                                                          SendBRIVIRIOCommandSetWindowFlipHToUnit()
                                                                      End Sub

End Class
End Namespace
