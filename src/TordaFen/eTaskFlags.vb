Namespace TordaFen
''' <summary>
''' gTaskFlag index of the audio output form.
''' </summary>
Public Enum eTaskFlags
    eAudio_Output = TASK_AUDIO_OUTPUT
End Enum
End Namespace
