Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWindowPriority
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWindowPriority))
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblWindow = New System.Windows.Forms.Label()
        Me.numOut1In1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel14.SuspendLayout()
        CType(Me.numOut1In1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel14
        '
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Controls.Add(Me.lblWindow)
        Me.Panel14.Controls.Add(Me.numOut1In1)
        Me.Panel14.Name = "Panel14"
        '
        'lblWindow
        '
        resources.ApplyResources(Me.lblWindow, "lblWindow")
        Me.lblWindow.Name = "lblWindow"
        '
        'numOut1In1
        '
        resources.ApplyResources(Me.numOut1In1, "numOut1In1")
        Me.numOut1In1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numOut1In1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numOut1In1.Name = "numOut1In1"
        Me.numOut1In1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PanelWindowPriority
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel14)
        Me.Name = "PanelWindowPriority"
        Me.Panel14.ResumeLayout(False)
        CType(Me.numOut1In1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel14 As Panel
    Friend WithEvents lblWindow As Label
    Friend WithEvents numOut1In1 As NumericUpDown
End Class
End Namespace
