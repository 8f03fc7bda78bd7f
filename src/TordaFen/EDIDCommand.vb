' Returns the EDID command implementation for stMachineType: the 701AMP class is checked first,
' then the S-series class, else Nothing, which callers must handle.
Namespace TordaFen
    Public Class EDIDCommand
        Public Shared Function GetCommand() As IEDIDCommand
            If stMachineType = IXMETOR_701AMP Then
                Return New IXMETOR701AMPEDIDCommand
            ElseIf IsIXMETOR_SSeries() Then
                Return New MSDSSeriesEDIDCommand
            Else
                Return Nothing
            End If
        End Function
    End Class
End Namespace
