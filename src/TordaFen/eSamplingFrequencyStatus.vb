Namespace TordaFen
''' <summary>
''' SamplingFreqStatus from @GFD: 1 32kHz, 2 44.1kHz, 3 48kHz, 4 88.2kHz, 5 96kHz, 6 192kHz.
''' </summary>
Public Enum eSamplingFrequencyStatus
    e32kHz = 1
    e44_1kHz = 2
    e48kHz = 3
    e96kHz = 5
    e192kHz = 6
End Enum
End Namespace
