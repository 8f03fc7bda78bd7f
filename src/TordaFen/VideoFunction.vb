' Holds one video function's mode and per-window priority, horizontal-flip and invisibility
' settings, sized by the window count.
Imports System.Linq

Namespace TordaFen
Public Class VideoFunction

    Public Property ModeSelect As Integer

    Public Property WindowPriority As Integer()

    Public Property WindowFlipH As Integer()

    Public Property WindowInvisible As Integer()

    Public Sub New(ByVal windowCount)
        Dim temp As New List(Of Integer)({1, 2, 3, 4, 1, 2, 3, 4})
        ' Takes the first windowCount entries, so 3 windows get priorities 1, 2, 3; at most eight
        ' exist.
        WindowPriority = temp.Take(windowCount).ToArray()

        ' ReDim takes an upper bound, so each array gets windowCount + 1 elements.
        ReDim WindowFlipH(windowCount)
        ReDim WindowInvisible(windowCount)
    End Sub
End Class
End Namespace
