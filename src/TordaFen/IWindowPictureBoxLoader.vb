' Contract for a validity check, two size conversions of a window picture box through a pixel
' converter that each return an XY value, and a color for each window index.
Namespace TordaFen
Public Interface IWindowPictureBoxLoader
    Function IsValid() As Boolean
    Function CaluculateCombinationVideoSizePixelInForm(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject
    Function ConvertSizeToVideoPixel(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject
    Function GetWindowColor(windowIndex As Integer) As Color
End Interface
End Namespace
