' Fills the form's NumericUpDown and ComboBox controls from stored settings and rebuilds ComboBox
' item lists to suit the current model in stMachineType. Channel loaders take a 1-based channel
' number and read element channel minus one, from Output for output channels and from
' gVideoInput.VideoInput for input channels. The two masking loaders save LoadFlag, hold it at
' InEvent while writing and then put the saved value back. The resolution loader records the
' device code for each item it adds in wResolution at the same index, so callers must map a
' selection through that array.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Private Sub GetVideoFunctionModeCommand()

        Select Case stMachineType
            ' A To range in Select Case compares the numeric enum values. Any MACHINENAME_TYPE member
            ' whose value falls between these two also takes this branch.
            Case MACHINENAME_TYPE.IXMETOR700ULTRA To MACHINENAME_TYPE.IXMETOR500DVI
                '----- Get Current Video Scaling Mode -----

                rMsg = mSendMessage("@GOR", True, 10, True, True)    '@GOR;DCH;mstep,lbstep,rbstep,clstep,crstep
                If rMsg = "" Then
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Load Output Position 位置情報ロード
    ''' </summary>
    ''' <param name="pOutCh">CH</param>
    ''' <param name="pPosH">HPosコントロール</param>
    ''' <param name="pPosV">VPosコントロール</param>
    ''' <param name="pSizeH">Hサイズコントロール</param>
    ''' <param name="pSizeV">Vサイズコントロール</param>
    Private Sub LoadOutputPosition(ByVal pOutCh As Integer, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown,
                                   ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown)
        ' pOutCh is 1-based, so channel 1 reads Output(0). There is no Try here, so an exception
        ' from a bad channel number reaches the caller before either control changes. This differs
        ' from the input position and size loaders, which swallow such errors.
        mSetValueEx(pPosH, Output(pOutCh - 1).PosH)
        mSetValueEx(pPosV, Output(pOutCh - 1).PosV)
    End Sub
    ''' <summary>
    ''' Load Output Size
    ''' </summary>
    ''' <param name="pOutCh">CH</param>
    ''' <param name="pSizeH">Hサイズコントロール</param>
    ''' <param name="pSizeV">Vサイズコントロール</param>
    Private Sub LoadOutputSize(ByVal pOutCh As Integer, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown)
        ' Same 1-based indexing as LoadOutputPosition: channel 2 reads Output(1). Any exception
        ' from the lookup or the write is not caught here and goes to the caller.
        mSetValueEx(pSizeH, Output(pOutCh - 1).SizeH)
        mSetValueEx(pSizeV, Output(pOutCh - 1).SizeV)
    End Sub
    ''' <summary>
    ''' Load Output Masking
    ''' </summary>
    ''' <param name="pOutCh">CH</param>
    ''' <param name="pMaskTop">Topマスキングコントロール</param>
    ''' <param name="pMaskLeft">Leftマスキングコントロール</param>
    ''' <param name="pMaskRight">Rightマスキングコントロール</param>
    ''' <param name="pMaskBottom">Bottomマスキングコントロール</param>
    ''' <param name="pSetValue">マスキングにANグレー値の有り無し</param>
    Private Sub LoadOutputMasking(ByVal pOutCh As Integer, ByVal pMaskTop As NumericUpDown, ByVal pMaskLeft As NumericUpDown,
                                  ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown,
                                  ByVal pSetValue As Boolean)

        ' The current value is saved instead of a fixed state being assumed afterwards. That way a
        ' caller that already changed LoadFlag gets its own state back when this method ends.
        Dim savLoadFlg As Integer = LoadFlag

        ' LoadFlag stays at InEvent for all four writes below, so any code that reads LoadFlag
        ' while these controls change sees this load in progress.
        LoadFlag = EnumLoadFlag.InEvent

        ' Values are written left, right, top, bottom, which is not the parameter order. Any code
        ' reacting to these changes sees them in that sequence.
        mSetValueEx(pMaskLeft, Output(pOutCh - 1).MaskLeft)
        mSetValueEx(pMaskRight, Output(pOutCh - 1).MaskRight)
        mSetValueEx(pMaskTop, Output(pOutCh - 1).MaskTop)
        mSetValueEx(pMaskBottom, Output(pOutCh - 1).MaskBottom)

        ' This restore runs only on normal completion. If a lookup or write above throws, this
        ' line is skipped and LoadFlag is left at InEvent.
        LoadFlag = savLoadFlg
    End Sub
    ''' <summary>
    ''' Load Input Position 位置情報ロード
    ''' </summary>
    ''' <param name="pInCh">CH</param>
    ''' <param name="pPosH">HPosコントロール</param>
    ''' <param name="pPosV">VPosコントロール</param>
    Private Sub LoadInputPosition(ByVal pInCh As Integer, ByVal pPosH As NumericUpDown, ByVal pPosV As NumericUpDown)

        ' Any exception is swallowed. With pInCh 0 the index is -1 and the lookup fails, so
        ' neither control changes. If the PosV step alone fails, PosH has already been updated.
        Try
            mSetValueEx(pPosH, gVideoInput.VideoInput(pInCh - 1).PosH)
            mSetValueEx(pPosV, gVideoInput.VideoInput(pInCh - 1).PosV)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Load Input Size
    ''' </summary>
    ''' <param name="pInCh">CH</param>
    ''' <param name="pSizeH">Hサイズコントロール</param>
    ''' <param name="pSizeV">Vサイズコントロール</param>
    Private Sub LoadInputSize(ByVal pInCh As Integer, ByVal pSizeH As NumericUpDown, ByVal pSizeV As NumericUpDown)
        ' Same pattern as LoadInputPosition: errors are dropped silently. SizeH may already be set
        ' when a failure hits SizeV.
        Try
            mSetValueEx(pSizeH, gVideoInput.VideoInput(pInCh - 1).SizeH)
            mSetValueEx(pSizeV, gVideoInput.VideoInput(pInCh - 1).SizeV)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Load Input Masking
    ''' </summary>
    ''' <param name="pInCh">Channel of input signal</param>
    ''' <param name="pMaskTop">Top Coord</param>
    ''' <param name="pMaskLeft">Left Coord</param>
    ''' <param name="pMaskRight">Right Coord</param>
    ''' <param name="pMaskBottom">Bottom Coord</param>
    Private Sub LoadInputMasking(ByVal pInCh As Integer, ByVal pMaskTop As NumericUpDown, ByVal pMaskLeft As NumericUpDown,
                             ByVal pMaskRight As NumericUpDown, ByVal pMaskBottom As NumericUpDown)

        ' Same save, set and restore of LoadFlag as LoadOutputMasking. There is no Try here, so
        ' unlike the input position and size loaders, a bad pInCh throws to the caller, and the
        ' restore below is then skipped.
        Dim savLoadFlg As Integer = LoadFlag
        LoadFlag = EnumLoadFlag.InEvent

        mSetValueEx(pMaskLeft, gVideoInput.VideoInput(pInCh - 1).MaskLeft)
        mSetValueEx(pMaskRight, gVideoInput.VideoInput(pInCh - 1).MaskRight)
        mSetValueEx(pMaskTop, gVideoInput.VideoInput(pInCh - 1).MaskTop)
        mSetValueEx(pMaskBottom, gVideoInput.VideoInput(pInCh - 1).MaskBottom)

        LoadFlag = savLoadFlg
    End Sub

    ''' <summary>
    ''' Runs once the form is disposed. It clears the SET_OUTPUT entry of the global gTaskFlag, so
    ''' anything testing that flag sees this task as no longer active.
    ''' </summary>
    Private Sub frmOutput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_KIND.SET_OUTPUT) = False
    End Sub

    ''' <summary>
    ''' combobox 2 for visual switching input
    ''' </summary>
    ''' <param name="pComboBox">target combobox</param>
    Private Sub LoadVideoSwitching(ByVal pComboBox As ComboBox)
        ' Both branches add exactly seven items, so a selected index is always between 0 and 6
        ' whatever the model. Indexes 3 to 6 show the same strings, STR090 to STR093, in both
        ' lists. Only indexes 0 to 2 differ: STR087 to STR089 on the two S models, and STR084 to
        ' STR086 on all others.
        Select Case stMachineType
            Case MACHINENAME_TYPE.IXMETOR500S, MACHINENAME_TYPE.IXMETOR700S
                With pComboBox
                    ' Clearing first lets the method be called again, for example after a model
                    ' change, without items piling up.
                    .Items.Clear()
                    .Items.Add(My.Resources.STR087) 'Input1 to rear input A
                    .Items.Add(My.Resources.STR088) 'Input2 to rear input B
                    .Items.Add(My.Resources.STR089) 'Input3 to rear input C
                    .Items.Add(My.Resources.STR090) 'Input4 to rear input D
                    .Items.Add(My.Resources.STR091) 'Input5 to rear input E
                    .Items.Add(My.Resources.STR092) 'Input6 to rear input F
                    .Items.Add(My.Resources.STR093) 'Input7 to rear input G
                End With
            Case Else
                With pComboBox
                    .Items.Clear()
                    .Items.Add(My.Resources.STR084) 'Preview Input1
                    .Items.Add(My.Resources.STR085) 'Preview Input2
                    .Items.Add(My.Resources.STR086) 'Preview Input3
                    .Items.Add(My.Resources.STR090) 'Input4 to rear input D
                    .Items.Add(My.Resources.STR091) 'Input5 to rear input E
                    .Items.Add(My.Resources.STR092)
                    .Items.Add(My.Resources.STR093)
                End With
        End Select

    End Sub


    ''' <summary>
    ''' Load out put resolution
    ''' </summary>
    ''' <param name="pCmb">target combobox</param>
    Private Sub LoadcmbResolution2(ByVal pCmb As ComboBox)

        ' cnt is both the index of the next ComboBox item and the next wResolution slot, which
        ' keeps the two in step. wResolution needs room for the largest list: 44 entries in the
        ' XDIPRO group below, 32 or 31 in the first group, and 31 in the last.
        Dim cnt As Integer = 0
        With pCmb
            ' Only the items are cleared. wResolution slots at or beyond the final cnt are not
            ' reset, so they keep codes written by an earlier, longer fill.
            .Items.Clear()
            ' Three code tables are used. The same resource string can carry a different code in
            ' each: STR125 is code 2 in the first two groups but code 1 in the last.
            Select Case stMachineType
                Case MACHINENAME_TYPE.IXMETOR808S, MACHINENAME_TYPE.IXMETOR304SDI, MACHINENAME_TYPE.IXMETOR502, MACHINENAME_TYPE.IXMETOR808X, MACHINENAME_TYPE.IXMETOR301SDI
                    ' Each item's device code is stored at the same index in wResolution, because
                    ' the index and the code can differ. For example, on an IXMETOR808S with
                    ' stIXMETOR804FDOpt = 0 the STR124 entry is skipped, so index 1 shows STR125 but
                    ' holds code 2. Read the selection through wResolution rather than using
                    ' SelectedIndex as the code.
                    .Items.Add(My.Resources.STR123) : wResolution(cnt) = 0 : cnt += 1
                    If stMachineType = MACHINENAME_TYPE.IXMETOR808S Then
                        ' The STR124 entry appears on an IXMETOR808S only when stIXMETOR804FDOpt is
                        ' non-zero. Every later entry on that model moves up one index when it is
                        ' absent, while its code stays the same.
                        If stIXMETOR804FDOpt <> 0 Then
                            .Items.Add(My.Resources.STR124) : wResolution(cnt) = 1 : cnt += 1
                        End If
                    Else
                        ' The other models in this group always include STR124, so on them every
                        ' index equals its code from 0 to 31.
                        .Items.Add(My.Resources.STR124) : wResolution(cnt) = 1 : cnt += 1
                    End If
                    .Items.Add(My.Resources.STR125) : wResolution(cnt) = 2 : cnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(cnt) = 3 : cnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(cnt) = 4 : cnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(cnt) = 5 : cnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(cnt) = 6 : cnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(cnt) = 7 : cnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(cnt) = 8 : cnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(cnt) = 9 : cnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(cnt) = 10 : cnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(cnt) = 11 : cnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(cnt) = 12 : cnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(cnt) = 13 : cnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(cnt) = 14 : cnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(cnt) = 15 : cnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(cnt) = 16 : cnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(cnt) = 17 : cnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(cnt) = 18 : cnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(cnt) = 19 : cnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(cnt) = 20 : cnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(cnt) = 21 : cnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(cnt) = 22 : cnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(cnt) = 23 : cnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(cnt) = 24 : cnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(cnt) = 25 : cnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(cnt) = 26 : cnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(cnt) = 27 : cnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(cnt) = 28 : cnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(cnt) = 29 : cnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(cnt) = 30 : cnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(cnt) = 31 : cnt += 1
                ' Index and code match from 0 to 33 in this group. Two extra entries at indexes 19
                ' and 20 push STR142 to code 21 here, against code 19 in the group above.
                Case MACHINENAME_TYPE.XDIPRO, MACHINENAME_TYPE.GE4, MACHINENAME_TYPE.IXMETOR202SDI, MACHINENAME_TYPE.IXMETOR1600AV
                    .Items.Add(My.Resources.STR123) : wResolution(cnt) = 0 : cnt += 1
                    .Items.Add(My.Resources.STR124) : wResolution(cnt) = 1 : cnt += 1
                    .Items.Add(My.Resources.STR125) : wResolution(cnt) = 2 : cnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(cnt) = 3 : cnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(cnt) = 4 : cnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(cnt) = 5 : cnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(cnt) = 6 : cnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(cnt) = 7 : cnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(cnt) = 8 : cnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(cnt) = 9 : cnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(cnt) = 10 : cnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(cnt) = 11 : cnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(cnt) = 12 : cnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(cnt) = 13 : cnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(cnt) = 14 : cnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(cnt) = 15 : cnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(cnt) = 16 : cnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(cnt) = 17 : cnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(cnt) = 18 : cnt += 1
                    .Items.Add(My.Resources.STR_2560x1440_60) : wResolution(cnt) = 19 : cnt += 1
                    .Items.Add(My.Resources.STR_2560x1600_60) : wResolution(cnt) = 20 : cnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(cnt) = 21 : cnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(cnt) = 22 : cnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(cnt) = 23 : cnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(cnt) = 24 : cnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(cnt) = 25 : cnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(cnt) = 26 : cnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(cnt) = 27 : cnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(cnt) = 28 : cnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(cnt) = 29 : cnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(cnt) = 30 : cnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(cnt) = 31 : cnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(cnt) = 32 : cnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(cnt) = 33 : cnt += 1
                    ' Codes jump from 33 to 40 here; codes 34 to 39 are never stored. So the
                    ' STR_3840x2160_24 item sits at index 34 but holds code 40, and the last item,
                    ' index 43, holds code 49.
                    .Items.Add(My.Resources.STR_3840x2160_24) : wResolution(cnt) = 40 : cnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_25) : wResolution(cnt) = 41 : cnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_30) : wResolution(cnt) = 42 : cnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_50) : wResolution(cnt) = 43 : cnt += 1
                    .Items.Add(My.Resources.STR_3840x2160_60) : wResolution(cnt) = 44 : cnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_24) : wResolution(cnt) = 45 : cnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_25) : wResolution(cnt) = 46 : cnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_30) : wResolution(cnt) = 47 : cnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_50) : wResolution(cnt) = 48 : cnt += 1
                    .Items.Add(My.Resources.STR_4096x2160_60) : wResolution(cnt) = 49 : cnt += 1
                Case Else
                    ' The fallback list starts with STR122 and has neither STR123 nor STR124.
                    ' Index and code are equal from 0 to 30, but the labels map to lower codes
                    ' than in the first group: STR154 is code 30 here and 31 there.
                    .Items.Add(My.Resources.STR122) : wResolution(cnt) = 0 : cnt += 1
                    .Items.Add(My.Resources.STR125) : wResolution(cnt) = 1 : cnt += 1
                    .Items.Add(My.Resources.STR126) : wResolution(cnt) = 2 : cnt += 1
                    .Items.Add(My.Resources.STR127) : wResolution(cnt) = 3 : cnt += 1
                    .Items.Add(My.Resources.STR128) : wResolution(cnt) = 4 : cnt += 1
                    .Items.Add(My.Resources.STR129) : wResolution(cnt) = 5 : cnt += 1
                    .Items.Add(My.Resources.STR130) : wResolution(cnt) = 6 : cnt += 1
                    .Items.Add(My.Resources.STR131) : wResolution(cnt) = 7 : cnt += 1
                    .Items.Add(My.Resources.STR132) : wResolution(cnt) = 8 : cnt += 1
                    .Items.Add(My.Resources.STR133) : wResolution(cnt) = 9 : cnt += 1
                    .Items.Add(My.Resources.STR134) : wResolution(cnt) = 10 : cnt += 1
                    .Items.Add(My.Resources.STR135) : wResolution(cnt) = 11 : cnt += 1
                    .Items.Add(My.Resources.STR136) : wResolution(cnt) = 12 : cnt += 1
                    .Items.Add(My.Resources.STR137) : wResolution(cnt) = 13 : cnt += 1
                    .Items.Add(My.Resources.STR138) : wResolution(cnt) = 14 : cnt += 1
                    .Items.Add(My.Resources.STR139) : wResolution(cnt) = 15 : cnt += 1
                    .Items.Add(My.Resources.STR140) : wResolution(cnt) = 16 : cnt += 1
                    .Items.Add(My.Resources.STR141) : wResolution(cnt) = 17 : cnt += 1
                    .Items.Add(My.Resources.STR142) : wResolution(cnt) = 18 : cnt += 1
                    .Items.Add(My.Resources.STR143) : wResolution(cnt) = 19 : cnt += 1
                    .Items.Add(My.Resources.STR144) : wResolution(cnt) = 20 : cnt += 1
                    .Items.Add(My.Resources.STR145) : wResolution(cnt) = 21 : cnt += 1
                    .Items.Add(My.Resources.STR146) : wResolution(cnt) = 22 : cnt += 1
                    .Items.Add(My.Resources.STR147) : wResolution(cnt) = 23 : cnt += 1
                    .Items.Add(My.Resources.STR148) : wResolution(cnt) = 24 : cnt += 1
                    .Items.Add(My.Resources.STR149) : wResolution(cnt) = 25 : cnt += 1
                    .Items.Add(My.Resources.STR150) : wResolution(cnt) = 26 : cnt += 1
                    .Items.Add(My.Resources.STR151) : wResolution(cnt) = 27 : cnt += 1
                    .Items.Add(My.Resources.STR152) : wResolution(cnt) = 28 : cnt += 1
                    .Items.Add(My.Resources.STR153) : wResolution(cnt) = 29 : cnt += 1
                    .Items.Add(My.Resources.STR154) : wResolution(cnt) = 30 : cnt += 1
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Load the source selected cec controls
    ''' </summary>
    ''' <param name="pCombbox">Current Combobox control</param>
    Public Sub LoadCECConnec(ByVal pCombbox As ComboBox)

        ' The single counter i is reused by every loop below. Each loop starts from 0 again, so no
        ' value carries over between branches.
        Dim i As Integer
        With pCombbox
            ' Clearing first keeps a second call from duplicating the list.
            .Items.Clear()
            ' Indexes 0 and 1 are always these two fixed entries. Input n therefore sits at index
            ' n + 1 wherever no input is skipped: IN1 is index 2.
            .Items.Add(My.Resources.STR_NotConnected) '"Not connected"
            .Items.Add(My.Resources.STR_SelectedChannel)
            Select Case stMachineType
                Case MACHINENAME_TYPE.IXMETOR808S
                    ' The count comes from stInputMax at run time. With stInputMax 8 the list gets
                    ' IN1 to IN8 at indexes 2 to 9. A value of 0 or less gives a negative bound,
                    ' the loop runs zero times, and only the two fixed entries remain.
                    Dim max As Integer = stInputMax - 1
                    For i = 0 To max
                        .Items.Add(My.Resources.STR_IN & CStr(i + 1))
                    Next
                Case MACHINENAME_TYPE.IXMETOR304V, MACHINENAME_TYPE.IXMETOR500S, MACHINENAME_TYPE.IXMETOR302V, MACHINENAME_TYPE.IXMETOR700S, MACHINENAME_TYPE.GE2, MACHINENAME_TYPE.GE3
                    ' The input counts are fixed for these groups: five inputs here, three for
                    ' IXMETOR808X and IXMETOR301SDI, and four for IXMETOR304SDI and IXMETOR502. They do not follow
                    ' stInputMax.
                    For i = 0 To 4 : .Items.Add(My.Resources.STR_IN & CStr(i + 1)) : Next
                Case MACHINENAME_TYPE.IXMETOR808X, MACHINENAME_TYPE.IXMETOR301SDI
                    For i = 0 To 2 : .Items.Add(My.Resources.STR_IN & CStr(i + 1)) : Next
                Case MACHINENAME_TYPE.IXMETOR304SDI, MACHINENAME_TYPE.IXMETOR502
                    For i = 0 To 3 : .Items.Add(My.Resources.STR_IN & CStr(i + 1)) : Next
                ' Models not named in any Case get only the two fixed entries.
                Case MACHINENAME_TYPE.XDIPRO, MACHINENAME_TYPE.GE4, MACHINENAME_TYPE.IXMETOR202SDI, MACHINENAME_TYPE.IXMETOR1600AV
                    Dim max As Integer = stInputMax - 1
                    For i = 0 To max
                        ' Inputs 6 and 7 are skipped, so later inputs shift down. With stInputMax
                        ' 9 the list is IN1 to IN5 at indexes 2 to 6, then IN8 at 7 and IN9 at 8.
                        ' From input 8 on, index n + 1 no longer holds.
                        If Not (i + 1 = 6 Or i + 1 = 7) Then
                            .Items.Add(My.Resources.STR_IN & CStr(i + 1))
                        End If
                    Next
            End Select
        End With

    End Sub
End Class
End Namespace
