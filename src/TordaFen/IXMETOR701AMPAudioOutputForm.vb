' Dialog that shows the unit's audio output settings through an embedded panel. ShowDialogResult
' refreshes the panel before showing the form. The Load handler then calls the query object's
' GetAudioOutputFromUnit and refreshes the panel again. gTaskFlag(TASK_AUDIO_OUTPUT) is set during
' Load and cleared when the form is disposed.
Namespace TordaFen
Public Class IXMETOR701AMPAudioOutputForm

    Public Shared Function ShowDialogResult() As DialogResult
        ' Using disposes the form once ShowDialog returns, which raises Disposed and clears the
        ' task flag.
        Using Ins As New IXMETOR701AMPAudioOutputForm
            Ins.UpdateDisplay()
            Return Ins.ShowDialog()
        End Using
    End Function
    Public Sub UpdateDisplay()
        LoadToControl()
    End Sub
    Public Sub GetAudioOutputFromUnit()
        Dim q As New IXMETOR701AMPAudioOutputQuery
        q.GetAudioOutputFromUnit()
    End Sub
    Private Sub LoadToControl()
        IxmeTor701AMPAudioOutputPanelvb1.UpdateDisplay()
    End Sub
    Private Sub IXMETOR701AMPAudioOutputForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetAudioOutputFromUnit()
        LoadToControl()
        ' Set only after the query and the display refresh, so the flag is not raised if either
        ' throws first.
        gTaskFlag(TASK_AUDIO_OUTPUT) = True
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()

    End Sub

    Private Sub IxmeTor701AMPAudioOutputPanelvb1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxmeTor701AMPAudioOutputPanelvb1.Load

    End Sub

    Private Sub IXMETOR701AMPAudioOutputForm_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        gTaskFlag(TASK_AUDIO_OUTPUT) = False
    End Sub
End Class
End Namespace
