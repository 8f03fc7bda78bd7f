Namespace TordaFen
''' <summary>
''' LoadFlag of frmAudioOutput: Start while the form is filled, 2 when loaded.
''' </summary>
Public Enum eFormLoadStats
    ' The class has no literal for the filling state; 0 (the field's start value) was chosen.
    Start = 0
    Loaded = 2
End Enum
End Namespace
