Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelOutputSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelOutputSize))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.NumSizeV = New System.Windows.Forms.NumericUpDown
        Me.NumSizeH = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.NumSizeV)
        Me.GroupBox6.Controls.Add(Me.NumSizeH)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'NumSizeV
        '
        resources.ApplyResources(Me.NumSizeV, "NumSizeV")
        Me.NumSizeV.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeV.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeV.Name = "NumSizeV"
        '
        'NumSizeH
        '
        resources.ApplyResources(Me.NumSizeH, "NumSizeH")
        Me.NumSizeH.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.NumSizeH.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.NumSizeH.Name = "NumSizeH"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'PanelOutputSize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "PanelOutputSize"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumSizeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSizeH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents NumSizeV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSizeH As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label

End Class
End Namespace
