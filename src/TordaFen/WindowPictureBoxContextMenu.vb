Namespace TordaFen
''' <summary>
''' The item of a window's context menu that was clicked.
''' </summary>
Public Enum WindowPictureBoxContextMenu
    InputVideoAndAudio
    InputVideo
    InputAudio
    SetFullSize
    SetQuaterSize
    SetBorderSize
    VideoOutput
    BackgroundColor
    VideoTiming
    BringToFront
    SendToBack
    SetBorderPosition
End Enum
End Namespace
