' Event handlers for outputs 2 to 4 of the video output form: each one turns a user edit of
' position, size, mask, auto setup, test pattern, scroll, aspect, overscan or background colour
' into a call to a matching send routine, passing the output number and the controls holding the
' values. All of them share the LoadFlag gate and act only while it equals 2; the auto and
' test-pattern handlers set it to 0 while they work, so control changes made during that time send
' nothing. The output-side position and size handlers also store the new value in the Output
' array, which is indexed one below the output number. Each GotFocus handler passes the output
' number to a SetValue routine for that field. Most value handlers disable their control while the
' send runs, then re-enable it.
Option Strict Off
Option Explicit On
Namespace TELVATO
Partial Public Class frmVideoOutput
    Inherits Form
#Region "Output1"

#Region "BackColor Setting Output1"

    ''' <summary>
    ''' Passes output number 3 and its preview box picBackColor3 to SetBackColor. The button is
    ''' disabled only while that call runs, so it cannot be clicked again until SetBackColor
    ''' returns.
    ''' </summary>
    Private Sub btnBackColor3_Click(sender As Object, e As EventArgs) Handles btnBackColor3.Click

        ' Every handler in this file starts with this gate and acts only when LoadFlag is exactly
        ' 2. Any other value makes the event a no-op, including the 0 that the auto and
        ' test-pattern handlers set while they work. Code that changes LoadFlag therefore turns
        ' off the whole file at once.
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        btnBackColor3.Enabled = False

        Call SetBackColor(3, picBackColor3)

        btnBackColor3.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as output 3, using output number 4 and picBackColor4.
    ''' </summary>
    Private Sub btnBackColor4_Click(sender As Object, e As EventArgs) Handles btnBackColor4.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        btnBackColor4.Enabled = False

        Call SetBackColor(4, picBackColor4)

        btnBackColor4.Enabled = True

    End Sub

#End Region

#Region "Position Horizontal Setting"
    ''' <summary>
    ''' Entering the field passes output number 2, not the Output array index, to
    ''' SetValueOutputPosH.
    ''' </summary>
    Private Sub NumPosH2_GotFocus(sender As Object, e As EventArgs) Handles NumPosH2.GotFocus
        Call SetValueOutputPosH(2)

    End Sub

    ''' <summary>
    ''' Stores the new horizontal position for output 2 and then sends it. Output is indexed one
    ''' below the output number: output 2 is Output(1), output 3 is Output(2) and output 4 is
    ''' Output(3). Changing one of these pairs on its own breaks that mapping.
    ''' </summary>
    Private Sub NumH2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' The spinner stays disabled while SOPSend runs, so the user cannot step the value again
        ' in the middle of a send. It is enabled again only after the call returns.
        NumPosH2.Enabled = False

        ' The Output entry is written before the send, so it holds the new value whatever SOPSend
        ' then does. Option Strict Off lets the control's Value be assigned without an explicit
        ' conversion.
        Output(1).PosH = NumPosH2.Value

        ' SOPSend takes both the horizontal and the vertical control, so each change resends the
        ' pair. For example, stepping NumPosH2 to 100 while NumPosV2 shows 40 sends output 2 with
        ' 100 and 40. The return value replaces whatever rMsg held before.
        rMsg = SOPSend(2, NumPosH2, NumPosV2)

        NumPosH2.Enabled = True

        ' Puts focus back on the spinner, since disabling it may have moved focus to another
        ' control.
        NumPosH2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputPosH.
    ''' </summary>
    Private Sub NumPosH3_GotFocus(sender As Object, e As EventArgs) Handles NumPosH3.GotFocus

        Call SetValueOutputPosH(3)
    End Sub

    ''' <summary>
    ''' Same steps as output 2 with output number 3. The value goes into Output(2).PosH, and SOPSend
    ''' gets 3 with NumPosH3 and NumPosV3.
    ''' </summary>
    Private Sub NumH3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumPosH3.Enabled = False

        Output(2).PosH = NumPosH3.Value

        rMsg = SOPSend(3, NumPosH3, NumPosV3)

        NumPosH3.Enabled = True

        NumPosH3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputPosH.
    ''' </summary>
    Private Sub NumPosH4_GotFocus(sender As Object, e As EventArgs) Handles NumPosH4.GotFocus

        Call SetValueOutputPosH(4)
    End Sub

    ''' <summary>
    ''' For output 4 the entry is Output(3), the highest index these handlers write.
    ''' </summary>
    Private Sub NumH4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosH4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumPosH4.Enabled = False

        Output(3).PosH = NumPosH4.Value

        rMsg = SOPSend(4, NumPosH4, NumPosV4)

        NumPosH4.Enabled = True

        NumPosH4.Select()

    End Sub

#End Region

