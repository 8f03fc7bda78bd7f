' Stops a set of combo boxes from changing selection through arrow keys or the mouse wheel, and
' reports selection and value changes on the form's fields to mSetDiffFlag, always passing
' DiffFlag and btnApply. Every change handler first compares the shared LoadFlag with
' LoadStatus.CompleteMakeControl and returns at once on any other value, so changes raised while
' the form is still being built are never reported. LoadFlag therefore has to reach that state
' only after the controls hold their starting values. The txSendIp controls also send focus entry
' to MyControlSelect_Enter and focus loss to mNumericUpDownLostFocus, passing the control that
' lost focus. The combo box KeyDown and MouseWheel handlers discard their own exceptions, while
' the change handlers have no Try block and let an exception from mSetDiffFlag leave the event.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form

#Region "UserControl Event Setting"
    '----------------------------------------------------------------------------
    '                   사용자별 Event 설정(화면 초기화 포함)
    '----------------------------------------------------------------------------
#Region "Events Common Part"

#End Region

#Region "Events Individual Part"

    '==========================================================================================
    '   Event Name : cmbStopBit2B_KeyDown
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  KeyEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit2B_KeyDown(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStopBit2B.KeyDown
        ' The empty Catch discards any exception raised in this handler, so a failure ends the
        ' event quietly with e.Handled left as it was.
        Try
            ' Arrow suppression only starts once loading is complete. While LoadFlag holds any
            ' other LoadStatus value the method returns with Handled still False, so an arrow key
            ' moves the selection as usual.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Return
            End If
            ' Or on Booleans evaluates all four comparisons without short-circuiting. The result
            ' is True for the four arrow keys only: Left gives False Or False Or True Or False =
            ' True, while Enter or a letter key gives False and passes through untouched.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or
               e.KeyCode = System.Windows.Forms.Keys.Down Or
               e.KeyCode = System.Windows.Forms.Keys.Left Or
               e.KeyCode = System.Windows.Forms.Keys.Right Then
                ' Marking the key handled keeps it from the combo box's own processing, so an
                ' arrow key cannot step the selected index and therefore raises no
                ' SelectedIndexChanged. KeyCode carries no modifier bits, so Shift+Down or Ctrl+Up
                ' is blocked as well.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbStopBit2B_MouseWheel
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  MouseEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit2B_MouseWheel(ByVal sender As System.Object,
                                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbStopBit2B.MouseWheel
        ' Unlike the KeyDown handler, this one has no LoadFlag check, so the wheel is suppressed
        ' at every stage, including before loading completes.
        Try
            ' WinForms raises MouseWheel with a HandledMouseEventArgs instance, and setting its
            ' Handled flag stops the wheel from scrolling through the items. If e were any other
            ' MouseEventArgs, CType would throw InvalidCastException, which the empty Catch
            ' discards, leaving the wheel unsuppressed.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbStopBit2B_SelectedIndexChanged
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  EventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit2B_SelectedIndexChanged(ByVal sender As System.Object,
                                                 ByVal e As System.EventArgs) Handles cmbStopBit2B.SelectedIndexChanged
        ' Any assignment of SelectedIndex raises this event, whether it comes from code or from
        ' the user. The guard drops every one made before LoadFlag equals CompleteMakeControl, so
        ' filling the combo box during setup does not count as a change.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' Hands the shared DiffFlag and the btnApply button to mSetDiffFlag. Every change handler
        ' here passes this same pair, so all fields act on one DiffFlag and one btnApply.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub


    '==========================================================================================
    '   Event Name : cmbBps1B_KeyDown
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  KeyEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbBps1B_KeyDown(ByVal sender As Object,
                                 ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBps1B.KeyDown
        ' Same structure as cmbStopBit2B_KeyDown: the empty Catch swallows any exception, and the
        ' load guard sits inside the Try.
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Return
            End If
            ' Only Up, Down, Left and Right are listed. Home, End, PageUp and PageDown are not, so
            ' they are left to cmbBps1B's default key handling.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or
               e.KeyCode = System.Windows.Forms.Keys.Down Or
               e.KeyCode = System.Windows.Forms.Keys.Left Or
               e.KeyCode = System.Windows.Forms.Keys.Right Then
                ' Setting Handled here is the only effect of the handler. It does not touch
                ' DiffFlag, because a suppressed key changes nothing.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbBps1B_MouseWheel
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  MouseEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbBps1B_MouseWheel(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbBps1B.MouseWheel
        ' Wheel suppression for cmbBps1B runs whatever LoadFlag holds, and an InvalidCastException
        ' from the CType below is discarded by the empty Catch.
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbBps1B_SelectedIndexChanged
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  EventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbBps1B_SelectedIndexChanged(ByVal sender As System.Object,
                                             ByVal e As System.EventArgs) Handles cmbBps1B.SelectedIndexChanged
        ' This handler has no Try block, so an exception thrown inside mSetDiffFlag leaves the
        ' event. That differs from the KeyDown and MouseWheel handlers of the same combo box.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' After loading, a user pick on cmbBps1B, for example moving from index 0 to index 1,
        ' raises this event once and makes one mSetDiffFlag(DiffFlag, btnApply) call. Picking the
        ' already selected item changes no index and makes no call.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '==========================================================================================
    '   Event Name : cmbDataBit1B_KeyDown
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  KeyEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbDataBit1B_KeyDown(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDataBit1B.KeyDown
        Try
            ' Before LoadFlag reaches CompleteMakeControl the method exits early, so arrow keys
            ' pressed during loading reach cmbDataBit1B and can move its selection. The
            ' SelectedIndexChanged guard then ignores that change as well.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Return
            End If
            ' The four comparisons match only the arrow keys, whatever modifiers are held, so for
            ' cmbDataBit1B a digit or letter key still reaches the default handling.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or
               e.KeyCode = System.Windows.Forms.Keys.Down Or
               e.KeyCode = System.Windows.Forms.Keys.Left Or
               e.KeyCode = System.Windows.Forms.Keys.Right Then
                ' With Handled True the arrow key never reaches the combo box, so the only
                ' remaining way to change cmbDataBit1B is the mouse or a non-arrow key.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbDataBit1B_MouseWheel
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  MouseEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbDataBit1B_MouseWheel(ByVal sender As System.Object,
                                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbDataBit1B.MouseWheel
        ' The Try exists only to contain a failed cast of e; it does not return a value or log
        ' anything.
        Try
            ' Setting Handled on the HandledMouseEventArgs stops one wheel notch from stepping
            ' cmbDataBit1B. Each further notch raises this event again and is suppressed the same
            ' way.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbDataBit1B_SelectedIndexChanged
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  EventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbDataBit1B_SelectedIndexChanged(ByVal sender As System.Object,
                                                 ByVal e As System.EventArgs) Handles cmbDataBit1B.SelectedIndexChanged
        ' The same load guard as the other combo boxes: an index set on cmbDataBit1B before
        ' CompleteMakeControl is not reported.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' Reached only for changes after loading, which given the KeyDown and MouseWheel handlers
        ' come from a mouse pick or a non-arrow key.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '==========================================================================================
    '   Event Name : cmbParity1B_KeyDown
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  KeyEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbParity1B_KeyDown(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbParity1B.KeyDown
        Try
            ' For cmbParity1B, as for the other combo boxes, the early return skips suppression
            ' until the form reports CompleteMakeControl.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Return
            End If
            ' Enumeration values are compared one by one; adding another key to block means adding
            ' one more Or term here, and in each sibling handler that should behave the same.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or
               e.KeyCode = System.Windows.Forms.Keys.Down Or
               e.KeyCode = System.Windows.Forms.Keys.Left Or
               e.KeyCode = System.Windows.Forms.Keys.Right Then
                ' Handled is set only for a matching key. Otherwise it stays at its default False
                ' and the key is processed normally.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbParity1B_MouseWheel
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  MouseEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbParity1B_MouseWheel(ByVal sender As System.Object,
                                       ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbParity1B.MouseWheel
        Try
            ' The cast assumes the wheel arguments are HandledMouseEventArgs. A failed cast is
            ' caught and the wheel then changes cmbParity1B's selection as usual.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbParity1B_SelectedIndexChanged
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  EventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbParity1B_SelectedIndexChanged(ByVal sender As System.Object,
                                                ByVal e As System.EventArgs) Handles cmbParity1B.SelectedIndexChanged
        ' The guard makes the handler a no-op until loading completes, so SelectedIndex
        ' assignments made earlier are not reported.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' Each qualifying selection change on cmbParity1B calls mSetDiffFlag once with the shared
        ' DiffFlag and btnApply.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    '==========================================================================================
    '   Event Name : cmbStopBit1B_KeyDown
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  KeyEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit1B_KeyDown(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStopBit1B.KeyDown
        Try
            ' cmbStopBit1B follows the same gate. Before CompleteMakeControl nothing is
            ' suppressed, and afterwards only the arrow keys are.
            If LoadFlag <> LoadStatus.CompleteMakeControl Then
                Return
            End If
            ' Example: after loading, pressing Down on cmbStopBit1B makes the second comparison
            ' True, so the whole condition is True and the key is swallowed.
            If e.KeyCode = System.Windows.Forms.Keys.Up Or
               e.KeyCode = System.Windows.Forms.Keys.Down Or
               e.KeyCode = System.Windows.Forms.Keys.Left Or
               e.KeyCode = System.Windows.Forms.Keys.Right Then
                ' Swallowing the arrow key also means SelectedIndexChanged cannot be raised by it,
                ' so no mSetDiffFlag call follows from arrow navigation.
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbStopBit1B_MouseWheel
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  MouseEventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit1B_MouseWheel(ByVal sender As System.Object,
                                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbStopBit1B.MouseWheel
        ' The Try guards only the cast below. There is no load check, so wheel suppression on
        ' cmbStopBit1B applies from the moment the control can receive wheel messages.
        Try
            ' Handled = True tells the control not to treat the wheel as input, so cmbStopBit1B
            ' keeps its current item.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    '==========================================================================================
    '   Event Name : cmbStopBit1B_SelectedIndexChanged
    '   Event Date : 2017-07-28
    '   Parameter  :
    '       Argument          Type             I/O          Description
    '       sender             object
    '       e                  EventArgs
    '   Return     : None
    '   History    : 2014-11-28, 코드정리()
    '==========================================================================================
    Private Sub cmbStopBit1B_SelectedIndexChanged(ByVal sender As System.Object,
                                                 ByVal e As System.EventArgs) Handles cmbStopBit1B.SelectedIndexChanged
        ' Indices set on cmbStopBit1B while LoadFlag is not yet CompleteMakeControl are ignored
        ' here.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' This is the last combo box change report. From here on the handlers cover the txSendIp
        ' controls.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    ''' <summary>
    ''' Enter is raised when txSendIp121 gains focus by keyboard or mouse. The handler passes no
    ''' arguments on, so MyControlSelect_Enter is given nothing that names the control.
    ''' </summary>
    Private Sub txSendIp121_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp121.Enter
        ' Every txSendIp Enter handler makes this same argument-less call, and none of them checks
        ' LoadFlag.
        Call MyControlSelect_Enter()
    End Sub

    ''' <summary>
    ''' The LostFocus handler passes the control itself, so mNumericUpDownLostFocus receives
    ''' txSendIp121 as its argument.
    ''' </summary>
    Private Sub txSendIp121_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp121.LostFocus
        ' No LoadFlag check precedes this call, so it runs on every focus loss, including any
        ' during loading.
        Call mNumericUpDownLostFocus(txSendIp121)
    End Sub
    ''' <summary>
    ''' For txSendIp121 this ValueChanged handler is the one that reports a change to mSetDiffFlag
    ''' among the handlers shown.
    ''' </summary>
    Private Sub txSendIp121_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp121.ValueChanged
        ' A ValueChanged raised before LoadFlag equals CompleteMakeControl is dropped, so starting
        ' values put into txSendIp121 do not count as edits.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' Each accepted value change calls mSetDiffFlag once with the same DiffFlag and btnApply
        ' as the combo boxes.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp122_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp122.Enter
        ' Same argument-less MyControlSelect_Enter call as for txSendIp121. Entering txSendIp122
        ' does not touch DiffFlag.
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp122_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp122.LostFocus
        ' txSendIp122 is passed as the argument, so the helper is given the control that actually
        ' lost focus.
        Call mNumericUpDownLostFocus(txSendIp122)
    End Sub
    Private Sub txSendIp122_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp122.ValueChanged
        ' The guard keeps setup values in txSendIp122 from being reported.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp123_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp123.Enter
        ' Entering txSendIp123 triggers the shared helper with no arguments.
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp123_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp123.LostFocus
        ' Focus loss on txSendIp123 goes to mNumericUpDownLostFocus with txSendIp123 as its
        ' argument.
        Call mNumericUpDownLostFocus(txSendIp123)
    End Sub
    Private Sub txSendIp123_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp123.ValueChanged
        ' Changes to txSendIp123 are ignored until loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub

    Private Sub txSendIp124_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp124.Enter
        ' Entering txSendIp124 triggers the same shared helper.
        Call MyControlSelect_Enter()
    End Sub

    Private Sub txSendIp124_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp124.LostFocus
        ' mNumericUpDownLostFocus is called with txSendIp124 on each focus loss, whatever LoadFlag
        ' holds.
        Call mNumericUpDownLostFocus(txSendIp124)
    End Sub
    Private Sub txSendIp124_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp124.ValueChanged
        ' The change report for txSendIp124 is subject to the same LoadFlag gate as the others.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' From txSendIp114 down to txSendIp111 the same three handlers repeat: Enter, LostFocus and a
    ''' gated ValueChanged.
    ''' </summary>
    Private Sub txSendIp114_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp114.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp114_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp114.LostFocus
        ' txSendIp114 is passed as the argument to mNumericUpDownLostFocus.
        Call mNumericUpDownLostFocus(txSendIp114)
    End Sub
    Private Sub txSendIp114_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp114.ValueChanged
        ' A value set on txSendIp114 before CompleteMakeControl does not call mSetDiffFlag.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp113_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp113.Enter
        ' Entering txSendIp113 triggers MyControlSelect_Enter with no arguments.
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp113_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp113.LostFocus
        Call mNumericUpDownLostFocus(txSendIp113)
    End Sub
    Private Sub txSendIp113_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp113.ValueChanged
        ' The gated change report for txSendIp113 works like the one for txSendIp114.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp112_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp112.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp112_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp112.LostFocus
        ' Focus loss on txSendIp112 passes txSendIp112 to the shared helper.
        Call mNumericUpDownLostFocus(txSendIp112)
    End Sub
    Private Sub txSendIp112_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp112.ValueChanged
        ' Changes to txSendIp112 are reported only after loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp111_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp111.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp111_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp111.LostFocus
        ' txSendIp111 is passed to mNumericUpDownLostFocus on focus loss.
        Call mNumericUpDownLostFocus(txSendIp111)
    End Sub
    Private Sub txSendIp111_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp111.ValueChanged
        ' Loading-time values in txSendIp111 are not treated as changes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' txSendIp104 and each lower-numbered field below have four handlers instead of three, the
    ''' extra one being KeyPress.
    ''' </summary>
    Private Sub txSendIp104_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp104.Enter
        Call MyControlSelect_Enter()
    End Sub
    ''' <summary>
    ''' KeyPress is raised for each character key typed into txSendIp104, before the character is
    ''' applied, and whether or not it changes the value. So retyping the same digit or pressing
    ''' Backspace still calls mSetDiffFlag.
    ''' </summary>
    Private Sub txSendIp104_KeyPress(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp104.KeyPress
        ' The same load gate applies to keystrokes, so a key typed while LoadFlag is not
        ' CompleteMakeControl is not reported.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' e.Handled is never set here, so the character still reaches the control. Typing a digit
        ' that changes the value can therefore give two calls to mSetDiffFlag, one from this
        ' KeyPress and one from ValueChanged.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    ''' <summary>
    ''' The shared focus-loss helper receives txSendIp104.
    ''' </summary>
    Private Sub txSendIp104_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp104.LostFocus
        Call mNumericUpDownLostFocus(txSendIp104)
    End Sub
    ''' <summary>
    ''' Value changes on txSendIp104 are reported here in addition to the KeyPress report.
    ''' </summary>
    Private Sub txSendIp104_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp104.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp103_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp103.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp103_KeyPress(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp103.KeyPress
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp103_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp103.LostFocus
        ' txSendIp103 is passed to mNumericUpDownLostFocus.
        Call mNumericUpDownLostFocus(txSendIp103)
    End Sub
    Private Sub txSendIp103_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp103.ValueChanged
        ' The ValueChanged gate for txSendIp103 matches the KeyPress gate above it.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp102_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp102.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp102_KeyPress(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp102.KeyPress
        ' Keystrokes in txSendIp102 are reported only once loading is complete.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp102_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp102.LostFocus
        Call mNumericUpDownLostFocus(txSendIp102)
    End Sub
    Private Sub txSendIp102_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp102.ValueChanged
        ' A value change on txSendIp102 after loading gives one more mSetDiffFlag call, on top of
        ' any KeyPress call for the same edit.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp101_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs) Handles txSendIp101.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp101_KeyPress(ByVal sender As Object,
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp101.KeyPress
        ' For txSendIp101, each character typed after loading reaches mSetDiffFlag.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp101_LostFocus(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles txSendIp101.LostFocus
        Call mNumericUpDownLostFocus(txSendIp101)
    End Sub
    Private Sub txSendIp101_ValueChanged(ByVal sender As Object,
                                         ByVal e As System.EventArgs) Handles txSendIp101.ValueChanged
        ' Value changes on txSendIp101 before CompleteMakeControl are dropped.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp94_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp94.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp94_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp94.KeyPress
        ' txSendIp94 reports both keystrokes and value changes, each behind the same LoadFlag
        ' gate.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp94_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp94.LostFocus
        ' The focus-loss helper receives txSendIp94 itself.
        Call mNumericUpDownLostFocus(txSendIp94)
    End Sub
    Private Sub txSendIp94_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp94.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp93_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp93.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp93_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp93.KeyPress
        ' Keystrokes in txSendIp93 are reported unconditionally once loading is complete,
        ' including keys that are not digits.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp93_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp93.LostFocus
        Call mNumericUpDownLostFocus(txSendIp93)
    End Sub
    Private Sub txSendIp93_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp93.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp92_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp92.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp92_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp92.KeyPress
        ' For txSendIp92, the KeyPress report does not inspect e.KeyChar, so every character key
        ' counts.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp92_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp92.LostFocus
        Call mNumericUpDownLostFocus(txSendIp92)
    End Sub
    Private Sub txSendIp92_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp92.ValueChanged
        ' Starting values in txSendIp92 are not reported because of this gate.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp91_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp91.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp91_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp91.KeyPress
        ' Keystrokes in txSendIp91 pass through unchanged after being reported.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp91_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp91.LostFocus
        Call mNumericUpDownLostFocus(txSendIp91)
    End Sub
    Private Sub txSendIp91_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp91.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp84_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp84.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp84_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp84.KeyPress
        ' For txSendIp84, typing "5" after loading calls mSetDiffFlag from this handler. If the
        ' value then changes, ValueChanged calls it again.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp84_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp84.LostFocus
        Call mNumericUpDownLostFocus(txSendIp84)
    End Sub
    Private Sub txSendIp84_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp84.ValueChanged
        ' The gate keeps setup values in txSendIp84 out of the change report.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp83_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp83.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp83_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp83.KeyPress
        ' Keys typed into txSendIp83 after loading are reported here.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp83_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp83.LostFocus
        Call mNumericUpDownLostFocus(txSendIp83)
    End Sub
    Private Sub txSendIp83_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp83.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp82_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp82.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp82_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp82.KeyPress
        ' Keys typed into txSendIp82 after loading are reported here.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp82_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp82.LostFocus
        Call mNumericUpDownLostFocus(txSendIp82)
    End Sub
    Private Sub txSendIp82_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp82.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp81_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp81.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp81_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp81.KeyPress
        ' Keys typed into txSendIp81 after loading are reported here.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp81_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp81.LostFocus
        Call mNumericUpDownLostFocus(txSendIp81)
    End Sub
    Private Sub txSendIp81_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp81.ValueChanged
        ' txSendIp81's value changes use the same gate and call.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp74_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp74.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp74_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp74.KeyPress
        ' From txSendIp74 down, the same four-handler pattern continues, each handler gated on
        ' LoadFlag except Enter and LostFocus.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp74_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp74.LostFocus
        Call mNumericUpDownLostFocus(txSendIp74)
    End Sub
    Private Sub txSendIp74_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp74.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp73_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp73.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp73_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp73.KeyPress
        ' Keys typed into txSendIp73 are reported once loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp73_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp73.LostFocus
        Call mNumericUpDownLostFocus(txSendIp73)
    End Sub
    Private Sub txSendIp73_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp73.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp72_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp72.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp72_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp72.KeyPress
        ' Keys typed into txSendIp72 are reported once loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp72_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp72.LostFocus
        Call mNumericUpDownLostFocus(txSendIp72)
    End Sub
    Private Sub txSendIp72_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp72.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp71_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp71.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp71_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp71.KeyPress
        ' Keys typed into txSendIp71 are reported once loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp71_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp71.LostFocus
        Call mNumericUpDownLostFocus(txSendIp71)
    End Sub
    Private Sub txSendIp71_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp71.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp64_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp64.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp64_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp64.KeyPress
        ' Keystrokes in txSendIp64 after loading call mSetDiffFlag and are then processed
        ' normally.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp64_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp64.LostFocus
        Call mNumericUpDownLostFocus(txSendIp64)
    End Sub
    Private Sub txSendIp64_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp64.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp63_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp63.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp63_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp63.KeyPress
        ' Keystrokes in txSendIp63 after loading call mSetDiffFlag.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp63_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp63.LostFocus
        Call mNumericUpDownLostFocus(txSendIp63)
    End Sub
    Private Sub txSendIp63_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp63.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp62_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp62.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp62_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp62.KeyPress
        ' Keystrokes in txSendIp62 after loading call mSetDiffFlag.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp62_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp62.LostFocus
        Call mNumericUpDownLostFocus(txSendIp62)
    End Sub
    Private Sub txSendIp62_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp62.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp61_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp61.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp61_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp61.KeyPress
        ' Keystrokes in txSendIp61 after loading call mSetDiffFlag.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp61_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp61.LostFocus
        Call mNumericUpDownLostFocus(txSendIp61)
    End Sub
    Private Sub txSendIp61_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp61.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp54_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp54.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp54_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp54.KeyPress
        ' txSendIp54 keystrokes follow the same gated report.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp54_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp54.LostFocus
        Call mNumericUpDownLostFocus(txSendIp54)
    End Sub
    Private Sub txSendIp54_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp54.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp53_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp53.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp53_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp53.KeyPress
        ' txSendIp53 keystrokes follow the same gated report.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp53_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp53.LostFocus
        Call mNumericUpDownLostFocus(txSendIp53)
    End Sub
    Private Sub txSendIp53_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp53.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp52_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp52.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp52_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp52.KeyPress
        ' txSendIp52 keystrokes follow the same gated report.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp52_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp52.LostFocus
        Call mNumericUpDownLostFocus(txSendIp52)
    End Sub
    Private Sub txSendIp52_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp52.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp51_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp51.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp51_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp51.KeyPress
        ' txSendIp51 keystrokes follow the same gated report.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp51_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp51.LostFocus
        Call mNumericUpDownLostFocus(txSendIp51)
    End Sub
    Private Sub txSendIp51_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp51.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp44_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp44.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp44_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp44.KeyPress
        ' txSendIp44 keystrokes are reported after loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp44_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp44.LostFocus
        Call mNumericUpDownLostFocus(txSendIp44)
    End Sub
    Private Sub txSendIp44_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp44.ValueChanged
        ' Value changes on txSendIp44 are gated in the same way.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp43_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp43.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp43_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp43.KeyPress
        ' txSendIp43 keystrokes are reported after loading completes.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp43_LostFocus(ByVal sender As Object,
                                     ByVal e As System.EventArgs) Handles txSendIp43.LostFocus
        Call mNumericUpDownLostFocus(txSendIp43)
    End Sub
    Private Sub txSendIp43_ValueChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) Handles txSendIp43.ValueChanged
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Sub txSendIp42_Enter(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles txSendIp42.Enter
        Call MyControlSelect_Enter()
    End Sub
    Private Sub txSendIp42_KeyPress(ByVal sender As Object,
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txSendIp42.KeyPress
        ' The gate for txSendIp42 keystrokes matches every other change handler.
        If LoadFlag <> LoadStatus.CompleteMakeControl Then
            Return
        End If
        ' A key typed into txSendIp42 after loading calls mSetDiffFlag once per keystroke.
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
#End Region

#End Region
End Class
End Namespace
