Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PresetMemory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PresetMemory))
        Me.btnCrs = New System.Windows.Forms.Button()
        Me.lblMem = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCrs
        '
        Me.btnCrs.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCrs, "btnCrs")
        Me.btnCrs.Name = "btnCrs"
        Me.btnCrs.TabStop = False
        Me.btnCrs.UseVisualStyleBackColor = False
        '
        'lblMem
        '
        Me.lblMem.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.lblMem, "lblMem")
        Me.lblMem.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem.Name = "lblMem"
        Me.lblMem.UseMnemonic = False
        '
        'PresetMemory
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblMem)
        Me.Controls.Add(Me.btnCrs)
        Me.Name = "PresetMemory"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCrs As Button
    Friend WithEvents lblMem As Label
End Class
End Namespace