#Region "Position Vertical Value Changed"
    ''' <summary>
    ''' Entering the vertical position field passes output number 2 to SetValueOutputPosV.
    ''' </summary>
    Private Sub NumPosV2_GotFocus(sender As Object, e As EventArgs) Handles NumPosV2.GotFocus

        Call SetValueOutputPosV(2)
    End Sub

    ''' <summary>
    ''' Mirror of the horizontal handler. It stores PosV and sends through the same SOPSend with
    ''' both controls, so a vertical change also resends the current horizontal value.
    ''' </summary>
    Private Sub NumV2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumPosV2.Enabled = False

        ' Only PosV is written here; PosH in the same entry keeps whatever the horizontal handler
        ' last stored.
        Output(1).PosV = NumPosV2.Value

        rMsg = SOPSend(2, NumPosH2, NumPosV2)

        NumPosV2.Enabled = True

        NumPosV2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputPosV.
    ''' </summary>
    Private Sub NumPosV3_GotFocus(sender As Object, e As EventArgs) Handles NumPosV3.GotFocus

        Call SetValueOutputPosV(3)
    End Sub

    ''' <summary>
    ''' Output 3 vertical position: stores into Output(2).PosV, then sends number 3 with NumPosH3
    ''' and NumPosV3.
    ''' </summary>
    Private Sub NumV3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumPosV3.Enabled = False

        Output(2).PosV = NumPosV3.Value

        rMsg = SOPSend(3, NumPosH3, NumPosV3)

        NumPosV3.Enabled = True

        NumPosV3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputPosV.
    ''' </summary>
    Private Sub NumPosV4_GotFocus(sender As Object, e As EventArgs) Handles NumPosV4.GotFocus

        Call SetValueOutputPosV(4)
    End Sub

    ''' <summary>
    ''' Output 4 vertical position: stores into Output(3).PosV, then sends number 4 with NumPosH4
    ''' and NumPosV4.
    ''' </summary>
    Private Sub NumV4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumPosV4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumPosV4.Enabled = False

        Output(3).PosV = NumPosV4.Value

        rMsg = SOPSend(4, NumPosH4, NumPosV4)

        NumPosV4.Enabled = True

        NumPosV4.Select()

    End Sub

#End Region

#Region "Size Horizontal Value Changed"
    ''' <summary>
    ''' Entering the horizontal size field passes output number 2 to SetValueOutputSizeH.
    ''' </summary>
    Private Sub NumSizeH2_GotFocus(sender As Object, e As EventArgs) Handles NumSizeH2.GotFocus

        Call SetValueOutputSizeH(2)
    End Sub
    ''' <summary>
    ''' Size follows the same store-then-send order as position, but goes through SOSSend rather
    ''' than SOPSend. SOSSend also receives both the horizontal and the vertical size control.
    ''' </summary>
    Private Sub NumSizeH2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeH2.Enabled = False

        Output(1).SizeH = NumSizeH2.Value

        ' For example, NumSizeH2 at 640 and NumSizeV2 at 480 sends output 2 with 640 and 480, even
        ' though only the horizontal value changed.
        rMsg = SOSSend(2, NumSizeH2, NumSizeV2)

        NumSizeH2.Enabled = True

        NumSizeH2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputSizeH.
    ''' </summary>
    Private Sub NumSizeH3_GotFocus(sender As Object, e As EventArgs) Handles NumSizeH3.GotFocus

        Call SetValueOutputSizeH(3)
    End Sub
    ''' <summary>
    ''' Output 3 horizontal size: stores into Output(2).SizeH, then sends with NumSizeH3 and
    ''' NumSizeV3.
    ''' </summary>
    Private Sub NumSizeH3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeH3.Enabled = False

        Output(2).SizeH = NumSizeH3.Value

        rMsg = SOSSend(3, NumSizeH3, NumSizeV3)

        NumSizeH3.Enabled = True

        NumSizeH3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputSizeH.
    ''' </summary>
    Private Sub NumSizeH4_GotFocus(sender As Object, e As EventArgs) Handles NumSizeH4.GotFocus

        Call SetValueOutputSizeH(4)
    End Sub

    ''' <summary>
    ''' Output 4 horizontal size: stores into Output(3).SizeH, then sends with NumSizeH4 and
    ''' NumSizeV4.
    ''' </summary>
    Private Sub NumSizeH4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeH4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeH4.Enabled = False

        Output(3).SizeH = NumSizeH4.Value

        rMsg = SOSSend(4, NumSizeH4, NumSizeV4)

        NumSizeH4.Enabled = True

        NumSizeH4.Select()

    End Sub
#End Region

