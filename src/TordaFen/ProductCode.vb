Namespace TordaFen
''' <summary>
''' The 62xx models (21-24), for which PanelOutputTimingCanTestPatternScroll also runs the
''' 6208-series enabling.
''' </summary>
Public Enum ProductCode
    IXMETOR6208DL = IXMETOR_6203
    IXMETOR6208VG = IXMETOR_6204
    IXMETOR6208E = IXMETOR_6206
    IXMETOR6208 = IXMETOR_6208
End Enum
End Namespace
