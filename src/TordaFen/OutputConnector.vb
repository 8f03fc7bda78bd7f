Namespace TordaFen
''' <summary>
''' The connector of an output channel: HDMI (even index) or HDBaseT (odd index).
''' </summary>
Public Enum OutputConnector
    HDMI
    HDBaseT
End Enum
End Namespace
