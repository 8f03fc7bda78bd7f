' Sends "@GFA" to the unit only when gGIVFlag is True. The reply is only checked for empty and is
' not stored here.
Namespace TordaFen
Friend Class MSDSSeriesFunctionAssignQuery

    Public Sub GetDataFromUnit()
        If gGIVFlag = True Then
            Dim resultStr As String
            resultStr = mSendMessage("@GFA", True, 3, True, True)
            If resultStr = "" Then
                Return
            End If
        End If
    End Sub

End Class
End Namespace
