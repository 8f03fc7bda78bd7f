' Holds a start and last channel index and chooses the machine-specific calculator that produces
' them.
Namespace TordaFen
Friend Class WindowPictureBoxChannlelIndexes
    Property StartChannelIndex As Object
    Property LastChannelIndex As Object

    Public Shared Function Create(combinationVideoFrontPanel As CombinationVideoFrontPanel2, windowCount As Int32) As WindowPictureBoxChannlelIndexes
        ' Each call reflects again and creates new calculators with no constructor arguments; the
        ' first with IsValid True computes the range, and KeyNotFoundException is thrown if none
        ' qualifies.
        Dim dGetChannelIndexes = TypeHelper.GetImplementInstanses(Of IGetChannelIndexes)()
        For Each dGetChannelIndexe In dGetChannelIndexes
            If dGetChannelIndexe.IsValid Then Return dGetChannelIndexe.GetChannelIndexes(combinationVideoFrontPanel, windowCount)
        Next
        Throw New KeyNotFoundException
    End Function

    Public Sub New(startChannelIndex As Object, lastChannelIndex As Object)
        Me.StartChannelIndex = startChannelIndex
        Me.LastChannelIndex = lastChannelIndex
    End Sub
End Class
End Namespace
