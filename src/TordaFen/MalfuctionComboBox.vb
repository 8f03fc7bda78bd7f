' A combo box that only allows picking from its list and marks the arrow keys handled before the
' base handler and KeyDown subscribers see them.
Namespace TordaFen
Public Class MalfuctionComboBox
    Inherits System.Windows.Forms.ComboBox

    Public Sub New()
        MyBase.New
        DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
        MyBase.OnKeyDown(e)
    End Sub

End Class
End Namespace