#Region "Vertical Size Value Changed"
    ''' <summary>
    ''' Entering the vertical size field passes output number 2 to SetValueOutputSizeV.
    ''' </summary>
    Private Sub NumSizeV2_GotFocus(sender As Object, e As EventArgs) Handles NumSizeV2.GotFocus

        Call SetValueOutputSizeV(2)
    End Sub

    ''' <summary>
    ''' Stores SizeV for output 2 and sends through SOSSend with both size controls, so the current
    ''' horizontal size goes out as well.
    ''' </summary>
    Private Sub NumSizeV2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeV2.Enabled = False

        Output(1).SizeV = NumSizeV2.Value

        rMsg = SOSSend(2, NumSizeH2, NumSizeV2)

        NumSizeV2.Enabled = True

        NumSizeV2.Select()


    End Sub
    ''' <summary>
    ''' Passes output number 3 to SetValueOutputSizeV.
    ''' </summary>
    Private Sub NumSizeV3_GotFocus(sender As Object, e As EventArgs) Handles NumSizeV3.GotFocus

        Call SetValueOutputSizeV(3)
    End Sub

    ''' <summary>
    ''' Output 3 vertical size: stores into Output(2).SizeV and sends with the output 3 size pair.
    ''' </summary>
    Private Sub NumSizeV3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeV3.Enabled = False

        Output(2).SizeV = NumSizeV3.Value

        rMsg = SOSSend(3, NumSizeH3, NumSizeV3)

        NumSizeV3.Enabled = True

        NumSizeV3.Select()

    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueOutputSizeV.
    ''' </summary>
    Private Sub NumSizeV4_GotFocus(sender As Object, e As EventArgs) Handles NumSizeV4.GotFocus

        Call SetValueOutputSizeV(4)
    End Sub

    ''' <summary>
    ''' Output 4 vertical size: stores into Output(3).SizeV and sends with the output 4 size pair.
    ''' </summary>
    Private Sub NumSizeV4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSizeV4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumSizeV4.Enabled = False

        Output(3).SizeV = NumSizeV4.Value

        rMsg = SOSSend(4, NumSizeH4, NumSizeV4)

        NumSizeV4.Enabled = True

        NumSizeV4.Select()


    End Sub


#End Region

#Region "Mask Left Value Changed"

    ''' <summary>
    ''' Entering the left mask field passes output number 2 to SetValueOutputMaskLeft.
    ''' </summary>
    Private Sub NumMaskLeft2_GotFocus(sender As Object, e As EventArgs) Handles NumMaskLeft2.GotFocus

        Call SetValueOutputMaskLeft(2)
    End Sub

    ''' <summary>
    ''' Unlike the position and size handlers, the mask handlers store nothing in Output. They pass
    ''' SOMSend all four mask controls plus the position and size controls of the same output, so
    ''' every mask edit sends eight values as the controls currently show them.
    ''' </summary>
    Private Sub NumMaskLeft2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskLeft2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskLeft2.Enabled = False

        ' Argument order is top, left, right, bottom, then position H and V, then size H and V.
        ' Every output-side mask handler uses this order, and the result goes into the local sMsg
        ' rather than rMsg.
        Dim sMsg As String = SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)

        NumMaskLeft2.Enabled = True

        NumMaskLeft2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputMaskLeft.
    ''' </summary>
    Private Sub NumMaskLeft3_GotFocus(sender As Object, e As EventArgs) Handles NumMaskLeft3.GotFocus

        Call SetValueOutputMaskLeft(3)
    End Sub

    ''' <summary>
    ''' Output 3 left mask: same SOMSend call with the eight output 3 controls.
    ''' </summary>
    Private Sub NumMaskLeft3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskLeft3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskLeft3.Enabled = False

        Dim sMsg As String = SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)

        NumMaskLeft3.Enabled = True

        NumMaskLeft3.Select()

    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueOutputMaskLeft.
    ''' </summary>
    Private Sub NumMaskLeft4_GotFocus(sender As Object, e As EventArgs) Handles NumMaskLeft4.GotFocus

        Call SetValueOutputMaskLeft(4)
    End Sub

    ''' <summary>
    ''' Output 4 left mask: same SOMSend call with the eight output 4 controls.
    ''' </summary>
    Private Sub NumMaskLeft4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskLeft4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskLeft4.Enabled = False

        Dim sMsg As String = SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)

        NumMaskLeft4.Enabled = True

        NumMaskLeft4.Select()

    End Sub

#End Region

#Region "Mask Top Value Changed"

    ''' <summary>
    ''' Entering the top mask field passes output number 2 to SetValueOutputMaskTop.
    ''' </summary>
    Private Sub NumMaskTop2_GotFocus(sender As Object, e As EventArgs) Handles NumMaskTop2.GotFocus

        Call SetValueOutputMaskTop(2)
    End Sub

    ''' <summary>
    ''' An edit to any of the four mask edges of an output makes the identical SOMSend call. The
    ''' only difference between these handlers is which control is disabled and then selected again.
    ''' </summary>
    Private Sub NumMaskTop2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskTop2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskTop2.Enabled = False

        Dim sMsg As String = SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)

        NumMaskTop2.Enabled = True

        NumMaskTop2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputMaskTop.
    ''' </summary>
    Private Sub NumMaskTop3_GotFocus(sender As Object, e As EventArgs) Handles NumMaskTop3.GotFocus

        Call SetValueOutputMaskTop(3)
    End Sub

    ''' <summary>
    ''' Output 3 top mask: same eight-control SOMSend call as the left-mask handler for output 3.
    ''' </summary>
    Private Sub NumMaskTop3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskTop3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskTop3.Enabled = False

        Dim sMsg As String = SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)

        NumMaskTop3.Enabled = True

        NumMaskTop3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputMaskTop.
    ''' </summary>
    Private Sub NumMaskTop4_GotFocus(sender As Object, e As EventArgs) Handles NumMaskTop4.GotFocus

        Call SetValueOutputMaskTop(4)
    End Sub

    ''' <summary>
    ''' Output 4 top mask: same eight-control SOMSend call for output 4.
    ''' </summary>
    Private Sub NumMaskTop4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskTop4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskTop4.Enabled = False

        Dim sMsg As String = SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)

        NumMaskTop4.Enabled = True

        NumMaskTop4.Select()

    End Sub

#End Region

