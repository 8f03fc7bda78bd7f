' Supplies per-model rules for window picture boxes on a combination video form. Three loader
' classes implement IWindowPictureBoxLoader, and each reports whether it applies, the output's
' size in form pixels, a box's size converted back to video pixels, and a window's fill colour.
' All of them read limits and colours from the shared Output collection. The two single-output
' loaders size against Output(0), while the MSDS loader maps each pair of windows onto one output.
' A separate EventArgs class carries a context-menu choice and its value.
Namespace TordaFen

    ''' <summary>
    ''' Type and Value have private setters, so both are fixed once the constructor runs.
    ''' </summary>
    Public Class WindowPictureBoxContextMenuEventArgs
        Inherits EventArgs
        Private Property _Type As WindowPictureBoxContextMenu
        Public Property Type As WindowPictureBoxContextMenu
            Private Set(ByVal value As WindowPictureBoxContextMenu)
                _Type = value
            End Set
            Get
                Return _Type
            End Get
        End Property

        Private Property _Value As Object
        Public Property Value As Object
            Private Set(ByVal value As Object)
                _Value = value
            End Set
            Get
                Return _Value
            End Get
        End Property

        Public Sub New(ByVal initType As WindowPictureBoxContextMenu, ByVal initValue As Object)
            Type = initType
            Value = initValue
        End Sub
    End Class

    Public Class IXMETOR62SeriesWindowPictureBoxLoader
        Implements IWindowPictureBoxLoader

        ''' <summary>
        ''' Always valid, unlike the other two loaders, which depend on stMachineType or
        ''' IsIXMETOR_SSeries.
        ''' </summary>
        Public Function IsValid() As Boolean Implements IWindowPictureBoxLoader.IsValid
            Return True
        End Function

        Private Function CaluculateCombinationVideoSizePixelInForm(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.CaluculateCombinationVideoSizePixelInForm
            ' Ignores the box and scales the first output's calculated resolution to form pixels,
            ' so every window gets the same size.
            Return converter.ConvertToFormPixel(New XYValueObject(Output(0).CalcResolution.H, Output(0).CalcResolution.V))
        End Function

        ''' <summary>
        ''' Turns a box's current on-screen size back into video pixels for the output.
        ''' </summary>
        Public Function ConvertSizeToVideoPixel(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.ConvertSizeToVideoPixel
            Dim resolution = New XYValueObject(windowPictureBox.Width, windowPictureBox.Height)
            Dim H As Integer = 0
            Dim V As Integer = 0

            ' A box pinned at its maximum or minimum width reports the output's own limit directly
            ' instead of a converted value. The maximum is tested first, so if both limits are
            ' equal the maximum wins. Other widths go through the converter.
            If (windowPictureBox.Width = windowPictureBox.MaximumSize.Width) Then
                H = Output(0).MaximumWidth
            ElseIf (windowPictureBox.Width = windowPictureBox.MinimumSize.Width) Then
                H = Output(0).MinimumWidth
            Else
                H = converter.ConvertToVideoHorizontalPixel(windowPictureBox.Width)
            End If

            ' Height follows the same rule as width, but independently, so a box can sit at its
            ' width limit while its height is converted.
            If (windowPictureBox.Height = windowPictureBox.MaximumSize.Height) Then
                V = Output(0).MaximumHeight
            ElseIf (windowPictureBox.Height = windowPictureBox.MinimumSize.Height) Then
                V = Output(0).MinimumHeight
            Else
                V = converter.ConvertToVideoVerticalPixel(windowPictureBox.Height)
            End If

            Return New XYValueObject(H, V)
        End Function

        Private Function GetWindowColor(windowIndex As Integer) As Color Implements IWindowPictureBoxLoader.GetWindowColor
            Dim returnColor As Color
            Dim red As Integer
            Dim green As Integer
            Dim blue As Integer

            ' Maps VideoOutput to a colour: 0 is black, 1 is blue, and 2 is the output's
            ' configured RGB back colour, all fully opaque. Any other value leaves returnColor at
            ' its default, Color.Empty, whose alpha is zero.
            Select Case Output(windowIndex).VideoOutput
                Case 0
                    returnColor = Color.Black
                Case 1
                    returnColor = Color.Blue
                Case 2
                    red = Output(windowIndex).BackColor.Red
                    green = Output(windowIndex).BackColor.Green
                    blue = Output(windowIndex).BackColor.Blue
                    returnColor = Color.FromArgb(red, green, blue)
            End Select

            Return returnColor
        End Function
    End Class

    Public Class IXMETOR701AMPWindowPictureBoxLoader
        Implements IWindowPictureBoxLoader

        Public Function IsValid() As Boolean Implements IWindowPictureBoxLoader.IsValid
            ' Valid only when the global machine type equals IXMETOR_701AMP.
            Return (stMachineType = IXMETOR_701AMP)
        End Function

        Public Function CaluculateCombinationVideoSizePixelInForm(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.CaluculateCombinationVideoSizePixelInForm
            ' Sizing comes only from Output(0), as in the 62-series loader, whatever window is
            ' passed.
            Return converter.ConvertToFormPixel(New XYValueObject(Output(0).CalcResolution.H, Output(0).CalcResolution.V))
        End Function

        Public Function ConvertSizeToVideoPixel(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.ConvertSizeToVideoPixel
            Dim resolution = New XYValueObject(windowPictureBox.Width, windowPictureBox.Height)
            Dim H As Integer = 0
            Dim V As Integer = 0

            ' Uses the same limit-snapping as the 62-series loader, against Output(0) for every
            ' window.
            If (windowPictureBox.Width = windowPictureBox.MaximumSize.Width) Then
                H = Output(0).MaximumWidth
            ElseIf (windowPictureBox.Width = windowPictureBox.MinimumSize.Width) Then
                H = Output(0).MinimumWidth
            Else
                H = converter.ConvertToVideoHorizontalPixel(windowPictureBox.Width)
            End If

            If (windowPictureBox.Height = windowPictureBox.MaximumSize.Height) Then
                V = Output(0).MaximumHeight
            ElseIf (windowPictureBox.Height = windowPictureBox.MinimumSize.Height) Then
                V = Output(0).MinimumHeight
            Else
                V = converter.ConvertToVideoVerticalPixel(windowPictureBox.Height)
            End If

            Return New XYValueObject(H, V)
        End Function

        Private Function GetWindowColor(windowIndex As Integer) As Color Implements IWindowPictureBoxLoader.GetWindowColor
            Dim returnColor As Color
            Dim red As Integer
            Dim green As Integer
            Dim blue As Integer

            ' Window 0 is drawn at alpha 100 of 255, about 39% opaque, so what lies beneath shows
            ' through. Every other window uses the same colours fully opaque.
            If (windowIndex = 0) Then
                Select Case Output(windowIndex).VideoOutput
                    Case 0
                        ' FromArgb(alpha, baseColor) keeps the base colour's RGB and replaces only
                        ' its alpha.
                        returnColor = Color.FromArgb(100, Color.Black)
                    Case 1
                        returnColor = Color.FromArgb(100, Color.Blue)
                    Case 2
                        red = Output(windowIndex).BackColor.Red
                        green = Output(windowIndex).BackColor.Green
                        blue = Output(windowIndex).BackColor.Blue
                        returnColor = Color.FromArgb(100, red, green, blue)
                End Select

            Else
                Select Case Output(windowIndex).VideoOutput
                    Case 0
                        returnColor = Color.Black
                    Case 1
                        returnColor = Color.Blue
                    Case 2
                        red = Output(windowIndex).BackColor.Red
                        green = Output(windowIndex).BackColor.Green
                        blue = Output(windowIndex).BackColor.Blue
                        returnColor = Color.FromArgb(red, green, blue)
                End Select

            End If

            Return returnColor
        End Function
    End Class

    Public Class MSDSSeriesWindowPictureBoxLoader
        Implements IWindowPictureBoxLoader

        Public Function IsValid() As Boolean Implements IWindowPictureBoxLoader.IsValid
            Return IsIXMETOR_SSeries()
        End Function

        Private Function CaluculateCombinationVideoSizePixelInForm(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.CaluculateCombinationVideoSizePixelInForm
            ' Windows are paired onto outputs. Fix(WindowIndex / 2) + 1 is a one-based output
            ' number, and the final -1 turns it into an index. For example, window 3 gives 1.5 ->
            ' 1 -> 2 -> Output(1), and window 2 lands there too.
            Dim OutputIndex = CInt(Fix(windowPictureBox.WindowIndex / 2) + 1) - 1
            Return converter.ConvertToFormPixel(New XYValueObject(Output(OutputIndex).CalcResolution.H, Output(OutputIndex).CalcResolution.V))
        End Function

        Public Function ConvertSizeToVideoPixel(converter As ApplicationFormPixelConverter, windowPictureBox As WindowPictureBox) As XYValueObject Implements IWindowPictureBoxLoader.ConvertSizeToVideoPixel
            Dim resolution = New XYValueObject(windowPictureBox.Width, windowPictureBox.Height)
            Dim OutputIndex = CInt(Fix(windowPictureBox.WindowIndex / 2) + 1) - 1
            Dim H As Integer = 0
            Dim V As Integer = 0

            ' Snaps to the paired output's limits rather than Output(0), so each pair of windows
            ' can have its own minimum and maximum.
            If (windowPictureBox.Width = windowPictureBox.MaximumSize.Width) Then
                H = Output(OutputIndex).MaximumWidth
            ElseIf (windowPictureBox.Width = windowPictureBox.MinimumSize.Width) Then
                H = Output(OutputIndex).MinimumWidth
            Else
                H = converter.ConvertToVideoHorizontalPixel(windowPictureBox.Width)
            End If

            If (windowPictureBox.Height = windowPictureBox.MaximumSize.Height) Then
                V = Output(OutputIndex).MaximumHeight
            ElseIf (windowPictureBox.Height = windowPictureBox.MinimumSize.Height) Then
                V = Output(OutputIndex).MinimumHeight
            Else
                V = converter.ConvertToVideoVerticalPixel(windowPictureBox.Height)
            End If

            Return New XYValueObject(H, V)
        End Function

        Private Function GetWindowColor(windowIndex As Integer) As Color Implements IWindowPictureBoxLoader.GetWindowColor
            Dim returnColor As Color
            Dim red As Integer
            Dim green As Integer
            Dim blue As Integer

            'Monitor Window Back Color Even Output Number
            If (windowIndex Mod 2 = 0) Then
                Select Case Output(windowIndex).VideoOutput
                    Case 0
                        returnColor = Color.FromArgb(100, Color.Black)
                    Case 1
                        returnColor = Color.FromArgb(100, Color.Blue)
                    Case 2
                        red = Output(windowIndex).BackColor.Red
                        green = Output(windowIndex).BackColor.Green
                        blue = Output(windowIndex).BackColor.Blue
                        returnColor = Color.FromArgb(100, red, green, blue)
                End Select

            Else
                Select Case Output(windowIndex).VideoOutput
                    Case 0
                        returnColor = Color.Black
                    Case 1
                        returnColor = Color.Blue
                    Case 2
                        red = Output(windowIndex).BackColor.Red
                        green = Output(windowIndex).BackColor.Green
                        blue = Output(windowIndex).BackColor.Blue
                        returnColor = Color.FromArgb(red, green, blue)
                End Select

            End If

            Return returnColor
        End Function
    End Class
End Namespace
