' Sends device setup commands built from this form's controls. The commands cover the sector
' layout (@SBD), the power-on bitmap of each output (@SPB), and a bitmap for each output and input
' pair (@SBA). Every handler returns at once unless LoadFlag is 2, and the reload handlers lower
' it to 1 while they refresh controls, so their own changes send no commands. Combo boxes hold
' list positions, which wBitmapNo or wBitmapNo2 turn into the bitmap numbers sent.
' frmBitmapCh_Load fills the wCombobox grid and shows only as many output groups and input columns
' as stMachineType calls for.
Option Strict Off
Option Explicit On
Namespace TELVATO
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form


    Private Function SetSecter() As Boolean

        Dim SMsg As String
        Dim rMsg As String
        Dim wARR() As String
        Dim I0 As Integer
        Dim I1 As Integer
        Dim D1 As Decimal

        ' Set first so that every Exit Function below reports failure to btnSetSecter_Click.
        SetSecter = False

        ' While gTimeOutFlag is set nothing is sent; this shows STR003, and because the result
        ' stays False the caller shows its own STR003 message as well.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If

        ' Cancelling the confirmation leaves the device untouched and also returns False.
        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Function
        End If

        ' I0 starts at 0 and is summed only in mode 3, so the 128 limit below can only stop mode
        ' 3.
        I0 = 0
        If cmbSecterMode.SelectedIndex = 3 Then
            ' Only enabled size fields count toward the total; a disabled field adds nothing
            ' whatever it holds. Example: enabled sizes 40, 40, 40 and 10 sum to 130, which is
            ' over 128 and rejected.
            If numSecterSize1.Enabled Then
                ' Value is a Decimal; Option Strict Off lets it be added into the Integer I0
                ' through an implicit conversion.
                I0 = I0 + numSecterSize1.Value
            End If
            If numSecterSize2.Enabled Then
                I0 = I0 + numSecterSize2.Value
            End If
            If numSecterSize3.Enabled Then
                I0 = I0 + numSecterSize3.Value
            End If
            If numSecterSize4.Enabled Then
                I0 = I0 + numSecterSize4.Value
            End If
        End If

        ' The limit is inclusive: a total of exactly 128 passes. Focus returns to the first size
        ' field so the user can correct it.
        If I0 > 128 Then
            MsgBox(My.Resources.STR020, MsgBoxStyle.Critical)
            numSecterSize1.Focus()
            Exit Function
        End If

        ' Modes 0 to 2 send only the sector value and the mode index. Any other index, such as -1
        ' when nothing is selected, sends nothing and returns False.
        Select Case cmbSecterMode.SelectedIndex

            Case Is = 0
                SMsg = "@SBD," & numSecter.Value _
                    & "," & cmbSecterMode.SelectedIndex

            Case Is = 1
                SMsg = "@SBD," & numSecter.Value _
                    & "," & cmbSecterMode.SelectedIndex

            Case Is = 2
                SMsg = "@SBD," & numSecter.Value _
                    & "," & cmbSecterMode.SelectedIndex

            Case Is = 3
                ' In mode 3 the count of appended sizes follows numSecter, not which fields are
                ' enabled. Values 1, 2 and 3 append that many sizes, and any other value appends
                ' all four. Example: numSecter 2 with sizes 64 and 32 gives "@SBD,2,3,64,32".
                D1 = numSecter.Value
                If D1 = 1 Then
                    SMsg = "@SBD," & numSecter.Value _
                        & "," & cmbSecterMode.SelectedIndex _
                        & "," & numSecterSize1.Value

                ElseIf D1 = 2 Then
                    SMsg = "@SBD," & numSecter.Value _
                        & "," & cmbSecterMode.SelectedIndex _
                        & "," & numSecterSize1.Value _
                        & "," & numSecterSize2.Value

                ElseIf D1 = 3 Then
                    SMsg = "@SBD," & numSecter.Value _
                        & "," & cmbSecterMode.SelectedIndex _
                        & "," & numSecterSize1.Value _
                        & "," & numSecterSize2.Value _
                        & "," & numSecterSize3.Value

                Else
                    SMsg = "@SBD," & numSecter.Value _
                        & "," & cmbSecterMode.SelectedIndex _
                        & "," & numSecterSize1.Value _
                        & "," & numSecterSize2.Value _
                        & "," & numSecterSize3.Value _
                        & "," & numSecterSize4.Value
                End If

            Case Else
                Exit Function

        End Select

        ' An empty reply counts as failure and stops the sequence, so no later command is sent.
        ' Only emptiness is checked here, not an @ERR text.
        rMsg = mSendMessage(SMsg, True, 3, True)
        If rMsg = "" Then Exit Function

        ' @GBD goes out only after @SBD was answered, @GBV only after @GBD, and DisplaySecter runs
        ' only after all three.
        rMsg = mSendMessage("@GBD", True, 3, True)
        If rMsg = "" Then Exit Function

        rMsg = mSendMessage("@GBV", True, 3, True)
        If rMsg = "" Then Exit Function

        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        DisplaySecter()
        SetSecter = True

    End Function
    ''' <summary>
    ''' The button acts only when LoadFlag is 2. LoadBmpCount runs only after SetSecter returned
    ''' True.
    ''' </summary>
    Private Sub btnSetSecter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSecter.Click
        Dim FC As Boolean

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        FC = SetSecter()
        ' Every False path of SetSecter, including a cancelled confirmation, ends in this STR003
        ' message.
        If FC = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        LoadBmpCount()

    End Sub

    ''' <summary>
    ''' Does the same refresh as numBitmapNo1_SelectedIndexChanged but keeps LoadFlag at 2
    ''' throughout. Handlers that test LoadFlag therefore stay active while LoadBackColor and
    ''' LoadAspect change the controls.
    ''' </summary>
    Private Sub numBitmapNo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If LoadFlag <> 2 Then
            Exit Sub
        End If
        ' wBitmapNo2 turns the list position of numBitmapNo1 into the bitmap number, which is
        ' passed with the output channel.
        LoadBackColor(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, trkbarRed, trkbarGreen, trkbarBlue, lblRed, lblGreen, lblBlue, pnl0)
        LoadAspect(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, cmbPosition, cmbAspect)

    End Sub


    ''' <summary>
    ''' Closing waits until loading has finished and LoadFlag is 2.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If

        Me.Close()

    End Sub

    Private Function SPBSend(ByVal pOutCh As Integer,
                             ByVal pValue As Integer) As String

        Dim rMsg As String
        SPBSend = ""

        rMsg = mSendMessage("@SPB," & pOutCh & "," & pValue, True, 3, True)
        If rMsg = "" Then
            Exit Function
        Else
            SPBSend = rMsg
        End If

    End Function

    ''' <summary>
    ''' Builds the 4 by 9 wCombobox grid with row index = output minus 1 and column index = input
    ''' minus 1, so cmbO3I7 sits at wCombobox(2, 6).
    ''' </summary>
    Private Sub frmBitmapCh_Load()

        Dim I1 As Integer
        wCombobox(0, 0) = cmbO1I1
        wCombobox(0, 1) = cmbO1I2
        wCombobox(0, 2) = cmbO1I3
        wCombobox(0, 3) = cmbO1I4
        wCombobox(0, 4) = cmbO1I5
        wCombobox(0, 5) = cmbO1I6
        wCombobox(0, 6) = cmbO1I7
        wCombobox(0, 7) = cmbO1I8
        wCombobox(0, 8) = cmbO1I9

        wCombobox(1, 0) = cmbO2I1
        wCombobox(1, 1) = cmbO2I2
        wCombobox(1, 2) = cmbO2I3
        wCombobox(1, 3) = cmbO2I4
        wCombobox(1, 4) = cmbO2I5
        wCombobox(1, 5) = cmbO2I6
        wCombobox(1, 6) = cmbO2I7
        wCombobox(1, 7) = cmbO2I8
        wCombobox(1, 8) = cmbO2I9

        wCombobox(2, 0) = cmbO3I1
        wCombobox(2, 1) = cmbO3I2
        wCombobox(2, 2) = cmbO3I3
        wCombobox(2, 3) = cmbO3I4
        wCombobox(2, 4) = cmbO3I5
        wCombobox(2, 5) = cmbO3I6
        wCombobox(2, 6) = cmbO3I7
        wCombobox(2, 7) = cmbO3I8
        wCombobox(2, 8) = cmbO3I9

        wCombobox(3, 0) = cmbO4I1
        wCombobox(3, 1) = cmbO4I2
        wCombobox(3, 2) = cmbO4I3
        wCombobox(3, 3) = cmbO4I4
        wCombobox(3, 4) = cmbO4I5
        wCombobox(3, 5) = cmbO4I6
        wCombobox(3, 6) = cmbO4I7
        wCombobox(3, 7) = cmbO4I8
        wCombobox(3, 8) = cmbO4I9

        ' The ninth input label and combos are shown by default and hidden only for machine type
        ' 10.
        lblIN9.Visible = True
        cmbO1I9.Visible = True
        cmbO2I9.Visible = True
        cmbO3I9.Visible = True
        cmbO4I9.Visible = True
        ' stMachineType sets how many output groups are visible: 4 or 5 shows one, 6 or 7 two, 8
        ' three, and 9 or 10 all four. Any other value leaves the groups as they already were.
        Select Case stMachineType
            Case 4, 5
                grpOut1.Visible = True
                grpOut2.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
            Case 6, 7
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = False
                grpOut4.Visible = False
            Case 8
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = False
            Case 9
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = True
            Case 10
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = True
                ' Type 10 keeps all four outputs but drops the ninth input label and the ninth
                ' input combo of each output.
                lblIN9.Visible = False
                cmbO1I9.Visible = False
                cmbO2I9.Visible = False
                cmbO3I9.Visible = False
                cmbO4I9.Visible = False
        End Select


    End Sub

    Private Function SBASend(ByVal pOutCh As Integer,
                             ByVal pInCh As Integer,
                             ByVal pValue As Integer) As String
        wMsg = "@SBA," & pOutCh & "," & pInCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' InStr gives the 1-based position of @ERR, or 0 when absent; with Option Strict Off any
        ' nonzero position counts as True. An empty reply holds no @ERR, so it shows no message.
        If InStr(rMsg, "@ERR") Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
        Return wMsg
    End Function

    ''' <summary>
    ''' Sets the power-on bitmap of output 1 from the list position mapped through wBitmapNo. The
    ''' combo is disabled for the send, then re-enabled and given focus again, since disabling a
    ''' control takes focus away from it.
    ''' </summary>
    Private Sub cmbPowerOnBitmap1_SelectedIndexChanged(ByVal sender As System.Object,
                                                       ByVal e As System.EventArgs) Handles cmbPowerOnBitmap1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbPowerOnBitmap1
            .Enabled = False
            RtnMsg = SPBSend(1, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' The same flow for the power-on bitmap of output 2.
    ''' </summary>
    Private Sub cmbPowerOnBitmap2_SelectedIndexChanged(ByVal sender As System.Object,
                                                       ByVal e As System.EventArgs) Handles cmbPowerOnBitmap2.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbPowerOnBitmap2
            .Enabled = False
            RtnMsg = SPBSend(2, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' The same flow for the power-on bitmap of output 3.
    ''' </summary>
    Private Sub cmbPowerOnBitmap3_SelectedIndexChanged(ByVal sender As System.Object,
                                                       ByVal e As System.EventArgs) Handles cmbPowerOnBitmap3.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbPowerOnBitmap3
            .Enabled = False
            RtnMsg = SPBSend(3, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' The same flow for the power-on bitmap of output 4.
    ''' </summary>
    Private Sub cmbPowerOnBitmap4_SelectedIndexChanged(ByVal sender As System.Object,
                                                       ByVal e As System.EventArgs) Handles cmbPowerOnBitmap4.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbPowerOnBitmap4
            .Enabled = False
            RtnMsg = SPBSend(4, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' A new output channel reloads back color and aspect for the current bitmap. LoadFlag drops to
    ''' 1 so that control changes made by LoadBackColor and LoadAspect fire no handler that requires
    ''' 2.
    ''' </summary>
    Private Sub numOutCh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOutCh.ValueChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        LoadFlag = 1
        LoadBackColor(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, trkbarRed, trkbarGreen, trkbarBlue, lblRed, lblGreen, lblBlue, pnl0)
        LoadAspect(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, cmbPosition, cmbAspect)
        ' Restored only after both loads succeed; if either throws, LoadFlag stays 1 and every
        ' handler here stays idle.
        LoadFlag = 2
    End Sub

    ''' <summary>
    ''' Each cmbO&lt;x&gt;I&lt;y&gt; handler calls SBASend(x, y, bitmap) for output x and input y,
    ''' with the list position mapped through wBitmapNo. Its only reaction to the reply is the
    ''' STR004 box shown inside SBASend.
    ''' </summary>
    Private Sub cmbO1I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I1
            .Enabled = False
            RtnMsg = SBASend(1, 1, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I2.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I2
            .Enabled = False
            RtnMsg = SBASend(1, 2, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I3.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I3
            .Enabled = False
            RtnMsg = SBASend(1, 3, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I4.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I4
            .Enabled = False
            RtnMsg = SBASend(1, 4, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I5.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I5
            .Enabled = False
            RtnMsg = SBASend(1, 5, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I6.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I6
            .Enabled = False
            RtnMsg = SBASend(1, 6, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I7.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I7
            .Enabled = False
            RtnMsg = SBASend(1, 7, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO1I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I8.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I8
            .Enabled = False
            RtnMsg = SBASend(1, 8, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Input 9 of output 1; frmBitmapCh_Load hides this combo for machine type 10.
    ''' </summary>
    Private Sub cmbO1I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I9.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO1I9
            .Enabled = False
            RtnMsg = SBASend(1, 9, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Output 2 handlers follow; frmBitmapCh_Load makes grpOut2 visible only for machine types 6 to
    ''' 10.
    ''' </summary>
    Private Sub cmbO2I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I1
            .Enabled = False
            RtnMsg = SBASend(2, 1, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I2.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I2
            .Enabled = False
            RtnMsg = SBASend(2, 2, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I3.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I3
            .Enabled = False
            RtnMsg = SBASend(2, 3, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I4.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I4
            .Enabled = False
            RtnMsg = SBASend(2, 4, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I5.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I5
            .Enabled = False
            RtnMsg = SBASend(2, 5, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I6.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I6
            .Enabled = False
            RtnMsg = SBASend(2, 6, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I7.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I7
            .Enabled = False
            RtnMsg = SBASend(2, 7, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I8.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I8
            .Enabled = False
            RtnMsg = SBASend(2, 8, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO2I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO2I9.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO2I9
            .Enabled = False
            RtnMsg = SBASend(2, 9, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Output 3 handlers follow; grpOut3 is visible only for machine types 8 to 10.
    ''' </summary>
    Private Sub cmbO3I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I1
            .Enabled = False
            RtnMsg = SBASend(3, 1, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I2.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I2
            .Enabled = False
            RtnMsg = SBASend(3, 2, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I3.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I3
            .Enabled = False
            RtnMsg = SBASend(3, 3, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I4.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I4
            .Enabled = False
            RtnMsg = SBASend(3, 4, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I5.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I5
            .Enabled = False
            RtnMsg = SBASend(3, 5, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I6.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I6
            .Enabled = False
            RtnMsg = SBASend(3, 6, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I7.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I7
            .Enabled = False
            RtnMsg = SBASend(3, 7, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I8.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I8
            .Enabled = False
            RtnMsg = SBASend(3, 8, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO3I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO3I9.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO3I9
            .Enabled = False
            RtnMsg = SBASend(3, 9, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Output 4 handlers follow; grpOut4 is visible only for machine types 9 and 10.
    ''' </summary>
    Private Sub cmbO4I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I1
            .Enabled = False
            RtnMsg = SBASend(4, 1, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I2.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I2
            .Enabled = False
            RtnMsg = SBASend(4, 2, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I3.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I3
            .Enabled = False
            RtnMsg = SBASend(4, 3, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I4.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I4
            .Enabled = False
            RtnMsg = SBASend(4, 4, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I5.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I5
            .Enabled = False
            RtnMsg = SBASend(4, 5, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I6.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I6
            .Enabled = False
            RtnMsg = SBASend(4, 6, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I7.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I7
            .Enabled = False
            RtnMsg = SBASend(4, 7, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    Private Sub cmbO4I8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I8.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I8
            .Enabled = False
            RtnMsg = SBASend(4, 8, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub
    ''' <summary>
    ''' Last cell of the grid, wCombobox(3, 8), hidden for machine type 10 like the other
    ''' ninth-input combos.
    ''' </summary>
    Private Sub cmbO4I9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO4I9.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Dim RtnMsg As String
        With cmbO4I9
            .Enabled = False
            RtnMsg = SBASend(4, 9, wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Choosing another bitmap reloads its back color and aspect for the current output channel,
    ''' with LoadFlag held at 1 during the reload as in numOutCh_ValueChanged.
    ''' </summary>
    Private Sub numBitmapNo1_SelectedIndexChanged(ByVal sender As System.Object,
                                                  ByVal e As System.EventArgs) Handles numBitmapNo1.SelectedIndexChanged
        If LoadFlag <> 2 Then
            Exit Sub
        End If
        LoadFlag = 1
        LoadBackColor(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, trkbarRed, trkbarGreen, trkbarBlue, lblRed, lblGreen, lblBlue, pnl0)
        LoadAspect(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, cmbPosition, cmbAspect)
        ' Set back to 2 only after both loads, so control updates during the reload send nothing
        ' to the device.
        LoadFlag = 2
    End Sub
End Class
End Namespace
