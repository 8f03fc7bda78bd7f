Namespace TordaFen
''' <summary>
''' LoadFlag of frmIP: 2 once the controls are made and filled.
''' </summary>
Public Enum LoadStatus
    CompleteMakeControl = 2
End Enum
End Namespace
