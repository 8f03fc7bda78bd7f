' Turns user changes on the output-four-to-eight and frame-lock controls into device commands
' through the send helpers (SVOSend, SHRSend, SDCSend, SCESend, HAUSend and SFLSend), and stores
' each reply in the shared rMsg. Each handler that sends first checks that the shared LoadFlag
' equals noEvent and returns otherwise, so values written into the controls while that flag holds
' another value are not echoed back to the device. On certain machine types the "5" and "6"
' controls address channels 2 and 4 instead of 5 and 6, and that mapping is repeated in every such
' handler, so a new type must be added to each Select Case alike. Combo boxes swallow mouse-wheel
' and arrow-key input, so a value only changes through an explicit pick from the list.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marking the wheel event handled stops the combo box from stepping through its items under
    ''' the mouse wheel, so a scroll over the form cannot send a connector change by accident.
    ''' </summary>
    Private Sub cmbOutputConnector4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector4.MouseWheel
        Try
            ' The cast throws if the arguments are not HandledMouseEventArgs, and the empty Catch
            ' discards that, so in that case the wheel is simply not suppressed.
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Output four always sends to channel 4, with no remapping by machine type, unlike the fifth
    ''' and sixth output handlers below.
    ''' </summary>
    Private Sub cmbOutputConnector4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector4.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputConnector4
            ' The combo stays disabled for the whole SVOSend call so no second selection can start
            ' a send while one is running; Select afterwards puts keyboard focus back on the combo
            ' that disabling took it from.
            .Enabled = False
            ' The zero-based SelectedIndex itself is the value sent, so the order of the list
            ' items is the value order the device receives; for example the third item sends 2.
            rMsg = SVOSend(4, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Arrow keys would otherwise change the selection and send a command at once, so they are
    ''' swallowed; this only happens while LoadFlag is noEvent, and at other times the keys act
    ''' normally.
    ''' </summary>
    Private Sub cmbOutputConnector5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputConnector5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        Dim vChannel As Integer
        ' Example: with stMachineType IXMETOR_701 the fifth-output controls address channel 2; on
        ' any type not listed they address channel 5. The same list appears in every fifth-output
        ' handler.
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        With cmbOutputConnector5
            .Enabled = False
            ' On the remapped types, vChannel is 2, so picking on this combo changes the device's
            ' channel 2, not channel 5.
            rMsg = SVOSend(vChannel, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputConnector6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputConnector6.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The channel is worked out before the LoadFlag check here; the result is the same as checking
    ''' first, because nothing is sent when the flag blocks the event.
    ''' </summary>
    Private Sub cmbOutputConnector6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector6.SelectedIndexChanged
        Dim vChannel As Integer
        ' Only IXMETOR_702 and IXMETOR_502 remap the sixth output, to channel 4; IXMETOR_701 and
        ' IXMETOR_501, which remap the fifth output, keep channel 6 here.
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputConnector6
            .Enabled = False
            rMsg = SVOSend(vChannel, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputConnector7_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbOutputConnector7.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutputConnector7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbOutputConnector7
            .Enabled = False
            rMsg = SVOSend(7, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbOutputConnector8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOutputConnector8.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbOutputConnector8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbOutputConnector8.MouseWheel
        ' The TypeOf test gives the same result as the Try/Catch form in the other wheel handlers
        ' without raising and discarding an exception when the arguments are of another type.
        If TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub
    ''' <summary>
    ''' Unlike the other connector handlers, a failed send here is caught: the combo is re-enabled
    ''' so it is not left locked, and the exception text is shown to the user.
    ''' </summary>
    Private Sub cmbOutputConnector8_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOutputConnector8.SelectedIndexChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            With cmbOutputConnector8
                .Enabled = False
                rMsg = SVOSend(8, .SelectedIndex)
                .Enabled = True
                .Select()
            End With
        Catch ex As Exception
            cmbOutputConnector8.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function SFLSend(ByVal pValue As Integer) As String
        rMsg = mSendMessage("@SFL," & pValue, True, 3, True, True)
        SFLSend = rMsg
    End Function
    ''' <summary>
    ''' Every call starts by enabling resolution combos two to four and then disables them where
    ''' needed, so turning frame lock off on IXMETOR_804FD re-enables them without any separate
    ''' step. On IXMETOR_804FD they are disabled only while Output(0).FrameLock is nonzero, on
    ''' IXMETOR_5402SL they are always disabled, and on any other type they stay enabled.
    ''' </summary>
    Private Sub SetFrameLock()
        cmbResolution2.Enabled = True
        cmbResolution3.Enabled = True
        cmbResolution4.Enabled = True

        If stMachineType = IXMETOR_804FD Then
            ' The decision reads Output(0).FrameLock, not cmbFrameLock, so this only reflects a
            ' new frame-lock choice once that field holds the new value.
            If Output(0).FrameLock <> 0 Then
                cmbResolution2.Enabled = False
                cmbResolution3.Enabled = False
                cmbResolution4.Enabled = False
                Exit Sub
            End If
        ElseIf stMachineType = IXMETOR_5402SL Then
            cmbResolution2.Enabled = False
            cmbResolution3.Enabled = False
            cmbResolution4.Enabled = False
        End If
    End Sub
    Private Sub cmbFrameLock_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbFrameLock.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbFrameLock_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbFrameLock.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The selected index goes to the device as the frame-lock value through SFLSend, and
    ''' SetFrameLock then updates which resolution combos can still be changed.
    ''' </summary>
    Private Sub cmbFrameLock_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFrameLock.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbFrameLock
            .Enabled = False
            rMsg = SFLSend(.SelectedIndex)
            .Enabled = True
            .Select()
        End With
        ' This runs after the send and outside the With block, so the resolution combos are
        ' updated even when the combo is re-selected first.
        Call SetFrameLock()
    End Sub

    ''' <summary>
    ''' The three retry options for an output each send one value through SHRSend: -1 for Always, 0
    ''' for None and the up-down value for Count. Because the send does not depend on Checked,
    ''' switching between options makes both the unchecked and the newly checked option's handlers
    ''' send, and the device keeps whichever value is sent last.
    ''' </summary>
    Private Sub optRetryAlways5_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryAlways5.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        ' The count box is only disabled when this option becomes checked; when it becomes
        ' unchecked the box is left as it is, because the Count option's own handler enables it.
        If optRetryAlways5.Checked = True Then
            numHDCPRetryCount5.Enabled = False
        End If
        ' The send happens whether this option became checked or unchecked, so -1 also goes out
        ' when the user moves away from Always.
        rMsg = SHRSend(vChannel, -1)
    End Sub


    ''' <summary>
    ''' Same mapping as the other sixth-output handlers: channel 4 on IXMETOR_702 and IXMETOR_502,
    ''' channel 6 on any other type; the check on LoadFlag follows, so nothing is sent while it
    ''' blocks events.
    ''' </summary>
    Private Sub optRetryAlways6_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryAlways6.CheckedChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways6.Checked = True Then
            numHDCPRetryCount6.Enabled = False
        End If
        rMsg = SHRSend(vChannel, -1)
    End Sub

    ''' <summary>
    ''' Outputs seven and eight use fixed channels 7 and 8 with no remapping by machine type.
    ''' </summary>
    Private Sub optRetryAlways7_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryAlways7.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways7.Checked = True Then
            numHDCPRetryCount7.Enabled = False
        End If
        rMsg = SHRSend(7, -1)
    End Sub

    Private Sub optRetryAlways8_CheckedChanged(sender As Object, e As EventArgs) Handles optRetryAlways8.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryAlways8.Checked = True Then
            numHDCPRetryCount8.Enabled = False
        End If
        rMsg = SHRSend(8, -1)
    End Sub
    ''' <summary>
    ''' The Count option both sends and controls whether the count box can be edited, so the up-down
    ''' is only enabled while this option is checked.
    ''' </summary>
    Private Sub optRetryCount5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount5.CheckedChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        ' Here the Else branch is needed because this is the only option that enables the box;
        ' when it is unchecked it must disable the box again itself.
        If optRetryCount5.Checked = True Then
            numHDCPRetryCount5.Enabled = True
        Else
            numHDCPRetryCount5.Enabled = False
        End If
        ' The current up-down value is sent even when this option has just become unchecked, for
        ' example a value of 3 when the user moves to None, just before the None handler sends 0.
        rMsg = SHRSend(vChannel, numHDCPRetryCount5.Value)
    End Sub
    Private Sub optRetryCount6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount6.CheckedChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount6.Checked = True Then
            numHDCPRetryCount6.Enabled = True
        Else
            numHDCPRetryCount6.Enabled = False
        End If
        rMsg = SHRSend(vChannel, numHDCPRetryCount6.Value)
    End Sub
    Private Sub optRetryCount7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount7.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount7.Checked = True Then
            numHDCPRetryCount7.Enabled = True
        Else
            numHDCPRetryCount7.Enabled = False
        End If
        rMsg = SHRSend(7, numHDCPRetryCount7.Value)
    End Sub
    Private Sub optRetryCount8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryCount8.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryCount8.Checked = True Then
            numHDCPRetryCount8.Enabled = True
        Else
            numHDCPRetryCount8.Enabled = False
        End If
        rMsg = SHRSend(8, numHDCPRetryCount8.Value)
    End Sub
    ''' <summary>
    ''' None sends 0 retries; like the other retry options it sends on both checking and unchecking.
    ''' </summary>
    Private Sub optRetryNone5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone5.CheckedChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone5.Checked = True Then
            numHDCPRetryCount5.Enabled = False
        End If
        rMsg = SHRSend(vChannel, 0)
    End Sub
    Private Sub optRetryNone6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone6.CheckedChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone6.Checked = True Then
            numHDCPRetryCount6.Enabled = False
        End If
        rMsg = SHRSend(vChannel, 0)
    End Sub
    Private Sub optRetryNone7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone7.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone7.Checked = True Then
            numHDCPRetryCount7.Enabled = False
        End If
        rMsg = SHRSend(7, 0)
    End Sub
    Private Sub optRetryNone8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optRetryNone8.CheckedChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        If optRetryNone8.Checked = True Then
            numHDCPRetryCount8.Enabled = False
        End If
        rMsg = SHRSend(8, 0)
    End Sub
    ''' <summary>
    ''' The deep-colour combos use the same input guards as the connector combos: arrow keys and the
    ''' mouse wheel are swallowed so a setting only changes through an explicit pick.
    ''' </summary>
    Private Sub cmbDeepColorOutput5_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDeepColorOutput5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDeepColorOutput5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The channel is mapped as for the other fifth-output controls; the value sent is decided by
    ''' SDCSend from the combo itself.
    ''' </summary>
    Private Sub cmbDeepColorOutput5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeepColorOutput5.SelectedIndexChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput5
            .Enabled = False
            ' The whole combo is passed rather than its SelectedIndex, so SDCSend reads the
            ' selection from the control itself; the index-to-value rule of the connector combos
            ' does not necessarily apply here.
            rMsg = SDCSend(vChannel, cmbDeepColorOutput5)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput6_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDeepColorOutput6.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDeepColorOutput6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sixth-output deep colour goes to channel 4 on IXMETOR_702 and IXMETOR_502 and to channel 6
    ''' otherwise, as in the other sixth-output handlers.
    ''' </summary>
    Private Sub cmbDeepColorOutput6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeepColorOutput6.SelectedIndexChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput6
            .Enabled = False
            rMsg = SDCSend(vChannel, cmbDeepColorOutput6)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput7_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDeepColorOutput7.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDeepColorOutput7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fixed channel 7; the combo stays disabled while SDCSend runs and gets focus back afterwards.
    ''' </summary>
    Private Sub cmbDeepColorOutput7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeepColorOutput7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput7
            .Enabled = False
            rMsg = SDCSend(7, cmbDeepColorOutput7)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbDeepColorOutput8_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbDeepColorOutput8.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbDeepColorOutput8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbDeepColorOutput8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fixed channel 8, following the same pattern of disable, send through SDCSend, re-enable and
    ''' select.
    ''' </summary>
    Private Sub cmbDeepColorOutput8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDeepColorOutput8.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbDeepColorOutput8
            .Enabled = False
            rMsg = SDCSend(8, cmbDeepColorOutput8)
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' The CEC combos follow the same pattern of guarded input; only the send helper, SCESend,
    ''' differs, and it also receives the combo rather than an index.
    ''' </summary>
    Private Sub cmbCECConnect5_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect5.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect5_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCECConnect5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Here the LoadFlag check comes before the channel mapping, which is the reverse of the
    ''' sixth-output handlers, with the same outcome.
    ''' </summary>
    Private Sub cmbCECConnect5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCECConnect5.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select
        With cmbCECConnect5
            .Enabled = False
            ' SCESend reads the selection from the combo passed to it, and its reply is kept in
            ' rMsg like every other send.
            rMsg = SCESend(vChannel, cmbCECConnect5)
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbCECConnect6_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCECConnect6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sixth-output CEC follows the sixth-output mapping, channel 4 on IXMETOR_702 and IXMETOR_502
    ''' and channel 6 otherwise; the channel is computed before LoadFlag is checked.
    ''' </summary>
    Private Sub cmbCECConnect6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCECConnect6.SelectedIndexChanged
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect6
            .Enabled = False
            rMsg = SCESend(vChannel, cmbCECConnect6)
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbCECConnect7_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect7.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect7_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCECConnect7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fixed channel 7, with no machine-type remapping.
    ''' </summary>
    Private Sub cmbCECConnect7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCECConnect7.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect7
            .Enabled = False
            rMsg = SCESend(7, cmbCECConnect7)
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbCECConnect8_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbCECConnect8.KeyDown
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCECConnect8_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbCECConnect8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fixed channel 8; the blank line inside the With block has no effect on the order of disable,
    ''' send and re-enable.
    ''' </summary>
    Private Sub cmbCECConnect8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCECConnect8.SelectedIndexChanged
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With cmbCECConnect8
            .Enabled = False
            rMsg = SCESend(8, cmbCECConnect8)

            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' The HDCP button sends a command carrying only the channel. The button stays disabled during
    ''' HAUSend so repeated clicks cannot queue several sends, and Select gives it back focus
    ''' afterwards.
    ''' </summary>
    Private Sub btnHDCP5_Click(sender As Object, e As EventArgs) Handles btnHDCP5.Click
        Dim vChannel As Integer
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                vChannel = 2
            Case Else
                vChannel = 5
        End Select

        With btnHDCP5
            .Enabled = False
            rMsg = HAUSend(vChannel)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Sixth-output HDCP goes to channel 4 on IXMETOR_702 and IXMETOR_502 and to channel 6
    ''' otherwise; nothing is sent while LoadFlag blocks events.
    ''' </summary>
    Private Sub btnHDCP6_Click(sender As Object, e As EventArgs) Handles btnHDCP6.Click
        Dim vChannel As Integer
        Select Case stMachineType
            Case IXMETOR_702, IXMETOR_502
                vChannel = 4
            Case Else
                vChannel = 6
        End Select
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP6
            .Enabled = False
            rMsg = HAUSend(vChannel)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Outputs seven and eight send HDCP commands to fixed channels 7 and 8.
    ''' </summary>
    Private Sub btnHDCP7_Click(sender As Object, e As EventArgs) Handles btnHDCP7.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP7
            .Enabled = False
            rMsg = HAUSend(7)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnHDCP8_Click(sender As Object, e As EventArgs) Handles btnHDCP8.Click
        If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
        With btnHDCP8
            .Enabled = False
            rMsg = HAUSend(8)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' On entry the text of the up-down's edit box is selected so that typing replaces the number
    ''' instead of adding to it. This relies on the active control being this up-down and on its
    ''' second child control being a TextBox; if either is not so, the cast fails and the empty
    ''' Catch leaves the text unselected.
    ''' </summary>
    Private Sub numHDCPRetryCount5_Enter(sender As Object, e As EventArgs) Handles numHDCPRetryCount5.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box goes to the shared mNumericUpDownLostFocus helper, passing this control;
    ''' there is no LoadFlag check on this path.
    ''' </summary>
    Private Sub numHDCPRetryCount5_LostFocus(sender As Object, e As EventArgs) Handles numHDCPRetryCount5.LostFocus
        Call mNumericUpDownLostFocus(numHDCPRetryCount5)
    End Sub

    ''' <summary>
    ''' Each committed value change sends the new retry count right away, even if the Count option
    ''' is not the one checked.
    ''' </summary>
    Private Sub numHDCPRetryCount5_ValueChanged(sender As Object, e As EventArgs) Handles numHDCPRetryCount5.ValueChanged
        Dim vChannel As Integer
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_701, IXMETOR_502, IXMETOR_501
                    vChannel = 2
                Case Else
                    vChannel = 5
            End Select
            ' LoadFlag is set to InEvent for the length of the send so that every handler guarded
            ' by noEvent, including this one, ignores events raised meanwhile, such as those
            ' caused by disabling the box or by the send itself.
            LoadFlag = EnumLoadFlag.InEvent
            numHDCPRetryCount5.Enabled = False
            rMsg = SHRSend(vChannel, numHDCPRetryCount5.Value)
            ' The flag goes back to noEvent before focus returns to the box, so later user edits
            ' are handled again.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount5.Enabled = True
            numHDCPRetryCount5.Focus()
        Catch ex As Exception
            ' A failed send must also restore noEvent; otherwise LoadFlag would stay InEvent and
            ' every guarded handler on the form would stop sending.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount5.Enabled = True
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub numHDCPRetryCount6_Enter(sender As Object, e As EventArgs) Handles numHDCPRetryCount6.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub numHDCPRetryCount6_LostFocus(sender As Object, e As EventArgs) Handles numHDCPRetryCount6.LostFocus
        Call mNumericUpDownLostFocus(numHDCPRetryCount6)
    End Sub

    ''' <summary>
    ''' Same flow as the fifth-output count box: map the channel (4 on IXMETOR_702 and IXMETOR_502,
    ''' otherwise 6), block events with InEvent, send, and then restore the flag and focus.
    ''' </summary>
    Private Sub numHDCPRetryCount6_ValueChanged(sender As Object, e As EventArgs) Handles numHDCPRetryCount6.ValueChanged
        Dim vChannel As Integer
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            Select Case stMachineType
                Case IXMETOR_702, IXMETOR_502
                    vChannel = 4
                Case Else
                    vChannel = 6

            End Select
            LoadFlag = EnumLoadFlag.InEvent
            numHDCPRetryCount6.Enabled = False
            rMsg = SHRSend(vChannel, numHDCPRetryCount6.Value)
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount6.Enabled = True
            numHDCPRetryCount6.Focus()
        Catch ex As Exception
            ' Restores the flag and re-enables the box on failure, so neither the form's event
            ' handling nor this control stays locked after an error.
            LoadFlag = EnumLoadFlag.noEvent
            numHDCPRetryCount6.Enabled = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the edit text on entry, as for outputs five and six, with the same dependence on the
    ''' active control's second child being a TextBox.
    ''' </summary>
    Private Sub numHDCPRetryCount7_Enter(sender As Object, e As EventArgs) Handles numHDCPRetryCount7.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(Me.ActiveControl.Controls(1), System.Windows.Forms.TextBox).SelectAll()
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
