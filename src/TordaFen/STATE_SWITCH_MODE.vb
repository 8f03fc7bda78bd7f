Namespace TordaFen
''' <summary>
''' stSwitchingMode: SWITCHING_MODE_VA, SWITCHING_MODE_V, SWITCHING_MODE_A.
''' </summary>
Public Enum STATE_SWITCH_MODE
    VIDEO_AUDIO_SW = SWITCHING_MODE_VA
    VIDEO_SW = SWITCHING_MODE_V
    AUDIO_SW = SWITCHING_MODE_A
End Enum
End Namespace
