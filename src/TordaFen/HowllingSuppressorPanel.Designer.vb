Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HowllingSuppressorPanel
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HowllingSuppressorPanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDetectFrequency = New System.Windows.Forms.Label()
        Me.lblDetectFrequencyTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbGain = New System.Windows.Forms.ComboBox()
        Me.lblPeakUnit = New System.Windows.Forms.Label()
        Me.numPeak = New System.Windows.Forms.NumericUpDown()
        Me.lblPeeakTitle = New System.Windows.Forms.Label()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numPeak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDetectFrequency)
        Me.GroupBox1.Controls.Add(Me.lblDetectFrequencyTitle)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbGain)
        Me.GroupBox1.Controls.Add(Me.lblPeakUnit)
        Me.GroupBox1.Controls.Add(Me.numPeak)
        Me.GroupBox1.Controls.Add(Me.lblPeeakTitle)
        Me.GroupBox1.Controls.Add(Me.cmbMode)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'lblDetectFrequency
        '
        resources.ApplyResources(Me.lblDetectFrequency, "lblDetectFrequency")
        Me.lblDetectFrequency.Name = "lblDetectFrequency"
        '
        'lblDetectFrequencyTitle
        '
        resources.ApplyResources(Me.lblDetectFrequencyTitle, "lblDetectFrequencyTitle")
        Me.lblDetectFrequencyTitle.Name = "lblDetectFrequencyTitle"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbGain
        '
        Me.cmbGain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGain.FormattingEnabled = True
        Me.cmbGain.Items.AddRange(New Object() {resources.GetString("cmbGain.Items"), resources.GetString("cmbGain.Items1")})
        resources.ApplyResources(Me.cmbGain, "cmbGain")
        Me.cmbGain.Name = "cmbGain"
        '
        'lblPeakUnit
        '
        resources.ApplyResources(Me.lblPeakUnit, "lblPeakUnit")
        Me.lblPeakUnit.Name = "lblPeakUnit"
        '
        'numPeak
        '
        resources.ApplyResources(Me.numPeak, "numPeak")
        Me.numPeak.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numPeak.Minimum = New Decimal(New Integer() {30, 0, 0, -2147483648})
        Me.numPeak.Name = "numPeak"
        '
        'lblPeeakTitle
        '
        resources.ApplyResources(Me.lblPeeakTitle, "lblPeeakTitle")
        Me.lblPeeakTitle.Name = "lblPeeakTitle"
        '
        'cmbMode
        '
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Items.AddRange(New Object() {resources.GetString("cmbMode.Items"), resources.GetString("cmbMode.Items1")})
        resources.ApplyResources(Me.cmbMode, "cmbMode")
        Me.cmbMode.Name = "cmbMode"
        '
        'HowllingSuppressorPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "HowllingSuppressorPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numPeak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblPeeakTitle As Label
    Friend WithEvents cmbMode As ComboBox
    Friend WithEvents numPeak As NumericUpDown
    Friend WithEvents lblPeakUnit As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbGain As ComboBox
    Friend WithEvents lblDetectFrequency As Label
    Friend WithEvents lblDetectFrequencyTitle As Label
End Class
End Namespace
