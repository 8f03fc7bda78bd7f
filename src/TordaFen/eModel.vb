Namespace TordaFen
''' <summary>
''' gModelType: MODEL_VIDEO_AUDIO, MODEL_VIDEO, MODEL_AUDIO.
''' </summary>
Public Enum eModel
    bit32 = MODEL_VIDEO_AUDIO
    bit16 = MODEL_VIDEO
    bit8 = MODEL_AUDIO
End Enum
End Namespace
