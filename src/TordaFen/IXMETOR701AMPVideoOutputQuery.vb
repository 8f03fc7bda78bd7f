' GetVideoOutputFromUnit reads the unit's video-output state by sending a fixed series of "@G"
' query commands through mSendMessage in four groups: output image, input image, image effect, and
' output settings. Within a group, the first empty reply stops that group. The groups are Subs
' with no result, though, so the next group still runs. The replies are not used here. The number
' of indexed queries comes from stOutputMax and stInputMax, and for some machine types from
' stWindowMax and gVideoFunction.ModeSelect. The output-image group picks its @GOM/@GBC loop by
' stMachineType.
Option Explicit On
Option Compare Binary

Namespace TordaFen
Public Class IXMETOR701AMPVideoOutputQuery

    ' *************************************************
    ' QUERY VIDEO OUTPUT
    ' *************************************************
    Public Sub GetVideoOutputFromUnit()

        ' The groups always run in this order, and a failed query in one group never stops the
        ' groups after it.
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

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                ' For these two types, when ModeSelect is 1 the count is stWindowMax, otherwise
                ' stOutputMax. IIf evaluates both arms and returns Object, so CInt converts the
                ' result. With stWindowMax 8 and ModeSelect 1, this sends @GOM,n and @GBC,n
                ' alternately for n = 1 to 8.
                For i = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    If (mSendMessage("@GOM," & (i + 1), True, 3, True, True) = "") Then Exit Sub
                    If (mSendMessage("@GBC," & (i + 1), True, 3, True, True) = "") Then Exit Sub
                Next

            Case IXMETOR_701AMP

                ' This loop runs from 0 to stOutputMax inclusive, one more pass than the @GBC loop
                ' below. With stOutputMax 2 it sends @GOM,1 to @GOM,3, then @GBC,1 and @GBC,2.
                ' Both loops pass 10 and False instead of 3 and True.
                For i = 0 To stOutputMax
                    If (mSendMessage("@GOM," & (i + 1), True, 10, False, True) = "") Then Exit Sub
                Next
                For i = 0 To stOutputMax - 1
                    If (mSendMessage("@GBC," & (i + 1), True, 10, False, True) = "") Then Exit Sub
                Next

            Case Else
                ' For every other machine type, @GOM and @GBC alternate per output, indexed 1 to
                ' stOutputMax.
                For i = 0 To stOutputMax - 1
                    If (mSendMessage("@GOM," & (i + 1), True, 3, True, True) = "") Then Exit Sub
                    If (mSendMessage("@GBC," & (i + 1), True, 3, True, True) = "") Then Exit Sub
                Next

        End Select
        ' These two queries go out only if every indexed query above got a non-empty reply.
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
        ' Exit For ends the loop at the first empty reply, and because nothing follows the loop,
        ' the sub then returns.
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
        ' The @GOC index is always 1 and then 2, whatever stOutputMax is.
        For i = 0 To 1
            If (mSendMessage("@GOC," & (i + 1), True, 3, True, True) = "") Then
                Exit Sub
            End If
        Next
        If (mSendMessage("@GGM", True, 3, True, True) = "") Then Exit Sub

    End Sub

    Private Sub GetOutputSetting()

        Dim i As Integer

        ' Get Output Setting from Unit
        If (mSendMessage("@GVO", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GBO", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GEN", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GHR", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GEQ", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GDM", True, 3, True, True) = "") Then Exit Sub
        ' This sends one @GOA per output, 1 to stOutputMax. An empty reply skips every later
        ' setting query, including @GCE.
        For i = 0 To stOutputMax - 1
            If (mSendMessage("@GOA," & (i + 1), True, 3, True, True) = "") Then
                Exit Sub
            End If
        Next
        If (mSendMessage("@GDC", True, 3, True, True) = "") Then Exit Sub

        If (mSendMessage("@GFF", True, 3, True, True) = "") Then Exit Sub
        If (mSendMessage("@GFT", True, 3, True, True) = "") Then Exit Sub
        ' This sends one @GWC per output, 1 to stOutputMax. With stOutputMax 0 no @GWC is sent.
        For i = 0 To stOutputMax - 1
            If (mSendMessage("@GWC," & (i + 1), True, 3, True, True) = "") Then
                Exit Sub
            End If
        Next

        ' @GCE is the last query in the sequence and goes out only if every earlier settings query
        ' got a reply.
        If (mSendMessage("@GCE", True, 3, True, True) = "") Then Exit Sub

    End Sub
End Class
End Namespace
