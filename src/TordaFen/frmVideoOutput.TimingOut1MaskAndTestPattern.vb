' Lets the user edit the four masking edges of output channel 1, run automatic output sizing, and
' pick a test pattern and scroll mode, sending each change to the device as a text command. Every
' handler is gated by the shared LoadFlag, and only sends while it is done. A send sets it to
' running so that the Validating, ValueChanged and wheel handlers stay idle until the reply is in.
' The GotFocus handlers recompute each edge's Minimum and Maximum from the opposite edge, the
' output position and size, and the resolution table. The device reply is kept in the shared rMsg,
' which each later send overwrites.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Namespace TordaFen
Partial Public Class frmVideoOutput
	Inherits System.Windows.Forms.Form
	
	
	Private Function SOMSend(ByVal pOutCh As Integer, ByVal pMaskTop As NumericUpDown,  ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown) As String
		Dim wMsgReturn As String
		Dim tMsg As String
		
		wMsgReturn = ""
        tMsg = "@SOM," & pOutCh & "," & pMaskLeft.Value & "," & pMaskRight.Value & "," & pMaskTop.Value & "," & pMaskBottom.Value
				
		rMsg = mSendMessage(tMsg, True, 3, False, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
        Else
            wMsgReturn = rMsg
        End If


        SOMSend = wMsgReturn
	End Function
		
		
	''' <summary>
	''' Keeps the left edge between the horizontal position and the current right edge, so left
	''' never passes right. A negative position is clamped to 0: PosH -20 gives Minimum 0, and PosH
	''' 100 gives Minimum 100. A channel outside 1 to 4 matches no case and leaves the limits
	''' unchanged.
	''' </summary>
	Private Sub SetValueOutputMaskLeft(ByVal pCh As Integer)
		Select Case pCh
			Case 1
				NumMaskLeft1.Minimum = IIf(NumPosH1.Value <= 0, 0, NumPosH1.Value)
				NumMaskLeft1.Maximum = NumMaskRight1.Value
			Case 2
				NumMaskLeft2.Minimum = IIf(NumPosH2.Value <= 0, 0, NumPosH2.Value)
				NumMaskLeft2.Maximum = NumMaskRight2.Value
			Case 3
				NumMaskLeft3.Minimum = IIf(NumPosH3.Value <= 0, 0, NumPosH3.Value)
				NumMaskLeft3.Maximum = NumMaskRight3.Value
			Case 4
				NumMaskLeft4.Minimum = IIf(NumPosH4.Value <= 0, 0, NumPosH4.Value)
				NumMaskLeft4.Maximum = NumMaskRight4.Value
		End Select
	End Sub
		
		
    ''' <summary>
    ''' Selects all the text when the field is entered, so typing replaces the value. The code
    ''' treats child control 1 of the active control as its TextBox. If that cast fails, the
    ''' exception is swallowed and nothing is selected.
    ''' </summary>
    Private Sub NumMaskLeft1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft1.Enter
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The limits are recomputed on every focus, so they reflect whatever the other edges and the
    ''' position hold at that moment.
    ''' </summary>
    Private Sub NumMaskLeft1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft1.GotFocus
        Call SetValueOutputMaskLeft(1)
    End Sub


    Private Sub NumMaskLeft1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft1.LostFocus
        Call mNumericUpDownLostFocus(NumMaskLeft1)
    End Sub


    ''' <summary>
    ''' While the form is not done loading, the wheel event is marked handled so scrolling cannot
    ''' change the value. Once loaded, the wheel works normally.
    ''' </summary>
    Private Sub NumMaskLeft1_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumMaskLeft1.MouseWheel
        If LoadFlag <> LoadF.done AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub


    ''' <summary>
    ''' Cancelling validation while a send is running keeps focus on the control until the handler
    ''' resets LoadFlag.
    ''' </summary>
    Private Sub NumMaskLeft1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskLeft1.Validating
        If LoadFlag = LoadF.running Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Runs only when LoadFlag is done, so values set during loading or by another send do not
    ''' trigger a command.
    ''' </summary>
    Private Sub NumMaskLeft1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskLeft1.ValueChanged
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            ' Switching to running makes any ValueChanged raised during the send exit early, and
            ' makes Validating hold focus. The control is disabled so the user cannot change it
            ' mid-send.
            LoadFlag = LoadF.running
            NumMaskLeft1.Enabled = False
            Call SOMSend(1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1)
            LoadFlag = LoadF.done
            NumMaskLeft1.Enabled = True
            ' Focus is returned because disabling the control moved it elsewhere. The catch branch
            ' restores the flag and Enabled, but not focus.
            NumMaskLeft1.Focus()
        Catch ex As Exception
            LoadFlag = LoadF.done
            NumMaskLeft1.Enabled = True
        End Try
    End Sub
		
		
	''' <summary>
	''' The vertical counterpart of the left-edge limits: Minimum is the vertical position, clamped
	''' at 0, and Maximum is the current bottom edge. For example, PosV 50 with bottom 1000 limits
	''' top to the range 50 to 1000.
	''' </summary>
	Private Sub SetValueOutputMaskTop(ByVal pCh As Integer)
		Select Case pCh
			Case 1
				NumMaskTop1.Minimum = IIf(NumPosV1.Value <= 0, 0, NumPosV1.Value)
				NumMaskTop1.Maximum = NumMaskBottom1.Value
			Case 2
				NumMaskTop2.Minimum = IIf(NumPosV2.Value <= 0, 0, NumPosV2.Value)
				NumMaskTop2.Maximum = NumMaskBottom2.Value
			Case 3
				NumMaskTop3.Minimum = IIf(NumPosV3.Value <= 0, 0, NumPosV3.Value)
				NumMaskTop3.Maximum = NumMaskBottom3.Value
			Case 4
				NumMaskTop4.Minimum = IIf(NumPosV4.Value <= 0, 0, NumPosV4.Value)
				NumMaskTop4.Maximum = NumMaskBottom4.Value
		End Select
	End Sub
		
    ''' <summary>
    ''' The same text-selection behaviour as the left edge, and any failure is ignored the same way.
    ''' </summary>
    Private Sub NumMaskTop1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop1.Enter
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumMaskTop1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop1.GotFocus
        Call SetValueOutputMaskTop(1)
    End Sub

    Private Sub NumMaskTop1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop1.LostFocus
        Call mNumericUpDownLostFocus(NumMaskTop1)
    End Sub


    Private Sub NumMaskTop1_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumMaskTop1.MouseWheel
        If LoadFlag <> LoadF.done AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub


    Private Sub NumMaskTop1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskTop1.Validating
        If LoadFlag = LoadF.running Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Follows the same guarded send sequence as the left edge. All four mask values of channel 1
    ''' are sent, not just the top.
    ''' </summary>
    Private Sub NumMaskTop1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskTop1.ValueChanged
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            LoadFlag = LoadF.running
            NumMaskTop1.Enabled = False
            Call SOMSend(1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1)
            LoadFlag = LoadF.done
            NumMaskTop1.Enabled = True
            NumMaskTop1.Focus()
        Catch ex As Exception
            LoadFlag = LoadF.done
            NumMaskTop1.Enabled = True
        End Try
    End Sub
		
		
    ''' <summary>
    ''' Limits the right edge to at least the left edge, and at most the smaller of the resolution
    ''' width and PosH plus SizeH. The listed machine types look up stAspect at ResolutionStatus
    ''' minus 2, and all others at minus 1, so ResolutionStatus 5 reads entry 3 or entry 4. Output
    ''' is indexed from 0, hence pCh minus 1. For example, width 1920 with PosH 100 and SizeH 1920
    ''' gives 1920, because 1920 is less than 2020. With PosH 0 and SizeH 1280 it gives 1280.
    ''' </summary>
    Private Sub SetValueOutputMaskRight(ByVal pCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        ' A NumericUpDown moves its Value into a new range when Minimum or Maximum
                        ' crosses it. That raises ValueChanged, which sends a mask command if
                        ' LoadFlag is done.
                        NumMaskRight1.Minimum = NumMaskLeft1.Value
                        NumMaskRight1.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).H < (NumPosH1.Value + NumSizeH1.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).H, (NumPosH1.Value + NumSizeH1.Value))
                    Case 2
                        NumMaskRight2.Minimum = NumMaskLeft2.Value
                        NumMaskRight2.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).H < (NumPosH2.Value + NumSizeH2.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).H, (NumPosH2.Value + NumSizeH2.Value))
                    Case 3
                        NumMaskRight3.Minimum = NumMaskLeft3.Value
                        NumMaskRight3.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).H < (NumPosH3.Value + NumSizeH3.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).H, (NumPosH3.Value + NumSizeH3.Value))
                    Case 4
                        NumMaskRight4.Minimum = NumMaskLeft4.Value
                        NumMaskRight4.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).H < (NumPosH4.Value + NumSizeH4.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).H, (NumPosH4.Value + NumSizeH4.Value))
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumMaskRight1.Minimum = NumMaskLeft1.Value
                        NumMaskRight1.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).H < (NumPosH1.Value + NumSizeH1.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).H, (NumPosH1.Value + NumSizeH1.Value))
                    Case 2
                        NumMaskRight2.Minimum = NumMaskLeft2.Value
                        NumMaskRight2.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).H < (NumPosH2.Value + NumSizeH2.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).H, (NumPosH2.Value + NumSizeH2.Value))
                    Case 3
                        NumMaskRight3.Minimum = NumMaskLeft3.Value
                        NumMaskRight3.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).H < (NumPosH3.Value + NumSizeH3.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).H, (NumPosH3.Value + NumSizeH3.Value))
                    Case 4
                        NumMaskRight4.Minimum = NumMaskLeft4.Value
                        NumMaskRight4.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).H < (NumPosH4.Value + NumSizeH4.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).H, (NumPosH4.Value + NumSizeH4.Value))
                End Select
        End Select

    End Sub
		
		
	''' <summary>
	''' Selects the whole value on entry, the same way the other edges do.
	''' </summary>
	Private Sub NumMaskRight1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight1.Enter
	Try
	    If LoadFlag <> LoadF.done Then Exit Sub
	    CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
	 Catch ex As Exception
	    End Try
	End Sub
		
		
	Private Sub NumMaskRight1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight1.GotFocus
		Call SetValueOutputMaskRight(1)
	End Sub
		
		
	Private Sub NumMaskRight1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight1.LostFocus
		Call mNumericUpDownLostFocus(NumMaskRight1)
	End Sub
		
		
    Private Sub NumMaskRight1_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumMaskRight1.MouseWheel
        If LoadFlag <> LoadF.done AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub


    Private Sub NumMaskRight1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskRight1.Validating
        If LoadFlag = LoadF.running Then e.Cancel = True
    End Sub


    ''' <summary>
    ''' Follows the same guarded send as the other edges. Validating cancels while running, so focus
    ''' cannot leave mid-send.
    ''' </summary>
    Private Sub NumMaskRight1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskRight1.ValueChanged
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            LoadFlag = LoadF.running
            NumMaskRight1.Enabled = False
            Call SOMSend(1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1)
            LoadFlag = LoadF.done
            NumMaskRight1.Enabled = True
            NumMaskRight1.Focus()
        Catch ex As Exception
            LoadFlag = LoadF.done
            NumMaskRight1.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' The vertical counterpart of the right-edge limits. Minimum is the top edge, and Maximum is
    ''' the smaller of the resolution height and PosV plus SizeV, using the same machine-type offset
    ''' of 2 or 1 into stAspect. For example, height 1080 with PosV 0 and SizeV 720 gives 720.
    ''' </summary>
    Private Sub SetValueOutputMaskBottom(ByVal pCh As Integer)
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                Select Case pCh
                    Case 1
                        NumMaskBottom1.Minimum = NumMaskTop1.Value
                        NumMaskBottom1.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).V < (NumPosV1.Value + NumSizeV1.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).V, (NumPosV1.Value + NumSizeV1.Value))
                    Case 2
                        NumMaskBottom2.Minimum = NumMaskTop2.Value
                        NumMaskBottom2.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).V < (NumPosV2.Value + NumSizeV2.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).V, (NumPosV2.Value + NumSizeV2.Value))
                    Case 3
                        NumMaskBottom3.Minimum = NumMaskTop3.Value
                        NumMaskBottom3.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).V < (NumPosV3.Value + NumSizeV3.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).V, (NumPosV3.Value + NumSizeV3.Value))
                    Case 4
                        NumMaskBottom4.Minimum = NumMaskTop4.Value
                        NumMaskBottom4.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 2).V < (NumPosV4.Value + NumSizeV4.Value), stAspect(Output(pCh - 1).ResolutionStatus - 2).V, (NumPosV4.Value + NumSizeV4.Value))
                End Select
            Case Else
                Select Case pCh
                    Case 1
                        NumMaskBottom1.Minimum = NumMaskTop1.Value
                        NumMaskBottom1.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).V < (NumPosV1.Value + NumSizeV1.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).V, (NumPosV1.Value + NumSizeV1.Value))
                    Case 2
                        NumMaskBottom2.Minimum = NumMaskTop2.Value
                        NumMaskBottom2.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).V < (NumPosV2.Value + NumSizeV2.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).V, (NumPosV2.Value + NumSizeV2.Value))
                    Case 3
                        NumMaskBottom3.Minimum = NumMaskTop3.Value
                        NumMaskBottom3.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).V < (NumPosV3.Value + NumSizeV3.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).V, (NumPosV3.Value + NumSizeV3.Value))
                    Case 4
                        NumMaskBottom4.Minimum = NumMaskTop4.Value
                        NumMaskBottom4.Maximum = IIf(stAspect(Output(pCh - 1).ResolutionStatus - 1).V < (NumPosV4.Value + NumSizeV4.Value), stAspect(Output(pCh - 1).ResolutionStatus - 1).V, (NumPosV4.Value + NumSizeV4.Value))
                End Select
        End Select
    End Sub
		
		
    ''' <summary>
    ''' Selects the whole value on entry; any exception is swallowed.
    ''' </summary>
    Private Sub NumMaskBottom1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom1.Enter
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            CType(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub NumMaskBottom1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom1.GotFocus
        Call SetValueOutputMaskBottom(1)
    End Sub

		
	Private Sub NumMaskBottom1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom1.LostFocus
		Call mNumericUpDownLostFocus(NumMaskBottom1)
	End Sub
		
		
    Private Sub NumMaskBottom1_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumMaskBottom1.MouseWheel
        If LoadFlag <> LoadF.done AndAlso TypeOf e Is HandledMouseEventArgs Then CType(e, HandledMouseEventArgs).Handled = True
    End Sub


    Private Sub NumMaskBottom1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumMaskBottom1.Validating
        If LoadFlag = LoadF.running Then e.Cancel = True
    End Sub


    ''' <summary>
    ''' Follows the same guarded send as the other edges, sending all four channel 1 mask values.
    ''' </summary>
    Private Sub NumMaskBottom1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMaskBottom1.ValueChanged
        Try
            If LoadFlag <> LoadF.done Then Exit Sub
            LoadFlag = LoadF.running
            NumMaskBottom1.Enabled = False
            Call SOMSend(1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1)
            LoadFlag = LoadF.done
            NumMaskBottom1.Enabled = True
            NumMaskBottom1.Focus()
        Catch ex As Exception
            LoadFlag = LoadF.done
            NumMaskBottom1.Enabled = True
        End Try
    End Sub
		
		
    Private Function OASSend(ByVal pOutCh As Integer, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown, ByVal pMaskTop As NumericUpDown, ByVal pMaskLeft As NumericUpDown, ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown, ByVal pExecFlag As Boolean) As String
        Dim wMsgReturn As String
        Dim tLoadFlag As Integer

        wMsgReturn = ""
        tLoadFlag = LoadFlag
        LoadFlag = LoadF.running

        If pExecFlag = True Then

            rMsg = mSendMessage("@OAS" & "," & pOutCh, True, 3, True, True)
            If InStr(rMsg, "@ERR,1") <> 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
                GoTo EndSub
            End If

            If rMsg = "" Then GoTo EndSub
            wMsgReturn = rMsg
        End If

        ' Each query reply lands in rMsg and is replaced by the next send, so each Load call sits
        ' between its own query and the next one.
        rMsg = mSendMessage("@GOP", True, 3, True, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            GoTo EndSub
        End If
        Call LoadOutputPosition(pOutCh, pPosH, pPosV, pSizeH, pSizeV)

        rMsg = mSendMessage("@GOS", True, 3, True, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            GoTo EndSub
        End If
        Call LoadOutputSize(pOutCh, pSizeH, pSizeV)

        rMsg = mSendMessage("@GOM" & "," & pOutCh, True, 3, True, True)
        If InStr(rMsg, "@ERR,1") <> 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            GoTo EndSub
        End If
        Call LoadOutputMasking(pOutCh, pMaskTop, pMaskLeft, pMaskRight, pMaskBottom, True)

        tLoadFlag = tLoadFlag
EndSub:
        OASSend = wMsgReturn
    End Function
		
		
    ''' <summary>
    ''' Refuses to run unless loading is done. It shows STR003 when gTimeOutFlag is set, then asks
    ''' for confirmation with STR041; Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub btnAuto1_Click(sender As Object, e As EventArgs) Handles btnAuto1.Click
        Dim tRet As MsgBoxResult

        If LoadFlag <> LoadF.done Then Exit Sub
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        tRet = MsgBox(My.Resources.STR041, MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
        If tRet = MsgBoxResult.Cancel Then Exit Sub

        ' LoadFlag leaves done here and OASSend raises it to running. So ValueChanged events
        ' raised while the controls are refreshed exit without sending mask commands.
        LoadFlag = LoadF.beginning
        btnAuto1.Enabled = False
        rMsg = OASSend(1, NumPosH1, NumPosV1, NumSizeH1, NumSizeV1, NumMaskTop1, NumMaskLeft1, NumMaskRight1, NumMaskBottom1, True)
        ' Success is judged only by the returned text containing "@OAS". An empty result, from an
        ' error, an empty reply or a failed first send, shows no message.
        If InStr(rMsg, "@OAS") <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnAuto1.Enabled = True

        ' This resets the running state that OASSend leaves behind.
        LoadFlag = LoadF.done
    End Sub
		
		
		
	Private Function STPSend(ByVal pOutCh As Integer, ByVal pTestPattern As ComboBox, ByVal pScroll As ComboBox) As String
		Dim wMsgReturn As String
		
		wMsgReturn = ""
		rMsg = mSendMessage(("@STP" & "," & pOutCh & "," & pTestPattern.SelectedIndex & "," & pScroll.SelectedIndex), True, 3, True, True)

        wMsgReturn = rMsg
		STPSend = wMsgReturn
	End Function
		
		
    ''' <summary>
    ''' Enables the scroll choice only for pattern indexes 1 to 6 and 16 to 17. For example, index 5
    ''' enables it, while index 0 or 10 disables it.
    ''' </summary>
    Private Sub SetScroll(ByVal pValue As Integer, ByVal pCmbobox As ComboBox)

        Select Case pValue
            Case 1 To 6, 16 To 17
                pCmbobox.Enabled = True
            Case Else
                pCmbobox.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Once loaded, arrow keys are marked handled so they are not processed further by the pattern
    ''' list.
    ''' </summary>
    Private Sub cmbTestPattern1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTestPattern1.KeyDown
        If (LoadFlag = LoadF.done) Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once loaded, the wheel event is marked handled so scrolling over the list is not processed
    ''' further. A failed cast to HandledMouseEventArgs is ignored.
    ''' </summary>
    Private Sub cmbTestPattern1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbTestPattern1.MouseWheel
        If LoadFlag = LoadF.done Then
            Try
                If LoadFlag <> LoadF.done Then Exit Sub
                CType(e, System.Windows.Forms.HandledMouseEventArgs).Handled = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only user changes after loading reach the device. The list is disabled during the send, and
    ''' the scroll box is enabled or disabled from the new index after the reply.
    ''' </summary>
    Private Sub cmbTestPattern1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTestPattern1.SelectedIndexChanged
        If LoadFlag = LoadF.done Then
            cmbTestPattern1.Enabled = False
            rMsg = STPSend(1, cmbTestPattern1, cmbScroll1)
            cmbTestPattern1.Enabled = True
            Call SetScroll(cmbTestPattern1.SelectedIndex, cmbScroll1)
        End If
    End Sub
		
		
    ''' <summary>
    ''' Suppresses the arrow keys on the scroll list after loading, the same way as on the pattern
    ''' list.
    ''' </summary>
    Private Sub cmbScroll1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbScroll1.KeyDown
        If (LoadFlag = LoadF.done) Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
End Namespace
