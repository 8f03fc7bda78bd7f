' Maps pixel coordinates between a video output's resolution and a Windows Forms control's client
' size, so points can be converted in either direction. CreateConverter reads the resolution of
' one entry of the shared Output collection, and Ratio is recomputed from the control's current
' Width and Height on every conversion. Because of that, conversions follow resizes of the control
' without the converter being rebuilt.
Imports System.Windows.Forms

Namespace TordaFen
Public Class ApplicationFormPixelConverter
    Public Property Control As Control
    Public Property VideoPixel As XYValueObject

    Public Sub New(ByVal targetControl As Control, ByVal initVideoPixel As XYValueObject)
        Me.Control = targetControl
        Me.VideoPixel = initVideoPixel
    End Sub

    ''' <summary>
    ''' Scale factors from video pixels to control pixels; "/" is floating-point division. For
    ''' example, a control 960 wide over a 1920-pixel video gives X = 0.5.
    ''' </summary>
    Public ReadOnly Property Ratio() As XYValueObject
        Get
            Return New XYValueObject(Me.Control.Width / Me.VideoPixel.X, Me.Control.Height / Me.VideoPixel.Y)
        End Get
    End Property

    ''' <summary>
    ''' combinationVideoOutputNumber is one-based; it throws InvalidOperationException when the
    ''' Output collection has not been created.
    ''' </summary>
    Public Shared Function CreateConverter(ByVal targetControl As Control, ByVal combinationVideoOutputNumber As Integer) As ApplicationFormPixelConverter

        If Output Is Nothing Then
            Throw New InvalidOperationException()
        End If

        ' Calculation runs before CalcResolution is read, so the resolution reflects the output's
        ' current settings.
        Output(combinationVideoOutputNumber - 1).Calculation()

        Dim initVideoPixel As XYValueObject = New XYValueObject(Output(combinationVideoOutputNumber - 1).CalcResolution.H, Output(combinationVideoOutputNumber - 1).CalcResolution.V)
        Return New ApplicationFormPixelConverter(targetControl, initVideoPixel)
    End Function

    Public Function ConvertToFormPixel(ByVal videoPixel As XYValueObject) As XYValueObject
        ' With Ratio.X = 0.5, video point (100, 40) maps to form point X = 50.
        Return New XYValueObject(videoPixel.X * Me.Ratio.X, videoPixel.Y * Me.Ratio.Y)
    End Function

    Public Function ConvertToVideoPixel(ByVal formPixel As XYValueObject) As XYValueObject
        Return New XYValueObject(formPixel.X / Me.Ratio.X, formPixel.Y / Me.Ratio.Y)
    End Function

    Public Function ConvertToVideoHorizontalPixel(ByVal videoHorizontalPixel As Integer) As Integer
        ' Divides by Ratio.X; CInt rounds halves to even, so 25 / 0.5 = 50, and 1 / 0.4 = 2.5
        ' gives 2.
        Return CInt(videoHorizontalPixel / Me.Ratio.X)
    End Function

    Public Function ConvertToVideoVerticalPixel(ByVal videoVerticalPixel As Integer) As Integer
        Return CInt(videoVerticalPixel / Me.Ratio.Y)
    End Function
End Class
End Namespace
