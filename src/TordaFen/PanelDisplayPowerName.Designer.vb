Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelDisplayPowerName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelDisplayPowerName))
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PanelDisplayPower = New System.Windows.Forms.Panel()
        Me.lblcmnt = New System.Windows.Forms.Label()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Controls.Add(Me.PanelDisplayPower)
        Me.GroupBox8.Controls.Add(Me.lblcmnt)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'PanelDisplayPower
        '
        resources.ApplyResources(Me.PanelDisplayPower, "PanelDisplayPower")
        Me.PanelDisplayPower.Name = "PanelDisplayPower"
        '
        'lblcmnt
        '
        resources.ApplyResources(Me.lblcmnt, "lblcmnt")
        Me.lblcmnt.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblcmnt.Name = "lblcmnt"
        '
        'PanelDisplayPowerName
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox8)
        Me.Name = "PanelDisplayPowerName"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents lblcmnt As Label
    Friend WithEvents PanelDisplayPower As Panel
End Class
End Namespace
