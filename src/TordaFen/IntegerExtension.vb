' Extension that turns a 1-based ordinal into a 0-based index, so 3 becomes 2.
Namespace TordaFen
Public Module IntegerExtension

    <System.Runtime.CompilerServices.Extension>
    Public Function OrdinaryNumberToIndex(value As Integer) As Integer
        Return value - 1
    End Function

End Module
End Namespace
