Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelInputSettingOnlyDigital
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelInputSettingOnlyDigital))
        Me.grpDegital1 = New System.Windows.Forms.GroupBox()
        Me.cmbEqu1 = New System.Windows.Forms.ComboBox()
        Me.cmbHDCP1 = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optOff1 = New System.Windows.Forms.RadioButton()
        Me.optOn1 = New System.Windows.Forms.RadioButton()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.numCount1 = New System.Windows.Forms.NumericUpDown()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.grpDegital1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpDegital1
        '
        resources.ApplyResources(Me.grpDegital1, "grpDegital1")
        Me.grpDegital1.Controls.Add(Me.cmbEqu1)
        Me.grpDegital1.Controls.Add(Me.cmbHDCP1)
        Me.grpDegital1.Controls.Add(Me.Label101)
        Me.grpDegital1.Controls.Add(Me.GroupBox12)
        Me.grpDegital1.Controls.Add(Me.Label103)
        Me.grpDegital1.Name = "grpDegital1"
        Me.grpDegital1.TabStop = False
        '
        'cmbEqu1
        '
        resources.ApplyResources(Me.cmbEqu1, "cmbEqu1")
        Me.cmbEqu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqu1.FormattingEnabled = True
        Me.cmbEqu1.Items.AddRange(New Object() {resources.GetString("cmbEqu1.Items"), resources.GetString("cmbEqu1.Items1")})
        Me.cmbEqu1.Name = "cmbEqu1"
        '
        'cmbHDCP1
        '
        resources.ApplyResources(Me.cmbHDCP1, "cmbHDCP1")
        Me.cmbHDCP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCP1.FormattingEnabled = True
        Me.cmbHDCP1.Items.AddRange(New Object() {resources.GetString("cmbHDCP1.Items"), resources.GetString("cmbHDCP1.Items1")})
        Me.cmbHDCP1.Name = "cmbHDCP1"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'GroupBox12
        '
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Controls.Add(Me.optOff1)
        Me.GroupBox12.Controls.Add(Me.optOn1)
        Me.GroupBox12.Controls.Add(Me.Label102)
        Me.GroupBox12.Controls.Add(Me.numCount1)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'optOff1
        '
        resources.ApplyResources(Me.optOff1, "optOff1")
        Me.optOff1.Name = "optOff1"
        Me.optOff1.TabStop = True
        Me.optOff1.UseVisualStyleBackColor = True
        '
        'optOn1
        '
        resources.ApplyResources(Me.optOn1, "optOn1")
        Me.optOn1.Name = "optOn1"
        Me.optOn1.TabStop = True
        Me.optOn1.UseVisualStyleBackColor = True
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'numCount1
        '
        resources.ApplyResources(Me.numCount1, "numCount1")
        Me.numCount1.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numCount1.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.numCount1.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numCount1.Name = "numCount1"
        Me.numCount1.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'PanelInputSettingOnlyDigital
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpDegital1)
        Me.Name = "PanelInputSettingOnlyDigital"
        Me.grpDegital1.ResumeLayout(False)
        Me.grpDegital1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.numCount1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpDegital1 As GroupBox
    Friend WithEvents cmbEqu1 As ComboBox
    Friend WithEvents cmbHDCP1 As ComboBox
    Friend WithEvents Label101 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents optOff1 As RadioButton
    Friend WithEvents optOn1 As RadioButton
    Friend WithEvents Label102 As Label
    Friend WithEvents numCount1 As NumericUpDown
    Friend WithEvents Label103 As Label
End Class
End Namespace
