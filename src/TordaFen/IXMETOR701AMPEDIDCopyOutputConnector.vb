Namespace TordaFen
''' <summary>
''' A separate type from IXMETOR701AMPOutputConnector, with the same values 0 to 2.
''' </summary>
Public Enum IXMETOR701AMPEDIDCopyOutputConnector
    OutA
    OutB
    OutC
End Enum
End Namespace
