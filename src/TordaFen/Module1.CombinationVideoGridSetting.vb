Namespace TordaFen
Partial Module Module1


    ''' <summary>
    ''' Get and Set pass straight through to _CombinationVideoGridSetting with no checks, so any
    ''' value is stored exactly as given.
    ''' </summary>
    Public Property CombinationVideoGridSetting() As CombinationVideoGrid
        Get
            Return _CombinationVideoGridSetting
        End Get
        Set(ByVal Value As CombinationVideoGrid)
            _CombinationVideoGridSetting = Value
        End Set
    End Property
End Module
End Namespace
