' Declares LEDView in TordaFen; it has no members, state or behavior of its own.
Namespace TordaFen
''' <summary>
''' With no declared members, VB gives it only an implicit public parameterless constructor.
''' </summary>
Public Class LEDView

End Class
End Namespace
