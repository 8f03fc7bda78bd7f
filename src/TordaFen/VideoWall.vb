' Stores a video wall's layout type, this unit's position in it and an external-synchronization
' setting. Every property has a public getter and a private setter, so the values change only
' through the three Change methods. None of the values are validated.
Namespace TordaFen
Public Class VideoWall

    ''' <summary>
    ''' Private auto-properties act as backing storage for the public properties below.
    ''' </summary>
    Private Property _HType As Integer
    Private Property _VType As Integer
    Private Property _HPosition As Integer
    Private Property _VPosition As Integer
    Private Property _ExternalSynchronization As Integer

    Public Property HType As Integer
        Get
            Return _HType
        End Get
        Private Set(value As Integer)
            _HType = value
        End Set
    End Property

    Public Property VType As Integer
        Get
            Return _VType
        End Get
        Private Set(value As Integer)
            _VType = value
        End Set
    End Property

    Public Property HPosition As Integer
        Get
            Return _HPosition
        End Get
        Private Set(value As Integer)
            _HPosition = value
        End Set
    End Property

    Public Property VPosition As Integer
        Get
            Return _VPosition
        End Get
        Private Set(value As Integer)
            _VPosition = value
        End Set
    End Property

    Public Property ExternalSynchronization As Integer
        Get
            Return _ExternalSynchronization
        End Get
        Private Set(value As Integer)
            _ExternalSynchronization = value
        End Set
    End Property

    ''' <summary>
    ''' Type and position start at 1, while ExternalSynchronization keeps its default of 0.
    ''' </summary>
    Public Sub New()
        _HType = 1
        _VType = 1
        _HPosition = 1
        _VPosition = 1
    End Sub

    ''' <summary>
    ''' Horizontal and vertical types are always replaced together.
    ''' </summary>
    Public Sub ChangeType(ByVal videoWallHType As Integer, ByVal videoWallVType As Integer)
        HType = videoWallHType
        VType = videoWallVType
    End Sub

    Public Sub ChangePosition(ByVal videoWallHPosition As Integer, ByVal videoWallVPosition As Integer)
        HPosition = videoWallHPosition
        VPosition = videoWallVPosition
    End Sub

    Public Sub ChangeExternalSynchronization(ByVal videoWallExternalSynchronization As Integer)
        ExternalSynchronization = videoWallExternalSynchronization
    End Sub

End Class
End Namespace
