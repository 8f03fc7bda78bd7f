' Provides a dialog for configuring video inputs and auto-switching outputs, with the layout
' chosen by the machine type held in stMachineType. On Load it builds the input tabs, then the
' output tabs, and then sets gTaskFlag(TASK_VIDEO_INPUT), which the Disposed handler clears again.
' The 6203 family builds its input tabs at run time through AddTabPageTabControls. The other
' families reuse designer panels and drop surplus pages with RemoveAt, so they depend on the
' designer's page order. Each panel gets LoadDisplayData, then ChangeChannelNumber, then any
' HDBaseT or connector switches.
Namespace TordaFen
Public Class frmVideoInput2

    ''' <summary>
    ''' Panel kind codes read by AddTabPageTabControls; TYPE_ANALOG matches a Case there that adds a
    ''' tab page but no panel.
    ''' </summary>
    Private Const TYPE_DIGITAL As Integer = 0
    Private Const TYPE_ANALOG As Integer = 1
    Private Const TYPE_CHANGEBLEL As Integer = 2

    ''' <summary>
    ''' Only AddTabPageTabControls fills these lists, in the order it is called, so list index n is
    ''' the (n+1)th panel of that kind; on the designer-panel paths they stay empty.
    ''' </summary>
    Private Property PanelVideoInputDigitals As New List(Of PanelVideoInputDigital)
    Private Property PanelVideoInputAnalogs As New List(Of PanelVideoInputAnalog)
    Private Property PanelVideoInputChangebleTypes As New List(Of PanelVideoInputChangebleType)

    ''' <summary>
    ''' Opens frmVideoTiming modally; ShowDialog blocks until that dialog is closed.
    ''' </summary>
    Private Sub btnTiming1_Click(sender As Object, e As EventArgs)
        Dim objfrmVideoTiming As New frmVideoTiming
        objfrmVideoTiming.ShowDialog()
    End Sub

    Private Sub frmVideoInput2_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the running flag that Load sets, so the flag follows the form's lifetime.
        gTaskFlag(TASK_VIDEO_INPUT) = False
    End Sub

    Private Sub frmVideoInput2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Inputs are set up before outputs, and the task flag is raised only after both finish; an
        ' exception in either leaves it unset.
        Me.InitVideoInputControls()
        Me.InitVideoOutputControls()
        gTaskFlag(TASK_VIDEO_INPUT) = True
    End Sub

    Private Sub InitVideoInputControls()
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                InitVideoInputControlsInIXMETOR801UHD()
            Case IXMETOR_701AMP
                InitVideoInputControlsInIXMETOR701AMP()
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                InitVideoInputControlsInIXMETOR6203()
        End Select
        ' Checked after the Select rather than as one of its cases, so a machine type that matches
        ' a case above and is also S-series gets both setups.
        If IsIXMETOR_SSeries() Then
            InitVideoInputControlsInIXMETOR701AMP()
        End If
    End Sub

    Private Sub InitVideoOutputControls()
        Select Case stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                InitVideoOutputControlsInIXMETOR801UHD()
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                InitVideoOutputControlsInIXMETOR6208()
            Case IXMETOR_701AMP
                InitVideoOutputControlsInIXMETOR701AMP()
        End Select
        ' Same independent S-series check as in InitVideoInputControls; when both apply, the
        ' 701AMP output setup runs after the case setup on the same TabAutoSwitching pages.
        If IsIXMETOR_SSeries() Then
            InitVideoOutputControlsInIXMETOR701AMP()
        End If

    End Sub

    Private Sub InitVideoInputControlsInIXMETOR6203()
        ' Clears the designer pages so the tabs below are the only ones; this yields eight tabs,
        ' channels 1–6 digital and 7–8 changeable.
        Me.tabControl.TabPages.Clear()
        ' set initial settings
        Me.AddTabPageTabControls(1, TYPE_DIGITAL)
        Me.AddTabPageTabControls(2, TYPE_DIGITAL)
        Me.AddTabPageTabControls(3, TYPE_DIGITAL)
        Me.AddTabPageTabControls(4, TYPE_DIGITAL)
        Me.AddTabPageTabControls(5, TYPE_DIGITAL)
        Me.AddTabPageTabControls(6, TYPE_DIGITAL)
        Me.AddTabPageTabControls(7, TYPE_CHANGEBLEL)
        Me.AddTabPageTabControls(8, TYPE_CHANGEBLEL)
        ' Indexes 4 and 5 are the fifth and sixth digital panels added above, i.e. channels 5 and
        ' 6; reordering the Add calls would move the HDBaseT options to other channels.
        Me.PanelVideoInputDigitals(4).ChangeHasHDBaseTLongReachMode(True)
        Me.PanelVideoInputDigitals(4).ChangeHasHDBaseTPowerOutput(True)
        Me.PanelVideoInputDigitals(5).ChangeHasHDBaseTLongReachMode(True)
        Me.PanelVideoInputDigitals(5).ChangeHasHDBaseTPowerOutput(True)
    End Sub

    ''' <summary>
    ''' Adds one tab titled with STR_IN plus the channel number, e.g. channel 3 gives STR_IN &amp;
    ''' "3". The panel for that tab is sized to the page after the page has joined tabControl.
    ''' </summary>
    Public Sub AddTabPageTabControls(channelNumber As Integer, channelType As Integer)
        Dim tabpage As New TabPage
        tabpage.Text = My.Resources.STR_IN & channelNumber.ToString
        tabpage.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tabControl.TabPages.Add(tabpage)
        Select Case channelType
            Case TYPE_DIGITAL
                Dim panel As PanelVideoInputDigital = MakePanelVideoInputDigital()
                ' LoadDisplayData runs before ChangeChannelNumber, the same order used by every
                ' designer-panel setup in this form.
                panel.LoadDisplayData()
                panel.ChangeChannelNumber(channelNumber)
                Me.PanelVideoInputDigitals.Add(panel)
                panel.Size = tabpage.Size
                tabpage.Controls.Add(panel)
            Case TYPE_ANALOG
            Case TYPE_CHANGEBLEL
                Dim panel As PanelVideoInputChangebleType = MakePanelVideoInputChangebleType()
                panel.LoadDisplayData()
                panel.ChangeChannelNumber(channelNumber)
                panel.Size = tabpage.Size
                Me.PanelVideoInputChangebleTypes.Add(panel)
                tabpage.Controls.Add(panel)
        End Select
    End Sub
    Private Function MakePanelVideoInputDigital() As PanelVideoInputDigital
        Return New PanelVideoInputDigital With {.BackColor = Color.Transparent}
    End Function
    Private Function MakePanelVideoInputAnalog() As PanelVideoInputAnalog
        Return New PanelVideoInputAnalog With {.BackColor = Color.Transparent}
    End Function
    Private Function MakePanelVideoInputChangebleType() As PanelVideoInputChangebleType
        Return New PanelVideoInputChangebleType With {.BackColor = Color.Transparent}
    End Function
    ''' <summary>
    ''' Designer panels map to channels 1–5 (digital) and 6–7 (changeable). The eighth tab, index 7,
    ''' holds PanelVideoInputDigital6 as channel 8.
    ''' </summary>
    Private Sub InitVideoInputControlsInIXMETOR801UHD()
        Me.PanelVideoInputDigital1.LoadDisplayData()
        Me.PanelVideoInputDigital2.LoadDisplayData()
        Me.PanelVideoInputDigital3.LoadDisplayData()
        Me.PanelVideoInputDigital4.LoadDisplayData()
        Me.PanelVideoInputDigital5.LoadDisplayData()
        Me.PanelVideoInputChangebleType1.LoadDisplayData()
        Me.PanelVideoInputChangebleType2.LoadDisplayData()

        Me.PanelVideoInputDigital1.ChangeChannelNumber(1)
        Me.PanelVideoInputDigital2.ChangeChannelNumber(2)
        Me.PanelVideoInputDigital3.ChangeChannelNumber(3)
        Me.PanelVideoInputDigital4.ChangeChannelNumber(4)
        Me.PanelVideoInputDigital5.ChangeChannelNumber(5)
        Me.PanelVideoInputChangebleType1.ChangeChannelNumber(6)
        Me.PanelVideoInputChangebleType2.ChangeChannelNumber(7)

        ' With stInputMax 7 the eighth tab page is removed; with 8 it is kept and set up as an
        ' HDBaseT channel; any other value leaves all pages but does not initialise
        ' PanelVideoInputDigital6.
        Select Case stInputMax
            Case 7
                Me.tabControl.TabPages.RemoveAt(7)
            Case 8
                Me.PanelVideoInputDigital6.LoadDisplayData()
                Me.PanelVideoInputDigital6.ChangeChannelNumber(8)
                Me.PanelVideoInputDigital6.ChangeHasHDBaseTLongReachMode(True)
                Me.PanelVideoInputDigital6.ChangeHasHDBaseTPowerOutput(True)
        End Select
    End Sub

    Private Sub InitVideoOutputControlsInIXMETOR801UHD()
        Me.PanelAutoSwitchingInputChannel1.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel2.LoadDisplayData()

        Me.PanelAutoSwitchingInputChannel1.ChangeChannelNumber(1)
        Me.PanelAutoSwitchingInputChannel2.ChangeChannelNumber(2)

        ' Pages are removed from the highest index down so each lower index still points at the
        ' intended page. For example, stOutputMax 2 removes indexes 7 to 2 and leaves pages 0 and
        ' 1. RemoveAt throws ArgumentOutOfRangeException if fewer than eight pages exist.
        Select Case stOutputMax
            Case 1
                Me.TabAutoSwitching.TabPages.RemoveAt(7)
                Me.TabAutoSwitching.TabPages.RemoveAt(6)
                Me.TabAutoSwitching.TabPages.RemoveAt(5)
                Me.TabAutoSwitching.TabPages.RemoveAt(4)
                Me.TabAutoSwitching.TabPages.RemoveAt(3)
                Me.TabAutoSwitching.TabPages.RemoveAt(2)
                Me.TabAutoSwitching.TabPages.RemoveAt(1)
            Case 2
                Me.TabAutoSwitching.TabPages.RemoveAt(7)
                Me.TabAutoSwitching.TabPages.RemoveAt(6)
                Me.TabAutoSwitching.TabPages.RemoveAt(5)
                Me.TabAutoSwitching.TabPages.RemoveAt(4)
                Me.TabAutoSwitching.TabPages.RemoveAt(3)
                Me.TabAutoSwitching.TabPages.RemoveAt(2)
        End Select
    End Sub
    Private Sub InitVideoOutputControlsInIXMETOR6208()
        Me.PanelAutoSwitchingInputChannel1.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel2.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel3.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel4.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel5.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel6.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel7.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel8.LoadDisplayData()

        Me.PanelAutoSwitchingInputChannel1.ChangeChannelNumber(1)
        Me.PanelAutoSwitchingInputChannel2.ChangeChannelNumber(2)
        Me.PanelAutoSwitchingInputChannel3.ChangeChannelNumber(3)
        Me.PanelAutoSwitchingInputChannel4.ChangeChannelNumber(4)
        Me.PanelAutoSwitchingInputChannel5.ChangeChannelNumber(5)
        Me.PanelAutoSwitchingInputChannel6.ChangeChannelNumber(6)
        Me.PanelAutoSwitchingInputChannel7.ChangeChannelNumber(7)
        Me.PanelAutoSwitchingInputChannel8.ChangeChannelNumber(8)


        ' Mode 2 keeps these four pages visible but disabled instead of removing them.
        If gVideoFunction.ModeSelect = 2 Then

            Me.TabPage9.Enabled = False
            Me.TabPage12.Enabled = False
            Me.TabPage14.Enabled = False
            Me.TabPage16.Enabled = False
        End If

        ' In mode 1 the window count decides: stWindowMax 4 removes indexes 7 to 4, leaving four
        ' pages; other counts keep all eight.
        If gVideoFunction.ModeSelect = 1 Then
            Select Case stWindowMax
                Case 4
                    Me.TabAutoSwitching.TabPages.RemoveAt(4 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(3 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(2 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(1 + 3)

            End Select
        Else

            ' Otherwise the output count decides, removing from the top. stOutputMax 3 removes
            ' indexes 7 to 3 and leaves three pages. 4 leaves four, and 6 removes 7 and 6, leaving
            ' six. 5 and any other value leave all eight.
            Select Case stOutputMax
                Case 3
                    Me.TabAutoSwitching.TabPages.RemoveAt(4 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(3 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(2 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(1 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(0 + 3)
                Case 4
                    Me.TabAutoSwitching.TabPages.RemoveAt(4 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(3 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(2 + 3)
                    Me.TabAutoSwitching.TabPages.RemoveAt(1 + 3)
                Case 5
                Case 6
                    Me.TabAutoSwitching.TabPages.RemoveAt(1 + 6)
                    Me.TabAutoSwitching.TabPages.RemoveAt(0 + 6)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same channel mapping as the 801UHD setup, but the eighth input tab is always removed.
    ''' Channel 5 is the HDBaseT input, with an input connector option.
    ''' </summary>
    Private Sub InitVideoInputControlsInIXMETOR701AMP()
        Me.PanelVideoInputDigital1.LoadDisplayData()
        Me.PanelVideoInputDigital2.LoadDisplayData()
        Me.PanelVideoInputDigital3.LoadDisplayData()
        Me.PanelVideoInputDigital4.LoadDisplayData()
        Me.PanelVideoInputDigital5.LoadDisplayData()
        Me.PanelVideoInputChangebleType1.LoadDisplayData()
        Me.PanelVideoInputChangebleType2.LoadDisplayData()

        Me.PanelVideoInputDigital1.ChangeChannelNumber(1)
        Me.PanelVideoInputDigital2.ChangeChannelNumber(2)
        Me.PanelVideoInputDigital3.ChangeChannelNumber(3)
        Me.PanelVideoInputDigital4.ChangeChannelNumber(4)
        Me.PanelVideoInputDigital5.ChangeChannelNumber(5)
        Me.PanelVideoInputChangebleType1.ChangeChannelNumber(6)
        Me.PanelVideoInputChangebleType2.ChangeChannelNumber(7)

        ' Removing index 7 leaves PanelVideoInputDigital6 out of the tabs without loading its
        ' data.
        Me.tabControl.TabPages.RemoveAt(7)
        Me.PanelVideoInputDigital5.ChangeHasHDBaseTLongReachMode(True)
        Me.PanelVideoInputDigital5.ChangeHasHDBaseTPowerOutput(True)
        Me.PanelVideoInputDigital5.ChangeHasInputConnector(True)

    End Sub

    Private Sub InitVideoOutputControlsInIXMETOR701AMP()
        Me.PanelAutoSwitchingInputChannel1.LoadDisplayData()
        Me.PanelAutoSwitchingInputChannel2.LoadDisplayData()

        Me.PanelAutoSwitchingInputChannel1.ChangeChannelNumber(1)
        Me.PanelAutoSwitchingInputChannel2.ChangeChannelNumber(2)

        ' Removes indexes 7 to 2 from the top down, leaving two pages. These are then renamed, so
        ' this must run before the Text assignments below.
        Me.TabAutoSwitching.TabPages.RemoveAt(7)
        Me.TabAutoSwitching.TabPages.RemoveAt(6)
        Me.TabAutoSwitching.TabPages.RemoveAt(5)
        Me.TabAutoSwitching.TabPages.RemoveAt(4)
        Me.TabAutoSwitching.TabPages.RemoveAt(3)
        Me.TabAutoSwitching.TabPages.RemoveAt(2)

        TabAutoSwitching.TabPages(0).Text = "Main"
        TabAutoSwitching.TabPages(1).Text = "PinP"

        ' Runs last so the loader gets the form after its pages have been trimmed and renamed.
        Call IXMETOR_SSeriesIXMETOR701AMPVideoInputFormLoader.Load(Me)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Close is the only action; nothing here reads values back from the panels.
        Me.Close()
    End Sub

    Private Sub PanelVideoInputDigital2_Load(sender As Object, e As EventArgs) Handles PanelVideoInputDigital2.Load

    End Sub

    Private Sub tabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabControl.SelectedIndexChanged

    End Sub

    Private Sub PanelVideoInputDigital3_Load(sender As Object, e As EventArgs) Handles PanelVideoInputDigital3.Load

    End Sub

    Private Sub cmbAutoSwitchingMode_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PanelVideoInputDigital6_Load(sender As Object, e As EventArgs) Handles PanelVideoInputDigital6.Load

    End Sub
End Class
End Namespace
