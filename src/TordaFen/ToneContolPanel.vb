' Shows and edits the treble and bass tone control for one speaker, chosen by Speaker.
' UpdateDisplay loads the stored values from gAudioOutput with the change handlers detached. A
' later user edit sends both current values to the unit together with a one-based speaker number.
Namespace TordaFen
Public Class ToneContolPanel

    Private Property Command As New IXMETOR701AMPAudioOutputCommand
    Public Property Speaker As ToneContolSpeaker

    Public Sub UpdateDisplay()
        LoadToControls()
    End Sub

    Private Sub LoadToControls()
        RemoveEventHandler()
        ' gAudioOutput is indexed by speaker, with Speaker1 at 0 and Speaker2 at 1.
        numToneControlTreble.Value = gAudioOutput(GetIndex).ToneControlTreble
        numToneControlBass.Value = gAudioOutput(GetIndex).ToneControlBass
        SetEventHandler()
    End Sub

    Private Sub SetEventHandler()
        RemoveEventHandler()
        AddHandler numToneControlTreble.ValueChanged, AddressOf ToneControlNumericUpDown_ValueChanged
        AddHandler numToneControlBass.ValueChanged, AddressOf ToneControlNumericUpDown_ValueChanged
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler numToneControlTreble.ValueChanged, AddressOf ToneControlNumericUpDown_ValueChanged
        RemoveHandler numToneControlBass.ValueChanged, AddressOf ToneControlNumericUpDown_ValueChanged
    End Sub

    Private Sub ToneContolPanel_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetEventHandler()
    End Sub

    Private Function GetIndex()
        Dim index
        Select Case Speaker
            Case Is = ToneContolSpeaker.Speaker1
                index = 0
            Case Is = ToneContolSpeaker.Speaker2
                index = 1
            ' Any other speaker value throws. Speaker must therefore be set before UpdateDisplay
            ' runs or before a value changes.
            Case Else
                Throw New NotImplementedException
        End Select
        Return index
    End Function

    Private Function GetNumber() As Integer
        Return GetIndex() + 1
    End Function

    Private Sub ToneControlNumericUpDown_ValueChanged(sender As Object, e As EventArgs)
        Dim number As Integer = GetNumber()
        ' Both values are sent together, whichever control changed. For example, Speaker2 sends
        ' number 2.
        Command.UpdateToneControlToUnit(number, CType(numToneControlTreble.Value, Integer), CType(numToneControlBass.Value, Integer))
    End Sub
End Class
End Namespace
