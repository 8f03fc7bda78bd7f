Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CombinationVideoPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは windows フォーム デザイナーで必要です。
    'windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CombinationVideoPanel))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optOut5 = New System.Windows.Forms.RadioButton()
        Me.optOut1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BackgroundColorPanel1 = New TordaFen.BackgroundColorPanel()
        Me.CombinationVideoFrontPanel21 = New TordaFen.CombinationVideoFrontPanel2()
        Me.WindowPictureBox1 = New TordaFen.WindowPictureBox()
        Me.WindowPictureBoxContextMenuStrip1 = New TordaFen.WindowPictureBoxContextMenuStrip()
        Me.WindowPictureBox4 = New TordaFen.WindowPictureBox()
        Me.WindowPictureBox3 = New TordaFen.WindowPictureBox()
        Me.WindowPictureBox2 = New TordaFen.WindowPictureBox()
        Me.WindowSettingPanel1 = New TordaFen.WindowSettinAllPanel()
        Me.CombinationVideoBackgroundPanel1 = New TordaFen.CombinationVideoBackgroundPanel()
        Me.GroupBox1.SuspendLayout()
        Me.CombinationVideoFrontPanel21.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.optOut5)
        Me.GroupBox1.Controls.Add(Me.optOut1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'optOut5
        '
        resources.ApplyResources(Me.optOut5, "optOut5")
        Me.optOut5.Name = "optOut5"
        Me.optOut5.TabStop = True
        Me.optOut5.UseVisualStyleBackColor = True
        '
        'optOut1
        '
        resources.ApplyResources(Me.optOut1, "optOut1")
        Me.optOut1.Name = "optOut1"
        Me.optOut1.TabStop = True
        Me.optOut1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'BackgroundColorPanel1
        '
        resources.ApplyResources(Me.BackgroundColorPanel1, "BackgroundColorPanel1")
        Me.BackgroundColorPanel1.Name = "BackgroundColorPanel1"
        Me.BackgroundColorPanel1.OutputNumber = 1
        '
        'CombinationVideoFrontPanel21
        '
        resources.ApplyResources(Me.CombinationVideoFrontPanel21, "CombinationVideoFrontPanel21")
        Me.CombinationVideoFrontPanel21.Controls.Add(Me.WindowPictureBox1)
        Me.CombinationVideoFrontPanel21.Controls.Add(Me.WindowPictureBox4)
        Me.CombinationVideoFrontPanel21.Controls.Add(Me.WindowPictureBox3)
        Me.CombinationVideoFrontPanel21.Controls.Add(Me.WindowPictureBox2)
        Me.CombinationVideoFrontPanel21.Name = "CombinationVideoFrontPanel21"
        Me.CombinationVideoFrontPanel21.OutputNumber = 1
        '
        'WindowPictureBox1
        '
        resources.ApplyResources(Me.WindowPictureBox1, "WindowPictureBox1")
        Me.WindowPictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox1.ContextMenuStrip = Me.WindowPictureBoxContextMenuStrip1
        Me.WindowPictureBox1.HeightInVideoPixel = -1
        Me.WindowPictureBox1.InputAudioNo = 0
        Me.WindowPictureBox1.InputNo = 0
        Me.WindowPictureBox1.IsAttachToBorder = False
        Me.WindowPictureBox1.LeftInVideoPixel = -1
        Me.WindowPictureBox1.LineColor = System.Drawing.Color.Gray
        Me.WindowPictureBox1.Mode = TordaFen.WindowPictureBoxMode.Wait
        Me.WindowPictureBox1.Name = "WindowPictureBox1"
        Me.WindowPictureBox1.pAttachiFlag = False
        Me.WindowPictureBox1.PositionInVideoPixel = Nothing
        Me.WindowPictureBox1.PreviousPositionX = 0
        Me.WindowPictureBox1.PreviousPositionY = 0
        Me.WindowPictureBox1.SizeInVideoPixel = Nothing
        Me.WindowPictureBox1.TopInVideoPixel = -1
        Me.WindowPictureBox1.WidthInVideoPixel = -1
        Me.WindowPictureBox1.WindowIndex = 0
        '
        'WindowPictureBoxContextMenuStrip1
        '
        resources.ApplyResources(Me.WindowPictureBoxContextMenuStrip1, "WindowPictureBoxContextMenuStrip1")
        Me.WindowPictureBoxContextMenuStrip1.Name = "WindowPictureBoxContextMenuStrip1"
        '
        'WindowPictureBox4
        '
        resources.ApplyResources(Me.WindowPictureBox4, "WindowPictureBox4")
        Me.WindowPictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox4.ContextMenuStrip = Me.WindowPictureBoxContextMenuStrip1
        Me.WindowPictureBox4.HeightInVideoPixel = -1
        Me.WindowPictureBox4.InputAudioNo = 0
        Me.WindowPictureBox4.InputNo = 0
        Me.WindowPictureBox4.IsAttachToBorder = False
        Me.WindowPictureBox4.LeftInVideoPixel = -1
        Me.WindowPictureBox4.LineColor = System.Drawing.Color.Gray
        Me.WindowPictureBox4.Mode = TordaFen.WindowPictureBoxMode.Wait
        Me.WindowPictureBox4.Name = "WindowPictureBox4"
        Me.WindowPictureBox4.pAttachiFlag = False
        Me.WindowPictureBox4.PositionInVideoPixel = Nothing
        Me.WindowPictureBox4.PreviousPositionX = 0
        Me.WindowPictureBox4.PreviousPositionY = 0
        Me.WindowPictureBox4.SizeInVideoPixel = Nothing
        Me.WindowPictureBox4.TopInVideoPixel = -1
        Me.WindowPictureBox4.WidthInVideoPixel = -1
        Me.WindowPictureBox4.WindowIndex = 0
        '
        'WindowPictureBox3
        '
        resources.ApplyResources(Me.WindowPictureBox3, "WindowPictureBox3")
        Me.WindowPictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox3.ContextMenuStrip = Me.WindowPictureBoxContextMenuStrip1
        Me.WindowPictureBox3.HeightInVideoPixel = -1
        Me.WindowPictureBox3.InputAudioNo = 0
        Me.WindowPictureBox3.InputNo = 0
        Me.WindowPictureBox3.IsAttachToBorder = False
        Me.WindowPictureBox3.LeftInVideoPixel = -1
        Me.WindowPictureBox3.LineColor = System.Drawing.Color.Gray
        Me.WindowPictureBox3.Mode = TordaFen.WindowPictureBoxMode.Wait
        Me.WindowPictureBox3.Name = "WindowPictureBox3"
        Me.WindowPictureBox3.pAttachiFlag = False
        Me.WindowPictureBox3.PositionInVideoPixel = Nothing
        Me.WindowPictureBox3.PreviousPositionX = 0
        Me.WindowPictureBox3.PreviousPositionY = 0
        Me.WindowPictureBox3.SizeInVideoPixel = Nothing
        Me.WindowPictureBox3.TopInVideoPixel = -1
        Me.WindowPictureBox3.WidthInVideoPixel = -1
        Me.WindowPictureBox3.WindowIndex = 0
        '
        'WindowPictureBox2
        '
        resources.ApplyResources(Me.WindowPictureBox2, "WindowPictureBox2")
        Me.WindowPictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox2.ContextMenuStrip = Me.WindowPictureBoxContextMenuStrip1
        Me.WindowPictureBox2.HeightInVideoPixel = -1
        Me.WindowPictureBox2.InputAudioNo = 0
        Me.WindowPictureBox2.InputNo = 0
        Me.WindowPictureBox2.IsAttachToBorder = False
        Me.WindowPictureBox2.LeftInVideoPixel = -1
        Me.WindowPictureBox2.LineColor = System.Drawing.Color.Gray
        Me.WindowPictureBox2.Mode = TordaFen.WindowPictureBoxMode.Wait
        Me.WindowPictureBox2.Name = "WindowPictureBox2"
        Me.WindowPictureBox2.pAttachiFlag = False
        Me.WindowPictureBox2.PositionInVideoPixel = Nothing
        Me.WindowPictureBox2.PreviousPositionX = 0
        Me.WindowPictureBox2.PreviousPositionY = 0
        Me.WindowPictureBox2.SizeInVideoPixel = Nothing
        Me.WindowPictureBox2.TopInVideoPixel = -1
        Me.WindowPictureBox2.WidthInVideoPixel = -1
        Me.WindowPictureBox2.WindowIndex = 0
        '
        'WindowSettingPanel1
        '
        Me.WindowSettingPanel1._OutputNumber = 1
        resources.ApplyResources(Me.WindowSettingPanel1, "WindowSettingPanel1")
        Me.WindowSettingPanel1.Name = "WindowSettingPanel1"
        Me.WindowSettingPanel1.OutputNumber = 1
        '
        'CombinationVideoBackgroundPanel1
        '
        resources.ApplyResources(Me.CombinationVideoBackgroundPanel1, "CombinationVideoBackgroundPanel1")
        Me.CombinationVideoBackgroundPanel1.BackgroundColor = System.Drawing.Color.Empty
        Me.CombinationVideoBackgroundPanel1.Name = "CombinationVideoBackgroundPanel1"
        '
        'CombinationVideoPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BackgroundColorPanel1)
        Me.Controls.Add(Me.CombinationVideoFrontPanel21)
        Me.Controls.Add(Me.WindowSettingPanel1)
        Me.Controls.Add(Me.CombinationVideoBackgroundPanel1)
        Me.Name = "CombinationVideoPanel"
        Me.GroupBox1.ResumeLayout(False)
        Me.CombinationVideoFrontPanel21.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CombinationVideoBackgroundPanel1 As TordaFen.CombinationVideoBackgroundPanel
    Friend WithEvents WindowPictureBox1 As WindowPictureBox
    Friend WithEvents WindowSettingPanel1 As WindowSettinAllPanel
    Friend WithEvents WindowPictureBox2 As WindowPictureBox
    Friend WithEvents WindowPictureBox3 As WindowPictureBox
    Friend WithEvents WindowPictureBox4 As WindowPictureBox
    Friend WithEvents CombinationVideoFrontPanel21 As CombinationVideoFrontPanel2
    Friend WithEvents WindowPictureBoxContextMenuStrip1 As WindowPictureBoxContextMenuStrip
    Friend WithEvents BackgroundColorPanel1 As BackgroundColorPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optOut5 As System.Windows.Forms.RadioButton
    Friend WithEvents optOut1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
