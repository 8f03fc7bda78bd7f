Imports System.ComponentModel

Namespace TordaFen
''' <summary>
''' Signal status of the generic models (frmVideoStatusEX32 is the EX32 twin). Modeless: inputs
''' are read as "@GSS,1,0" to "@GSS,n,0", outputs as channels 11 and up (mGetOutputStatus), and
''' the two grids are read again in turn every 3 seconds.
''' </summary>
Public Class frmVideoStatus
    ''' <summary>Outputs are channels 11 to 10 + stOutputMax.</summary>
    Private Const INDEX_OUTPUT_START As Integer = 11
    Private TimerCounter As Integer
    Private TimerFlag As Boolean

    Private Sub frmVideoStatus_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetInStatus()
        mGetOutputStatus()
        ' On a device timeout the grids are not filled and the timer is not started.
        If gTimeOutFlag Then
            ToolStripStatus()
            Return
        End If
        DisplayInput()
        DisplayOutput()
        TimerCounter = 0
        TimerFlag = True
        TimerStatus.Interval = 3000
        TimerStatus.Enabled = True
        ' Set while this form is open and cleared in the Disposed handler.
        gTaskFlag(TASK_VIDEO_STATUS) = True
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        If gTimeOutFlag Then Exit Sub
        TimerStatus.Enabled = False
        GetInStatus()
        mGetOutputStatus()
        DisplayInput()
        DisplayOutput()
        TimerStatus.Enabled = True
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Skips a tick that arrives while the previous one still runs, so two queries never overlap.
    ''' </summary>
    Private Sub TimerStatus_Tick(sender As Object, e As EventArgs) Handles TimerStatus.Tick
        If TimerFlag = False Then Exit Sub
        TimerFlag = False
        Try
            If TimerCounter = 0 Then
                GetInStatus()
                DisplayInput()
            Else
                mGetOutputStatus()
                DisplayOutput()
            End If
            TimerCounter = 1 - TimerCounter
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try
        TimerFlag = True
    End Sub

    Private Sub GetInStatus()
        For ch = 1 To stInputMax
            mSendMessage("@GSS," & ch & ",0", True, 3, True, True)
        Next
    End Sub

    ''' <summary>
    ''' One row per input: name, signal, then format, audio and HDCP (dashes without a signal).
    ''' </summary>
    Private Sub DisplayInput()
        grdInput.Rows.Clear()
        For ch = 1 To stInputMax
            If ExistInputSingnal(ch) Then
                grdInput.Rows.Add(mDisplayInputLabel(ch), mGetVideostatusStringInput(gGSS(ch - 1, 0)), gGSS(ch - 1, 1), gGSS(ch - 1, 2), gGSS(ch - 1, 3))
            Else
                grdInput.Rows.Add(mDisplayInputLabel(ch), mGetVideostatusStringInput(gGSS(ch - 1, 0)), "---", "---", "---")
            End If
        Next
    End Sub

    ''' <summary>
    ''' One row per output: name, the monitor code of status column 1, and the text of column 0,
    ''' as frmVideoStatusEX32 shows them.
    ''' </summary>
    Private Sub DisplayOutput()
        grdMonitor.Rows.Clear()
        For out = 1 To stOutputMax
            Dim row As Integer = INDEX_OUTPUT_START + out - 2
            Dim vStatus As String = IIf(gGSS(row, 0) <> "", gGSS(row, 0), "---")
            grdMonitor.Rows.Add(mDisplayOutputLabel(out), mGetVideoStatusStringOutput(gGSS(row, 1)), vStatus)
        Next
    End Sub

    Private Sub ToolStripStatus()
        lblStatus.ForeColor = Color.Red
        lblStatus.Text = My.Resources.STR003
        Me.lblStatus.Refresh()
    End Sub

    Private Sub frmVideoStatus_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_VIDEO_STATUS) = False
    End Sub

    Private Sub frmVideoStatus_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Stops further ticks from polling or touching the grids while the form closes.
        TimerStatus.Enabled = False
    End Sub
End Class
End Namespace
