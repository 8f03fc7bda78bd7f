' Builds, for the IXMETOR6203 model, a set of per-channel tabs for output timing, image effect and
' output setting. Each tab holds a new panel, and that panel's reload delegate goes into a list in
' creation order. The matching Load methods later call the delegate at index channelNumber - 1, so
' each Init must run before its Load and both must use the same count. That count is stWindowMax
' when ModeSelect is 1 and stOutputMax otherwise. The file also copies gVideoInput values into the
' per-input controls, sends output gamma to the unit when a gamma box changes (guarded by
' LoadFlag), and fills the HDCP output mode combo boxes.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits Form

#Region "function InitTabOutputTiming()"
    ''' <summary>
    ''' Builds one timing tab per output, numbered from 1. Mode 1 counts windows; any other mode
    ''' counts outputs. The old pages and their reload actions are cleared first, so calling this
    ''' again does not stack duplicate tabs or leave the old panels' reloads in the list.
    ''' </summary>
    Private Sub InitTabOutputTimingInIXMETOR6203()
        'NOTE:
        'Function này chỉ dùng cho IXMETOR6203.

        tabOutputTiming1.TabPages.Clear()
        ' Setting the list to Nothing, instead of clearing it, lets
        ' RegistPanelOutputTimingActionToList create a fresh list on the first new panel, so list
        ' index 0 is channel 1 again. If no tab gets added, the list stays Nothing and every later
        ' LoadPanelOutputTiming call does nothing.
        PanelOutputTimingReLoadActions = Nothing

        If gVideoFunction.ModeSelect = 1 Then
            ' Only counts of 4 and 8 windows build tabs; any other stWindowMax leaves
            ' tabOutputTiming1 empty.
            Select Case stWindowMax
                Case 4
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                    Me.AddTabPageOutputTiming(4, My.Resources.STR_OUT & "4")
                Case 8
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                    Me.AddTabPageOutputTiming(4, My.Resources.STR_OUT & "4")
                    Me.AddTabPageOutputTiming(5, My.Resources.STR_OUT & "5")
                    Me.AddTabPageOutputTiming(6, My.Resources.STR_OUT & "6")
                    Me.AddTabPageOutputTiming(7, My.Resources.STR_OUT & "7")
                    Me.AddTabPageOutputTiming(8, My.Resources.STR_OUT & "8")
                ' No tabs and no reload actions for any other window count.
                Case Else
            End Select
        Else
            '4105095: [IXMETOR6203][Request][STD] Accept to change the max source is 8 instead of 7 (For External)
            'Output only
            Select Case stOutputMax
                Case 3
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                Case 4
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                    Me.AddTabPageOutputTiming(4, My.Resources.STR_OUT & "4")
                Case 6
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                    Me.AddTabPageOutputTiming(4, My.Resources.STR_OUT & "4")
                    Me.AddTabPageOutputTiming(5, My.Resources.STR_OUT & "5")
                    Me.AddTabPageOutputTiming(6, My.Resources.STR_OUT & "6")
                Case 8
                    Me.AddTabPageOutputTiming(1, My.Resources.STR_OUT & "1")
                    Me.AddTabPageOutputTiming(2, My.Resources.STR_OUT & "2")
                    Me.AddTabPageOutputTiming(3, My.Resources.STR_OUT & "3")
                    Me.AddTabPageOutputTiming(4, My.Resources.STR_OUT & "4")
                    Me.AddTabPageOutputTiming(5, My.Resources.STR_OUT & "5")
                    Me.AddTabPageOutputTiming(6, My.Resources.STR_OUT & "6")
                    Me.AddTabPageOutputTiming(7, My.Resources.STR_OUT & "7")
                    Me.AddTabPageOutputTiming(8, My.Resources.STR_OUT & "8")
                ' Counts of 5 or 7 add no tabs, just like Case Else. Example: with stOutputMax =
                ' 5, no panel is registered. LoadTabOutputTimingInIXMETOR6203 still loops over
                ' channels 1 to 5, but each call returns at the Nothing check.
                Case 5, 7
                Case Else
            End Select
            '-------------------------------------------------------------------------
        End If
    End Sub

    Private Sub LoadTabOutputTimingInIXMETOR6203()
        ' IIf returns Object, hence the CInt. The bound must equal the count Init used for the
        ' reloads to line up with channels. A maximum of 0 makes the loop run zero times.
        For mIdx = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
            Call LoadPanelOutputTiming(mIdx + 1)
        Next
    End Sub

    ''' <summary>
    ''' The tab position equals the reload action's list index only while channels are added in
    ''' ascending order from 1, as the Init methods do.
    ''' </summary>
    Private Sub AddTabPageOutputTiming(ByVal channelNumber As Integer, ByVal name As String)
        Dim tabPage As TabPage = GetTabPageOutputTiming(channelNumber, name)
        tabOutputTiming1.TabPages.Add(tabPage)
    End Sub

    Private Function GetTabPageOutputTiming(ByVal channelNumber As Integer, ByVal name As String) As TabPage
        Dim tabPage = New TabPage(name)
        ' Once the page is added to the tab control, the new panel is the page's only child
        ' control.
        Dim panelInput = MakePanelOutputTiming(channelNumber)
        tabPage.Controls.Add(panelInput)

        Return tabPage
    End Function

    Private Function MakePanelOutputTiming(ByVal channelNumber As Integer) As PanelOutputTimingCanTestPatternScroll
        Dim panelOutputTimingItem As New PanelOutputTimingCanTestPatternScroll
        ' ChannelNumber is stored on the panel itself. The list index agrees with it only because
        ' panels are made in channel order.
        panelOutputTimingItem.ChannelNumber = channelNumber
        RegistPanelOutputTimingActionToList(panelOutputTimingItem)

        Return panelOutputTimingItem
    End Function

    ''' <summary>
    ''' The list is created on first use after Init clears it, and then only appended to. Each entry
    ''' is bound to that specific panel instance.
    ''' </summary>
    Private Sub RegistPanelOutputTimingActionToList(panelOutputTimingItem As PanelOutputTimingCanTestPatternScroll)
        If PanelOutputTimingReLoadActions Is Nothing Then
            PanelOutputTimingReLoadActions = New List(Of Action)
        End If

        ' Holding the delegate keeps this panel reachable through the list until the next Init
        ' sets the list to Nothing.
        Dim reload = New Action(AddressOf panelOutputTimingItem.ReLoad)
        PanelOutputTimingReLoadActions.Add(reload)
    End Sub

    Private Sub LoadPanelOutputTiming(ByVal channelNumber As Integer)
        If PanelOutputTimingReLoadActions IsNot Nothing Then
            ' This skips channels that have no registered panel; for example, with 4 actions,
            ' channel 6 does nothing. Channel 0 would pass this test and index -1, so callers must
            ' pass 1 or more, as the mIdx + 1 loops do.
            If PanelOutputTimingReLoadActions.Count >= channelNumber Then
                Dim actionIndex = channelNumber - 1
                PanelOutputTimingReLoadActions(actionIndex).Invoke()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entries 0 to 4 of gVideoInput.VideoInput are always read, and entries 5 to 8 only as
    ''' stInputMax allows. The array therefore needs at least max(5, stInputMax) entries.
    ''' </summary>
    Private Sub LoadOutputTimingInputInIXMETOR6203()
        ' Aspect and AspectRecover must be -1 or a valid item index. Otherwise the ComboBox
        ' throws, and with no Try here the exception reaches the caller.
        cmbInputAspect1.SelectedIndex = gVideoInput.VideoInput(0).Aspect
        cmbAspectProcess1.SelectedIndex = gVideoInput.VideoInput(0).AspectRecover
        ' Only input 1 writes overscan conditionally, when gGIVFlag is set, and assigns Value
        ' directly through CDec instead of mSetValue. A direct NumericUpDown.Value assignment
        ' outside Minimum..Maximum throws.
        If gGIVFlag Then numOverScan1.Value = CDec(gVideoInput.VideoInput(0).OverScan)
        Call mSetValueEx(numInPosH1, gVideoInput.VideoInput(0).PosH)
        Call mSetValueEx(numInPosV1, gVideoInput.VideoInput(0).PosV)
        Call mSetValueEx(numInSizeH1, gVideoInput.VideoInput(0).SizeH)
        Call mSetValueEx(numInSizeV1, gVideoInput.VideoInput(0).SizeV)
        Call mSetValueEx(numInMaskTop1, gVideoInput.VideoInput(0).MaskTop)
        Call mSetValueEx(numInMaskLeft1, gVideoInput.VideoInput(0).MaskLeft)
        Call mSetValueEx(numInMaskRight1, gVideoInput.VideoInput(0).MaskRight)
        Call mSetValueEx(numInMaskBottom1, gVideoInput.VideoInput(0).MaskBottom)

        cmbInputAspect2.SelectedIndex = gVideoInput.VideoInput(1).Aspect
        cmbAspectProcess2.SelectedIndex = gVideoInput.VideoInput(1).AspectRecover
        Call mSetValue(numOverScan2, gVideoInput.VideoInput(1).OverScan)
        Call mSetValueEx(numInPosH2, gVideoInput.VideoInput(1).PosH)
        Call mSetValueEx(numInPosV2, gVideoInput.VideoInput(1).PosV)
        Call mSetValueEx(numInSizeH2, gVideoInput.VideoInput(1).SizeH)
        Call mSetValueEx(numInSizeV2, gVideoInput.VideoInput(1).SizeV)
        Call mSetValueEx(numInMaskTop2, gVideoInput.VideoInput(1).MaskTop)
        Call mSetValueEx(numInMaskLeft2, gVideoInput.VideoInput(1).MaskLeft)
        Call mSetValueEx(numInMaskRight2, gVideoInput.VideoInput(1).MaskRight)
        Call mSetValueEx(numInMaskBottom2, gVideoInput.VideoInput(1).MaskBottom)

        cmbInputAspect3.SelectedIndex = gVideoInput.VideoInput(2).Aspect
        cmbAspectProcess3.SelectedIndex = gVideoInput.VideoInput(2).AspectRecover
        Call mSetValue(numOverScan3, gVideoInput.VideoInput(2).OverScan)
        Call mSetValueEx(numInPosH3, gVideoInput.VideoInput(2).PosH)
        Call mSetValueEx(numInPosV3, gVideoInput.VideoInput(2).PosV)
        Call mSetValueEx(numInSizeH3, gVideoInput.VideoInput(2).SizeH)
        Call mSetValueEx(numInSizeV3, gVideoInput.VideoInput(2).SizeV)
        Call mSetValueEx(numInMaskTop3, gVideoInput.VideoInput(2).MaskTop)
        Call mSetValueEx(numInMaskLeft3, gVideoInput.VideoInput(2).MaskLeft)
        Call mSetValueEx(numInMaskRight3, gVideoInput.VideoInput(2).MaskRight)
        Call mSetValueEx(numInMaskBottom3, gVideoInput.VideoInput(2).MaskBottom)

        cmbInputAspect4.SelectedIndex = gVideoInput.VideoInput(3).Aspect
        cmbAspectProcess4.SelectedIndex = gVideoInput.VideoInput(3).AspectRecover
        Call mSetValue(numOverScan4, gVideoInput.VideoInput(3).OverScan)
        Call mSetValueEx(numInPosH4, gVideoInput.VideoInput(3).PosH)
        Call mSetValueEx(numInPosV4, gVideoInput.VideoInput(3).PosV)
        Call mSetValueEx(numInSizeH4, gVideoInput.VideoInput(3).SizeH)
        Call mSetValueEx(numInSizeV4, gVideoInput.VideoInput(3).SizeV)
        Call mSetValueEx(numInMaskTop4, gVideoInput.VideoInput(3).MaskTop)
        Call mSetValueEx(numInMaskLeft4, gVideoInput.VideoInput(3).MaskLeft)
        Call mSetValueEx(numInMaskRight4, gVideoInput.VideoInput(3).MaskRight)
        Call mSetValueEx(numInMaskBottom4, gVideoInput.VideoInput(3).MaskBottom)

        cmbInputAspect5.SelectedIndex = gVideoInput.VideoInput(4).Aspect
        cmbAspectProcess5.SelectedIndex = gVideoInput.VideoInput(4).AspectRecover
        Call mSetValue(numOverScan5, gVideoInput.VideoInput(4).OverScan)
        Call mSetValueEx(numInPosH5, gVideoInput.VideoInput(4).PosH)
        Call mSetValueEx(numInPosV5, gVideoInput.VideoInput(4).PosV)
        Call mSetValueEx(numInSizeH5, gVideoInput.VideoInput(4).SizeH)
        Call mSetValueEx(numInSizeV5, gVideoInput.VideoInput(4).SizeV)
        Call mSetValueEx(numInMaskTop5, gVideoInput.VideoInput(4).MaskTop)
        Call mSetValueEx(numInMaskLeft5, gVideoInput.VideoInput(4).MaskLeft)
        Call mSetValueEx(numInMaskRight5, gVideoInput.VideoInput(4).MaskRight)
        Call mSetValueEx(numInMaskBottom5, gVideoInput.VideoInput(4).MaskBottom)

        '=========================ixmetor901===============================
        If stInputMax >= 6 Then
            cmbInputAspect6.SelectedIndex = gVideoInput.VideoInput(5).Aspect
            cmbAspectProcess6.SelectedIndex = gVideoInput.VideoInput(5).AspectRecover
            Call mSetValue(numOverScan6, gVideoInput.VideoInput(5).OverScan)
            Call mSetValueEx(numInPosH6, gVideoInput.VideoInput(5).PosH)
            Call mSetValueEx(numInPosV6, gVideoInput.VideoInput(5).PosV)
            Call mSetValueEx(numInSizeH6, gVideoInput.VideoInput(5).SizeH)
            Call mSetValueEx(numInSizeV6, gVideoInput.VideoInput(5).SizeV)
            Call mSetValueEx(numInMaskTop6, gVideoInput.VideoInput(5).MaskTop)
            Call mSetValueEx(numInMaskLeft6, gVideoInput.VideoInput(5).MaskLeft)
            Call mSetValueEx(numInMaskRight6, gVideoInput.VideoInput(5).MaskRight)
            Call mSetValueEx(numInMaskBottom6, gVideoInput.VideoInput(5).MaskBottom)
        End If

        If stInputMax >= 7 Then
            cmbInputAspect7.SelectedIndex = gVideoInput.VideoInput(6).Aspect
            cmbAspectProcess7.SelectedIndex = gVideoInput.VideoInput(6).AspectRecover
            Call mSetValue(numOverScan7, gVideoInput.VideoInput(6).OverScan)
            Call mSetValueEx(numInPosH7, gVideoInput.VideoInput(6).PosH)
            Call mSetValueEx(numInPosV7, gVideoInput.VideoInput(6).PosV)
            Call mSetValueEx(numInSizeH7, gVideoInput.VideoInput(6).SizeH)
            Call mSetValueEx(numInSizeV7, gVideoInput.VideoInput(6).SizeV)
            Call mSetValueEx(numInMaskTop7, gVideoInput.VideoInput(6).MaskTop)
            Call mSetValueEx(numInMaskLeft7, gVideoInput.VideoInput(6).MaskLeft)
            Call mSetValueEx(numInMaskRight7, gVideoInput.VideoInput(6).MaskRight)
            Call mSetValueEx(numInMaskBottom7, gVideoInput.VideoInput(6).MaskBottom)
        End If

        If stInputMax >= 8 Then
            cmbInputAspect8.SelectedIndex = gVideoInput.VideoInput(7).Aspect
            cmbAspectProcess8.SelectedIndex = gVideoInput.VideoInput(7).AspectRecover
            Call mSetValue(numOverScan8, gVideoInput.VideoInput(7).OverScan)
            Call mSetValueEx(numInPosH8, gVideoInput.VideoInput(7).PosH)
            Call mSetValueEx(numInPosV8, gVideoInput.VideoInput(7).PosV)
            Call mSetValueEx(numInSizeH8, gVideoInput.VideoInput(7).SizeH)
            Call mSetValueEx(numInSizeV8, gVideoInput.VideoInput(7).SizeV)
            Call mSetValueEx(numInMaskTop8, gVideoInput.VideoInput(7).MaskTop)
            Call mSetValueEx(numInMaskLeft8, gVideoInput.VideoInput(7).MaskLeft)
            Call mSetValueEx(numInMaskRight8, gVideoInput.VideoInput(7).MaskRight)
            Call mSetValueEx(numInMaskBottom8, gVideoInput.VideoInput(7).MaskBottom)
        End If

        If stInputMax >= 9 Then
            cmbInputAspect9.SelectedIndex = gVideoInput.VideoInput(8).Aspect
            cmbAspectProcess9.SelectedIndex = gVideoInput.VideoInput(8).AspectRecover
            Call mSetValue(numOverScan9, gVideoInput.VideoInput(8).OverScan)
            Call mSetValueEx(numInPosH9, gVideoInput.VideoInput(8).PosH)
            Call mSetValueEx(numInPosV9, gVideoInput.VideoInput(8).PosV)
            Call mSetValueEx(numInSizeH9, gVideoInput.VideoInput(8).SizeH)
            Call mSetValueEx(numInSizeV9, gVideoInput.VideoInput(8).SizeV)
            Call mSetValueEx(numInMaskTop9, gVideoInput.VideoInput(8).MaskTop)
            Call mSetValueEx(numInMaskLeft9, gVideoInput.VideoInput(8).MaskLeft)
            Call mSetValueEx(numInMaskRight9, gVideoInput.VideoInput(8).MaskRight)
            Call mSetValueEx(numInMaskBottom9, gVideoInput.VideoInput(8).MaskBottom)
        End If
    End Sub

#End Region

#Region "function Image Effect"
    ''' <summary>
    ''' Unlike the timing tabs, this loop builds a tab for any count. For example, 5 outputs gives
    ''' tabs labelled with STR_OUT followed by 1 to 5.
    ''' </summary>
    Private Sub InitTabImageEffectInIXMETOR6203()
        TabImageEffect.TabPages.Clear()
        ' Resetting to Nothing makes the next registration start a new list, keeping index 0 for
        ' channel 1.
        PanelImageEffectReLoadActions = Nothing

        For mIdx = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1

            Dim mCnt = mIdx + 1
            AddTabPageImageEffect(mCnt, My.Resources.STR_OUT & mCnt.ToString())

        Next

        ' The width is fixed after the pages are added, whatever their number.
        TabImageEffect.Width = 400
    End Sub


    ''' <summary>
    ''' Must use the same count as InitTabImageEffectInIXMETOR6203. Reloads are matched by position, as
    ''' for the timing panels.
    ''' </summary>
    Private Sub LoadTabImageEffectInIXMETOR6203()
        For mIdx = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1

            Dim channelNumber = mIdx + 1
            LoadPanelImageEffect(channelNumber)

        Next
    End Sub

    Private Sub AddTabPageImageEffect(ByVal channelNumber As Integer, ByVal name As String)
        Dim tabPage As TabPage = GetTabPageImageEffect(channelNumber, name)
        TabImageEffect.TabPages.Add(tabPage)
    End Sub

    Private Function GetTabPageImageEffect(ByVal channelNumber As Integer, ByVal name As String) As TabPage
        Dim tabPage = New TabPage(name)
        Dim panelInput = MakePanelImageEffect(channelNumber)
        tabPage.Controls.Add(panelInput)

        Return tabPage
    End Function

    ''' <summary>
    ''' The channel is set before the reload is registered, so the list order follows the order of
    ''' the calls.
    ''' </summary>
    Private Function MakePanelImageEffect(ByVal channelNumber As Integer) As PanelOutputImageEffect2
        Dim panelImageEffectItem As New PanelOutputImageEffect2
        panelImageEffectItem.ChannelNumber = channelNumber
        RegistPanelImageEffectActionToList(panelImageEffectItem)

        Return panelImageEffectItem
    End Function

    Private Sub RegistPanelImageEffectActionToList(panelImageEffectItem As PanelOutputImageEffect2)
        If PanelImageEffectReLoadActions Is Nothing Then
            PanelImageEffectReLoadActions = New List(Of Action)
        End If

        Dim reload = New Action(AddressOf panelImageEffectItem.Reload)
        PanelImageEffectReLoadActions.Add(reload)
    End Sub

    ''' <summary>
    ''' This is the same 1-based lookup as LoadPanelOutputTiming. Channels beyond the list's Count,
    ''' or any channel when no panel was built, are skipped.
    ''' </summary>
    Private Sub LoadPanelImageEffect(ByVal channelNumber As Integer)
        If PanelImageEffectReLoadActions IsNot Nothing Then
            If PanelImageEffectReLoadActions.Count >= channelNumber Then
                Dim actionIndex = channelNumber - 1
                PanelImageEffectReLoadActions(actionIndex).Invoke()
            End If
        End If
    End Sub
#End Region

#Region "LoadOutputSettingInIXMETOR6203"

    ''' <summary>
    ''' Init must run first: it rebuilds the panels and the list that Load walks. Calling only
    ''' LoadTabOutputSettingInIXMETOR6203 reloads the panels from the previous Init.
    ''' </summary>
    Private Sub LoadOutputSettingInIXMETOR6203()
        Call InitTabOutputSettingInIXMETOR6203()
        Call LoadTabOutputSettingInIXMETOR6203()
    End Sub

    ''' <summary>
    ''' Clearing the pages and their reload actions first keeps repeated calls from stacking
    ''' duplicate tabs or reloading the old panels.
    ''' </summary>
    Private Sub InitTabOutputSettingInIXMETOR6203()

        TabOutputSetting.TabPages.Clear()
        PanelOutputSettingReLoadActions = Nothing

        For mIdx = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1

            Dim mCnt = mIdx + 1
            Call AddTabPageOutputSetting(mCnt, My.Resources.STR_OUT & mCnt.ToString())

        Next
    End Sub


    ''' <summary>
    ''' The loop count must match InitTabOutputSettingInIXMETOR6203 so each channel finds its panel's
    ''' reload at index channelNumber - 1.
    ''' </summary>
    Private Sub LoadTabOutputSettingInIXMETOR6203()
        For mIdx = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
            Dim channelNumber = mIdx + 1
            Call LoadPanelOutputSetting(channelNumber)
        Next
    End Sub

    Private Sub AddTabPageOutputSetting(ByVal channelNumber As Integer, ByVal name As String)
        Dim tabPage As TabPage = GetTabPageOutputSetting(channelNumber, name)
        ' The page is marked visible before it joins TabOutputSetting, and its panel is made
        ' visible in GetTabPageOutputSetting.
        tabPage.Visible = True
        TabOutputSetting.TabPages.Add(tabPage)
    End Sub

    Private Function GetTabPageOutputSetting(ByVal channelNumber As Integer, ByVal name As String) As TabPage

        Dim tabPage = New TabPage(name)
        Dim panelOutputSetting = MakePanelOutputSetting(channelNumber)
        panelOutputSetting.Visible = True
        tabPage.Controls.Add(panelOutputSetting)

        Return tabPage

    End Function

    Private Function MakePanelOutputSetting(ByVal channelNumber As Integer) As PanelOutputSetting2

        Dim panelOutputSettingItem As New PanelOutputSetting2
        panelOutputSettingItem.ChannelNumber = channelNumber
        RegistPanelOutputSettingActionToList(panelOutputSettingItem)

        Return panelOutputSettingItem

    End Function

    ''' <summary>
    ''' The list is created on first use after Init clears it and appended in panel-creation order.
    ''' </summary>
    Private Sub RegistPanelOutputSettingActionToList(panelOutputSettingItem As PanelOutputSetting2)
        If PanelOutputSettingReLoadActions Is Nothing Then
            PanelOutputSettingReLoadActions = New List(Of Action)
        End If

        Dim reload = New Action(AddressOf panelOutputSettingItem.ReLoad)
        PanelOutputSettingReLoadActions.Add(reload)
    End Sub

    Private Sub LoadPanelOutputSetting(ByVal channelNumber As Integer)
        If PanelOutputSettingReLoadActions IsNot Nothing Then
            ' As with the other panel kinds, the index is channelNumber - 1, so channels start at
            ' 1.
            If PanelOutputSettingReLoadActions.Count >= channelNumber Then
                Dim actionIndex = channelNumber - 1
                PanelOutputSettingReLoadActions(actionIndex).Invoke()
            End If
        End If
    End Sub

