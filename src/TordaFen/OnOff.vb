Namespace TordaFen
''' <summary>
''' A device switch value: 0 off, 1 on.
''' </summary>
Public Enum OnOff
    OFF = 0
    [ON] = 1
End Enum
End Namespace
