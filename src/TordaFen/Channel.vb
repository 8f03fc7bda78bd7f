' Holds a one-based channel number that accepts only positive values and defaults to 1, and gives
' the matching zero-based index.
Namespace TordaFen
Public Class Channel

    Private _OrdinaryNumber As Integer = 1

    Sub New(ch As Integer)
        Me.Number = ch
    End Sub

    Sub New()

    End Sub

    Public ReadOnly Property AccessIndexValue As Integer
        Get
            ' Channel 1 maps to index 0.
            Return Me.Number - 1
        End Get
    End Property

    Public Property Number As Integer
        Get
            Return _OrdinaryNumber
        End Get
        Private Set(value As Integer)
            If 0 < value Then _OrdinaryNumber = value
        End Set
    End Property

End Class
End Namespace
