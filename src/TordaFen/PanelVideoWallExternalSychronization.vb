Namespace TordaFen
''' <summary>
''' Panel that shows the video wall external synchronization mode in a two-item combo box and sends
''' the user's choice to the unit. The box only reacts to user changes after LoadDisplayData has
''' attached the handler.
''' </summary>
Public Class PanelVideoWallExternalSychronization

    Private Sub PanelVideoWallExternalSychronization_Load(sender As Object, e As EventArgs) Handles MyClass.Load

    End Sub
    ''' <summary>
    ''' The order matters. The unit is queried first, then the handler is detached so that filling
    ''' the box from gVideoWall does not send a set command back. The handler is reattached only
    ''' after that.
    ''' </summary>
    Public Sub LoadDisplayData()
        RequestVideoWallExternalSychronizationToUnit()
        RemoveEventHandler()
        LoadVideoWallTypeControls()
        AddEventHandler()
    End Sub

    Private Sub RequestVideoWallExternalSychronizationToUnit()
        If gGIVFlag Then
            If mSendMessage("@GES", True, 3, True, True) = "" Then
            End If
        End If
    End Sub

    Private Sub LoadVideoWallTypeControls()
        ' The list holds two items, so only -1, 0 or 1 are accepted; other values throw
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = gVideoWall.ExternalSynchronization
    End Sub


    ''' <summary>
    ''' Kept in a field so RemoveHandler gets the same delegate that AddHandler attached.
    ''' </summary>
    Private ChangeVideoWallExternalSychronizationEvent As EventHandler = New EventHandler(Sub(sender As Object, e As EventArgs)
                                                                                              ChangeVideoWallExternalSychronization()
                                                                                          End Sub)

    Private Sub AddEventHandler()
        ' RemoveHandler does nothing for a delegate that is not attached, so this is harmless on
        ' the first load and prevents a second subscription on later loads.
        RemoveEventHandler()
        AddHandler ComboBox1.SelectedIndexChanged, ChangeVideoWallExternalSychronizationEvent
    End Sub


    Private Sub RemoveEventHandler()
        RemoveHandler ComboBox1.SelectedIndexChanged, ChangeVideoWallExternalSychronizationEvent
    End Sub

    ''' <summary>
    ''' Nothing is sent unless gGIVFlag is set. When gTimeOutFlag is set, the user sees the STR003
    ''' message instead of a command being sent.
    ''' </summary>
    Private Sub ChangeVideoWallExternalSychronization()

        If gGIVFlag Then
            If gTimeOutFlag Then
                MsgBox(My.Resources.STR003, vbCritical)
            Else
                '応答が返ってくる場合
                If mSendMessage("@SES," & ComboBox1.SelectedIndex, True, 6, False, True) = "" Then
                End If
            End If
        End If
    End Sub


End Class
End Namespace
