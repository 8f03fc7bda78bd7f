Namespace TordaFen
''' <summary>
''' gVideoFunction.ModeSelect: 2 pairs the outputs, so the even ones are hidden.
''' </summary>
Public Enum VideoMode
    YPbPr50 = 2
End Enum
End Namespace
