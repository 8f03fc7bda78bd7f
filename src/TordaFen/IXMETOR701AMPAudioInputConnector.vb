' Twelve audio inputs: InputChannel1 to 7 are 0 to 6, Analog1 to 3 are 7 to 9, Line is 10 and MIC
' is 11.
Namespace TordaFen
Public Enum IXMETOR701AMPAudioInputConnector
    InputChannel1
    InputChannel2
    InputChannel3
    InputChannel4
    InputChannel5
    InputChannel6
    InputChannel7
    Analog1
    Analog2
    Analog3
    Line
    MIC
End Enum
End Namespace
