Namespace TordaFen
''' <summary>
''' Where a resize handle sits on a window: a corner, an edge or the centre.
''' </summary>
Public Enum WindowPictureBoxLabelMode
    NW
    N
    NE
    E
    SE
    S
    SW
    W
    Center
End Enum
End Namespace
