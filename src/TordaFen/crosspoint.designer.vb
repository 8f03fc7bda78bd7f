Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrossPoint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrossPoint))
        Me.btnCrs = New System.Windows.Forms.Button()
        Me.lblCrs = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCrs
        '
        resources.ApplyResources(Me.btnCrs, "btnCrs")
        Me.btnCrs.BackColor = System.Drawing.SystemColors.Control
        Me.btnCrs.Name = "btnCrs"
        Me.btnCrs.TabStop = False
        Me.btnCrs.UseVisualStyleBackColor = False
        '
        'lblCrs
        '
        resources.ApplyResources(Me.lblCrs, "lblCrs")
        Me.lblCrs.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCrs.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCrs.Name = "lblCrs"
        Me.lblCrs.UseMnemonic = False
        '
        'CrossPoint
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnCrs)
        Me.Controls.Add(Me.lblCrs)
        Me.Name = "CrossPoint"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCrs As Button
    Friend WithEvents lblCrs As Label
End Class
End Namespace
