Namespace TordaFen
''' <summary>
''' LoadFlag of frmVideoOutput: 1 while a value is sent, 2 when idle.
''' </summary>
Public Enum FormLoadStatue
    Loading = 1
    Done = 2
End Enum
End Namespace
