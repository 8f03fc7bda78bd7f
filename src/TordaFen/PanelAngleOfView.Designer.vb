Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAngleOfView
  Inherits System.Windows.Forms.UserControl

  'Control はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.ButtonOutputSizing1 = New TordaFen.ButtonOutputSizing()
    Me.PanelOutputMasking1 = New TordaFen.panelOutputMasking()
    Me.PanelOutputSize1 = New TordaFen.PanelOutputSize()
    Me.PanelOutputPosition1 = New TordaFen.PanelOutputPosition()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.ButtonOutputSizing1)
    Me.GroupBox1.Controls.Add(Me.PanelOutputMasking1)
    Me.GroupBox1.Controls.Add(Me.PanelOutputSize1)
    Me.GroupBox1.Controls.Add(Me.PanelOutputPosition1)
    Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(668, 111)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    '
    'ButtonOutputSizing1
    '
    Me.ButtonOutputSizing1.Location = New System.Drawing.Point(552, 74)
    Me.ButtonOutputSizing1.Name = "ButtonOutputSizing1"
    Me.ButtonOutputSizing1.Size = New System.Drawing.Size(106, 31)
    Me.ButtonOutputSizing1.TabIndex = 3
    '
    'PanelOutputMasking1
    '
    Me.PanelOutputMasking1.Location = New System.Drawing.Point(274, 20)
    Me.PanelOutputMasking1.Name = "PanelOutputMasking1"
    Me.PanelOutputMasking1.Size = New System.Drawing.Size(272, 87)
    Me.PanelOutputMasking1.TabIndex = 2
    '
    'PanelOutputSize1
    '
    Me.PanelOutputSize1.Location = New System.Drawing.Point(134, 20)
    Me.PanelOutputSize1.Name = "PanelOutputSize1"
    Me.PanelOutputSize1.Size = New System.Drawing.Size(150, 80)
    Me.PanelOutputSize1.TabIndex = 1
    '
    'PanelOutputPosition1
    '
    Me.PanelOutputPosition1.Location = New System.Drawing.Point(6, 18)
    Me.PanelOutputPosition1.Name = "PanelOutputPosition1"
    Me.PanelOutputPosition1.Size = New System.Drawing.Size(122, 82)
    Me.PanelOutputPosition1.TabIndex = 0
    '
    'PanelAngleOfView
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.GroupBox1)
    Me.Name = "PanelAngleOfView"
    Me.Size = New System.Drawing.Size(679, 124)
    Me.GroupBox1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents GroupBox1 As GroupBox
  Friend WithEvents PanelOutputMasking1 As panelOutputMasking
  Friend WithEvents PanelOutputSize1 As PanelOutputSize
  Friend WithEvents PanelOutputPosition1 As PanelOutputPosition
  Friend WithEvents ButtonOutputSizing1 As ButtonOutputSizing
End Class
End Namespace
