Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelWindowInvisible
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelWindowInvisible))
        Me.cmbModeSelect = New System.Windows.Forms.ComboBox()
        Me.lblWindowFlipH = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbModeSelect
        '
        resources.ApplyResources(Me.cmbModeSelect, "cmbModeSelect")
        Me.cmbModeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModeSelect.FormattingEnabled = True
        Me.cmbModeSelect.Items.AddRange(New Object() {resources.GetString("cmbModeSelect.Items"), resources.GetString("cmbModeSelect.Items1")})
        Me.cmbModeSelect.Name = "cmbModeSelect"
        '
        'lblWindowFlipH
        '
        resources.ApplyResources(Me.lblWindowFlipH, "lblWindowFlipH")
        Me.lblWindowFlipH.Name = "lblWindowFlipH"
        '
        'PanelWindowInvisible
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbModeSelect)
        Me.Controls.Add(Me.lblWindowFlipH)
        Me.Name = "PanelWindowInvisible"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbModeSelect As ComboBox
    Friend WithEvents lblWindowFlipH As Label
End Class
End Namespace
