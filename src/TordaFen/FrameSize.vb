' Holds four integer sizes, one for each side of a frame.
Namespace TordaFen
Public Class FrameSize
    Public Property Up As Integer
    Public Property Down As Integer
    Public Property Left As Integer
    Public Property Right As Integer
End Class
End Namespace
