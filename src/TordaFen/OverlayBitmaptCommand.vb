Namespace TordaFen
''' <summary>
''' Builds comma-separated text commands that set an output's overlay bitmap, its position, its
''' transparency colour and its blending, and passes each one to mSendMessage with the same four
''' trailing arguments. The methods share no state and need no call order, since each string comes
''' only from that call's parameters.
''' </summary>
Public Class OverlayBitmaptCommand

#Region " Output Bus "
    Public Sub UpdateOverlayBitmapOutputToUnit(ByVal output As Integer, ByVal bitmap As Integer)
        If mSendMessage("@SZM," & output & "," & bitmap, True, 3, True, True) = "" Then Exit Sub
    End Sub
    Public Sub UpdatePositionToUnit(ByVal output As Integer, ByVal bitmap As Integer, ByVal position As Integer)
        ' Position follows output and bitmap, so 1,2,5 gives "@SZO,1,2,5"; the empty-reply check
        ' leaves the method either way.
        If mSendMessage("@SZO," & output & "," & bitmap & "," & position, True, 3, True, True) = "" Then Exit Sub
    End Sub
    Public Sub UpdateTransparencyToUnit(ByVal output As Integer, ByVal bitmap As Integer, ByVal transparency As Boolean, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer)
        ' The unit takes 1 or 0 for transparency, e.g. True with 255,0,0 gives
        ' "@SZT,1,2,1,255,0,0".
        Dim tmpTransparency As Integer = CInt(IIf(transparency, 1, 0))
        If mSendMessage("@SZT," & output & "," & bitmap & "," & tmpTransparency & "," & red & "," & green & "," & blue, True, 3, True, True) = "" Then Exit Sub
    End Sub
    ''' <summary>
    ''' Blend is not range-checked, so any Integer, negatives included, appears in the command text
    ''' as given.
    ''' </summary>
    Public Sub UpdateBlendingToUnit(ByVal output As Integer, ByVal bitmap As Integer, ByVal blend As Integer)
        ' The result of each set command is not returned to the caller.
        If mSendMessage("@SBL," & output & "," & bitmap & "," & blend, True, 3, True, True) = "" Then Exit Sub
    End Sub

#End Region

End Class
End Namespace
