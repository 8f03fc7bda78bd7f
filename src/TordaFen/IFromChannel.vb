Namespace TordaFen
''' <summary>
''' A panel that shows the settings of one channel.
''' </summary>
Public Interface IFromChannel
    Property Channel As Channel
End Interface
End Namespace