#Region "Mask Right Value Changed"

    ''' <summary>
    ''' Entering the right mask field passes output number 2 to SetValueOutputMaskRight.
    ''' </summary>
    Private Sub NumMaskRight2_GotFocus(sender As Object, e As EventArgs) Handles NumMaskRight2.GotFocus

        Call SetValueOutputMaskRight(2)
    End Sub

    ''' <summary>
    ''' Output 2 right mask: sends the full output 2 mask, position and size set through SOMSend.
    ''' </summary>
    Private Sub NumMaskRight2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskRight2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskRight2.Enabled = False

        Dim sMsg As String = SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)

        NumMaskRight2.Enabled = True

        NumMaskRight2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputMaskRight.
    ''' </summary>
    Private Sub NumMaskRight3_GotFocus(sender As Object, e As EventArgs) Handles NumMaskRight3.GotFocus

        Call SetValueOutputMaskRight(3)
    End Sub

    ''' <summary>
    ''' Output 3 right mask: same SOMSend call with the output 3 controls.
    ''' </summary>
    Private Sub NumMaskRight3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskRight3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskRight3.Enabled = False

        Dim sMsg As String = SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)

        NumMaskRight3.Enabled = True

        NumMaskRight3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputMaskRight.
    ''' </summary>
    Private Sub NumMaskRight4_GotFocus(sender As Object, e As EventArgs) Handles NumMaskRight4.GotFocus

        Call SetValueOutputMaskRight(4)
    End Sub

    ''' <summary>
    ''' Output 4 right mask: same SOMSend call with the output 4 controls.
    ''' </summary>
    Private Sub NumMaskRight4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskRight4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskRight4.Enabled = False

        Dim sMsg As String = SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)

        NumMaskRight4.Enabled = True

        NumMaskRight4.Select()

    End Sub

#End Region

#Region "Mask Bottom Value Changed"

    ''' <summary>
    ''' Entering the bottom mask field passes output number 2 to SetValueOutputMaskBottom.
    ''' </summary>
    Private Sub NumMaskBottom2_GotFocus(sender As Object, e As EventArgs) Handles NumMaskBottom2.GotFocus

        Call SetValueOutputMaskBottom(2)
    End Sub

    ''' <summary>
    ''' Output 2 bottom mask: the last of the four edge handlers, with the same SOMSend call.
    ''' </summary>
    Private Sub NumMaskBottom2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskBottom2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskBottom2.Enabled = False

        Dim sMsg As String = SOMSend(2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2)

        NumMaskBottom2.Enabled = True

        NumMaskBottom2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueOutputMaskBottom.
    ''' </summary>
    Private Sub NumMaskBottom3_GotFocus(sender As Object, e As EventArgs) Handles NumMaskBottom3.GotFocus

        Call SetValueOutputMaskBottom(3)
    End Sub

    ''' <summary>
    ''' Output 3 bottom mask: same SOMSend call with the output 3 controls.
    ''' </summary>
    Private Sub NumMaskBottom3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskBottom3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskBottom3.Enabled = False

        Dim sMsg As String = SOMSend(3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3)

        NumMaskBottom3.Enabled = True

        NumMaskBottom3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueOutputMaskBottom.
    ''' </summary>
    Private Sub NumMaskBottom4_GotFocus(sender As Object, e As EventArgs) Handles NumMaskBottom4.GotFocus

        Call SetValueOutputMaskBottom(4)
    End Sub

    ''' <summary>
    ''' Output 4 bottom mask: same SOMSend call with the output 4 controls.
    ''' </summary>
    Private Sub NumMaskBottom4_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumMaskBottom4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        NumMaskBottom4.Enabled = False

        Dim sMsg As String = SOMSend(4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4)

        NumMaskBottom4.Enabled = True

        NumMaskBottom4.Select()

    End Sub

#End Region

#Region "Auto Setting"

    ''' <summary>
    ''' Runs automatic setup for output 2 through OASSend. OASSend receives the position, size and
    ''' mask controls in a different order from SOMSend (position, size, then mask), plus True as
    ''' the last argument.
    ''' </summary>
    Private Sub btnAuto2_Click(sender As Object, e As EventArgs) Handles btnAuto2.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        ' When gTimeOutFlag is set, the request is refused with a critical message box holding
        ' resource STR003. Nothing is sent, and LoadFlag and the button are left as they were.
        If gTimeOutFlag = True Then

            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)

        Else

            ' While LoadFlag is 0, every handler here returns at once, including the ValueChanged
            ' handlers of the eight controls passed to OASSend. Any change those controls see
            ' during the call therefore sends nothing.
            LoadFlag = 0 'Don't overlap command

            btnAuto2.Enabled = False

            ' The return value goes into rMsg, as with the other shared sends.
            rMsg = OASSend(2, NumPosH2, NumPosV2, NumSizeH2, NumSizeV2, NumMaskTop2, NumMaskLeft2, NumMaskRight2, NumMaskBottom2, True)

            btnAuto2.Enabled = True

            ' The gate is reopened only after OASSend returns. If OASSend throws, this line never
            ' runs, LoadFlag stays 0 and every handler in this file remains a no-op.
            LoadFlag = 2

        End If
    End Sub

    ''' <summary>
    ''' Output 3 version of the auto setup, with the same timeout check and the same LoadFlag
    ''' bracket around OASSend.
    ''' </summary>
    Private Sub btnAuto3_Click(sender As Object, e As EventArgs) Handles btnAuto3.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If gTimeOutFlag = True Then

            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)

        Else

            LoadFlag = 0 'Don't overlap command

            btnAuto3.Enabled = False

            rMsg = OASSend(3, NumPosH3, NumPosV3, NumSizeH3, NumSizeV3, NumMaskTop3, NumMaskLeft3, NumMaskRight3, NumMaskBottom3, True)

            btnAuto3.Enabled = True

            LoadFlag = 2

        End If
    End Sub
    ''' <summary>
    ''' Output 4 version of the auto setup, passing output number 4 and the output 4 controls.
    ''' </summary>
    Private Sub btnAuto4_Click(sender As Object, e As EventArgs) Handles btnAuto4.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If gTimeOutFlag = True Then

            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)

        Else

            LoadFlag = 0 'Don't overlap command

            btnAuto4.Enabled = False

            rMsg = OASSend(4, NumPosH4, NumPosV4, NumSizeH4, NumSizeV4, NumMaskTop4, NumMaskLeft4, NumMaskRight4, NumMaskBottom4, True)

            btnAuto4.Enabled = True

            LoadFlag = 2

        End If
    End Sub
