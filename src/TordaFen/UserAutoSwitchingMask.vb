' Declares an empty public class in the TordaFen namespace, with no members or behavior.
Namespace TordaFen
Public Class UserAutoSwitchingMask

End Class
End Namespace
