' Declares an empty AttachBorder class with no members or behavior.
Namespace TordaFen
Public Class AttachBorder

End Class
End Namespace
