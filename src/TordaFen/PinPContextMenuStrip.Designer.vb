Namespace TordaFen
Partial Class PinPContextMenuStrip
    Inherits System.Windows.Forms.ContextMenuStrip

    Private Sub InitializeComponent()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'PinPContextMenuStrip
        '
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
End Namespace
