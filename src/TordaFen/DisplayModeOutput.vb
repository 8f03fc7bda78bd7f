' Lists three output-side display modes. IMAGE_EFFECT_MODE is 1 here but 0 in DisplayModeInput.
Namespace TordaFen
Public Enum DisplayModeOutput
    OUTPUT_TIMING_MODE
    IMAGE_EFFECT_MODE
    OUTPUT_SETTING_MODE
End Enum
End Namespace
