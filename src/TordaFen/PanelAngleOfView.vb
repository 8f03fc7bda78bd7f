' Shows the unit's angle-of-view settings through three sub-panels and keeps them current: when
' the output-sizing button raises its event a, the panel re-queries the unit for size and masking
' and then reloads each sub-panel. One stored delegate is detached and re-attached around every
' reload, so there is never more than one subscription.
Namespace TordaFen
Public Class PanelAngleOfView

  Public Sub LoadDisplayData()
    ' This handler can run during the button's event, so detaching here and re-attaching at the
    ' end leaves exactly one subscription however often reloads happen.
    RemoveEventHandler()

    PanelOutputPosition1.LoadDisplayData()
    PanelOutputSize1.LoadDisplayData()
    PanelOutputMasking1.LoadDisplayData()

    AddEventHandler()
  End Sub

  Private Sub RequestSizeAndPositionAndMaskingToUnit()
    Dim strREC As String

    ' Queries are sent only while gGIVFlag is True, and an empty "@GMR" reply stops before "@GOM"
    ' is sent. Replies are checked only for emptiness here, and the caller reloads the display in
    ' every case.
    If gGIVFlag = True Then
      '==============================================================================
      ' Output Size Quering
      '------------------------------------------------------------------------------
      '--電文送信(応答待ち)
      strREC = mSendMessage("@GMR", True, 3, True, True)
      If strREC = "" Then
        Exit Sub
      End If

      '==============================================================================
      ' Output Masking Quering
      '------------------------------------------------------------------------------
      '--電文送信(応答待ち)
      strREC = mSendMessage("@GOM", True, 3, True, True)
      If strREC = "" Then
        Exit Sub
      End If
    End If

  End Sub

  ''' <summary>
  ''' The lambda is held in a field so AddHandler and RemoveHandler get the same delegate instance;
  ''' a lambda written inline at each call would be a new delegate that RemoveHandler could not
  ''' match.
  ''' </summary>
  Private UpdateDisplayAngleOfViewEvent As EventHandler = Sub(sender As Object, e As EventArgs)
                                                            RequestSizeAndPositionAndMaskingToUnit()
                                                            LoadDisplayData()
                                                          End Sub
  Private Sub PanelAngleOfView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  End Sub
  Private Sub AddEventHandler()
    ' Removing first makes repeated calls idempotent, because RemoveHandler on a delegate that is
    ' not attached does nothing.
    RemoveEventHandler()
    AddHandler ButtonOutputSizing1.a, UpdateDisplayAngleOfViewEvent
  End Sub

  Private Sub RemoveEventHandler()
    RemoveHandler ButtonOutputSizing1.a, UpdateDisplayAngleOfViewEvent
  End Sub
End Class
End Namespace
