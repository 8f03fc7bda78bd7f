Namespace TordaFen
Partial Public Class WindowPictureBoxContextMenuStrip
    Inherits ContextMenuStrip

    Private Sub InitializeComponent()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

End Class

End Namespace
