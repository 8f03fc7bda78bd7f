Namespace TordaFen
''' <summary>
''' gTaskFlag index of the video output form.
''' </summary>
Public Enum TASK_KIND
    SET_OUTPUT = TASK_VIDEO_OUTPUT
End Enum
End Namespace
