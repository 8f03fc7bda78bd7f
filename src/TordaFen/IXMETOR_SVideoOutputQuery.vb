' GetVideoOutputFromUnit reads the unit's video-output state with a fixed series of "@G" queries
' sent through mSendMessage, in four groups: output image, input image, image effect, and output
' settings. There is no branch on machine type. The window-indexed queries (@GOM, @GOC) cover
' stOutputMax * 2 indexes, and the per-output queries (@GBC, @GOA) cover stOutputMax. An empty
' reply stops only the group it occurs in, and the replies are not used here.
Option Explicit On
Option Compare Binary

Namespace TordaFen
Public Class IXMETOR_SVideoOutputQuery

    ' *************************************************
    ' QUERY VIDEO OUTPUT
    ' *************************************************
    Public Sub GetVideoOutputFromUnit()

        ' Each call runs whatever the previous one did, because the helper Subs return no result.
        GetOutputImage()
        GetInputImage()
        GetImageEffect()
        GetOutputSetting()

    End Sub

    Private Sub GetOutputImage()

        Dim i As Integer

        ' Get Output Image from Unit
        If (mSendMessage("@GOT", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GTD", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GUM", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GOP", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GOS", True, 3, True, True) = "") Then Exit Sub
        ' Every @GOM is sent before any @GBC, passing 10 and False where the other queries pass 3
        ' and True. One @GOM per window, main and PinP of each output (1 to stOutputMax * 2, as @GOC).
        For i = 0 To stOutputMax * 2 - 1
            If (mSendMessage("@GOM," & (i + 1), True, 10, False, True) = "") Then Exit Sub
        Next
        ' With stOutputMax 2, this loop follows @GOM,1 to @GOM,4 and sends @GBC,1 and @GBC,2.
        For i = 0 To stOutputMax - 1
            If (mSendMessage("@GBC," & (i + 1), True, 10, False, True) = "") Then Exit Sub
        Next
        If (mSendMessage("@GTP", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GPI", True, 3, True, True) = "") Then Exit Sub

    End Sub

    Private Sub GetInputImage()

        Dim i As Integer

        ' Get Input Image from Unit
        If (mSendMessage("@GAP", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GAR", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GOV", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GNP", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GNS", True, 3, True, True) = "") Then Exit Sub
        ' @GNM is sent per input, 1 to stInputMax. An empty reply ends the loop, and the sub
        ' returns because nothing follows it.
        For i = 0 To stInputMax - 1
            If (mSendMessage("@GNM," & (i + 1), True, 3, True, True) = "") Then
                Exit For
            End If
        Next

    End Sub

    Private Sub GetImageEffect()

        Dim i As Integer

        ' Get Image Effect from Unit
        If (mSendMessage("@GIB", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GOB", True, 3, True, True) = "") Then Exit Sub
        ' The loop starts at 1, so i is sent as it is: stOutputMax 2 gives @GOC,1 to @GOC,4, and
        ' stOutputMax 0 sends none before @GGM.
        For i = 1 To stOutputMax * 2
            If (mSendMessage("@GOC," & i, True, 3, True, True) = "") Then
                Exit Sub
            End If
        Next
        If (mSendMessage("@GGM", True, 3, True, True) = "") Then Exit Sub

    End Sub

    Private Sub GetOutputSetting()

        Dim i As Integer

        ' Get Output Setting from Unit
        If (mSendMessage("@GBV", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GVO", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GBO", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GEN", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GHR", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GEQ", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GDM", True, 3, True, True) = "") Then Exit Sub
        ' This sends one @GOA per output, 1 to stOutputMax. An empty reply skips @GDC and
        ' everything after it.
        For i = 0 To stOutputMax - 1
            If (mSendMessage("@GOA," & (i + 1), True, 3, True, True) = "") Then
                Exit Sub
            End If
        Next
        If (mSendMessage("@GDC", True, 3, True, True) = "") Then Exit Sub

        If (mSendMessage("@GFF", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GFT", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GCE", True, 3, True, True) = "") Then Exit Sub
        ' @GBY is the final query and is sent only when all the earlier settings queries returned
        ' non-empty replies.
        If (mSendMessage("@GBY", True, 3, True, True) = "") Then Exit Sub

    End Sub

End Class
End Namespace
