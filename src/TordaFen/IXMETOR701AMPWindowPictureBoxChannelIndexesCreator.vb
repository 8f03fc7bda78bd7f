' For the IXMETOR_701AMP machine, computes the same range as the non-S-series calculator:
' windowCount consecutive channels starting at OutputNumber - 1.
Namespace TordaFen
Friend Class IXMETOR701AMPWindowPictureBoxChannelIndexesCreator
    Implements IGetChannelIndexes
    Public Function IsValid() As Boolean Implements IGetChannelIndexes.IsValid
        Return (stMachineType = IXMETOR_701AMP)
    End Function

    Public Function GetChannelIndexes(combinationVideoFrontPanel As CombinationVideoFrontPanel2, windowCount As Integer) As WindowPictureBoxChannlelIndexes Implements IGetChannelIndexes.GetChannelIndexes
        Dim dStartChannelIndex As Int32 = combinationVideoFrontPanel.OutputNumber - 1
        ' Output 3 with 2 windows gives start 2 and last 3; one window makes start and last equal.
        Dim dLastChannelIndex As Int32 = combinationVideoFrontPanel.OutputNumber + windowCount - 1 - 1
        Return New WindowPictureBoxChannlelIndexes(dStartChannelIndex, dLastChannelIndex)
    End Function
End Class
End Namespace
