Namespace TordaFen
Friend Class MSDSSeriesFunctionAssign

    ''' <summary>
    ''' Builds a new list on each call, pairing each button label with its code in insertion order,
    ''' so every caller gets its own list it can change without affecting later calls.
    ''' </summary>
    Public Shared Function GetButtonPairList() As List(Of KeyValuePair(Of String, Integer))

        Dim result As New List(Of KeyValuePair(Of String, Integer))

        result.Add(New KeyValuePair(Of String, Integer)("F1", 1))
        result.Add(New KeyValuePair(Of String, Integer)("F2", 2))
        result.Add(New KeyValuePair(Of String, Integer)("F3", 3))
        result.Add(New KeyValuePair(Of String, Integer)("F4", 4))
        ' Codes are not consecutive: FN1 is 10, not 5, so a pair's position in the list is not its
        ' code.
        result.Add(New KeyValuePair(Of String, Integer)("FN1", 10))

        ' stOutputMax is read each time the method runs; with a value of 1 the list has five
        ' pairs, and with 2 or more it has six.
        If stOutputMax >= 2 Then
            result.Add(New KeyValuePair(Of String, Integer)("FN2", 11))
        End If

        Return result

    End Function

    ''' <summary>
    ''' The values are function codes in ranges: 0 command, 1-2 pattern per output, 21 PinP window,
    ''' 41-49 crosspoints, 61-68 preset memories.
    ''' </summary>
    Public Shared Function GetPairFunctionList() As List(Of KeyValuePair(Of String, Integer))

        ' Same pattern as GetButtonPairList: a fresh list, filled in a fixed order.
        Dim result As New List(Of KeyValuePair(Of String, Integer))

        result.Add(New KeyValuePair(Of String, Integer)("COMMAND", 0))


        result.Add(New KeyValuePair(Of String, Integer)("OUT1 PinP PATTERN", 1))

        ' Below two outputs, code 2 is left out and the codes jump from 1 to 21, giving 20 pairs
        ' instead of 21.
        If stOutputMax >= 2 Then
            result.Add(New KeyValuePair(Of String, Integer)("OUT2 PinP PATTERN", 2))
        End If

        result.Add(New KeyValuePair(Of String, Integer)("PinP WINDOW", 21))

        ' Each crosspoint code is 40 plus its number, for example No.5 gives 45.
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.1", 41))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.2", 42))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.3", 43))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.4", 44))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.5", 45))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.6", 46))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.7", 47))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.8", 48))
        result.Add(New KeyValuePair(Of String, Integer)("CROSSPOINT No.9", 49))

        ' Each preset memory code is 60 plus its number, for example No.3 gives 63.
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.1", 61))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.2", 62))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.3", 63))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.4", 64))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.5", 65))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.6", 66))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.7", 67))
        result.Add(New KeyValuePair(Of String, Integer)("PRESETMEMORY No.8", 68))

        Return result

    End Function


End Class
End Namespace
