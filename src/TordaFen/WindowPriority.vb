' Pairs a window number, settable only in the constructor, with a public priority value that
' WindowPriorityGroup rewrites when it reorders windows.
Namespace TordaFen
Public Class WindowPriority
    Private Property _WindowNumber As Integer
    Public Property WindowNumber As Integer
        Get
            Return _WindowNumber
        End Get
        Private Set(value As Integer)
            _WindowNumber = value
        End Set
    End Property
    Public Property Priority As Integer
    Public Sub New(initWindowNumber As Integer, initPriority As Integer)
        WindowNumber = initWindowNumber
        Priority = initPriority
    End Sub

End Class
End Namespace
