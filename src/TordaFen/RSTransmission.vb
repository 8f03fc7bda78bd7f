' Holds a mode, one receive channel and an array of send channels as plain read-write properties,
' with the array allocated on construction.
Namespace TordaFen
Public Class RSTransmission
    Private _Mode As Integer
    Private _ReceiveChannel As Integer
    Private _SendChannel() As Integer

    Property Mode() As Integer
        Get
            Return _Mode
        End Get
        Set(ByVal Value As Integer)
            _Mode = Value
        End Set
    End Property

    Property ReceiveChannel() As Integer
        Get
            Return _ReceiveChannel
        End Get
        Set(ByVal Value As Integer)
            _ReceiveChannel = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the array itself, so callers that change its elements change this
    ''' object's data.
    ''' </summary>
    Property SendChannel() As Integer()
        Get
            Return _SendChannel
        End Get
        Set(ByVal Value As Integer())
            _SendChannel = Value
        End Set
    End Property

    Public Sub New()
        ' ReDim through the property gives an 11-element array, indices 0 to 10, with every
        ' element zero.
        ReDim SendChannel(10)
        ReDim SendChannel(10)
    End Sub
End Class
End Namespace