#End Region


#End Region

#Region "Test Pattern"
    ''' <summary>
    ''' Handles a new test pattern choice for output 2. The combo stays disabled from before
    ''' SetScroll until STPSend returns.
    ''' </summary>
    Private Sub cmbTestPattern2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTestPattern2.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbTestPattern2.Enabled = False

        ' SetScroll runs first with LoadFlag cleared, so a change it makes to the cmbScroll2
        ' selection does not send a command of its own.
        LoadFlag = 0 'Don't overlap command
        ' SetScroll receives the pattern's SelectedIndex, not its text, along with the scroll
        ' combo it may change.
        Call SetScroll(cmbTestPattern2.SelectedIndex, cmbScroll2)
        LoadFlag = 2

        ' STPSend sends the pattern and the scroll setting together, using the scroll selection
        ' set above.
        rMsg = STPSend(2, cmbTestPattern2, cmbScroll2)

        cmbTestPattern2.Enabled = True

    End Sub

    ''' <summary>
    ''' Output 3 test pattern handler.
    ''' </summary>
    Private Sub cmbTestPattern3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTestPattern3.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbTestPattern3.Enabled = False

        ' Same order as output 2: SetScroll on cmbScroll3 first, then send.
        LoadFlag = 0 'Don't overlap command
        Call SetScroll(cmbTestPattern3.SelectedIndex, cmbScroll3)
        LoadFlag = 2

        rMsg = STPSend(3, cmbTestPattern3, cmbScroll3)

        cmbTestPattern3.Enabled = True

    End Sub

    ''' <summary>
    ''' Output 4 test pattern handler. LoadFlag is back at 2 before STPSend runs, so the cleared
    ''' flag covers only SetScroll, not the send.
    ''' </summary>
    Private Sub cmbTestPattern4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTestPattern4.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbTestPattern4.Enabled = False

        LoadFlag = 0 'Don't overlap command
        Call SetScroll(cmbTestPattern4.SelectedIndex, cmbScroll4)
        LoadFlag = 2

        rMsg = STPSend(4, cmbTestPattern4, cmbScroll4)

        cmbTestPattern4.Enabled = True

    End Sub
#End Region

#Region "Scroll"

    ''' <summary>
    ''' A scroll change sends through the same STPSend as a pattern change and carries the current
    ''' pattern selection with it. When SetScroll changes cmbScroll2 during a pattern change, this
    ''' handler sees LoadFlag 0 and returns, so only one send happens.
    ''' </summary>
    Private Sub cmbScroll2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll2.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbScroll2.Enabled = False

        rMsg = STPSend(2, cmbTestPattern2, cmbScroll2)

        cmbScroll2.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 3 scroll: sends cmbTestPattern3 and cmbScroll3 together through STPSend.
    ''' </summary>
    Private Sub cmbScroll3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll3.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbScroll3.Enabled = False

        rMsg = STPSend(3, cmbTestPattern3, cmbScroll3)

        cmbScroll3.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 4 scroll: sends cmbTestPattern4 and cmbScroll4 together through STPSend.
    ''' </summary>
    Private Sub cmbScroll4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbScroll4.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbScroll4.Enabled = False

        rMsg = STPSend(4, cmbTestPattern4, cmbScroll4)

        cmbScroll4.Enabled = True

    End Sub
#End Region