#End Region

#Region "Hide Output Gamma Controls"

    ''' <summary>
    ''' This only sets Visible on the label and box pairs 1 to 4. Their values and event handlers
    ''' stay in place, so a code change to a hidden box's Value still raises ValueChanged.
    ''' </summary>
    Private Sub HideOutputGammaControls()
        lblOutputGamma1.Visible = False
        numOutputGamma1.Visible = False

        lblOutputGamma2.Visible = False
        numOutputGamma2.Visible = False

        lblOutputGamma3.Visible = False
        numOutputGamma3.Visible = False

        lblOutputGamma4.Visible = False
        numOutputGamma4.Visible = False
    End Sub

#End Region

#Region "Output Gamma"

    Private Sub numOutputGamma1_ValueChanged(sender As Object, e As EventArgs) Handles numOutputGamma1.ValueChanged
        Try
            ' Any LoadFlag other than noEvent, including the InEvent set just below, makes the
            ' handler return without sending.
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            ' InEvent blocks re-entry: any ValueChanged raised while the command is being sent
            ' exits at the guard above.
            LoadFlag = EnumLoadFlag.InEvent
            ' Disabling the box stops the user from changing the value again before the send
            ' finishes.
            numOutputGamma1.Enabled = False
            Call SendBRIVIRIOCommandSetOutputGammaToUnit(1, numOutputGamma1)
            LoadFlag = EnumLoadFlag.noEvent
            numOutputGamma1.Enabled = True
            ' Disabling the box moved the focus away, so it is put back for further editing.
            numOutputGamma1.Focus()
            Exit Sub
        Catch ex As Exception
            ' On failure, the flag and Enabled are restored so that later changes are still sent.
            ' The exception is swallowed, nothing is resent, and focus is not restored.
            LoadFlag = EnumLoadFlag.noEvent
            numOutputGamma1.Enabled = True

        End Try
    End Sub

    Private Sub numOutputGamma2_ValueChanged(sender As Object, e As EventArgs) Handles numOutputGamma2.ValueChanged
        Try
            If LoadFlag <> EnumLoadFlag.noEvent Then Exit Sub
            LoadFlag = EnumLoadFlag.InEvent
            numOutputGamma2.Enabled = False
            ' This mirrors the channel 1 handler, with channel number 2 in the command.
            Call SendBRIVIRIOCommandSetOutputGammaToUnit(2, numOutputGamma2)
            LoadFlag = EnumLoadFlag.noEvent
            numOutputGamma2.Enabled = True
            numOutputGamma2.Focus()
            Exit Sub
        Catch ex As Exception
            LoadFlag = EnumLoadFlag.noEvent
            numOutputGamma2.Enabled = True

        End Try
    End Sub

    Private Sub numOutputGamma1_LostFocus(sender As Object, e As EventArgs) Handles numOutputGamma1.LostFocus, numOutputGamma2.LostFocus
        ' This one handler serves both gamma boxes and casts the sender, so it must only be
        ' attached to NumericUpDown events.
        mNumericUpDownLostFocus(CType(sender, NumericUpDown))
    End Sub

    Private Function SendBRIVIRIOCommandSetOutputGammaToUnit(channelNumber As Integer, outputGammaNumericUpDown As NumericUpDown) As String
        ' The value is scaled by 10, and Convert.ToInt32 on a Decimal rounds half to even.
        ' Examples: 2.2 gives 22, 2.25 gives 22.5 then 22, and 2.35 gives 24. For channel 1 at
        ' 2.2, the text sent is "@SGM,1,22". The reply is kept in the shared rMsg field and
        ' returned, and the ValueChanged handlers ignore it.
        rMsg = mSendMessage("@SGM," & channelNumber & "," & Convert.ToInt32(outputGammaNumericUpDown.Value * 10), True, 3, True, True)
        Return rMsg
    End Function

