Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelName
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.LabelTarget = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxName
        '
        Me.TextBoxName.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.TextBoxName.Location = New System.Drawing.Point(72, 7)
        Me.TextBoxName.MaxLength = 12
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(180, 19)
        Me.TextBoxName.TabIndex = 216
        '
        'LabelTarget
        '
        Me.LabelTarget.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTarget.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelTarget.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTarget.Location = New System.Drawing.Point(0, 8)
        Me.LabelTarget.Name = "LabelTarget"
        Me.LabelTarget.Size = New System.Drawing.Size(70, 14)
        Me.LabelTarget.TabIndex = 214
        Me.LabelTarget.Text = "OUT1"
        Me.LabelTarget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.LabelTarget)
        Me.Name = "PanelName"
        Me.Size = New System.Drawing.Size(258, 32)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxName As TextBox
    Friend WithEvents LabelTarget As Label
End Class
End Namespace
