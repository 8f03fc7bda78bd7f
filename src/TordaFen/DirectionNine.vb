Namespace TordaFen
''' <summary>
''' Eight directions with no centre. Values run NW = 0 through W = 7.
''' </summary>
Public Enum DirectionNine
    NW 'North West
    N 'North
    NE 'North East
    E 'East
    SE 'South East
    S 'South
    SW 'South West
    W 'West
End Enum
End Namespace
