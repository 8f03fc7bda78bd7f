Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelCommandTally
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelCommandTally))
    Me.grpCommandtally = New System.Windows.Forms.GroupBox()
    Me.optExe = New System.Windows.Forms.RadioButton()
    Me.optSet = New System.Windows.Forms.RadioButton()
    Me.grpCommandtally.SuspendLayout
    Me.SuspendLayout
    '
    'grpCommandtally
    '
    resources.ApplyResources(Me.grpCommandtally, "grpCommandtally")
    Me.grpCommandtally.Controls.Add(Me.optExe)
    Me.grpCommandtally.Controls.Add(Me.optSet)
    Me.grpCommandtally.Name = "grpCommandtally"
    Me.grpCommandtally.TabStop = false
    '
    'optExe
    '
    resources.ApplyResources(Me.optExe, "optExe")
    Me.optExe.Name = "optExe"
    Me.optExe.UseVisualStyleBackColor = true
    '
    'optSet
    '
    resources.ApplyResources(Me.optSet, "optSet")
    Me.optSet.Checked = true
    Me.optSet.Name = "optSet"
    Me.optSet.TabStop = true
    Me.optSet.UseVisualStyleBackColor = true
    '
    'PanelCommandTally
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.grpCommandtally)
    Me.Name = "PanelCommandTally"
    Me.grpCommandtally.ResumeLayout(false)
    Me.grpCommandtally.PerformLayout
    Me.ResumeLayout(false)

End Sub

    Friend WithEvents grpCommandtally As GroupBox
    Friend WithEvents optExe As RadioButton
    Friend WithEvents optSet As RadioButton
End Class
End Namespace
