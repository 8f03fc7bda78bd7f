' Pairs a display string with an integer value; ToString returns the text, so a combo box holding
' these objects shows the text while code reads Value.
Namespace TordaFen
Public Class ComboBoxObject
    Private _Text As String = ""
    Private _Value As Integer = 0


    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal Value As String)
            _Text = Value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return _Value
        End Get
        Set(ByVal Value As Integer)
            _Value = Value
        End Set
    End Property
    Public Overrides Function ToString() As String
        Return Text
    End Function

End Class
End Namespace