#End Region

#Region "Output Mode"
    ''' <summary>
    ''' All four HDCP boxes get the same four items in the same order.
    ''' </summary>
    Private Sub InitHDCPOutputModeComboBoxesInIXMETOR801UHD()
        InitHDCPOutputModeComboBoxInIXMETOR801UHD(cmbHDCPOutputMode1A)
        InitHDCPOutputModeComboBoxInIXMETOR801UHD(cmbHDCPOutputMode1B)
        InitHDCPOutputModeComboBoxInIXMETOR801UHD(cmbHDCPOutputMode2A)
        InitHDCPOutputModeComboBoxInIXMETOR801UHD(cmbHDCPOutputMode2B)
    End Sub

    Private Sub InitHDCPOutputModeComboBoxInIXMETOR801UHD(hdcpOutputModeComboBox As ComboBox)
        ' Clearing first stops repeated calls from stacking duplicate items, and it leaves nothing
        ' selected. Any code that maps SelectedIndex relies on this order: 0 is
        ' STR_HDCP_OUTPUT_MODE1, 1 is HDCP 2.2, 2 is HDCP 1.4 and 3 is disable.
        hdcpOutputModeComboBox.Items.Clear()
        hdcpOutputModeComboBox.Items.Add(My.Resources.STR_HDCP_OUTPUT_MODE1)
        hdcpOutputModeComboBox.Items.Add(My.Resources.STR_HDCP_2_2)
        hdcpOutputModeComboBox.Items.Add(My.Resources.STR_HDCP_1_4)
        hdcpOutputModeComboBox.Items.Add(My.Resources.STR_DISABLE)
    End Sub

    ''' <summary>
    ''' The A boxes of each pair pass True and the B boxes pass False, so the two boxes in a pair
    ''' are set up differently.
    ''' </summary>
    Private Sub InitOutputModeComboBoxesInIXMETOR801UHD()
        InitOutputModeComboBoxInIXMETOR801UHD(cmbOutputMode1A, True)
        InitOutputModeComboBoxInIXMETOR801UHD(cmbOutputMode1B, False)
        InitOutputModeComboBoxInIXMETOR801UHD(cmbOutputMode2A, True)
        InitOutputModeComboBoxInIXMETOR801UHD(cmbOutputMode2B, False)
    End Sub

#End Region

End Class
End Namespace
