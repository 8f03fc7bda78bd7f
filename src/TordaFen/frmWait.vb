' A modal wait dialog whose progress bar gains one step per timer tick and which closes itself
' when the bar reaches the given count. The shared ShowDialog builds the form, shows it modally,
' then disposes it. On load the form disables itself, sets the bar's range and starts the timer.
Namespace TordaFen
Public Class frmWait
    Private Property Count As Integer = 1
    Public Sub New(timeCount As Integer)
        InitializeComponent()
        ' Count becomes the bar's Maximum, so timeCount 3 closes the form on the third tick.
        Count = timeCount
    End Sub
    Public Overloads Shared Sub ShowDialog(count As Integer)
        Dim form As frmWait = New frmWait(count)
        Try
            form.ShowDialog()
        Finally
            form.Enabled = True
            form.Dispose()
        End Try
    End Sub
    Private Sub frmWait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Enabled = False
        InitProgressBar()
        Timer1.Start()
    End Sub
    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs) Handles ProgressBar1.Click
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AddValueToProgressBar()
        IfNeedClose()
    End Sub
    Private Sub InitProgressBar()
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = Count
        ProgressBar1.Value = 0
    End Sub
    Private Sub AddValueToProgressBar()
        Select Case ProgressBar1.Value
            ' No step is taken at Maximum, so Value stays in range; with a count of 0 the first
            ' tick closes the form straight away.
            Case Is <> ProgressBar1.Maximum
                ProgressBar1.Value += 1
        End Select

    End Sub
    Private Sub IfNeedClose()
        ' Checked after the increment on the same tick, so the form closes on the tick that
        ' reaches Maximum.
        Select Case ProgressBar1.Value
            Case Is = ProgressBar1.Maximum
                ' Mono ignores Close on a disabled form.
                Me.Enabled = True
                Me.Close()
        End Select
    End Sub

End Class
End Namespace
