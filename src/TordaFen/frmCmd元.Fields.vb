Namespace TordaFen
Partial Public Class frmCmd元
    ' Text of the ASCII box when it got focus, to tell whether it was changed.
    Private previousValue As String
    ' Set once a PJLink command has been loaded into the boxes.
    Private stPJLinkDataFlag As Boolean
End Class
End Namespace
