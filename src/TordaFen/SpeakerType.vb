Namespace TordaFen
''' <summary>
''' The speakers that an EDID can declare, in the order of the SpeakerPanel check boxes chkSp00 to chkSp10.
''' </summary>
Public Enum SpeakerType
    FrontLeftRight
    LowFrequencyEffect
    FrontCenter
    RearLeftRight
    RearCenter
    FrontLeftRightCenter
    RearLeftRightCenter
    FrontLeftRightWide
    FrontLeftRightHigh
    TopCenter
    FrontCenterHigh
End Enum
End Namespace
