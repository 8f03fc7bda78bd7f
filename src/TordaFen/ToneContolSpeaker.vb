Namespace TordaFen
''' <summary>
''' The speaker output of a tone control panel: index 0 or 1.
''' </summary>
Public Enum ToneContolSpeaker
    Speaker1
    Speaker2
End Enum
End Namespace
