' Two channel kinds: Digital is 0 and Analog is 1.
Namespace TordaFen
Public Enum IXMETOR701AMPChannelType
    Digital
    Analog
End Enum
End Namespace
