Namespace TordaFen
''' <summary>
''' What a window does with the mouse: nothing yet, moving, or resizing.
''' </summary>
Public Enum WindowPictureBoxMode
    Wait
    Move
    Resize
End Enum
End Namespace
