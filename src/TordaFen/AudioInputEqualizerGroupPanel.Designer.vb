Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioInputEqualizerGroupPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioInputEqualizerGroupPanel))
        Me.grpCompressor = New System.Windows.Forms.GroupBox()
        Me.AudioInputEqualizerPanel7 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel4 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel5 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel6 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel3 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel2 = New TordaFen.AudioInputEqualizerPanel()
        Me.AudioInputEqualizerPanel1 = New TordaFen.AudioInputEqualizerPanel()
        Me.grpCompressor.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCompressor
        '
        resources.ApplyResources(Me.grpCompressor, "grpCompressor")
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel7)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel4)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel5)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel6)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel3)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel2)
        Me.grpCompressor.Controls.Add(Me.AudioInputEqualizerPanel1)
        Me.grpCompressor.Name = "grpCompressor"
        Me.grpCompressor.TabStop = False
        '
        'AudioInputEqualizerPanel7
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel7, "AudioInputEqualizerPanel7")
        Me.AudioInputEqualizerPanel7.Name = "AudioInputEqualizerPanel7"
        Me.AudioInputEqualizerPanel7.Number = 7
        Me.AudioInputEqualizerPanel7.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel4
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel4, "AudioInputEqualizerPanel4")
        Me.AudioInputEqualizerPanel4.Name = "AudioInputEqualizerPanel4"
        Me.AudioInputEqualizerPanel4.Number = 6
        Me.AudioInputEqualizerPanel4.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel5
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel5, "AudioInputEqualizerPanel5")
        Me.AudioInputEqualizerPanel5.Name = "AudioInputEqualizerPanel5"
        Me.AudioInputEqualizerPanel5.Number = 5
        Me.AudioInputEqualizerPanel5.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel6
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel6, "AudioInputEqualizerPanel6")
        Me.AudioInputEqualizerPanel6.Name = "AudioInputEqualizerPanel6"
        Me.AudioInputEqualizerPanel6.Number = 4
        Me.AudioInputEqualizerPanel6.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel3
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel3, "AudioInputEqualizerPanel3")
        Me.AudioInputEqualizerPanel3.Name = "AudioInputEqualizerPanel3"
        Me.AudioInputEqualizerPanel3.Number = 3
        Me.AudioInputEqualizerPanel3.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel2
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel2, "AudioInputEqualizerPanel2")
        Me.AudioInputEqualizerPanel2.Name = "AudioInputEqualizerPanel2"
        Me.AudioInputEqualizerPanel2.Number = 2
        Me.AudioInputEqualizerPanel2.PanelText = "No.1"
        '
        'AudioInputEqualizerPanel1
        '
        resources.ApplyResources(Me.AudioInputEqualizerPanel1, "AudioInputEqualizerPanel1")
        Me.AudioInputEqualizerPanel1.Name = "AudioInputEqualizerPanel1"
        Me.AudioInputEqualizerPanel1.Number = 1
        Me.AudioInputEqualizerPanel1.PanelText = "No.1"
        '
        'AudioInputEqualizerGroupPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpCompressor)
        Me.Name = "AudioInputEqualizerGroupPanel"
        Me.grpCompressor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpCompressor As GroupBox
    Friend WithEvents AudioInputEqualizerPanel4 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel5 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel6 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel3 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel2 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel1 As AudioInputEqualizerPanel
    Friend WithEvents AudioInputEqualizerPanel7 As AudioInputEqualizerPanel
End Class
End Namespace