#Region "Aspect Ratio"

    ''' <summary>
    ''' Passes the input aspect combo's SelectedIndex straight to SAPSend, so the send depends on
    ''' item order, not item text. With nothing selected the index is -1, and it is passed
    ''' unchanged.
    ''' </summary>
    Private Sub cmbInputAspect2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInputAspect2.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbInputAspect2.Enabled = False

        rMsg = SAPSend(2, cmbInputAspect2.SelectedIndex)

        cmbInputAspect2.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 3 input aspect: sends the cmbInputAspect3 index through SAPSend.
    ''' </summary>
    Private Sub cmbInputAspect3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInputAspect3.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbInputAspect3.Enabled = False

        rMsg = SAPSend(3, cmbInputAspect3.SelectedIndex)

        cmbInputAspect3.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 4 input aspect: sends the cmbInputAspect4 index through SAPSend.
    ''' </summary>
    Private Sub cmbInputAspect4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbInputAspect4.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbInputAspect4.Enabled = False

        rMsg = SAPSend(4, cmbInputAspect4.SelectedIndex)

        cmbInputAspect4.Enabled = True

    End Sub

    ''' <summary>
    ''' Same pattern for the aspect processing list, using SARSend. As with SAPSend, the raw
    ''' SelectedIndex is what is sent.
    ''' </summary>
    Private Sub cmbAspectProcess2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAspectProcess2.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbAspectProcess2.Enabled = False

        rMsg = SARSend(2, cmbAspectProcess2.SelectedIndex)

        cmbAspectProcess2.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 3 aspect processing: sends the cmbAspectProcess3 index through SARSend.
    ''' </summary>
    Private Sub cmbAspectProcess3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAspectProcess3.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbAspectProcess3.Enabled = False

        rMsg = SARSend(3, cmbAspectProcess3.SelectedIndex)

        cmbAspectProcess3.Enabled = True

    End Sub
    ''' <summary>
    ''' Output 4 aspect processing: sends the cmbAspectProcess4 index through SARSend.
    ''' </summary>
    Private Sub cmbAspectProcess4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAspectProcess4.SelectedIndexChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        cmbAspectProcess4.Enabled = False

        rMsg = SARSend(4, cmbAspectProcess4.SelectedIndex)

        cmbAspectProcess4.Enabled = True

    End Sub
#End Region

#Region "OverScan"
    ''' <summary>
    ''' Passes the whole overscan control to SOVSend for output 2. No Output field is written, and
    ''' unlike the position spinners the control is not selected again afterwards.
    ''' </summary>
    Private Sub numOverScan2_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numOverScan2.Enabled = False

        rMsg = SOVSend(2, numOverScan2)

        numOverScan2.Enabled = True
    End Sub

    ''' <summary>
    ''' Output 3 overscan through SOVSend.
    ''' </summary>
    Private Sub numOverScan3_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numOverScan3.Enabled = False

        rMsg = SOVSend(3, numOverScan3)

        numOverScan3.Enabled = True

    End Sub

    ''' <summary>
    ''' Output 4 overscan through SOVSend.
    ''' </summary>
    Private Sub numOverScan4_ValueChanged(sender As Object, e As EventArgs) Handles numOverScan4.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numOverScan4.Enabled = False

        rMsg = SOVSend(4, numOverScan4)

        numOverScan4.Enabled = True
    End Sub
#End Region

#Region "Input"
#Region "Input Position Horizontal"
    ''' <summary>
    ''' Entering the input horizontal position field passes output number 2 to SetInputPosHValue.
    ''' </summary>
    Private Sub numInPosH2_GotFocus(sender As Object, e As EventArgs) Handles numInPosH2.GotFocus

        Call SetInputPosHValue(2)

    End Sub
    ''' <summary>
    ''' Input-side position goes through SNPSend with the horizontal and vertical input controls of
    ''' the same output. Unlike the output-side position handlers, nothing is stored in Output.
    ''' </summary>
    Private Sub numInPosH2_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInPosH2.Enabled = False

        rMsg = SNPSend(2, numInPosH2, numInPosV2)

        numInPosH2.Enabled = True

        numInPosH2.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetInputPosHValue.
    ''' </summary>
    Private Sub numInPosH3_GotFocus(sender As Object, e As EventArgs) Handles numInPosH3.GotFocus

        Call SetInputPosHValue(3)

    End Sub
    ''' <summary>
    ''' Output 3 input horizontal position: sends numInPosH3 and numInPosV3.
    ''' </summary>
    Private Sub numInPosH3_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInPosH3.Enabled = False

        rMsg = SNPSend(3, numInPosH3, numInPosV3)

        numInPosH3.Enabled = True

        numInPosH3.Select()

    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetInputPosHValue.
    ''' </summary>
    Private Sub numInPosH4_GotFocus(sender As Object, e As EventArgs) Handles numInPosH4.GotFocus

        Call SetInputPosHValue(4)

    End Sub
    ''' <summary>
    ''' Output 4 input horizontal position: sends numInPosH4 and numInPosV4.
    ''' </summary>
    Private Sub numInPosH4_ValueChanged(sender As Object, e As EventArgs) Handles numInPosH4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInPosH4.Enabled = False

        rMsg = SNPSend(4, numInPosH4, numInPosV4)

        numInPosH4.Enabled = True

        numInPosH4.Select()

    End Sub
#End Region

