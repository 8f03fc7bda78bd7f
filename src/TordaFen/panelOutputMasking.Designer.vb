Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelOutputMasking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelOutputMasking))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NumMaskTop = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.NumMaskBottom = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumMaskLeft = New System.Windows.Forms.NumericUpDown
        Me.NumMaskRight = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumMaskTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.NumMaskTop)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.NumMaskBottom)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.NumMaskLeft)
        Me.GroupBox2.Controls.Add(Me.NumMaskRight)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'NumMaskTop
        '
        resources.ApplyResources(Me.NumMaskTop, "NumMaskTop")
        Me.NumMaskTop.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskTop.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskTop.Name = "NumMaskTop"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'NumMaskBottom
        '
        resources.ApplyResources(Me.NumMaskBottom, "NumMaskBottom")
        Me.NumMaskBottom.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskBottom.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskBottom.Name = "NumMaskBottom"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'NumMaskLeft
        '
        resources.ApplyResources(Me.NumMaskLeft, "NumMaskLeft")
        Me.NumMaskLeft.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskLeft.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskLeft.Name = "NumMaskLeft"
        '
        'NumMaskRight
        '
        resources.ApplyResources(Me.NumMaskRight, "NumMaskRight")
        Me.NumMaskRight.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.NumMaskRight.Minimum = New Decimal(New Integer() {2048, 0, 0, -2147483648})
        Me.NumMaskRight.Name = "NumMaskRight"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'panelOutputMasking
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "panelOutputMasking"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumMaskTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMaskRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NumMaskTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NumMaskBottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NumMaskLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumMaskRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label

End Class
End Namespace
