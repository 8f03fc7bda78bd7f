' For S-series units, rebuilds the input tabs of frmVideoInput2. It clears the pages and adds one
' page per input: digital for the first inputs and changeable for the last one or two. The
' equalizer controls on the changeable pages are then hidden. Next it finds the TabAutoSwitching
' control, adds Main and PinP pages for outputs 2 up to stOutputMax, and may hide the
' auto-switching mode controls. An stInputMax other than 5 or 7 leaves no input pages.
Namespace TordaFen
Public Class IXMETOR_SSeriesIXMETOR701AMPVideoInputFormLoader

    ''' <summary>
    ''' Type codes passed to AddTabPageTabControls to choose the kind of input panel built on each
    ''' page.
    ''' </summary>
    Private Const TYPE_DIGITAL As Integer = 0
    Private Const TYPE_ANALOG As Integer = 1
    Private Const TYPE_CHANGEBLEL As Integer = 2

    Public Shared Sub Load(ByVal form As frmVideoInput2)

        If IsIXMETOR_SSeries() = True Then

            form.tabControl.TabPages.Clear()

            If stInputMax = 5 Then
                form.AddTabPageTabControls(1, TYPE_DIGITAL)
                form.AddTabPageTabControls(2, TYPE_DIGITAL)
                form.AddTabPageTabControls(3, TYPE_DIGITAL)
                form.AddTabPageTabControls(4, TYPE_DIGITAL)
                form.AddTabPageTabControls(5, TYPE_CHANGEBLEL)
                ' TabPages is 0-based, so index 4 is the fifth page, the changeable input 5.
                HiddenInputEqualizerControls(form.tabControl.TabPages(4))

            ElseIf stInputMax = 7 Then
                form.AddTabPageTabControls(1, TYPE_DIGITAL)
                form.AddTabPageTabControls(2, TYPE_DIGITAL)
                form.AddTabPageTabControls(3, TYPE_DIGITAL)
                form.AddTabPageTabControls(4, TYPE_DIGITAL)
                form.AddTabPageTabControls(5, TYPE_DIGITAL)
                form.AddTabPageTabControls(6, TYPE_CHANGEBLEL)
                form.AddTabPageTabControls(7, TYPE_CHANGEBLEL)
                ' Indexes 5 and 6 are the pages for changeable inputs 6 and 7.
                HiddenInputEqualizerControls(form.tabControl.TabPages(5))
                HiddenInputEqualizerControls(form.tabControl.TabPages(6))
            End If

            For Each c As Control In form.GetInnerControllAll()
                If c.Name = "TabAutoSwitching" Then
                    LoadAutoSwitching(c)
                    HiddenAutoSwitchingModeControls(c)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' IXMETOR-701のAutoSwitching
    ''' </summary>
    Private Shared Sub LoadAutoSwitching(ByVal c As Control)

        ' Starts at output 2, so no pages are added here for output 1. With stOutputMax = 1 the
        ' loop does not run.
        For i As Integer = 2 To stOutputMax

            ' The control found by name must be a TabControl, or this cast throws.
            Dim tabCtrl As TabControl = CType(c, TabControl)

            Dim tabMain As New TabPage()
            Dim pnlMain As PanelAutoSwitchingInputChannel = GetAutoSwitchingInputChannelPanel(c, PinPWindow.Main, i)

            tabMain.Controls.Add(pnlMain)
            tabMain.Text = "Main" + CStr(i)
            tabMain.BackColor = Color.White
            pnlMain.BackColor = Color.White
            pnlMain.UpdateDisplay()
            pnlMain.UpdateDisplay()

            tabCtrl.TabPages.Add(tabMain)

            Dim tabPinP As New TabPage()
            Dim pnlPinP As PanelAutoSwitchingInputChannel = GetAutoSwitchingInputChannelPanel(c, PinPWindow.PinP, i)

            tabPinP.Controls.Add(pnlPinP)
            tabPinP.Text = "PinP" + CStr(i)
            tabPinP.BackColor = Color.White
            pnlPinP.BackColor = Color.White
            pnlPinP.UpdateDisplay()

            tabCtrl.TabPages.Add(tabPinP)
        Next

    End Sub


    ''' <summary>
    ''' These three overloads drill down from a tab page to changeable panels, then to digital-only
    ''' panels, and hide the equalizer combo and label inside them.
    ''' </summary>
    Private Shared Sub HiddenInputEqualizerControls(ByVal page As TabPage)
        For Each c As Control In page.GetInnerControllAll
            If TypeOf c Is PanelVideoInputChangebleType Then
                HiddenInputEqualizerControls(CType(c, PanelVideoInputChangebleType))
            End If
        Next
    End Sub

    Private Shared Sub HiddenInputEqualizerControls(ByVal panel As PanelVideoInputChangebleType)
        For Each c As Control In panel.GetInnerControllAll
            If TypeOf c Is PanelInputSettingOnlyDigital Then
                HiddenInputEqualizerControls(CType(c, PanelInputSettingOnlyDigital))
            End If
        Next
    End Sub
    Private Shared Sub HiddenInputEqualizerControls(ByVal panel As PanelInputSettingOnlyDigital)
        For Each c As Control In panel.GetInnerControllAll
            If c.Name = "cmbEqu1" Or c.Name = "Label103" Then
                c.Visible = False
            End If
        Next
    End Sub


    Private Shared Sub HiddenAutoSwitchingModeControls(ByVal c As Control)
        ' The mode controls are hidden only for a single-output unit whose version string is
        ' exactly "1.00.00"; otherwise nothing changes.
        If stOutputMax = 1 AndAlso stMachineVersion = "1.00.00" Then
            For Each ctrl As Control In c.GetInnerControllAll
                If ctrl.Name = "lblAutoSwitchingMode" Or ctrl.Name = "cmbAutoSwitchingMode" Then
                    ctrl.Visible = False
                End If
            Next
        End If
    End Sub

    Private Shared Function GetAutoSwitchingInputChannelPanel(ByVal c As Control, window As PinPWindow, number As Integer) As PanelAutoSwitchingInputChannel

        Dim ch As PanelAutoSwitchingInputChannel = New PanelAutoSwitchingInputChannel
        ' Each output owns two consecutive channels, odd for Main and even for PinP. For example,
        ' output 2 gives Main (1*2)+1 = 3 and PinP 4.
        Dim channel As Integer = ((number - 1) * 2) + 1 + IIf(window = PinPWindow.PinP, 1, 0)

        ch.ChangeChannelNumber(channel)
        ch.Size = New Size(784, 156)
        ch.Location = New Size(3, 3)

        Return ch

    End Function

End Class
End Namespace