#Region "Input Position Vertical"
    ''' <summary>
    ''' Entering the input vertical position field passes output number 2 to SetInputPosVValue.
    ''' </summary>
    Private Sub numInPosV2_GotFocus(sender As Object, e As EventArgs) Handles numInPosV2.GotFocus

        Call SetInputPosVValue(2)

    End Sub
    ''' <summary>
    ''' A vertical edit makes the same SNPSend call as a horizontal one, so the current horizontal
    ''' input position is resent with it.
    ''' </summary>
    Private Sub numInPosV2_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInPosV2.Enabled = False

        rMsg = SNPSend(2, numInPosH2, numInPosV2)

        numInPosV2.Enabled = True

        numInPosV2.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 3 to SetInputPosVValue.
    ''' </summary>
    Private Sub numInPosV3_GotFocus(sender As Object, e As EventArgs) Handles numInPosV3.GotFocus

        Call SetInputPosVValue(3)

    End Sub
    ''' <summary>
    ''' Output 3 input vertical position: same SNPSend call as the output 3 horizontal handler.
    ''' </summary>
    Private Sub numInPosV3_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInPosV3.Enabled = False

        rMsg = SNPSend(3, numInPosH3, numInPosV3)

        numInPosV3.Enabled = True

        numInPosV3.Select()
    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetInputPosVValue.
    ''' </summary>
    Private Sub numInPosV4_GotFocus(sender As Object, e As EventArgs) Handles numInPosV4.GotFocus

        Call SetInputPosVValue(4)

    End Sub
    ''' <summary>
    ''' Output 4 input vertical position: same SNPSend call as the output 4 horizontal handler.
    ''' </summary>
    Private Sub numInPosV4_ValueChanged(sender As Object, e As EventArgs) Handles numInPosV4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInPosV4.Enabled = False

        rMsg = SNPSend(4, numInPosH4, numInPosV4)

        numInPosV4.Enabled = True

        numInPosV4.Select()
    End Sub
#End Region

#Region "Input Horizontal Size"
    ''' <summary>
    ''' Entering the input horizontal size field passes output number 2 to SetValueInputSizeH.
    ''' </summary>
    Private Sub numInSizeH2_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH2.GotFocus
        Call SetValueInputSizeH(2)
    End Sub
    ''' <summary>
    ''' Input size goes through SNSSend with the horizontal and vertical input size controls. No
    ''' Output field is written.
    ''' </summary>
    Private Sub numInSizeH2_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeH2.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(2, numInSizeH2, numInSizeV2)

        numInSizeH2.Enabled = True

        numInSizeH2.Select()

    End Sub
    ''' <summary>
    ''' Passes output number 3 to SetValueInputSizeH.
    ''' </summary>
    Private Sub numInSizeH3_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH3.GotFocus
        Call SetValueInputSizeH(3)
    End Sub
    ''' <summary>
    ''' Output 3 input horizontal size: sends numInSizeH3 and numInSizeV3.
    ''' </summary>
    Private Sub numInSizeH3_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeH3.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(3, numInSizeH3, numInSizeV3)

        numInSizeH3.Enabled = True

        numInSizeH3.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueInputSizeH.
    ''' </summary>
    Private Sub numInSizeH4_GotFocus(sender As Object, e As EventArgs) Handles numInSizeH4.GotFocus
        Call SetValueInputSizeH(4)
    End Sub
    ''' <summary>
    ''' Output 4 input horizontal size: sends numInSizeH4 and numInSizeV4.
    ''' </summary>
    Private Sub numInSizeH4_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeH4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeH4.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(4, numInSizeH4, numInSizeV4)

        numInSizeH4.Enabled = True

        numInSizeH4.Select()
    End Sub
#End Region

#Region "Input Vertical Size"
    ''' <summary>
    ''' Entering the input vertical size field passes output number 2 to SetValueInputSizeV.
    ''' </summary>
    Private Sub numInSizeV2_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV2.GotFocus

        Call SetValueInputSizeV(2)

    End Sub
    ''' <summary>
    ''' Makes the same SNSSend call as the horizontal handler, so both input size values go out on
    ''' every vertical change.
    ''' </summary>
    Private Sub numInSizeV2_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeV2.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(2, numInSizeH2, numInSizeV2)

        numInSizeV2.Enabled = True

        numInSizeV2.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 3 to SetValueInputSizeV.
    ''' </summary>
    Private Sub numInSizeV3_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV3.GotFocus

        Call SetValueInputSizeV(3)

    End Sub
    ''' <summary>
    ''' Output 3 input vertical size: same SNSSend call with the output 3 pair.
    ''' </summary>
    Private Sub numInSizeV3_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeV3.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(3, numInSizeH3, numInSizeV3)

        numInSizeV3.Enabled = True

        numInSizeV3.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueInputSizeV.
    ''' </summary>
    Private Sub numInSizeV4_GotFocus(sender As Object, e As EventArgs) Handles numInSizeV4.GotFocus

        Call SetValueInputSizeV(4)

    End Sub
    ''' <summary>
    ''' Output 4 input vertical size: same SNSSend call with the output 4 pair.
    ''' </summary>
    Private Sub numInSizeV4_ValueChanged(sender As Object, e As EventArgs) Handles numInSizeV4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInSizeV4.Enabled = False

        'Send Data to Open com Port
        rMsg = SNSSend(4, numInSizeH4, numInSizeV4)

        numInSizeV4.Enabled = True

        numInSizeV4.Select()
    End Sub
#End Region

#Region "Mask Left"

    ''' <summary>
    ''' The input mask GotFocus handlers call SetValueMaskLeft and its siblings, not the
    ''' SetValueOutputMask routines used on the output side.
    ''' </summary>
    Private Sub numInMaskLeft2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft2.GotFocus

        Call SetValueMaskLeft(2)

    End Sub
    ''' <summary>
    ''' SNMSend receives only the four input mask controls, in top, left, right, bottom order,
    ''' without position or size. This differs from the eight-control SOMSend on the output side.
    ''' </summary>
    Private Sub numInMaskLeft2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        numInMaskLeft2.Enabled = False

        Dim sMsg As String = SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)


        numInMaskLeft2.Enabled = True

        numInMaskLeft2.Select()
    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueMaskLeft.
    ''' </summary>
    Private Sub numInMaskLeft3_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft3.GotFocus

        Call SetValueMaskLeft(3)

    End Sub
    ''' <summary>
    ''' Output 3 input left mask: sends the four output 3 input mask controls.
    ''' </summary>
    Private Sub numInMaskLeft3_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskLeft3.Enabled = False

        Dim sMsg As String = SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)


        numInMaskLeft3.Enabled = True

        numInMaskLeft3.Select()
    End Sub

    ''' <summary>
    ''' Passes output number 4 to SetValueMaskLeft.
    ''' </summary>
    Private Sub numInMaskLeft4_GotFocus(sender As Object, e As EventArgs) Handles numInMaskLeft4.GotFocus

        Call SetValueMaskLeft(4)

    End Sub
    ''' <summary>
    ''' Output 4 input left mask: sends the four output 4 input mask controls.
    ''' </summary>
    Private Sub numInMaskLeft4_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskLeft4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskLeft4.Enabled = False

        Dim sMsg As String = SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)


        numInMaskLeft4.Enabled = True

        numInMaskLeft4.Select()
    End Sub
#End Region

#Region "Mask Top"

    ''' <summary>
    ''' Passes output number 2 to SetValueMaskTop.
    ''' </summary>
    Private Sub numInMaskTop2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop2.GotFocus

        Call SetValueMaskTop(2)

    End Sub
    ''' <summary>
    ''' Any input mask edge of an output makes the same SNMSend call. Only the control that is
    ''' disabled and selected again differs.
    ''' </summary>
    Private Sub numInMaskTop2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskTop2.Enabled = False

        Dim sMsg As String = SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)


        numInMaskTop2.Enabled = True

        numInMaskTop2.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 3 to SetValueMaskTop.
    ''' </summary>
    Private Sub numInMaskTop3_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop3.GotFocus

        Call SetValueMaskTop(3)

    End Sub
    ''' <summary>
    ''' Output 3 input top mask: same SNMSend call as the output 3 left handler.
    ''' </summary>
    Private Sub numInMaskTop3_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskTop3.Enabled = False

        Dim sMsg As String = SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)


        numInMaskTop3.Enabled = True

        numInMaskTop3.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueMaskTop.
    ''' </summary>
    Private Sub numInMaskTop4_GotFocus(sender As Object, e As EventArgs) Handles numInMaskTop4.GotFocus

        Call SetValueMaskTop(4)

    End Sub
    ''' <summary>
    ''' Output 4 input top mask: same SNMSend call as the output 4 left handler.
    ''' </summary>
    Private Sub numInMaskTop4_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskTop4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskTop4.Enabled = False

        Dim sMsg As String = SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)


        numInMaskTop4.Enabled = True

        numInMaskTop4.Select()
    End Sub
