' Assembly-internal contract: a validity check, and window channel indexes from a front panel and
' a window count.
Namespace TordaFen
Friend Interface IGetChannelIndexes
    Function IsValid() As Boolean
    Function GetChannelIndexes(combinationVideoFrontPanel As CombinationVideoFrontPanel2, windowCount As Integer) As WindowPictureBoxChannlelIndexes
End Interface
End Namespace
