' Holds the grid settings GridH, GridV, GridColor, AttachWidth and IsAttachDefault, and raises a
' change event from every setter except IsAttachDefault's.
Namespace TordaFen
Public Class CombinationVideoGrid
    Private Property _GridH As Integer
    Private Property _GridV As Integer
    Private Property _GridColor As Color
    Private Property _AttachWidth As Integer
    Private Property _IsAttachDefault As Boolean
    ''' <summary>
    ''' GridH and GridV both raise GridChanged, so a handler cannot tell which one was set. The
    ''' event fires on every assignment, even when the value is the same.
    ''' </summary>
    Public Property GridH As Integer
        Get
            Return _GridH
        End Get
        Set(value As Integer)
            _GridH = value
            RaiseEvent GridChanged(Me, New EventArgs())
        End Set
    End Property
    Public Property GridV As Integer
        Get
            Return _GridV
        End Get
        Set(value As Integer)
            _GridV = value
            RaiseEvent GridChanged(Me, New EventArgs())
        End Set
    End Property
    Public Property GridColor As Color
        Get
            Return _GridColor
        End Get
        Set(value As Color)
            _GridColor = value
            RaiseEvent GridColorChanged(Me, New EventArgs())
        End Set
    End Property
    Public Property AttachWidth As Integer
        Get
            Return _AttachWidth
        End Get
        Set(value As Integer)
            _AttachWidth = value
            RaiseEvent AttachWidthChanged(Me, New EventArgs())
        End Set
    End Property
    ''' <summary>
    ''' This setter raises no event, so subscribers are never told when the flag changes.
    ''' </summary>
    Public Property IsAttachDefault As Boolean
        Get
            Return _IsAttachDefault
        End Get
        Set(value As Boolean)
            _IsAttachDefault = value
        End Set
    End Property
    Public Event GridChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event GridColorChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event AttachWidthChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The setters raise their events here, but no handler can be attached during construction, so
    ''' nothing receives them. IsAttachDefault keeps its default of False.
    ''' </summary>
    Public Sub New()
        GridH = 2
        GridV = 2
        GridColor = Color.Red
        AttachWidth = 5
    End Sub
End Class
End Namespace