#End Region

#Region "Mask Right"

    ''' <summary>
    ''' Passes output number 2 to SetValueMaskRight.
    ''' </summary>
    Private Sub numInMaskRight2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight2.GotFocus

        Call SetValueMaskRight(2)

    End Sub
    ''' <summary>
    ''' Output 2 input right mask: same SNMSend call with the four output 2 input mask controls.
    ''' </summary>
    Private Sub numInMaskRight2_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight2.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskRight2.Enabled = False

        Dim sMsg As String = SNMSend(2, numInMaskTop2, numInMaskLeft2, numInMaskRight2, numInMaskBottom2)


        numInMaskRight2.Enabled = True

        numInMaskRight2.Select()
    End Sub

    ''' <summary>
    ''' Passes output number 3 to SetValueMaskRight.
    ''' </summary>
    Private Sub numInMaskRight3_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight3.GotFocus

        Call SetValueMaskRight(3)

    End Sub
    ''' <summary>
    ''' Output 3 input right mask: same SNMSend call with the output 3 controls.
    ''' </summary>
    Private Sub numInMaskRight3_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight3.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskRight3.Enabled = False

        Dim sMsg As String = SNMSend(3, numInMaskTop3, numInMaskLeft3, numInMaskRight3, numInMaskBottom3)


        numInMaskRight3.Enabled = True

        numInMaskRight3.Select()
    End Sub
    ''' <summary>
    ''' Passes output number 4 to SetValueMaskRight.
    ''' </summary>
    Private Sub numInMaskRight4_GotFocus(sender As Object, e As EventArgs) Handles numInMaskRight4.GotFocus

        Call SetValueMaskRight(4)

    End Sub
    ''' <summary>
    ''' Output 4 input right mask: same SNMSend call with the output 4 controls.
    ''' </summary>
    Private Sub numInMaskRight4_ValueChanged(sender As Object, e As EventArgs) Handles numInMaskRight4.ValueChanged

        If LoadFlag <> 2 Then
            Exit Sub
        End If


        numInMaskRight4.Enabled = False

        Dim sMsg As String = SNMSend(4, numInMaskTop4, numInMaskLeft4, numInMaskRight4, numInMaskBottom4)


        numInMaskRight4.Enabled = True

        numInMaskRight4.Select()
    End Sub
#End Region

#Region "Mask Bottom"

    ''' <summary>
    ''' Entering the input bottom mask field of output 2 passes that output number to
    ''' SetValueMaskBottom.
    ''' </summary>
    Private Sub numInMaskBottom2_GotFocus(sender As Object, e As EventArgs) Handles numInMaskBottom2.GotFocus

        Call SetValueMaskBottom(2)

    End Sub

#End Region
#End Region
End Class
End Namespace
