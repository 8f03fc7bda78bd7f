Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CombinationVideoForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CombinationVideoForm))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.PanelModeSelect1 = New PanelModeSelect()
        Me.CombinetionVideoDiginerSerringsPanel1 = New CombinationVideoDeginerSettingsPanel()
        Me.WindowFlipHPanel1 = New WindowFlipHPanel()
        Me.CombinationVideoPanel1 = New CombinationVideoPanel()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelModeSelect1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CombinetionVideoDiginerSerringsPanel1)
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.Controls.Add(Me.WindowFlipHPanel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CombinationVideoPanel1)
        '
        'PanelModeSelect1
        '
        resources.ApplyResources(Me.PanelModeSelect1, "PanelModeSelect1")
        Me.PanelModeSelect1.Name = "PanelModeSelect1"
        '
        'CombinetionVideoDiginerSerringsPanel1
        '
        resources.ApplyResources(Me.CombinetionVideoDiginerSerringsPanel1, "CombinetionVideoDiginerSerringsPanel1")
        Me.CombinetionVideoDiginerSerringsPanel1.BackColor = System.Drawing.Color.White
        Me.CombinetionVideoDiginerSerringsPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CombinetionVideoDiginerSerringsPanel1.Name = "CombinetionVideoDiginerSerringsPanel1"
        '
        'WindowFlipHPanel1
        '
        resources.ApplyResources(Me.WindowFlipHPanel1, "WindowFlipHPanel1")
        Me.WindowFlipHPanel1.Name = "WindowFlipHPanel1"
        '
        'CombinationVideoPanel1
        '
        resources.ApplyResources(Me.CombinationVideoPanel1, "CombinationVideoPanel1")
        Me.CombinationVideoPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CombinationVideoPanel1.Name = "CombinationVideoPanel1"
        Me.CombinationVideoPanel1.OutputNumber = 1
        '
        'CombinationVideoForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "CombinationVideoForm"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CombinationVideoPanel1 As CombinationVideoPanel
    Friend WithEvents CombinetionVideoDiginerSerringsPanel1 As CombinationVideoDeginerSettingsPanel
    Friend WithEvents PanelModeSelect1 As PanelModeSelect
    Friend WithEvents WindowFlipHPanel1 As WindowFlipHPanel
    Friend WithEvents SplitContainer1 As SplitContainer
End Class
End Namespace
