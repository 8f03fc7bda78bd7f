' Four mixing connectors numbered 0 to 3: Digital, Analog, Speaker1, Speaker2.
Namespace TordaFen
Public Enum IXMETOR701AMPMixingConnector
    Digital
    Analog
    Speaker1
    Speaker2
End Enum
End Namespace
