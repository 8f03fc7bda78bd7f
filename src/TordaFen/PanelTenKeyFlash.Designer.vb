Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelTenKeyFlash
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelTenKeyFlash))
        Me.grpFlashTime = New System.Windows.Forms.GroupBox()
        Me.optBlinkTime = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numTime = New System.Windows.Forms.NumericUpDown()
        Me.optNone = New System.Windows.Forms.RadioButton()
        Me.optBlink = New System.Windows.Forms.RadioButton()
        Me.grpCommandtally = New System.Windows.Forms.GroupBox()
        Me.optExe = New System.Windows.Forms.RadioButton()
        Me.optSet = New System.Windows.Forms.RadioButton()
        Me.grpFlashTime.SuspendLayout()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCommandtally.SuspendLayout()
        Me.SuspendLayout()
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
        Me.grpFlashTime.TabStop = False
        '
        'optBlinkTime
        '
        resources.ApplyResources(Me.optBlinkTime, "optBlinkTime")
        Me.optBlinkTime.Name = "optBlinkTime"
        Me.optBlinkTime.UseVisualStyleBackColor = True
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
        Me.optNone.UseVisualStyleBackColor = True
        '
        'optBlink
        '
        resources.ApplyResources(Me.optBlink, "optBlink")
        Me.optBlink.Checked = True
        Me.optBlink.Name = "optBlink"
        Me.optBlink.TabStop = True
        Me.optBlink.UseVisualStyleBackColor = True
        '
        'grpCommandtally
        '
        resources.ApplyResources(Me.grpCommandtally, "grpCommandtally")
        Me.grpCommandtally.Controls.Add(Me.optExe)
        Me.grpCommandtally.Controls.Add(Me.optSet)
        Me.grpCommandtally.Name = "grpCommandtally"
        Me.grpCommandtally.TabStop = False
        '
        'optExe
        '
        resources.ApplyResources(Me.optExe, "optExe")
        Me.optExe.Name = "optExe"
        Me.optExe.UseVisualStyleBackColor = True
        '
        'optSet
        '
        resources.ApplyResources(Me.optSet, "optSet")
        Me.optSet.Checked = True
        Me.optSet.Name = "optSet"
        Me.optSet.TabStop = True
        Me.optSet.UseVisualStyleBackColor = True
        '
        'PanelTenKeyFlash
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpFlashTime)
        Me.Controls.Add(Me.grpCommandtally)
        Me.Name = "PanelTenKeyFlash"
        Me.grpFlashTime.ResumeLayout(False)
        Me.grpFlashTime.PerformLayout()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCommandtally.ResumeLayout(False)
        Me.grpCommandtally.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFlashTime As GroupBox
    Friend WithEvents optBlinkTime As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents numTime As NumericUpDown
    Friend WithEvents optNone As RadioButton
    Friend WithEvents optBlink As RadioButton
    Friend WithEvents grpCommandtally As GroupBox
    Friend WithEvents optExe As RadioButton
    Friend WithEvents optSet As RadioButton
End Class
End Namespace
