' Two compressor connectors: Line is 0 and MIC is 1.
Namespace TordaFen
Public Enum IXMETOR701AMPCompressorConnector
    Line
    MIC
End Enum
End Namespace
