Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelVideoInputAnalog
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
        Me.btnTiming1 = New System.Windows.Forms.Button()
        Me.PanelImageEffect1 = New TordaFen.PanelImageEffect()
        Me.PanelInputSetting21 = New TordaFen.PanelInputSetting2()
        Me.SuspendLayout()
        '
        'btnTiming1
        '
        Me.btnTiming1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTiming1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTiming1.Location = New System.Drawing.Point(805, 399)
        Me.btnTiming1.Name = "btnTiming1"
        Me.btnTiming1.Size = New System.Drawing.Size(97, 21)
        Me.btnTiming1.TabIndex = 35
        Me.btnTiming1.Text = "入力タイミング"
        Me.btnTiming1.UseVisualStyleBackColor = True
        '
        'PanelImageEffect1
        '
        Me.PanelImageEffect1.Location = New System.Drawing.Point(3, 3)
        Me.PanelImageEffect1.Name = "PanelImageEffect1"
        Me.PanelImageEffect1.Size = New System.Drawing.Size(295, 247)
        Me.PanelImageEffect1.TabIndex = 34
        '
        'PanelInputSetting21
        '
        Me.PanelInputSetting21.Location = New System.Drawing.Point(303, 1)
        Me.PanelInputSetting21.Name = "PanelInputSetting21"
        Me.PanelInputSetting21.Size = New System.Drawing.Size(599, 250)
        Me.PanelInputSetting21.TabIndex = 33
        '
        'PanelVideoInputAnalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnTiming1)
        Me.Controls.Add(Me.PanelImageEffect1)
        Me.Controls.Add(Me.PanelInputSetting21)
        Me.Name = "PanelVideoInputAnalog"
        Me.Size = New System.Drawing.Size(905, 423)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnTiming1 As Button
    Friend WithEvents PanelImageEffect1 As PanelImageEffect
    Friend WithEvents PanelInputSetting21 As PanelInputSetting2

End Class
End Namespace
