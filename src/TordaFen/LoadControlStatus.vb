Namespace TordaFen
''' <summary>
''' LoadFlag of frmVideoInput700: 1 while a command or load runs, 2 when idle.
''' </summary>
Public Enum LoadControlStatus
    Loading = 1
    Loaded = 2
End Enum
End Namespace
