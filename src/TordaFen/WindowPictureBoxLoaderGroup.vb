' Chooses the window picture box loader for the current machine from new instances in a fixed
' order (701AMP, MSDS series, then IXMETOR62 series), returning the first with IsValid True or
' throwing KeyNotFoundException.
Namespace TordaFen
Public Class WindowPictureBoxLoaderGroup
    Public Shared Function GetLoader() As IWindowPictureBoxLoader
        Dim dLoaders = GetLoaders()
        For Each dLoader In dLoaders
            If dLoader.IsValid() Then Return dLoader
        Next
        Throw New KeyNotFoundException
    End Function

    Public Shared Function GetLoaders() As List(Of IWindowPictureBoxLoader)
        Dim dLoaders As New List(Of IWindowPictureBoxLoader)
        dLoaders.Add(New IXMETOR701AMPWindowPictureBoxLoader)
        dLoaders.Add(New MSDSSeriesWindowPictureBoxLoader)
        dLoaders.Add(New IXMETOR62SeriesWindowPictureBoxLoader)
        Return dLoaders
    End Function
End Class
End Namespace
