Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputPosition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputPosition))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.NumPosH = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.NumPosV = New System.Windows.Forms.NumericUpDown
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumPosH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.NumPosH)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.NumPosV)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'NumPosH
        '
        resources.ApplyResources(Me.NumPosH, "NumPosH")
        Me.NumPosH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosH.Name = "NumPosH"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'NumPosV
        '
        resources.ApplyResources(Me.NumPosV, "NumPosV")
        Me.NumPosV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumPosV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumPosV.Name = "NumPosV"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'PanelOutputPosition
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "PanelOutputPosition"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.NumPosH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPosV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumPosH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents NumPosV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label53 As System.Windows.Forms.Label

End Class
End Namespace
