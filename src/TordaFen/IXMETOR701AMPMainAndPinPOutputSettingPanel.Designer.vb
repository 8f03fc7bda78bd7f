Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPMainAndPinPOutputSettingPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPMainAndPinPOutputSettingPanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbVideoSwitchingEffect = New System.Windows.Forms.ComboBox()
        Me.lblVideoSwitchingEffect = New System.Windows.Forms.Label()
        Me.numSwitchingEffectSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSwitchingEffectSpeed = New System.Windows.Forms.Label()
        Me.lblNoSignalImage = New System.Windows.Forms.Label()
        Me.cmbNoSignalImage = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numSwitchingEffectSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.cmbVideoSwitchingEffect)
        Me.GroupBox1.Controls.Add(Me.lblVideoSwitchingEffect)
        Me.GroupBox1.Controls.Add(Me.numSwitchingEffectSpeed)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblSwitchingEffectSpeed)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cmbVideoSwitchingEffect
        '
        resources.ApplyResources(Me.cmbVideoSwitchingEffect, "cmbVideoSwitchingEffect")
        Me.cmbVideoSwitchingEffect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideoSwitchingEffect.FormattingEnabled = True
        Me.cmbVideoSwitchingEffect.Name = "cmbVideoSwitchingEffect"
        '
        'lblVideoSwitchingEffect
        '
        resources.ApplyResources(Me.lblVideoSwitchingEffect, "lblVideoSwitchingEffect")
        Me.lblVideoSwitchingEffect.Name = "lblVideoSwitchingEffect"
        '
        'numSwitchingEffectSpeed
        '
        resources.ApplyResources(Me.numSwitchingEffectSpeed, "numSwitchingEffectSpeed")
        Me.numSwitchingEffectSpeed.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSwitchingEffectSpeed.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numSwitchingEffectSpeed.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numSwitchingEffectSpeed.Name = "numSwitchingEffectSpeed"
        Me.numSwitchingEffectSpeed.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'lblSwitchingEffectSpeed
        '
        resources.ApplyResources(Me.lblSwitchingEffectSpeed, "lblSwitchingEffectSpeed")
        Me.lblSwitchingEffectSpeed.Name = "lblSwitchingEffectSpeed"
        '
        'lblNoSignalImage
        '
        resources.ApplyResources(Me.lblNoSignalImage, "lblNoSignalImage")
        Me.lblNoSignalImage.Name = "lblNoSignalImage"
        '
        'cmbNoSignalImage
        '
        resources.ApplyResources(Me.cmbNoSignalImage, "cmbNoSignalImage")
        Me.cmbNoSignalImage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNoSignalImage.FormattingEnabled = True
        Me.cmbNoSignalImage.Items.AddRange(New Object() {resources.GetString("cmbNoSignalImage.Items"), resources.GetString("cmbNoSignalImage.Items1"), resources.GetString("cmbNoSignalImage.Items2")})
        Me.cmbNoSignalImage.Name = "cmbNoSignalImage"
        '
        'IXMETOR701AMPMainAndPinPOutputSettingPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblNoSignalImage)
        Me.Controls.Add(Me.cmbNoSignalImage)
        Me.Name = "IXMETOR701AMPMainAndPinPOutputSettingPanel"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.numSwitchingEffectSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbVideoSwitchingEffect As System.Windows.Forms.ComboBox
    Friend WithEvents lblVideoSwitchingEffect As System.Windows.Forms.Label
    Friend WithEvents numSwitchingEffectSpeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSwitchingEffectSpeed As System.Windows.Forms.Label
    Friend WithEvents lblNoSignalImage As System.Windows.Forms.Label
    Friend WithEvents cmbNoSignalImage As System.Windows.Forms.ComboBox

End Class
End Namespace
