Namespace TordaFen
''' <summary>
''' stIXMETOR804FDOpt: 0 no B outputs, 2 outputs 1B-2B, 4 outputs 1B-4B.
''' </summary>
Public Enum eOptionType
    None = 0
    TD = 2
    FD = 4
End Enum
End Namespace
