Namespace TordaFen
''' <summary>
''' @SSF sampling frequency codes, in the order of frmAudioOutput700's list (f19k is 192kHz).
''' </summary>
Public Enum enumSamplingFreq
    ASREF = 0
    SDI
    f32k
    f44p1k
    f48k
    f88p2k
    f96k
    f19k
End Enum
End Namespace
