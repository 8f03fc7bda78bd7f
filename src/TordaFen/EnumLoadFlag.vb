Namespace TordaFen
''' <summary>
''' LoadFlag of frmVideoOutput, frmVideoInput and frmVideoInput500: 0 while the controls are
''' refilled (no send, focus may move), 1 while a value is sent, 2 when idle.
''' </summary>
Public Enum EnumLoadFlag
    InLoad = 0
    InEvent = 1
    noEvent = 2
End Enum
End Namespace
