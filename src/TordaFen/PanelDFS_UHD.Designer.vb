Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelDFS_UHD
  Inherits System.Windows.Forms.UserControl

  'Control はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()>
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
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelDFS_UHD))
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.LayoutPanelCrossPoint = New System.Windows.Forms.TableLayoutPanel()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.PanelVideoWall1 = New TordaFen.PanelVideoWall()
    Me.TabPage1.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabPage1
    '
    resources.ApplyResources(Me.TabPage1, "TabPage1")
    Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
    Me.TabPage1.Controls.Add(Me.LayoutPanelCrossPoint)
    Me.TabPage1.Name = "TabPage1"
    '
    'LayoutPanelCrossPoint
    '
    resources.ApplyResources(Me.LayoutPanelCrossPoint, "LayoutPanelCrossPoint")
    Me.LayoutPanelCrossPoint.Name = "LayoutPanelCrossPoint"
    '
    'TabControl1
    '
    resources.ApplyResources(Me.TabControl1, "TabControl1")
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    '
    'PanelVideoWall1
    '
    resources.ApplyResources(Me.PanelVideoWall1, "PanelVideoWall1")
    Me.PanelVideoWall1.Name = "PanelVideoWall1"
    '
    'PanelDFS_UHD
    '
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.PanelVideoWall1)
    Me.Controls.Add(Me.TabControl1)
    Me.Name = "PanelDFS_UHD"
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage1.PerformLayout()
    Me.TabControl1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents TabPage1 As TabPage
  Friend WithEvents LayoutPanelCrossPoint As TableLayoutPanel
  Friend WithEvents TabControl1 As TabControl
  Friend WithEvents PanelVideoWall1 As PanelVideoWall

End Class
End Namespace
