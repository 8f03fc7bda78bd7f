Namespace TordaFen
''' <summary>
''' Line is 0 and MIC is 1, the same as IXMETOR701AMPCompressorConnector.
''' </summary>
Public Enum IXMETOR701AMPHowllingSuppressorConnector
    Line
    MIC
End Enum
End Namespace
