' Contract for one parameterless call that gets audio input from the unit.
Namespace TordaFen
Public Interface IAudioInputQuery
    Sub GetAudioInputFromUnit()
End Interface
End Namespace
