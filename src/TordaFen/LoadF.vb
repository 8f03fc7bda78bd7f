Namespace TordaFen
''' <summary>
''' LoadFlag of frmVideoOutput: 0 while reloading, 1 while a value is sent, 2 when idle.
''' </summary>
Public Enum LoadF
    beginning = 0
    running = 1
    done = 2
End Enum
End Namespace
