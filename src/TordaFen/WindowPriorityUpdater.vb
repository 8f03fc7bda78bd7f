' Splits the outputs into fixed-size WindowPriorityGroup blocks and routes each priority change to
' the block holding the window. After every change it copies each window's priority into
' gVideoFunction.WindowPriority at index window number minus one. It then sends the full priority
' list to a WindowSettingClient and raises WindowPriorityChanged, in that order.
Imports System.Collections.ObjectModel

Namespace TordaFen
Public Class WindowPriorityUpdater

    Private Property WindowPriorityGroups As List(Of WindowPriorityGroup)
    Private Property Client As WindowSettingClient
    Public Event WindowPriorityChanged(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>
    ''' Integer division drops leftovers: 10 outputs in groups of 4 gives two groups, windows 1 to 4
    ''' and 5 to 8, and windows 9 and 10 belong to no group.
    ''' </summary>
    Public Sub New(initOutputCount As Integer, initPriorityCount As Integer)
        Dim initList = New List(Of WindowPriorityGroup)
        For i As Integer = 0 To (initOutputCount \ initPriorityCount) - 1
            Dim start As Integer = (i * initPriorityCount) + 1
            initList.Add(New WindowPriorityGroup(start, initPriorityCount))
        Next i
        Initialize(initList)
    End Sub

    Public Sub New(initList As List(Of WindowPriorityGroup))
        Initialize(initList)
    End Sub
    Private Sub Initialize(initList As List(Of WindowPriorityGroup))
        WindowPriorityGroups = New List(Of WindowPriorityGroup)
        WindowPriorityGroups.AddRange(initList)
        Client = New WindowSettingClient
    End Sub

    Public Sub ChangeWindowPriority(windowNumber As Integer, priority As Integer)
        CType(SerchContainGroup(windowNumber), WindowPriorityGroup).ChangeWindowPriority(windowNumber, priority)
        UpdateWindowPriority()
        SendWindowPriorityToUnit()
        RaiseEvent WindowPriorityChanged(Me, New EventArgs)
    End Sub
    Public Sub BringToFrontWindow(windowNumber As Integer)
        CType(SerchContainGroup(windowNumber), WindowPriorityGroup).BringToFront(windowNumber)
        UpdateWindowPriority()
        SendWindowPriorityToUnit()
        RaiseEvent WindowPriorityChanged(Me, New EventArgs)
    End Sub
    Public Sub SendToBackWindow(windowNumber As Integer)
        CType(SerchContainGroup(windowNumber), WindowPriorityGroup).SendToBack(windowNumber)
        UpdateWindowPriority()
        SendWindowPriorityToUnit()
        RaiseEvent WindowPriorityChanged(Me, New EventArgs)
    End Sub
    ''' <summary>
    ''' Returns the first group containing the window as Object, which callers cast back; an unknown
    ''' window throws KeyNotFoundException before anything is changed.
    ''' </summary>
    Private Function SerchContainGroup(windowNumber As Integer) As Object
        For Each group In WindowPriorityGroups
            If group.Contains(windowNumber) Then
                Return group
            End If
        Next
        Throw New KeyNotFoundException
    End Function

    Private Sub UpdateWindowPriority()
        For Each priority In GetPriorities()
            Dim index = priority.WindowNumber - 1
            gVideoFunction.WindowPriority(index) = priority.Priority
        Next
    End Sub

    ''' <summary>
    ''' Values go out in group order and, within a group, in list order, which is window-number
    ''' order for groups built by the counting constructor. Each value is a rank inside its own
    ''' group, not across all windows.
    ''' </summary>
    Private Sub SendWindowPriorityToUnit()
        Dim priorities = GetPriorities()
        Client.SendWindowPriority(priorities.Select(Function(s) s.Priority).ToArray)
    End Sub

    Private Function GetPriorities() As ReadOnlyCollection(Of WindowPriority)
        Dim ret = New List(Of WindowPriority)
        For Each group In WindowPriorityGroups
            ret.AddRange(group.GetPriorities)
        Next
        Return New ReadOnlyCollection(Of WindowPriority)(ret)
    End Function


End Class
End Namespace
