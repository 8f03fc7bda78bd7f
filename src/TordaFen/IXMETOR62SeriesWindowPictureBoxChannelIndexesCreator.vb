' Supplies the window channel range for machines where neither IsIXMETOR_SSeries nor the
' IXMETOR_701AMP check holds: windowCount consecutive channels starting at the output's zero-based
' number.
Namespace TordaFen
Friend Class IXMETOR62SeriesWindowPictureBoxChannelIndexesCreator
    Implements IGetChannelIndexes
    Public Function IsValid() As Boolean Implements IGetChannelIndexes.IsValid
        Return Not IsIXMETOR_SSeries() And Not (stMachineType = IXMETOR_701AMP)
    End Function

    Public Function GetChannelIndexes(combinationVideoFrontPanel As CombinationVideoFrontPanel2, windowCount As Integer) As WindowPictureBoxChannlelIndexes Implements IGetChannelIndexes.GetChannelIndexes
        Dim dStartChannelIndex As Int32 = combinationVideoFrontPanel.OutputNumber - 1
        ' Output 2 with 4 windows gives channels 1 to 4.
        Dim dLastChannelIndex As Int32 = combinationVideoFrontPanel.OutputNumber + windowCount - 1 - 1
        Return New WindowPictureBoxChannlelIndexes(dStartChannelIndex, dLastChannelIndex)
    End Function
End Class
End Namespace
