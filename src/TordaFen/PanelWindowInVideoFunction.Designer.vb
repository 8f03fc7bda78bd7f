Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWindowInVideoFunction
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
        Me.grpWindow1 = New System.Windows.Forms.GroupBox()
        Me.PanelWindowInvisible1 = New TordaFen.PanelWindowInvisible()
        Me.PanelWindowFlipH1 = New TordaFen.PanelWindowFlipH()
        Me.grpWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWindow1
        '
        Me.grpWindow1.Controls.Add(Me.PanelWindowInvisible1)
        Me.grpWindow1.Controls.Add(Me.PanelWindowFlipH1)
        Me.grpWindow1.Location = New System.Drawing.Point(3, 3)
        Me.grpWindow1.Name = "grpWindow1"
        Me.grpWindow1.Size = New System.Drawing.Size(451, 51)
        Me.grpWindow1.TabIndex = 19
        Me.grpWindow1.TabStop = False
        Me.grpWindow1.Text = "Window 1"
        '
        'PanelWindowInvisible1
        '
        Me.PanelWindowInvisible1.Location = New System.Drawing.Point(6, 16)
        Me.PanelWindowInvisible1.Name = "PanelWindowInvisible1"
        Me.PanelWindowInvisible1.Size = New System.Drawing.Size(220, 26)
        Me.PanelWindowInvisible1.TabIndex = 10
        '
        'PanelWindowFlipH1
        '
        Me.PanelWindowFlipH1.Location = New System.Drawing.Point(232, 18)
        Me.PanelWindowFlipH1.Name = "PanelWindowFlipH1"
        Me.PanelWindowFlipH1.Size = New System.Drawing.Size(211, 26)
        Me.PanelWindowFlipH1.TabIndex = 1
        '
        'PanelWindowInVideoFunction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpWindow1)
        Me.Name = "PanelWindowInVideoFunction"
        Me.Size = New System.Drawing.Size(459, 64)
        Me.grpWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpWindow1 As GroupBox
    Friend WithEvents PanelWindowInvisible1 As PanelWindowInvisible
    Friend WithEvents PanelWindowFlipH1 As PanelWindowFlipH
End Class
End Namespace
