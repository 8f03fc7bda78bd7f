' Handles the form's controls for input channel 1 masking and auto-setup, and for output channels
' 2 to 4 resolution, monitor aspect, background colour, position and size. Each user edit becomes
' a device command through helpers such as SNMSend, SOTSend, SUMSend, SOPSend and SOSSend. The
' shared LoadFlag field coordinates them: a handler acts only while it is noEvent, switches it to
' InEvent or InLoad while it sends, and resets it afterwards, so values written into controls
' meanwhile do not trigger further sends. Channel numbers are 1-based in commands while the Output
' and gVideoInput arrays start at 0, so channel 2 maps to Output(1).
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.Drawing2D
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

    ''' <summary>
    ''' Sends all four channel-1 mask values together through SNMSend whenever the bottom mask is
    ''' edited; it acts only from the idle noEvent state, so a value written by code while another
    ''' handler holds LoadFlag is not sent back to the device.
    ''' </summary>
    Private Sub numInMaskBottom1_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskBottom1.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If

            ' InEvent stops every guarded ValueChanged handler, including this one, from sending
            ' again while the command is in flight.
            LoadFlag = EnumLoadFlag.InEvent

            ' Disabling blocks further edits during the send; a disabled control cannot keep
            ' focus, which is why Focus is called after re-enabling.
            numInMaskBottom1.Enabled = False

            SNMSend(1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1)

            LoadFlag = EnumLoadFlag.noEvent

            numInMaskBottom1.Enabled = True
            numInMaskBottom1.Focus()

        Catch ex As Exception
            ' On failure the flag and the control are restored so the form does not stay locked,
            ' but focus is not put back.
            LoadFlag = EnumLoadFlag.noEvent
            numInMaskBottom1.Enabled = True
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Copies the stored aspect and aspect-recovery settings of channel pCh into the given
    ''' controls, plus overscan only when gGIVFlag is True; pCh is 1-based, so channel 1 reads
    ''' gVideoInput.VideoInput(0). Setting SelectedIndex or Value can raise the controls' change
    ''' events, so callers move LoadFlag away from noEvent first, as btnInAuto1_Click does with
    ''' InLoad.
    ''' </summary>
    Public Sub LoadcmbInputAspect(pCh As Integer, pcmbInputAspect As ComboBox, pcmbAspectProcess As ComboBox, pnumOverScan As NumericUpDown)

        pcmbInputAspect.SelectedIndex = gVideoInput.VideoInput(pCh - 1).Aspect

        pcmbAspectProcess.SelectedIndex = gVideoInput.VideoInput(pCh - 1).AspectRecover

        ' When gGIVFlag is not True the overscan box keeps whatever value it already had.
        If gGIVFlag = True Then
            pnumOverScan.Value = gVideoInput.VideoInput(pCh - 1).OverScan
        End If

    End Sub
    Private Function IASSend(pCh As Integer, pPosH As NumericUpDown, pPosV As NumericUpDown, pSizeH As NumericUpDown, pSizeV As NumericUpDown,
    pMaskTop As NumericUpDown, pMaskLeft As NumericUpDown, pMaskRight As NumericUpDown, pMaskBottom As NumericUpDown,
    pcmbInputAspect As ComboBox, pcmbAspectProcess As ComboBox, pnumOverScan As NumericUpDown, pExecFlag As Boolean) As String
        IASSend = ""
        Try

            If pExecFlag = True Then

                ' Every command here uses the same mSendMessage arguments; each reply lands in the
                ' shared rMsg field and is overwritten by the next step.
                rMsg = mSendMessage("@IAS," & pCh, True, 3, False, True)
                ' InStr gives the 1-based position of "@ERR,1" or 0, so any reply containing that
                ' text, for example "xx@ERR,1", counts as failure: STR076 is shown in red on the
                ' status bar for 3000 ms and nothing is loaded.
                If InStr(rMsg, "@ERR,1", vbBinaryCompare) Then
                    frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                    Exit Function
                ElseIf rMsg = "" Then
                    Exit Function
                Else
                    IASSend = rMsg
                End If

            End If

            ' These three replies are not inspected; the aspect controls are filled next from
            ' gVideoInput, not from rMsg.
            rMsg = mSendMessage("@GAP", True, 3, False, True)
            rMsg = mSendMessage("@GAR", True, 3, False, True)
            rMsg = mSendMessage("@GOV", True, 3, False, True)

            LoadcmbInputAspect(pCh, pcmbInputAspect, pcmbAspectProcess, pnumOverScan)

            ' Position, size and masking follow one pattern: query, stop at the first reply
            ' containing "@ERR,1", otherwise load that group of controls. A failure at @GNS
            ' therefore leaves the position boxes refreshed while size and masking keep their old
            ' values.
            rMsg = mSendMessage("@GNP", True, 3, False, True)
            If InStr(rMsg, "@ERR,1", vbBinaryCompare) Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            Else
                LoadInputPosition(pCh, pPosH, pPosV)
            End If

            rMsg = mSendMessage("@GNS", True, 3, False, True)
            If InStr(rMsg, "@ERR,1", vbBinaryCompare) Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            Else
                LoadInputSize(pCh, pSizeH, pSizeV)
            End If

            ' Only the masking query carries the channel number; the position and size queries are
            ' sent without it.
            rMsg = mSendMessage("@GNM," & pCh, True, 3, False, True)
            If InStr(rMsg, "@ERR,1", vbBinaryCompare) Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                Exit Function
            Else
                LoadInputMasking(pCh, pMaskTop, pMaskLeft, pMaskRight, pMaskBottom)
            End If

        Catch ex As Exception
            ' Exceptions reach only the console; the function returns whatever result had been set
            ' before the failure.
            Console.WriteLine("IASSend Error !!! = " & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Runs the auto-setup for input channel 1 after three gates: the form must be idle,
    ''' gTimeOutFlag must not be set (a critical STR003 box is shown instead), and the user must
    ''' confirm STR041 with OK.
    ''' </summary>
    Private Sub btnInAuto1_Click(sender As Object, e As EventArgs) Handles btnInAuto1.Click
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If

            If gTimeOutFlag = True Then
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            If MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = vbCancel Then
                Exit Sub
            End If

            ' InLoad keeps the ValueChanged handlers of the channel-1 boxes from sending commands
            ' while IASSend refills them.
            LoadFlag = EnumLoadFlag.InLoad

            btnInAuto1.Enabled = False

            ' pExecFlag True makes IASSend issue @IAS before reloading; its result replaces the
            ' shared rMsg.
            rMsg = IASSend(1, numInPosH1, numInPosV1, numInSizeH1, numInSizeV1, numInMaskTop1, numInMaskLeft1, numInMaskRight1, numInMaskBottom1, cmbInputAspect1, cmbAspectProcess1, numOverScan1, True)

            ' IASSend returns text only after a successful @IAS, so on an error or empty reply
            ' this dialog is skipped and only IASSend's status-bar message, if any, is shown.
            If InStr(rMsg, "@IAS", vbBinaryCompare) Then
                ' 入力アスペクトとｱｽﾍﾟｸﾄ処理のセットが行われました
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            End If

            btnInAuto1.Enabled = True
            LoadFlag = EnumLoadFlag.noEvent

        Catch ex As Exception
            Console.WriteLine("btnInAuto1 Error !!! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While idle, arrow keys are marked handled so they cannot step the selection and trigger a
    ''' resolution send; other keys pass through, and during a load nothing is intercepted.
    ''' </summary>
    Private Sub cmbResolution2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbResolution2.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' While idle, the wheel event is marked handled so scrolling over the box cannot change the
    ''' resolution.
    ''' </summary>
    Private Sub cmbResolution2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbResolution2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            ' The cast works when WinForms delivers HandledMouseEventArgs; a failed cast is
            ' swallowed by the empty Catch.
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A selection is sent through SOTSend only when the form is idle and Output(0).FrameLock is 0;
    ''' otherwise the new entry stays on screen with no command sent. SOTSend also receives the
    ''' resolution label and channel 2's position, size and mask boxes.
    ''' </summary>
    Private Sub cmbResolution2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResolution2.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            If Output(0).FrameLock = 0 Then
                ' InLoad rather than InEvent is used, so the numeric boxes' Validating handlers
                ' let focus move during the send, while their ValueChanged handlers still stay
                ' silent.
                LoadFlag = EnumLoadFlag.InLoad

                cmbResolution2.Enabled = False

                SOTSend(2, cmbResolution2, lblResolution2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2)

                cmbResolution2.Enabled = True
                LoadFlag = EnumLoadFlag.noEvent
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same arrow-key suppression as cmbResolution2, applied to the channel 3 box.
    ''' </summary>
    Private Sub cmbResolution3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbResolution3.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmbResolution3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbResolution3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 3 version of the resolution send; the lock test reads Output(0) here as well.
    ''' </summary>
    Private Sub cmbResolution3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResolution3.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            If Output(0).FrameLock = 0 Then
                LoadFlag = EnumLoadFlag.InLoad

                cmbResolution3.Enabled = False

                SOTSend(3, cmbResolution3, lblResolution3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3)

                cmbResolution3.Enabled = True
                LoadFlag = EnumLoadFlag.noEvent
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same arrow-key suppression for the channel 4 resolution box.
    ''' </summary>
    Private Sub cmbResolution4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbResolution4.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmbResolution4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbResolution4.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel 4 version of the resolution send, under the same Output(0).FrameLock condition.
    ''' </summary>
    Private Sub cmbResolution4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResolution4.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            If Output(0).FrameLock = 0 Then
                LoadFlag = EnumLoadFlag.InLoad

                cmbResolution4.Enabled = False

                SOTSend(4, cmbResolution4, lblResolution4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4)

                cmbResolution4.Enabled = True
                LoadFlag = EnumLoadFlag.noEvent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks arrow keys on the monitor-aspect box while idle, as the resolution boxes do.
    ''' </summary>
    Private Sub cmbMonitorAspect2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMonitorAspect2.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmbMonitorAspect2_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMonitorAspect2.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends output 2's monitor aspect through SUMSend; unlike the resolution handlers it leaves
    ''' LoadFlag at noEvent and ignores FrameLock, and the reply stored in rMsg is not examined.
    ''' </summary>
    Private Sub cmbMonitorAspect2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonitorAspect2.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            cmbMonitorAspect2.Enabled = False

            ' Only the combo is disabled, so other controls stay usable while the command runs.
            rMsg = SUMSend(2, cmbMonitorAspect2)

            cmbMonitorAspect2.Enabled = True
        End If
    End Sub
    Private Sub cmbMonitorAspect3_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMonitorAspect3.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmbMonitorAspect3_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMonitorAspect3.MouseWheel
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMonitorAspect3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonitorAspect3.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            cmbMonitorAspect3.Enabled = False

            rMsg = SUMSend(3, cmbMonitorAspect3)

            cmbMonitorAspect3.Enabled = True
        End If
    End Sub
    Private Sub cmbMonitorAspect4_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMonitorAspect4.KeyDown
        If LoadFlag = EnumLoadFlag.noEvent AndAlso (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right)) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This handler does not test LoadFlag, so on the channel 4 aspect box the wheel is suppressed
    ''' in every state, unlike channels 2 and 3.
    ''' </summary>
    Private Sub cmbMonitorAspect4_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbMonitorAspect4.MouseWheel
        Try
            CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbMonitorAspect4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMonitorAspect4.SelectedIndexChanged
        If LoadFlag = EnumLoadFlag.noEvent Then
            cmbMonitorAspect4.Enabled = False

            rMsg = SUMSend(4, cmbMonitorAspect4)

            cmbMonitorAspect4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs SetBackColor for output 2 with its preview box, only when idle; the button is disabled
    ''' until the call returns so it cannot be pressed again meanwhile.
    ''' </summary>
    Private Sub btnBackColor2_Click(sender As Object, e As EventArgs) Handles btnBackColor2.Click
        If LoadFlag = EnumLoadFlag.noEvent Then
            btnBackColor2.Enabled = False

            SetBackColor(2, picBackColor2)

            btnBackColor2.Enabled = True
        End If
    End Sub

    Private Sub btnBackColor3_Click(sender As Object, e As EventArgs) Handles btnBackColor3.Click
        If LoadFlag = EnumLoadFlag.noEvent Then
            btnBackColor3.Enabled = False

            SetBackColor(3, picBackColor3)

            btnBackColor3.Enabled = True
        End If
    End Sub

    Private Sub btnBackColor4_Click(sender As Object, e As EventArgs) Handles btnBackColor4.Click
        If LoadFlag = EnumLoadFlag.noEvent Then
            btnBackColor4.Enabled = False

            SetBackColor(4, picBackColor4)

            btnBackColor4.Enabled = True
        End If
    End Sub

#Region "マウスホイール操作抑制対応"
    ''' <summary>
    ''' Selects all text in the focused NumericUpDown's edit box, its child at index 1 in the
    ''' standard WinForms layout, so typing replaces the value rather than inserting into it. It
    ''' reads ActiveControl, not sender, and any failed lookup or cast is ignored.
    ''' </summary>
    Private Sub NumPosH2_Enter(sender As Object, e As EventArgs) Handles NumPosH2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Calls SetValueOutputPosH for output 2 on every focus gain, whatever the LoadFlag state.
    ''' </summary>
    Private Sub NumPosH2_GotFocus(sender As Object, e As EventArgs) Handles NumPosH2.GotFocus
        SetValueOutputPosH(2)
    End Sub

    Private Sub NumPosH2_LostFocus(sender As Object, e As EventArgs) Handles NumPosH2.LostFocus
        mNumericUpDownLostFocus(NumPosH2)
    End Sub

    ''' <summary>
    ''' Blocks the wheel only while a load or send is in progress; when idle, wheel steps change the
    ''' value and fire ValueChanged normally. The TypeOf test avoids a cast failure when the
    ''' arguments are some other type.
    ''' </summary>
    Private Sub NumPosH2_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosH2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cancelling validation during InEvent keeps focus from leaving the box while its position
    ''' command is being sent; InLoad and noEvent let focus move.
    ''' </summary>
    Private Sub NumPosH2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosH2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the new horizontal position in Output(1), the slot for channel 2, then sends both
    ''' channel-2 position boxes through SOPSend, so the unchanged vertical value goes out with it.
    ''' </summary>
    Private Sub NumH2_ValueChanged(sender As Object, e As EventArgs) Handles NumPosH2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosH2.Enabled = False

            ' CInt rounds the Decimal to the nearest integer with halves going to the even number,
            ' so 10.5 becomes 10 and 11.5 becomes 12.
            Output(1).PosH = CInt(NumPosH2.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(2, NumPosH2, NumPosV2)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosH2.Enabled = True
            ' Disabling had moved focus away, so it is put back once the box is enabled again; the
            ' SOPSend reply in rMsg is not checked.
            NumPosH2.Focus()

        Catch ex As Exception
            ' Restores the idle state after an exception so later edits still reach the device.
            LoadFlag = EnumLoadFlag.noEvent
            NumPosH2.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumPosH3_Enter(sender As Object, e As EventArgs) Handles NumPosH3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Channel 3 counterpart of the position focus helper, also called in every LoadFlag state.
    ''' </summary>
    Private Sub NumPosH3_GotFocus(sender As Object, e As EventArgs) Handles NumPosH3.GotFocus
        SetValueOutputPosH(3)
    End Sub

    Private Sub NumPosH3_LostFocus(sender As Object, e As EventArgs) Handles NumPosH3.LostFocus
        mNumericUpDownLostFocus(NumPosH3)
    End Sub

    Private Sub NumPosH3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosH3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumPosH3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosH3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Output(2) holds channel 3; SOPSend receives channel 3's H and V boxes, following the same
    ''' guard, disable and refocus order as channel 2.
    ''' </summary>
    Private Sub NumH3_ValueChanged(sender As Object, e As EventArgs) Handles NumPosH3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosH3.Enabled = False

            Output(2).PosH = CInt(NumPosH3.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(3, NumPosH3, NumPosV3)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosH3.Enabled = True
            NumPosH3.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosH3.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumPosH4_Enter(sender As Object, e As EventArgs) Handles NumPosH4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Channel 4 counterpart, calling SetValueOutputPosH(4) on each focus gain.
    ''' </summary>
    Private Sub NumPosH4_GotFocus(sender As Object, e As EventArgs) Handles NumPosH4.GotFocus
        SetValueOutputPosH(4)
    End Sub

    Private Sub NumPosH4_LostFocus(sender As Object, e As EventArgs) Handles NumPosH4.LostFocus
        mNumericUpDownLostFocus(NumPosH4)
    End Sub

    Private Sub NumPosH4_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosH4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumPosH4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosH4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Output(3) holds channel 4; the H/V pair of channel 4 is sent together.
    ''' </summary>
    Private Sub NumH4_ValueChanged(sender As Object, e As EventArgs) Handles NumPosH4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosH4.Enabled = False

            Output(3).PosH = CInt(NumPosH4.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(4, NumPosH4, NumPosV4)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosH4.Enabled = True
            NumPosH4.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosH4.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumPosV2_Enter(sender As Object, e As EventArgs) Handles NumPosV2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub NumPosV2_GotFocus(sender As Object, e As EventArgs) Handles NumPosV2.GotFocus
        SetValueOutputPosV(2)
    End Sub

    Private Sub NumPosV2_LostFocus(sender As Object, e As EventArgs) Handles NumPosV2.LostFocus
        mNumericUpDownLostFocus(NumPosV2)
    End Sub

    Private Sub NumPosV2_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosV2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumPosV2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosV2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Vertical counterpart of NumH2_ValueChanged: it updates Output(1).PosV and sends the same H/V
    ''' pair, so an edit in either box produces an identical SOPSend call.
    ''' </summary>
    Private Sub NumV2_ValueChanged(sender As Object, e As EventArgs) Handles NumPosV2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosV2.Enabled = False

            Output(1).PosV = CInt(NumPosV2.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(2, NumPosH2, NumPosV2)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosV2.Enabled = True
            NumPosV2.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosV2.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumPosV3_Enter(sender As Object, e As EventArgs) Handles NumPosV3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub NumPosV3_GotFocus(sender As Object, e As EventArgs) Handles NumPosV3.GotFocus
        SetValueOutputPosV(3)
    End Sub

    Private Sub NumPosV3_LostFocus(sender As Object, e As EventArgs) Handles NumPosV3.LostFocus
        mNumericUpDownLostFocus(NumPosV3)
    End Sub

    Private Sub NumPosV3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosV3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumPosV3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosV3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Stores channel 3's vertical position in Output(2).PosV before sending both channel-3
    ''' position boxes.
    ''' </summary>
    Private Sub NumV3_ValueChanged(sender As Object, e As EventArgs) Handles NumPosV3.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosV3.Enabled = False

            Output(2).PosV = CInt(NumPosV3.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(3, NumPosH3, NumPosV3)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosV3.Enabled = True
            NumPosV3.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosV3.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumPosV4_Enter(sender As Object, e As EventArgs) Handles NumPosV4.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub NumPosV4_GotFocus(sender As Object, e As EventArgs) Handles NumPosV4.GotFocus
        SetValueOutputPosV(4)
    End Sub

    Private Sub NumPosV4_LostFocus(sender As Object, e As EventArgs) Handles NumPosV4.LostFocus
        mNumericUpDownLostFocus(NumPosV4)
    End Sub

    Private Sub NumPosV4_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumPosV4.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumPosV4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumPosV4.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Stores channel 4's vertical position in Output(3).PosV before sending both channel-4
    ''' position boxes.
    ''' </summary>
    Private Sub NumV4_ValueChanged(sender As Object, e As EventArgs) Handles NumPosV4.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumPosV4.Enabled = False

            Output(3).PosV = CInt(NumPosV4.Value)
            ' @SOPコマンド送信
            rMsg = SOPSend(4, NumPosH4, NumPosV4)

            LoadFlag = EnumLoadFlag.noEvent

            NumPosV4.Enabled = True
            NumPosV4.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumPosV4.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumSizeH2_Enter(sender As Object, e As EventArgs) Handles NumSizeH2.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Unlike NumSizeH3_GotFocus and the position boxes' handlers, this one calls its helper only
    ''' while idle, so focus changes during a load or send skip SetValueOutputSizeH.
    ''' </summary>
    Private Sub NumSizeH2_GotFocus(sender As Object, e As EventArgs) Handles NumSizeH2.GotFocus
        If LoadFlag = EnumLoadFlag.noEvent Then
            SetValueOutputSizeH(2)
        End If
    End Sub

    Private Sub NumSizeH2_LostFocus(sender As Object, e As EventArgs) Handles NumSizeH2.LostFocus
        mNumericUpDownLostFocus(NumSizeH2)
    End Sub

    Private Sub NumSizeH2_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSizeH2.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    Private Sub NumSizeH2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumSizeH2.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the width in Output(1).SizeH and sends both channel-2 size boxes through SOSSend; the
    ''' guard, disable and refocus order matches the position handlers.
    ''' </summary>
    Private Sub NumSizeH2_ValueChanged(sender As Object, e As EventArgs) Handles NumSizeH2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then
                Exit Sub
            End If
            LoadFlag = EnumLoadFlag.InEvent

            NumSizeH2.Enabled = False

            ' CInt applies the same round-half-to-even rule as for positions.
            Output(1).SizeH = CInt(NumSizeH2.Value)
            ' @SOSコマンド送信
            rMsg = SOSSend(2, NumSizeH2, NumSizeV2)

            LoadFlag = EnumLoadFlag.noEvent

            NumSizeH2.Enabled = True
            NumSizeH2.Focus()

        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            NumSizeH2.Enabled = True
        End Try
    End Sub
#Region "マウスホイール操作抑制対応"
    Private Sub NumSizeH3_Enter(sender As Object, e As EventArgs) Handles NumSizeH3.Enter
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            CType(ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Calls SetValueOutputSizeH(3) on every focus gain, with no LoadFlag test.
    ''' </summary>
    Private Sub NumSizeH3_GotFocus(sender As Object, e As EventArgs) Handles NumSizeH3.GotFocus
        SetValueOutputSizeH(3)
    End Sub

    Private Sub NumSizeH3_LostFocus(sender As Object, e As EventArgs) Handles NumSizeH3.LostFocus
        mNumericUpDownLostFocus(NumSizeH3)
    End Sub

    ''' <summary>
    ''' As with the other boxes, the wheel is blocked only while LoadFlag is not noEvent.
    ''' </summary>
    Private Sub NumSizeH3_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumSizeH3.MouseWheel
        If LoadFlag <> EnumLoadFlag.noEvent Then
            If TypeOf e Is System.Windows.Forms.HandledMouseEventArgs Then CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps focus in channel 3's width box while any handler holds InEvent, matching the other
    ''' numeric boxes.
    ''' </summary>
    Private Sub NumSizeH3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NumSizeH3.Validating
        If LoadFlag = EnumLoadFlag.InEvent Then
            e.Cancel = True
        End If
    End Sub

End Class
End Namespace
