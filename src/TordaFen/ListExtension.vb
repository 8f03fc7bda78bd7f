' Shared helpers reshape lists: ToStackTurn interleaves equal-length lists, checked by
' MatchCountAllList, into one stack, and Divide cuts a list into fixed-size chunks.
Namespace TordaFen
Public Class ListExtension
    Public Shared Function ToStackTurn(Of T)(ParamArray list As List(Of T)()) As Stack(Of T)
        Dim stack As Stack(Of T) = New Stack(Of T)()
        ' Unequal lengths give an empty stack.
        If (MatchCountAllList(Of T)(list) = False) Then
            Return stack
        End If
        Dim Count As Integer = 0
        Try
            ' Item Count of every list is pushed in argument order, so [1,2] and [3,4] push
            ' 1,3,2,4 and pop 4,2,3,1.
            Do While Count < list(0).Count
                For Each ls In list
                    stack.Push(ls(Count))
                Next
                Count += 1
            Loop
        Catch ex As System.IndexOutOfRangeException
            Console.WriteLine("ToStackTurn_Error!!" & ex.Message)
        End Try
        Return stack
    End Function

    Private Shared Function MatchCountAllList(Of T)(ParamArray list As List(Of T)()) As Boolean
        ' The first list's count is the length all others must match.
        Dim Count As Integer = list(0).Count
        For Each ls In list
            If (ls.Count <> Count) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The chunk count is Count / dividesize rounded up. 11 items by 4 give 3 chunks (4, 4, 3), and
    ''' 10 by 4 give 3 chunks (4, 4, 2).
    ''' </summary>
    Public Shared Function Divide(Of T)(target As List(Of T), dividesize As Integer) As List(Of List(Of T))
        ' VB's / divides as floating point, so Ceiling rounds up; an empty target gives no chunks.
        Dim capacity As Integer = Math.Ceiling(target.Count / dividesize)
        Dim result As List(Of List(Of T)) = New List(Of List(Of T))(capacity)
        For i As Integer = 0 To capacity - 1
            Dim index As Integer = i * dividesize

            result.Add(target.Skip(index).Take(dividesize).ToList())
        Next
        Return result
    End Function
End Class
End Namespace
