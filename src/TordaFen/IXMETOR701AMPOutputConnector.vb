' Three output connectors numbered 0 to 2, with the third spelled OUtC.
Namespace TordaFen
Public Enum IXMETOR701AMPOutputConnector
    OutA
    OutB
    OUtC
End Enum
End Namespace
