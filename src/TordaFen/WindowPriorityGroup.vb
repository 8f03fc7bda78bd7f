' Keeps stacking priorities for a block of windows, where priority 1 is the front and the values
' in a group run 1 through its count. Every operation finds entries by linear search, by window
' number or by priority, and throws KeyNotFoundException when none matches. The priorities must
' therefore stay unique for those searches to pick the right entry.
Imports System.Collections.ObjectModel

Namespace TordaFen
Public Class WindowPriorityGroup
    Public Property Start As Integer
    Public ReadOnly Property PriorityCount As Integer
        Get
            Return Priorities.Count
        End Get
    End Property

    Private Property Priorities As List(Of WindowPriority)

    ''' <summary>
    ''' Numbers windows consecutively from initStart in front-to-back order: start 5 with count 4
    ''' gives windows 5, 6, 7, 8 at priorities 1, 2, 3, 4.
    ''' </summary>
    Public Sub New(initStart As Integer, initPriorityCount As Integer)
        Start = initStart
        Priorities = New List(Of WindowPriority)
        For i As Integer = 0 To initPriorityCount - 1
            Priorities.Add(New WindowPriority(initStart + i, i + 1))
        Next
    End Sub
    ''' <summary>
    ''' Start is not set here and stays 0.
    ''' </summary>
    Public Sub New(initList As List(Of WindowPriority))
        Priorities = New List(Of WindowPriority)
        Priorities.AddRange(initList)
    End Sub

    ''' <summary>
    ''' Swaps priorities with whichever window holds the requested one. Both lookups happen before
    ''' any write, since afterwards two entries would share that priority. With window 6 at 2 and
    ''' window 8 at 4, moving 6 to 4 puts 8 at 2.
    ''' </summary>
    Public Sub ChangeWindowPriority(windowNumber As Integer, priority As Integer)
        Dim changeWindowPriority = SerchWindowPriority(windowNumber)
        Dim beChangedWindowPriority = SerchWindowPriorityFromPriority(priority)
        Dim beChangedPriority = changeWindowPriority.Priority
        changeWindowPriority.Priority = priority
        beChangedWindowPriority.Priority = beChangedPriority
    End Sub
    ''' <summary>
    ''' Assigns priorities 1, 2, 3 and so on in argument order; the argument count must equal the
    ''' group size.
    ''' </summary>
    Public Sub SetAllWindowPriority(ParamArray windowNumbers As Integer())
        If windowNumbers.Length <> PriorityCount Then
            Throw New ArgumentException
        End If
        Dim priority = 1
        For Each windowNumber In windowNumbers
            Dim changeWindowPriority = SerchWindowPriority(windowNumber)
            changeWindowPriority.Priority = priority
            priority += 1
        Next

    End Sub
    ''' <summary>
    ''' Walks from just above the target down to 1, pushing each holder back by one; going downward
    ''' means each lookup still finds a unique holder. With A at 1, B at 2 and C at 3, bringing C
    ''' forward gives B 3, then A 2, then C 1.
    ''' </summary>
    Public Sub BringToFront(windowNumber As Integer)
        Dim beChangedWindowPriority = SerchWindowPriority(windowNumber)
        If beChangedWindowPriority.Priority = 1 Then Return
        For i = beChangedWindowPriority.Priority - 1 To 1 Step -1
            With SerchWindowPriorityFromPriority(i)
                .Priority += 1
                If .Priority = 5 Then
                    Console.WriteLine("BadImplement!")
                End If
                If .Priority = 0 Then
                    Console.WriteLine("BadImplement!")
                End If

            End With
        Next
        beChangedWindowPriority.Priority = 1
    End Sub
    ''' <summary>
    ''' Mirrors BringToFront, walking upward and moving each window behind the target forward by one
    ''' before putting the target last.
    ''' </summary>
    Public Sub SendToBack(windowNumber As Integer)
        Dim beChangedWindowPriority = SerchWindowPriority(windowNumber)
        If beChangedWindowPriority.Priority = PriorityCount Then Return
        For i = beChangedWindowPriority.Priority + 1 To PriorityCount
            With SerchWindowPriorityFromPriority(i)
                .Priority -= 1
                If .Priority = 0 Then
                    Console.WriteLine("BadImplement!")
                End If
                If .Priority = 5 Then
                    Console.WriteLine("BadImplement!")
                End If
            End With
        Next
        beChangedWindowPriority.Priority = PriorityCount
    End Sub

    ''' <summary>
    ''' Wraps the live list, so callers see the same WindowPriority objects and any later priority
    ''' changes.
    ''' </summary>
    Public Function GetPriorities() As ReadOnlyCollection(Of WindowPriority)
        Return New ReadOnlyCollection(Of WindowPriority)(Priorities)
    End Function

    Public Function Contains(windowNumber As Integer) As Boolean
        For Each priority In Priorities
            If priority.WindowNumber = windowNumber Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Function SerchWindowPriority(windowNumber As Integer) As WindowPriority
        For Each Priority In Priorities
            If Priority.WindowNumber = windowNumber Then
                Return Priority
            End If
        Next
        Throw New KeyNotFoundException()
    End Function

    Private Function SerchWindowPriorityFromPriority(priority As Integer) As WindowPriority
        For Each _Priority In Priorities
            If _Priority.Priority = priority Then
                Return _Priority
            End If
        Next
        Throw New KeyNotFoundException()
    End Function

End Class
End Namespace
