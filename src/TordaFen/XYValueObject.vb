' Holds a pair of double-precision X and Y values, both given to the constructor.
Namespace TordaFen
Public Class XYValueObject
    Public Property X As Double
    Public Property Y As Double
    Public Sub New(ByVal initX As Double, ByVal initY As Double)
        Me.X = initX
        Me.Y = initY
    End Sub
End Class
End Namespace
