Namespace TordaFen
''' <summary>
''' Test tone combo index: 0 is off.
''' </summary>
Public Enum eAudioTestToneOnOff
    eOFF = 0
End Enum
End Namespace
