' Holds one integer per audio coding format: linear PCM, Dolby Digital, AAC, Dolby Digital Plus,
' DTS, DTS-HD and Dolby TrueHD. The constructor fills all seven at once, and the auto-implemented
' properties can read or write each value afterwards.
Namespace TordaFen
    Public Class AudioFormat
        '機能：音声フォーマットを定義します。
        Public Sub New(ByVal linearPCM As Integer, ByVal dolbyDigital As Integer, ByVal aAC As Integer, ByVal dolbyDigitalPlus As Integer, ByVal dTS As Integer, ByVal dTS_HD As Integer, ByVal dolbyTrueHD As Object)
            ' Each constructor argument maps in order onto the property of the same name, and no
            ' value is checked or clamped.
            Me.LinearPCM = linearPCM
            Me.DolbyDigital = dolbyDigital
            Me.AAC = aAC
            Me.DolbyDigitalPlus = dolbyDigitalPlus
            Me.DTS = dTS
            Me.DTS_HD = dTS_HD
            Me.DolbyTrueHD = dolbyTrueHD
        End Sub

        Public Property LinearPCM() As Integer
        Public Property DolbyDigital() As Integer
        Public Property AAC() As Integer
        Public Property DolbyDigitalPlus() As Integer
        Public Property DTS() As Integer
        Public Property DTS_HD() As Integer
        Public Property DolbyTrueHD() As Integer
    End Class
End Namespace
