Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelFlashTime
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelFlashTime))
    Me.grpFlashTime = New System.Windows.Forms.GroupBox()
    Me.optBlinkTime = New System.Windows.Forms.RadioButton()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.numTime = New System.Windows.Forms.NumericUpDown()
    Me.optNone = New System.Windows.Forms.RadioButton()
    Me.optBlink = New System.Windows.Forms.RadioButton()
    Me.grpFlashTime.SuspendLayout
    CType(Me.numTime,System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'grpFlashTime
    '
    resources.ApplyResources(Me.grpFlashTime, "grpFlashTime")
    Me.grpFlashTime.Controls.Add(Me.optBlinkTime)
    Me.grpFlashTime.Controls.Add(Me.Label5)
    Me.grpFlashTime.Controls.Add(Me.numTime)
    Me.grpFlashTime.Controls.Add(Me.optNone)
    Me.grpFlashTime.Controls.Add(Me.optBlink)
    Me.grpFlashTime.Name = "grpFlashTime"
    Me.grpFlashTime.TabStop = false
    '
    'optBlinkTime
    '
    resources.ApplyResources(Me.optBlinkTime, "optBlinkTime")
    Me.optBlinkTime.Name = "optBlinkTime"
    Me.optBlinkTime.UseVisualStyleBackColor = true
    '
    'Label5
    '
    resources.ApplyResources(Me.Label5, "Label5")
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Name = "Label5"
    '
    'numTime
    '
    resources.ApplyResources(Me.numTime, "numTime")
    Me.numTime.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
    Me.numTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.numTime.Name = "numTime"
    Me.numTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'optNone
    '
    resources.ApplyResources(Me.optNone, "optNone")
    Me.optNone.Name = "optNone"
    Me.optNone.UseVisualStyleBackColor = true
    '
    'optBlink
    '
    resources.ApplyResources(Me.optBlink, "optBlink")
    Me.optBlink.Checked = true
    Me.optBlink.Name = "optBlink"
    Me.optBlink.TabStop = true
    Me.optBlink.UseVisualStyleBackColor = true
    '
    'PanelFlashTime
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.grpFlashTime)
    Me.Name = "PanelFlashTime"
    Me.grpFlashTime.ResumeLayout(false)
    Me.grpFlashTime.PerformLayout
    CType(Me.numTime,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)

End Sub

    Friend WithEvents grpFlashTime As GroupBox
    Friend WithEvents optBlinkTime As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents numTime As NumericUpDown
    Friend WithEvents optNone As RadioButton
    Friend WithEvents optBlink As RadioButton
End Class
End Namespace
