' Keeps each numbered row of network send settings on the form consistent as the user changes two
' combo boxes per row: a LAN function selector and a PJLink selector, each using index 0 or 1. A
' row has four address octet boxes, a port box and a password box, and the SelectedIndexChanged
' handlers enable or disable them; the PJLink handlers also write the port value 4352 when index 1
' is chosen. For rows 1, 2, 6, 7 and 8 the LAN function handler calls the row's PJLink handler
' first, so the PJLink rules run before the row-wide enable or disable. Every SelectedIndexChanged
' handler here begins by passing DiffFlag and btnApply to mSetDiffFlag. The KeyDown and MouseWheel
' handlers mark arrow keys and wheel turns as handled, so those inputs do not move a combo's
' selection.
Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing.Drawing2D
Namespace TordaFen
Partial Public Class frmIP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Updates row 6 when its LAN function changes. Index 0 disables the whole row. Index 1 enables
    ''' the address octets and the PJLink selector, and leaves the port and password boxes as the
    ''' chained PJLink handler set them.
    ''' </summary>
    Private Sub cmbLAN_Func6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func6.SelectedIndexChanged
        ' There is no LoadFlag check here, so this runs on any index change, including changes
        ' made in code. Because the chained PJLink handler also calls mSetDiffFlag, a single
        ' change here reaches it twice.
        mSetDiffFlag(DiffFlag, btnApply)
        ' This call must come before the Select below. The PJLink handler reads
        ' cmbLAN_Func6.SelectedIndex, which already holds the new value, and it may reset
        ' txSendPort6.Text to 4352. Case 0 then overrides whatever enable states it set.
        cmbPJLink6_SelectedIndexChanged(sender, e)

        ' Any other index, such as -1 when nothing is selected, matches no case, so the enable
        ' states stay as the PJLink handler left them.
        Select Case cmbLAN_Func6.SelectedIndex
            ' Disables the port and password boxes as well, even if the PJLink handler has just
            ' enabled one of them. For example, with PJLink index 0 the port box is briefly
            ' enabled and then disabled again here.
            Case Is = 0
                txSendIp61.Enabled = False
                txSendIp62.Enabled = False
                txSendIp63.Enabled = False
                txSendIp64.Enabled = False
                cmbPJLink6.Enabled = False
                txSendPort6.Enabled = False
                txPass6.Enabled = False
            ' Port and password are not touched here. With PJLink index 1 the earlier call has
            ' already disabled the port, set it to 4352 and enabled the password; with PJLink
            ' index 0 it has enabled the port and disabled the password.
            Case Is = 1
                txSendIp61.Enabled = True
                txSendIp62.Enabled = True
                txSendIp63.Enabled = True
                txSendIp64.Enabled = True
                cmbPJLink6.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Before LoadFlag reaches CompleteMakeControl it returns early, so arrow keys still reach the
    ''' combo. After that, Up, Down, Left and Right are marked handled so they cannot change the LAN
    ''' function. The empty Catch discards any exception.
    ''' </summary>
    Private Sub cmbLAN_Func7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func7.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Marks the wheel event as handled so scrolling over the combo does not change its selection.
    ''' If e is not a HandledMouseEventArgs, the cast throws and the empty Catch ignores it, so the
    ''' wheel then behaves normally.
    ''' </summary>
    Private Sub cmbLAN_Func7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row 7 version of the row 6 logic: the chained PJLink 7 handler decides port and password
    ''' first, then index 0 disables the whole row, and index 1 re-enables only the octets and
    ''' cmbPJLink7.
    ''' </summary>
    Private Sub cmbLAN_Func7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func7.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink7_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func7.SelectedIndex
            Case Is = 0
                txSendIp71.Enabled = False
                txSendIp72.Enabled = False
                txSendIp73.Enabled = False
                txSendIp74.Enabled = False
                cmbPJLink7.Enabled = False
                txSendPort7.Enabled = False
                txPass7.Enabled = False
            ' txSendPort7 and txPass7 keep the states that cmbPJLink7_SelectedIndexChanged just
            ' gave them.
            Case Is = 1
                txSendIp71.Enabled = True
                txSendIp72.Enabled = True
                txSendIp73.Enabled = True
                txSendIp74.Enabled = True
                cmbPJLink7.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same load-gated arrow-key suppression, applied to the row 8 LAN function combo.
    ''' </summary>
    Private Sub cmbLAN_Func8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func8.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same wheel suppression for row 8, with cast failures swallowed.
    ''' </summary>
    Private Sub cmbLAN_Func8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row 8 version: mSetDiffFlag, then the PJLink 8 rules, then the row-wide switch on
    ''' cmbLAN_Func8.
    ''' </summary>
    Private Sub cmbLAN_Func8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func8.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink8_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func8.SelectedIndex
            Case Is = 0
                txSendIp81.Enabled = False
                txSendIp82.Enabled = False
                txSendIp83.Enabled = False
                txSendIp84.Enabled = False
                cmbPJLink8.Enabled = False
                txSendPort8.Enabled = False
                txPass8.Enabled = False
            ' As in rows 6 and 7, the port and password boxes are left to the chained PJLink
            ' handler.
            Case Is = 1
                txSendIp81.Enabled = True
                txSendIp82.Enabled = True
                txSendIp83.Enabled = True
                txSendIp84.Enabled = True
                cmbPJLink8.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Arrow-key suppression for the row 1 PJLink combo, active only once LoadFlag equals
    ''' CompleteMakeControl.
    ''' </summary>
    Private Sub cmbPJLink1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stops the wheel from changing the row 1 PJLink choice.
    ''' </summary>
    Private Sub cmbPJLink1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets the row 1 port and password boxes from the PJLink choice and the row's LAN function. It
    ''' is also called directly by cmbLAN_Func1_SelectedIndexChanged with that handler's sender and
    ''' e, which this method ignores.
    ''' </summary>
    Private Sub cmbPJLink1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink1.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        ' An index outside 0 and 1 changes nothing beyond the mSetDiffFlag call above.
        Select Case cmbPJLink1.SelectedIndex
            ' Index 0 lets the user type a port and disables the password, whatever the LAN
            ' function is. If the LAN function is 0, the LAN handler disables the port again
            ' afterwards.
            Case Is = 0
                txSendPort1.Enabled = True
                txPass1.Enabled = False

            ' In both branches below, index 1 locks the port and overwrites its text with 4352, so
            ' any port the user typed is lost. Only the password's enable state depends on the LAN
            ' function.
            Case Is = 1
                ' LAN function 0 keeps the password disabled. This branch is taken when this
                ' handler runs from the LAN function handler just before it disables the row.
                If cmbLAN_Func1.SelectedIndex = 0 Then
                    txSendPort1.Enabled = False
                    txSendPort1.Text = CStr(4352)
                    txPass1.Enabled = False
                Else
                    txSendPort1.Enabled = False
                    txSendPort1.Text = CStr(4352)
                    txPass1.Enabled = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Row 2 PJLink combo arrow-key suppression, gated on LoadFlag like the others.
    ''' </summary>
    Private Sub cmbPJLink2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 2 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 2 copy of the PJLink rule: index 0 frees the port, and index 1 fixes it at 4352 and
    ''' enables the password only when cmbLAN_Func2 is not at index 0.
    ''' </summary>
    Private Sub cmbPJLink2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink2.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink2.SelectedIndex
            Case Is = 0
                txSendPort2.Enabled = True
                txPass2.Enabled = False
            Case Is = 1
                ' This reads the current LAN function, so the result depends on which handler
                ' called this one.
                If cmbLAN_Func2.SelectedIndex = 0 Then
                    txSendPort2.Enabled = False
                    txSendPort2.Text = CStr(4352)
                    txPass2.Enabled = False
                Else
                    txSendPort2.Enabled = False
                    txSendPort2.Text = CStr(4352)
                    txPass2.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 3 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink3.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 3 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink3_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink3.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 3 copy of the PJLink rule, reading cmbLAN_Func3. No LAN function 3 handler appears among
    ''' these methods, so this runs only when cmbPJLink3 itself changes.
    ''' </summary>
    Private Sub cmbPJLink3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink3.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink3.SelectedIndex
            Case Is = 0
                txSendPort3.Enabled = True
                txPass3.Enabled = False
            Case Is = 1
                ' For example, with LAN function 1 and PJLink 1 the result is port disabled with
                ' text 4352 and password enabled.
                If cmbLAN_Func3.SelectedIndex = 0 Then
                    txSendPort3.Enabled = False
                    txSendPort3.Text = CStr(4352)
                    txPass3.Enabled = False
                Else
                    txSendPort3.Enabled = False
                    txSendPort3.Text = CStr(4352)
                    txPass3.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row 4 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink4.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 4 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink4.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 4 copy of the PJLink rule, reading cmbLAN_Func4 to decide the password box.
    ''' </summary>
    Private Sub cmbPJLink4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink4.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink4.SelectedIndex
            Case Is = 0
                txSendPort4.Enabled = True
                txPass4.Enabled = False
            Case Is = 1
                If cmbLAN_Func4.SelectedIndex = 0 Then
                    txSendPort4.Enabled = False
                    txSendPort4.Text = CStr(4352)
                    txPass4.Enabled = False
                Else
                    txSendPort4.Enabled = False
                    txSendPort4.Text = CStr(4352)
                    txPass4.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row 5 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink5.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 5 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink5_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink5.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 5 copy of the PJLink rule, reading cmbLAN_Func5 to decide the password box.
    ''' </summary>
    Private Sub cmbPJLink5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink5.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink5.SelectedIndex
            Case Is = 0
                txSendPort5.Enabled = True
                txPass5.Enabled = False
            Case Is = 1
                If cmbLAN_Func5.SelectedIndex = 0 Then
                    txSendPort5.Enabled = False
                    txSendPort5.Text = CStr(4352)
                    txPass5.Enabled = False
                Else
                    txSendPort5.Enabled = False
                    txSendPort5.Text = CStr(4352)
                    txPass5.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row 6 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink6.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 6 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink6_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink6.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 6 PJLink rule. cmbLAN_Func6_SelectedIndexChanged calls this directly and relies on it
    ''' alone for the port and password states when the LAN function is 1.
    ''' </summary>
    Private Sub cmbPJLink6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink6.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink6.SelectedIndex
            Case Is = 0
                txSendPort6.Enabled = True
                txPass6.Enabled = False
            Case Is = 1
                If cmbLAN_Func6.SelectedIndex = 0 Then
                    txSendPort6.Enabled = False
                    txSendPort6.Text = CStr(4352)
                    txPass6.Enabled = False
                Else
                    txSendPort6.Enabled = False
                    txSendPort6.Text = CStr(4352)
                    txPass6.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Row 7 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink7.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 7 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink7_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink7.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 7 PJLink rule, also driven from cmbLAN_Func7_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbPJLink7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink7.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink7.SelectedIndex
            Case Is = 0
                txSendPort7.Enabled = True
                txPass7.Enabled = False
            Case Is = 1
                If cmbLAN_Func7.SelectedIndex = 0 Then
                    txSendPort7.Enabled = False
                    txSendPort7.Text = CStr(4352)
                    txPass7.Enabled = False
                Else
                    txSendPort7.Enabled = False
                    txSendPort7.Text = CStr(4352)
                    txPass7.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 8 PJLink combo arrow-key suppression.
    ''' </summary>
    Private Sub cmbPJLink8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbPJLink8.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 8 PJLink wheel suppression.
    ''' </summary>
    Private Sub cmbPJLink8_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPJLink8.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 8 PJLink rule, also driven from cmbLAN_Func8_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbPJLink8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPJLink8.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbPJLink8.SelectedIndex
            Case Is = 0
                txSendPort8.Enabled = True
                txPass8.Enabled = False
            Case Is = 1
                If cmbLAN_Func8.SelectedIndex = 0 Then
                    txSendPort8.Enabled = False
                    txSendPort8.Text = CStr(4352)
                    txPass8.Enabled = False
                Else
                    txSendPort8.Enabled = False
                    txSendPort8.Text = CStr(4352)
                    txPass8.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 1 LAN function arrow-key suppression, active only after loading completes.
    ''' </summary>
    Private Sub cmbLAN_Func1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func1.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 1 LAN function wheel suppression.
    ''' </summary>
    Private Sub cmbLAN_Func1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func1.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row 1 LAN function handler. It chains to the PJLink 1 handler like rows 6 to 8, but for
    ''' index 1 it then sets the port and password states again itself.
    ''' </summary>
    Private Sub cmbLAN_Func1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func1.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        ' Runs first so that, with PJLink index 1, txSendPort1.Text is reset to 4352 even when the
        ' LAN function is being turned off.
        cmbPJLink1_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func1.SelectedIndex
            Case Is = 0
                txSendIp11.Enabled = False
                txSendIp12.Enabled = False
                txSendIp13.Enabled = False
                txSendIp14.Enabled = False
                cmbPJLink1.Enabled = False
                txSendPort1.Enabled = False
                txPass1.Enabled = False
            ' The port and password are decided again here rather than left to the chained call.
            ' The results match for PJLink 0 and 1, but for PJLink -1 the Else branch enables the
            ' port, where the chained call would have left it unchanged.
            Case Is = 1
                txSendIp11.Enabled = True
                txSendIp12.Enabled = True
                txSendIp13.Enabled = True
                txSendIp14.Enabled = True
                cmbPJLink1.Enabled = True
                ' For example, with PJLink at 1: the port is disabled (already 4352 from the
                ' chained call) and the password is enabled. With PJLink at 0: the port is enabled
                ' and the password is disabled.
                If cmbPJLink1.SelectedIndex = 1 Then
                    txSendPort1.Enabled = False
                    txPass1.Enabled = True
                Else
                    txSendPort1.Enabled = True
                    txPass1.Enabled = False
                End If
        End Select

    End Sub

    Private Sub cmbLAN_Func2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func2.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbLAN_Func2_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func2.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row 2 LAN function handler. It follows the same order as row 1: mSetDiffFlag, the chained
    ''' PJLink 2 handler, then an explicit port and password decision for index 1.
    ''' </summary>
    Private Sub cmbLAN_Func2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func2.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)
        cmbPJLink2_SelectedIndexChanged(sender, e)

        Select Case cmbLAN_Func2.SelectedIndex
            Case Is = 0
                txSendIp21.Enabled = False
                txSendIp22.Enabled = False
                txSendIp23.Enabled = False
                txSendIp24.Enabled = False
                cmbPJLink2.Enabled = False
                txSendPort2.Enabled = False
                txPass2.Enabled = False
            Case Is = 1
                txSendIp21.Enabled = True
                txSendIp22.Enabled = True
                txSendIp23.Enabled = True
                txSendIp24.Enabled = True
                cmbPJLink2.Enabled = True
                ' Any PJLink index other than 1, including -1, enables the port and disables the
                ' password.
                If cmbPJLink2.SelectedIndex = 1 Then
                    txSendPort2.Enabled = False
                    txPass2.Enabled = True
                Else
                    txSendPort2.Enabled = True
                    txPass2.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 12 LAN function arrow-key suppression.
    ''' </summary>
    Private Sub cmbLAN_Func12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func12.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 12 LAN function wheel suppression.
    ''' </summary>
    Private Sub cmbLAN_Func12_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func12.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 12 LAN function handler. No PJLink handler is called here, so choosing index 1 never
    ''' rewrites txSendPort12.Text; only the enable states follow cmbPJLink12.
    ''' </summary>
    Private Sub cmbLAN_Func12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func12.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbLAN_Func12.SelectedIndex
            Case Is = 0
                txSendIp121.Enabled = False
                txSendIp122.Enabled = False
                txSendIp123.Enabled = False
                txSendIp124.Enabled = False
                cmbPJLink12.Enabled = False
                txSendPort12.Enabled = False
                txPass12.Enabled = False
            Case Is = 1
                txSendIp121.Enabled = True
                txSendIp122.Enabled = True
                txSendIp123.Enabled = True
                txSendIp124.Enabled = True
                cmbPJLink12.Enabled = True
                ' The port is locked only when PJLink is 1; any other PJLink index leaves the port
                ' editable and the password disabled.
                If cmbPJLink12.SelectedIndex = 1 Then
                    txSendPort12.Enabled = False
                    txPass12.Enabled = True
                Else
                    txSendPort12.Enabled = True
                    txPass12.Enabled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Row 9 LAN function arrow-key suppression.
    ''' </summary>
    Private Sub cmbLAN_Func9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func9.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 9 LAN function wheel suppression.
    ''' </summary>
    Private Sub cmbLAN_Func9_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func9.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 9 LAN function handler, shaped like row 12: no chained PJLink call, so the port text is
    ''' kept and only the enable states change.
    ''' </summary>
    Private Sub cmbLAN_Func9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLAN_Func9.SelectedIndexChanged
        mSetDiffFlag(DiffFlag, btnApply)

        Select Case cmbLAN_Func9.SelectedIndex
            Case Is = 0
                txSendIp91.Enabled = False
                txSendIp92.Enabled = False
                txSendIp93.Enabled = False
                txSendIp94.Enabled = False
                cmbPJLink9.Enabled = False
                txSendPort9.Enabled = False
                txPass9.Enabled = False
            Case Is = 1
                txSendIp91.Enabled = True
                txSendIp92.Enabled = True
                txSendIp93.Enabled = True
                txSendIp94.Enabled = True
                cmbPJLink9.Enabled = True
                ' For example, with PJLink 9 at index 1, the port is disabled and the password is
                ' enabled, but the port text keeps whatever value it already held.
                If cmbPJLink9.SelectedIndex = 1 Then
                    txSendPort9.Enabled = False
                    txPass9.Enabled = True
                Else
                    txSendPort9.Enabled = True
                    txPass9.Enabled = False
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Row 11 LAN function arrow-key suppression, gated on LoadFlag.
    ''' </summary>
    Private Sub cmbLAN_Func11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLAN_Func11.KeyDown
        Try
            If LoadFlag <> LoadStatus.CompleteMakeControl Then Exit Sub

            If ((e.KeyCode = Keys.Up) Or (e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Left) Or (e.KeyCode = Keys.Right)) Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Row 11 LAN function wheel suppression; a failed cast is swallowed like the others.
    ''' </summary>
    Private Sub cmbLAN_Func11_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbLAN_Func11.MouseWheel
        Try
            CType(e, HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
