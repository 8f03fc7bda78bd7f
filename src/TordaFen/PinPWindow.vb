Namespace TordaFen
''' <summary>
''' The window of an output: the main picture (tab 0) or the PinP picture (tab 1).
''' </summary>
Public Enum PinPWindow
    Main
    PinP
End Enum
End Namespace
