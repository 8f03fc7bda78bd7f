' Declares the class; this part adds no members.
Namespace TordaFen
Public Class IXMETOR701AMPMainPanelDisplay

End Class

End Namespace
