' Holds 200, the offset that command conversion adds to even channels.
Namespace TordaFen
Partial Module Module1
    Public Const NAME_SLAVE7_CH4_DOWN As Integer = 200

    Partial Class tagStatus
    End Class
End Module
End Namespace
