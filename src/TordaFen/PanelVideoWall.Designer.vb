Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelVideoWall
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelVideoWall))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpVideoWallMultiDisplay = New System.Windows.Forms.GroupBox()
        Me.PanelAngleOfView1 = New TordaFen.PanelAngleOfView()
        Me.PanelVideoWallPosition1 = New TordaFen.PanelVideoWallPosition()
        Me.PanelVideoWallType1 = New TordaFen.PanelVideoWallType()
        Me.PanelVideoWallExternalSychronization1 = New TordaFen.PanelVideoWallExternalSychronization()
        Me.PictureBoxMultiDisplay1 = New TordaFen.PictureBoxMultiDisplay()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.grpVideoWallMultiDisplay.SuspendLayout()
        CType(Me.PictureBoxMultiDisplay1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.PanelVideoWallPosition1)
        Me.GroupBox1.Controls.Add(Me.grpVideoWallMultiDisplay)
        Me.GroupBox1.Controls.Add(Me.PanelVideoWallExternalSychronization1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'grpVideoWallMultiDisplay
        '
        resources.ApplyResources(Me.grpVideoWallMultiDisplay, "grpVideoWallMultiDisplay")
        Me.grpVideoWallMultiDisplay.Controls.Add(Me.PictureBoxMultiDisplay1)
        Me.grpVideoWallMultiDisplay.Controls.Add(Me.Panel1)
        Me.grpVideoWallMultiDisplay.Controls.Add(Me.PanelVideoWallType1)
        Me.grpVideoWallMultiDisplay.Name = "grpVideoWallMultiDisplay"
        Me.grpVideoWallMultiDisplay.TabStop = False
        '
        'PanelAngleOfView1
        '
        resources.ApplyResources(Me.PanelAngleOfView1, "PanelAngleOfView1")
        Me.PanelAngleOfView1.Name = "PanelAngleOfView1"
        '
        'PanelVideoWallPosition1
        '
        resources.ApplyResources(Me.PanelVideoWallPosition1, "PanelVideoWallPosition1")
        Me.PanelVideoWallPosition1.Name = "PanelVideoWallPosition1"
        '
        'PanelVideoWallType1
        '
        resources.ApplyResources(Me.PanelVideoWallType1, "PanelVideoWallType1")
        Me.PanelVideoWallType1.Name = "PanelVideoWallType1"
        '
        'PanelVideoWallExternalSychronization1
        '
        resources.ApplyResources(Me.PanelVideoWallExternalSychronization1, "PanelVideoWallExternalSychronization1")
        Me.PanelVideoWallExternalSychronization1.Name = "PanelVideoWallExternalSychronization1"
        '
        'PictureBoxMultiDisplay1
        '
        resources.ApplyResources(Me.PictureBoxMultiDisplay1, "PictureBoxMultiDisplay1")
        Me.PictureBoxMultiDisplay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxMultiDisplay1.HDivisionNumber = 1
        Me.PictureBoxMultiDisplay1.Name = "PictureBoxMultiDisplay1"
        Me.PictureBoxMultiDisplay1.TabStop = False
        Me.PictureBoxMultiDisplay1.TargetPosition = New System.Drawing.Point(0, 0)
        Me.PictureBoxMultiDisplay1.VDivisionNumber = 1
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Name = "Panel1"
        '
        'PanelVideoWall
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelAngleOfView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "PanelVideoWall"
        Me.GroupBox1.ResumeLayout(False)
        Me.grpVideoWallMultiDisplay.ResumeLayout(False)
        CType(Me.PictureBoxMultiDisplay1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelVideoWallExternalSychronization1 As PanelVideoWallExternalSychronization
    Friend WithEvents PanelAngleOfView1 As PanelAngleOfView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PanelVideoWallPosition1 As PanelVideoWallPosition
    Friend WithEvents grpVideoWallMultiDisplay As GroupBox
    Friend WithEvents PanelVideoWallType1 As PanelVideoWallType
    Friend WithEvents PictureBoxMultiDisplay1 As PictureBoxMultiDisplay
    Friend WithEvents Panel1 As Panel
End Class
End Namespace
