' Lists three input-side display modes, numbered 0 to 2 in declared order.
Namespace TordaFen
Public Enum DisplayModeInput
    IMAGE_EFFECT_MODE
    INPUT_SETTING_MODE
    INPUT_TIMING_MODE
End Enum
End Namespace
