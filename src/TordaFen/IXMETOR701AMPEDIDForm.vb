' Shows a modal dialog of the unit's EDID settings for each video input channel. UpdateDisplay
' must run before the dialog is shown: it queries the unit, fills the form, refreshes the channel
' panels and then hides controls by product model. The form sets the global TASK_VIDEO_EDID flag
' on load and clears it on dispose, and while the flag is set the timer refreshes one EDID
' information panel per tick.
Namespace TordaFen
Public Class IXMETOR701AMPEDIDForm

    ''' <summary>
    ''' Fills the form before ShowDialog so it appears populated; disposal by Using then clears the
    ''' task flag.
    ''' </summary>
    Public Shared Function ShowDialogResult() As DialogResult
        Using form As New IXMETOR701AMPEDIDForm()
            form.UpdateDisplay()
            Return form.ShowDialog
        End Using
    End Function

    Public Sub UpdateDisplay()
        Call GetEDIDFromUnit()

        IXMETOR_SSeriesIXMETOR701AMPEDIDFormLoader.Load(Me)

        Call LoadToControl()

        ' Hiding runs last so it acts on controls the loader and panels have already set up.
        Dim hidden As New ProductModelControlHiddener
        hidden.Hidden(Me)
    End Sub

    Public Sub GetEDIDFromUnit()
        Dim query As New IXMETOR701AMPEDIDQuery
        Call query.GetEDIDFromUnit()
    End Sub

    Private Property stCounter As Integer = 1
    Private Property SyncLockObject As New Object
    Private Sub IXMETOR701AMPEDIDForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblInfo.Text = ""

        Timer1.Enabled = True
        gTaskFlag(TASK_VIDEO_EDID) = True

    End Sub

    Private Sub LoadToControl()
        ' Inputs 6 and 7 (indexes 5 and 6) can be digital or analog: a Digital value of 1 picks
        ' digital, and any other value picks analog.
        IxmeTor701AMPChannelEDIDPanel6.ChannelType = IIf(gVideoInput.VideoInput(5).Digital = 1, IXMETOR701AMPChannelType.Digital, IXMETOR701AMPChannelType.Analog)
        IxmeTor701AMPChannelEDIDPanel7.ChannelType = IIf(gVideoInput.VideoInput(6).Digital = 1, IXMETOR701AMPChannelType.Digital, IXMETOR701AMPChannelType.Analog)

        IxmeTor701AMPChannelEDIDPanel1.UpdateDisplay()
        IxmeTor701AMPChannelEDIDPanel2.UpdateDisplay()
        IxmeTor701AMPChannelEDIDPanel3.UpdateDisplay()
        IxmeTor701AMPChannelEDIDPanel4.UpdateDisplay()
        IxmeTor701AMPChannelEDIDPanel5.UpdateDisplay()
        ' Panels 6 and 7 refresh only when stInputMax reaches their channel number.
        If 6 <= stInputMax Then IxmeTor701AMPChannelEDIDPanel6.UpdateDisplay()
        If 7 <= stInputMax Then IxmeTor701AMPChannelEDIDPanel7.UpdateDisplay()

    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Close()
    End Sub


    ''' <summary>
    ''' Clearing the flag makes any later tick exit at once.
    ''' </summary>
    Private Sub IXMETOR701AMPEDIDForm_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Timer1.Enabled = False
        gTaskFlag(TASK_VIDEO_EDID) = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A tick does nothing unless the EDID task is active, demo mode is off, gGIVFlag is set
        ' and no timeout is flagged.
        If gTaskFlag(TASK_VIDEO_EDID) = False Then Exit Sub
        If stDemoFlag = True Then Exit Sub
        ' ----------------------------
        If gGIVFlag = False Then Exit Sub
        If gTimeOutFlag = True Then Exit Sub
        '-------------------------------------

        If IsIXMETOR_SSeries() Then
            IXMETOR_SSeriesIXMETOR701AMPEDIDFormLoader.LoadToEdidInformationPanelFromTimerTick(Me)
            Exit Sub
        End If

        ' Starting from 1, ticks give 2, 3, then 4, which resets to 0 without an update, then 1,
        ' so the panels refresh in the order 2, 3, 1 and every fourth tick updates none.
        stCounter += 1

        SyncLock SyncLockObject
            Select Case (stCounter)
                Case 1 : EdidInformationPanel1.UpdateDisplay()
                Case 2 : EdidInformationPanel2.UpdateDisplay()
                Case 3 : EdidInformationPanel3.UpdateDisplay()
                Case Else : stCounter = 0
            End Select
        End SyncLock


        ' status bar
        lblInfo.ForeColor = frmMainPanel.ToolStripStatusLabel1.ForeColor
        lblInfo.Text = frmMainPanel.ToolStripStatusLabel1.Text

    End Sub
End Class
End Namespace
