Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

#Region "Video Input Page"
    ''' <summary>
    ''' Copies the stored output and input settings into this page's controls. Machine types 21 to
    ''' 24 use their own IXMETOR6203 routines; every other type, including 17 to 20, takes the Case
    ''' Else path.
    ''' </summary>
    Private Sub LoadOutputTiming()
        ' Any exception ends the load at the failing control, and the controls after it keep
        ' whatever they showed before. A NumericUpDown or ComboBox throws
        ' ArgumentOutOfRangeException when a stored value falls outside its range or item count.
        Try
            ' The Select tests stMachineType once. A type inside the single range runs the three
            ' dedicated routines, and every other value, however large or negative, falls into
            ' Case Else and fills the generic controls.
            Select Case stMachineType
                ' VB's To range includes both ends, and it matches nothing if the first constant
                ' is greater than the second. These two constants must therefore stay in ascending
                ' order for this branch to be reached.
                Case IXMETOR_6203 To IXMETOR_6208
                    ' Init runs before the two Load calls, the same order LoadEffect uses for
                    ' these types.
                    InitTabOutputTimingInIXMETOR6203()
                    ' On this branch none of the output or input controls listed under Case Else
                    ' are assigned here, so they keep whatever values they held before the call.
                    LoadTabOutputTimingInIXMETOR6203()
                    ' An exception from any of these three routines reaches the same handler
                    ' below. A failure in the input load after a successful tab load therefore
                    ' leaves the page partly refreshed with no sign to the caller.
                    LoadOutputTimingInputInIXMETOR6203()
                Case Else
                    ' GetResolutionCmbIndex turns the stored resolution into a combo position, and
                    ' SetcmbResolution is called only after that position is set.
                    cmbResolution1.SelectedIndex = GetResolutionCmbIndex(Output(0).Resolution)
                    ' Controls are numbered from 1 while Output is indexed from 0, so output n
                    ' reads Output(n - 1). The first argument is that 1-based number, 1 for this
                    ' block.
                    SetcmbResolution(1, cmbResolution1, lblResolution1, True)
                    ' The stored aspect code is used directly as the item index, so the combo
                    ' items must stay in the same order as the stored codes. The same holds for
                    ' the test pattern, scroll, input aspect and aspect process combos below.
                    cmbMonitorAspect1.SelectedIndex = Output(0).MonitorAspect
                    ' Position, size and the four mask edges go through mSetValueEx rather than a
                    ' direct Value assignment. Their range handling is whatever that helper does,
                    ' not the plain NumericUpDown rule in the comment at the top of the Try.
                    mSetValueEx(NumPosH1, Output(0).PosH)
                    mSetValueEx(NumPosV1, Output(0).PosV)
                    mSetValueEx(NumSizeH1, Output(0).SizeH)
                    mSetValueEx(NumSizeV1, Output(0).SizeV)
                    mSetValueEx(NumMaskTop1, Output(0).MaskTop)
                    mSetValueEx(NumMaskLeft1, Output(0).MaskLeft)
                    mSetValueEx(NumMaskRight1, Output(0).MaskRight)
                    mSetValueEx(NumMaskBottom1, Output(0).MaskBottom)
                    ' FromArgb with three arguments gives an opaque colour and throws
                    ' ArgumentException if any component is outside 0 to 255.
                    picBackColor1.BackColor = Color.FromArgb(Output(0).BackColor.Red,
                                                             Output(0).BackColor.Green, Output(0).BackColor.Blue)
                    ' Assigning -1 clears the selection without an error, while any value below
                    ' -1, or not less than the item count, throws. With eight patterns, a stored 8
                    ' stops the load before cmbScroll1 is set.
                    cmbTestPattern1.SelectedIndex = Output(0).TestPattern
                    ' Changing SelectedIndex raises SelectedIndexChanged. Any handler wired to
                    ' these combos runs during the load and sees the remaining controls still
                    ' holding their old values.
                    cmbScroll1.SelectedIndex = Output(0).TestPatternScroll
                    ' SetScroll reads the pattern index set just above, so it must stay after both
                    ' combo assignments.
                    SetScroll(cmbTestPattern1.SelectedIndex, cmbScroll1)
                    ' Output 1 is always loaded; outputs 2 to 4 only when stOutputMax reaches
                    ' their number.
                    If stOutputMax >= 2 Then
                        ' The three output checks are independent and cumulative. With stOutputMax
                        ' = 3 the blocks for outputs 2 and 3 run and output 4's controls keep
                        ' their old values. With 1, 0 or less only output 1 is filled, and values
                        ' above 4 load nothing extra.
                        cmbResolution2.SelectedIndex = GetResolutionCmbIndex(Output(1).Resolution)
                        SetcmbResolution(2, cmbResolution2, lblResolution2, True)
                        cmbMonitorAspect2.SelectedIndex = Output(1).MonitorAspect
                        mSetValueEx(NumPosH2, Output(1).PosH)
                        mSetValueEx(NumPosV2, Output(1).PosV)
                        mSetValueEx(NumSizeH2, Output(1).SizeH)
                        mSetValueEx(NumSizeV2, Output(1).SizeV)
                        mSetValueEx(NumMaskTop2, Output(1).MaskTop)
                        mSetValueEx(NumMaskLeft2, Output(1).MaskLeft)
                        mSetValueEx(NumMaskRight2, Output(1).MaskRight)
                        mSetValueEx(NumMaskBottom2, Output(1).MaskBottom)
                        picBackColor2.BackColor = Color.FromArgb(Output(1).BackColor.Red,
                                                                 Output(1).BackColor.Green, Output(1).BackColor.Blue)
                        cmbTestPattern2.SelectedIndex = Output(1).TestPattern
                        cmbScroll2.SelectedIndex = Output(1).TestPatternScroll
                        ' As for output 1, the scroll combo is refreshed from the pattern index
                        ' just assigned, so these three lines must keep this order in every output
                        ' block.
                        SetScroll(cmbTestPattern2.SelectedIndex, cmbScroll2)
                    End If
                    ' Output 3 reads Output(2). This block runs only when stOutputMax is at least
                    ' 3 and mirrors output 2 field for field.
                    If stOutputMax >= 3 Then
                        cmbResolution3.SelectedIndex = GetResolutionCmbIndex(Output(2).Resolution)
                        SetcmbResolution(3, cmbResolution3, lblResolution3, True)
                        cmbMonitorAspect3.SelectedIndex = Output(2).MonitorAspect
                        mSetValueEx(NumPosH3, Output(2).PosH)
                        mSetValueEx(NumPosV3, Output(2).PosV)
                        mSetValueEx(NumSizeH3, Output(2).SizeH)
                        mSetValueEx(NumSizeV3, Output(2).SizeV)
                        mSetValueEx(NumMaskTop3, Output(2).MaskTop)
                        mSetValueEx(NumMaskLeft3, Output(2).MaskLeft)
                        mSetValueEx(NumMaskRight3, Output(2).MaskRight)
                        mSetValueEx(NumMaskBottom3, Output(2).MaskBottom)
                        picBackColor3.BackColor = Color.FromArgb(Output(2).BackColor.Red,
                                                                 Output(2).BackColor.Green, Output(2).BackColor.Blue)
                        cmbTestPattern3.SelectedIndex = Output(2).TestPattern
                        cmbScroll3.SelectedIndex = Output(2).TestPatternScroll
                        SetScroll(cmbTestPattern3.SelectedIndex, cmbScroll3)
                    End If
                    ' Output 4 is the last output this page handles. Output(3) is read only when
                    ' stOutputMax is 4 or more.
                    If stOutputMax >= 4 Then
                        cmbResolution4.SelectedIndex = GetResolutionCmbIndex(Output(3).Resolution)
                        SetcmbResolution(4, cmbResolution4, lblResolution4, True)
                        cmbMonitorAspect4.SelectedIndex = Output(3).MonitorAspect
                        mSetValueEx(NumPosH4, Output(3).PosH)
                        mSetValueEx(NumPosV4, Output(3).PosV)
                        mSetValueEx(NumSizeH4, Output(3).SizeH)
                        mSetValueEx(NumSizeV4, Output(3).SizeV)
                        mSetValueEx(NumMaskTop4, Output(3).MaskTop)
                        mSetValueEx(NumMaskLeft4, Output(3).MaskLeft)
                        mSetValueEx(NumMaskRight4, Output(3).MaskRight)
                        mSetValueEx(NumMaskBottom4, Output(3).MaskBottom)
                        ' Output 4's colour is built the same way. A component outside 0 to 255,
                        ' such as 256, throws and leaves output 4's test pattern, its scroll and
                        ' every input control unset.
                        picBackColor4.BackColor = Color.FromArgb(Output(3).BackColor.Red,
                                                                 Output(3).BackColor.Green, Output(3).BackColor.Blue)
                        cmbTestPattern4.SelectedIndex = Output(3).TestPattern
                        cmbScroll4.SelectedIndex = Output(3).TestPatternScroll
                        SetScroll(cmbTestPattern4.SelectedIndex, cmbScroll4)
                    End If
                    ' Inputs 1 to 5 are loaded without checking stInputMax; only inputs 6 to 9 are
                    ' gated by it.
                    cmbInputAspect1.SelectedIndex = gVideoInput.VideoInput(0).Aspect
                    ' The aspect process combo takes the stored AspectRecover value as its index,
                    ' so that field's codes and the combo's item order must match one to one.
                    cmbAspectProcess1.SelectedIndex = gVideoInput.VideoInput(0).AspectRecover

                    ' Input 1's overscan is loaded only when gGIVFlag is set, and it is assigned
                    ' straight to Value. Inputs 2 to 9 always go through mSetValue regardless of
                    ' the flag.
                    If gGIVFlag Then
                        ' Because this is a direct Value assignment, a stored value outside the
                        ' control's Minimum to Maximum throws. That leaves input 1's position,
                        ' size and mask, plus all of inputs 2 to 9, unchanged.
                        numOverScan1.Value = gVideoInput.VideoInput(0).OverScan
                    End If
                    ' Input n reads VideoInput(n - 1), following the same mapping of 1-based
                    ' controls to 0-based data used for the outputs.
                    mSetValueEx(numInPosH1, gVideoInput.VideoInput(0).PosH)
                    mSetValueEx(numInPosV1, gVideoInput.VideoInput(0).PosV)
                    mSetValueEx(numInSizeH1, gVideoInput.VideoInput(0).SizeH)
                    mSetValueEx(numInSizeV1, gVideoInput.VideoInput(0).SizeV)
                    mSetValueEx(numInMaskTop1, gVideoInput.VideoInput(0).MaskTop)
                    mSetValueEx(numInMaskLeft1, gVideoInput.VideoInput(0).MaskLeft)
                    mSetValueEx(numInMaskRight1, gVideoInput.VideoInput(0).MaskRight)
                    mSetValueEx(numInMaskBottom1, gVideoInput.VideoInput(0).MaskBottom)

                    ' From input 2 onward, overscan uses mSetValue while position, size and mask
                    ' use mSetValueEx. Changing one helper affects only its own group of controls.
                    cmbInputAspect2.SelectedIndex = gVideoInput.VideoInput(1).Aspect
                    cmbAspectProcess2.SelectedIndex = gVideoInput.VideoInput(1).AspectRecover
                    mSetValue(numOverScan2, gVideoInput.VideoInput(1).OverScan)
                    mSetValueEx(numInPosH2, gVideoInput.VideoInput(1).PosH)
                    mSetValueEx(numInPosV2, gVideoInput.VideoInput(1).PosV)
                    mSetValueEx(numInSizeH2, gVideoInput.VideoInput(1).SizeH)
                    mSetValueEx(numInSizeV2, gVideoInput.VideoInput(1).SizeV)
                    mSetValueEx(numInMaskTop2, gVideoInput.VideoInput(1).MaskTop)
                    mSetValueEx(numInMaskLeft2, gVideoInput.VideoInput(1).MaskLeft)
                    mSetValueEx(numInMaskRight2, gVideoInput.VideoInput(1).MaskRight)
                    mSetValueEx(numInMaskBottom2, gVideoInput.VideoInput(1).MaskBottom)

                    cmbInputAspect3.SelectedIndex = gVideoInput.VideoInput(2).Aspect
                    cmbAspectProcess3.SelectedIndex = gVideoInput.VideoInput(2).AspectRecover
                    mSetValue(numOverScan3, gVideoInput.VideoInput(2).OverScan)
                    mSetValueEx(numInPosH3, gVideoInput.VideoInput(2).PosH)
                    mSetValueEx(numInPosV3, gVideoInput.VideoInput(2).PosV)
                    mSetValueEx(numInSizeH3, gVideoInput.VideoInput(2).SizeH)
                    mSetValueEx(numInSizeV3, gVideoInput.VideoInput(2).SizeV)
                    mSetValueEx(numInMaskTop3, gVideoInput.VideoInput(2).MaskTop)
                    mSetValueEx(numInMaskLeft3, gVideoInput.VideoInput(2).MaskLeft)
                    mSetValueEx(numInMaskRight3, gVideoInput.VideoInput(2).MaskRight)
                    mSetValueEx(numInMaskBottom3, gVideoInput.VideoInput(2).MaskBottom)

                    ' Input 4 reads VideoInput(3) and, like inputs 1 to 3, does not depend on
                    ' stInputMax.
                    cmbInputAspect4.SelectedIndex = gVideoInput.VideoInput(3).Aspect
                    cmbAspectProcess4.SelectedIndex = gVideoInput.VideoInput(3).AspectRecover
                    mSetValue(numOverScan4, gVideoInput.VideoInput(3).OverScan)
                    mSetValueEx(numInPosH4, gVideoInput.VideoInput(3).PosH)
                    mSetValueEx(numInPosV4, gVideoInput.VideoInput(3).PosV)
                    mSetValueEx(numInSizeH4, gVideoInput.VideoInput(3).SizeH)
                    mSetValueEx(numInSizeV4, gVideoInput.VideoInput(3).SizeV)
                    mSetValueEx(numInMaskTop4, gVideoInput.VideoInput(3).MaskTop)
                    mSetValueEx(numInMaskLeft4, gVideoInput.VideoInput(3).MaskLeft)
                    mSetValueEx(numInMaskRight4, gVideoInput.VideoInput(3).MaskRight)
                    mSetValueEx(numInMaskBottom4, gVideoInput.VideoInput(3).MaskBottom)

                    ' Input 5 is the last input loaded unconditionally. Even with stInputMax below
                    ' 5, this code still reads VideoInput(0) to VideoInput(4).
                    cmbInputAspect5.SelectedIndex = gVideoInput.VideoInput(4).Aspect
                    cmbAspectProcess5.SelectedIndex = gVideoInput.VideoInput(4).AspectRecover
                    mSetValue(numOverScan5, gVideoInput.VideoInput(4).OverScan)
                    mSetValueEx(numInPosH5, gVideoInput.VideoInput(4).PosH)
                    mSetValueEx(numInPosV5, gVideoInput.VideoInput(4).PosV)
                    mSetValueEx(numInSizeH5, gVideoInput.VideoInput(4).SizeH)
                    mSetValueEx(numInSizeV5, gVideoInput.VideoInput(4).SizeV)
                    mSetValueEx(numInMaskTop5, gVideoInput.VideoInput(4).MaskTop)
                    mSetValueEx(numInMaskLeft5, gVideoInput.VideoInput(4).MaskLeft)
                    mSetValueEx(numInMaskRight5, gVideoInput.VideoInput(4).MaskRight)
                    mSetValueEx(numInMaskBottom5, gVideoInput.VideoInput(4).MaskBottom)

                    ' As with the outputs, the four input checks are cumulative. With stInputMax =
                    ' 7, inputs 6 and 7 are loaded and the controls for inputs 8 and 9 keep their
                    ' previous values.
                    If stInputMax >= 6 Then
                        cmbInputAspect6.SelectedIndex = gVideoInput.VideoInput(5).Aspect
                        cmbAspectProcess6.SelectedIndex = gVideoInput.VideoInput(5).AspectRecover
                        mSetValue(numOverScan6, gVideoInput.VideoInput(5).OverScan)
                        mSetValueEx(numInPosH6, gVideoInput.VideoInput(5).PosH)
                        mSetValueEx(numInPosV6, gVideoInput.VideoInput(5).PosV)
                        mSetValueEx(numInSizeH6, gVideoInput.VideoInput(5).SizeH)
                        mSetValueEx(numInSizeV6, gVideoInput.VideoInput(5).SizeV)
                        mSetValueEx(numInMaskTop6, gVideoInput.VideoInput(5).MaskTop)
                        mSetValueEx(numInMaskLeft6, gVideoInput.VideoInput(5).MaskLeft)
                        mSetValueEx(numInMaskRight6, gVideoInput.VideoInput(5).MaskRight)
                        mSetValueEx(numInMaskBottom6, gVideoInput.VideoInput(5).MaskBottom)
                    End If
                    ' Input 7 reads VideoInput(6) and needs stInputMax of at least 7.
                    If stInputMax >= 7 Then
                        cmbInputAspect7.SelectedIndex = gVideoInput.VideoInput(6).Aspect
                        cmbAspectProcess7.SelectedIndex = gVideoInput.VideoInput(6).AspectRecover
                        mSetValue(numOverScan7, gVideoInput.VideoInput(6).OverScan)
                        mSetValueEx(numInPosH7, gVideoInput.VideoInput(6).PosH)
                        mSetValueEx(numInPosV7, gVideoInput.VideoInput(6).PosV)
                        mSetValueEx(numInSizeH7, gVideoInput.VideoInput(6).SizeH)
                        mSetValueEx(numInSizeV7, gVideoInput.VideoInput(6).SizeV)
                        mSetValueEx(numInMaskTop7, gVideoInput.VideoInput(6).MaskTop)
                        mSetValueEx(numInMaskLeft7, gVideoInput.VideoInput(6).MaskLeft)
                        mSetValueEx(numInMaskRight7, gVideoInput.VideoInput(6).MaskRight)
                        mSetValueEx(numInMaskBottom7, gVideoInput.VideoInput(6).MaskBottom)
                    End If
                    ' Input 8 reads VideoInput(7) and needs stInputMax of at least 8.
                    If stInputMax >= 8 Then
                        cmbInputAspect8.SelectedIndex = gVideoInput.VideoInput(7).Aspect
                        cmbAspectProcess8.SelectedIndex = gVideoInput.VideoInput(7).AspectRecover
                        mSetValue(numOverScan8, gVideoInput.VideoInput(7).OverScan)
                        mSetValueEx(numInPosH8, gVideoInput.VideoInput(7).PosH)
                        mSetValueEx(numInPosV8, gVideoInput.VideoInput(7).PosV)
                        mSetValueEx(numInSizeH8, gVideoInput.VideoInput(7).SizeH)
                        mSetValueEx(numInSizeV8, gVideoInput.VideoInput(7).SizeV)
                        mSetValueEx(numInMaskTop8, gVideoInput.VideoInput(7).MaskTop)
                        mSetValueEx(numInMaskLeft8, gVideoInput.VideoInput(7).MaskLeft)
                        mSetValueEx(numInMaskRight8, gVideoInput.VideoInput(7).MaskRight)
                        mSetValueEx(numInMaskBottom8, gVideoInput.VideoInput(7).MaskBottom)
                    End If
                    ' Input 9 is the highest input on this page, so stInputMax values above 9 load
                    ' nothing more.
                    If stInputMax >= 9 Then
                        cmbInputAspect9.SelectedIndex = gVideoInput.VideoInput(8).Aspect
                        cmbAspectProcess9.SelectedIndex = gVideoInput.VideoInput(8).AspectRecover
                        mSetValue(numOverScan9, gVideoInput.VideoInput(8).OverScan)
                        mSetValueEx(numInPosH9, gVideoInput.VideoInput(8).PosH)
                        mSetValueEx(numInPosV9, gVideoInput.VideoInput(8).PosV)
                        mSetValueEx(numInSizeH9, gVideoInput.VideoInput(8).SizeH)
                        mSetValueEx(numInSizeV9, gVideoInput.VideoInput(8).SizeV)
                        mSetValueEx(numInMaskTop9, gVideoInput.VideoInput(8).MaskTop)
                        mSetValueEx(numInMaskLeft9, gVideoInput.VideoInput(8).MaskLeft)
                        mSetValueEx(numInMaskRight9, gVideoInput.VideoInput(8).MaskRight)
                        mSetValueEx(numInMaskBottom9, gVideoInput.VideoInput(8).MaskBottom)
                    End If
            End Select
        Catch ex As Exception
            ' Only the message is written, without a line break, and the error is not rethrown, so
            ' callers cannot tell the load stopped early.
            Console.Write(" frmVideoOutput LoadMe Error = " & ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Loads output brightness, contrast and, on some machine types, gamma. Nothing is loaded
    ''' unless gGIVFlag is set.
    ''' </summary>
    Public Sub LoadEffect()
        ' The empty handler discards any exception. A value outside a control's range leaves that
        ' control and all later ones unchanged, with no message.
        Try
            ' With the flag clear the method does nothing, not even hide the gamma controls. Their
            ' visibility and every brightness and contrast value stay as they were.
            If gGIVFlag Then
                ' All output gamma controls are hidden first so that only the ones shown below are
                ' visible. For the Case Else types they all stay hidden.
                HideOutputGammaControls()
                ' Select Case takes the first matching Case, so if the two ranges ever overlapped,
                ' a type in both would only get the gamma branch. Case Else catches every type
                ' outside both ranges.
                Select Case stMachineType
                    ' Types 17 to 20 show and load gamma for outputs 1 and 2 only. Outputs 3 and 4
                    ' get brightness and contrast but no gamma.
                    Case IXMETOR_701UHD To IXMETOR_802UHD
                        ' Visibility is set before the values. If an assignment below throws,
                        ' output 1's gamma label and box are already shown but still hold their
                        ' previous value.
                        lblOutputGamma1.Visible = True
                        numOutputGamma1.Visible = True

                        ' These are direct Value assignments from the stored brightness and
                        ' per-channel contrast. Each value must lie within its NumericUpDown's
                        ' range, or the rest of the load is skipped.
                        numBri1.Value = Output(0).Brightness
                        numConR1.Value = Output(0).ContrastR
                        numConG1.Value = Output(0).ContrastG
                        ' The gamma line that follows scales before assigning, so the range check
                        ' applies to the scaled number. A stored 15 must fit the control as 1.5,
                        ' not as 15.
                        numConB1.Value = Output(0).ContrastB
                        ' Gamma is stored in tenths. The VB "/" operator divides as Double, so a
                        ' stored 22 becomes 2.2 rather than 2.
                        numOutputGamma1.Value = CType(Output(0).Gamma / 10, Decimal)

                        ' Output 2 repeats output 1's order, making its gamma label and box
                        ' visible before any of its values are assigned.
                        If stOutputMax >= 2 Then
                            lblOutputGamma2.Visible = True
                            numOutputGamma2.Visible = True

                            ' Output 2's brightness and contrast come from Output(1), again by
                            ' direct assignment that throws when out of range.
                            numBri2.Value = Output(1).Brightness
                            numConR2.Value = Output(1).ContrastR
                            numConG2.Value = Output(1).ContrastG
                            numConB2.Value = Output(1).ContrastB
                            ' Output 2 uses the same tenths scaling as output 1, so a stored 18
                            ' becomes 1.8 in numOutputGamma2.
                            numOutputGamma2.Value = CType(Output(1).Gamma / 10, Decimal)
                        End If
                        ' No gamma control is shown or set for outputs 3 and 4 on this branch.
                        ' Only their brightness and three contrast channels are loaded.
                        If stOutputMax >= 3 Then
                            numBri3.Value = Output(2).Brightness
                            numConR3.Value = Output(2).ContrastR
                            numConG3.Value = Output(2).ContrastG
                            numConB3.Value = Output(2).ContrastB
                        End If
                        ' Output 4 reads Output(3) and needs stOutputMax of at least 4.
                        If stOutputMax >= 4 Then
                            numBri4.Value = Output(3).Brightness
                            numConR4.Value = Output(3).ContrastR
                            numConG4.Value = Output(3).ContrastG
                            numConB4.Value = Output(3).ContrastB
                        End If
                    ' Types 21 to 24 leave the per-output brightness, contrast and gamma controls
                    ' untouched and use their own routines.
                    Case IXMETOR_6203 To IXMETOR_6208
                        ' On this branch the numBri, numCon and numOutputGamma controls are not
                        ' assigned here, so they keep their previous values.
                        InitTabImageEffectInIXMETOR6203()
                        LoadTabImageEffectInIXMETOR6203()
                    Case Else
                        ' This branch loads the same brightness and contrast fields as the gamma
                        ' branch but reads no Gamma value. All gamma controls therefore remain as
                        ' HideOutputGammaControls left them.
                        numBri1.Value = Output(0).Brightness
                        numConR1.Value = Output(0).ContrastR
                        numConG1.Value = Output(0).ContrastG
                        numConB1.Value = Output(0).ContrastB

                        ' stOutputMax gates outputs 2 to 4 exactly as in the gamma branch. With
                        ' stOutputMax = 2 only outputs 1 and 2 are filled, and outputs 3 and 4
                        ' keep their previous numbers.
                        If stOutputMax >= 2 Then
                            numBri2.Value = Output(1).Brightness
                            numConR2.Value = Output(1).ContrastR
                            numConG2.Value = Output(1).ContrastG
                            numConB2.Value = Output(1).ContrastB
                        End If
                        ' Output 3 reads Output(2) only when stOutputMax is 3 or more.
                        If stOutputMax >= 3 Then
                            numBri3.Value = Output(2).Brightness
                            numConR3.Value = Output(2).ContrastR
                            numConG3.Value = Output(2).ContrastG
                            numConB3.Value = Output(2).ContrastB
                        End If
                        ' Output 4 is the last block; an out-of-range value here throws into the
                        ' empty handler and leaves only this output's remaining controls
                        ' unchanged.
                        If stOutputMax >= 4 Then
                            numBri4.Value = Output(3).Brightness
                            numConR4.Value = Output(3).ContrastR
                            numConG4.Value = Output(3).ContrastG
                            numConB4.Value = Output(3).ContrastB
                        End If
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
End Namespace
