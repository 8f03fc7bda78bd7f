' Declares an empty class with no members or behavior.
Namespace TordaFen
Public Class BitmapButton

End Class
End Namespace
