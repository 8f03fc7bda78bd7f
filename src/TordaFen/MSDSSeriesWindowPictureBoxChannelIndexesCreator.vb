' For S-series machines, gives each output its own block of windowCount channels, so outputs never
' share channel indexes.
Namespace TordaFen
Friend Class MSDSSeriesWindowPictureBoxChannelIndexesCreator
    Implements IGetChannelIndexes
    Public Function IsValid() As Boolean Implements IGetChannelIndexes.IsValid
        Return IsIXMETOR_SSeries()
    End Function

    Public Function GetChannelIndexes(combinationVideoFrontPanel As CombinationVideoFrontPanel2, windowCount As Integer) As WindowPictureBoxChannlelIndexes Implements IGetChannelIndexes.GetChannelIndexes
        Dim dStartChannelIndex As Int32 = (combinationVideoFrontPanel.OutputNumber - 1) * windowCount
        ' Output 2 with 4 windows gives 4 to 7, and output 1 gives 0 to 3.
        Dim dLastChannelIndex As Int32 = combinationVideoFrontPanel.OutputNumber * windowCount - 1
        Return New WindowPictureBoxChannlelIndexes(dStartChannelIndex, dLastChannelIndex)
    End Function
End Class
End Namespace
