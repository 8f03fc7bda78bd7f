Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXMETOR701AMPPinPPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXMETOR701AMPPinPPanel))
        Me.PinPSettingAllPanel1 = New TordaFen.PinPSettingAllPanel()
        Me.BackgroundColorPanel1 = New TordaFen.BackgroundColorPanel()
        Me.CombinationVideoFrontPanel21 = New TordaFen.CombinationVideoFrontPanel2()
        Me.WindowPictureBox1 = New TordaFen.WindowPictureBox()
        Me.PinPContextMenuStrip1 = New TordaFen.PinPContextMenuStrip()
        Me.WindowPictureBox2 = New TordaFen.WindowPictureBox()
        Me.CombinationVideoBackgroundPanel1 = New TordaFen.CombinationVideoBackgroundPanel()
        Me.CombinationVideoFrontPanel21.SuspendLayout()
        Me.SuspendLayout()
        '
        'PinPSettingAllPanel1
        '
        resources.ApplyResources(Me.PinPSettingAllPanel1, "PinPSettingAllPanel1")
        Me.PinPSettingAllPanel1.Name = "PinPSettingAllPanel1"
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
        Me.CombinationVideoFrontPanel21.Controls.Add(Me.WindowPictureBox2)
        Me.CombinationVideoFrontPanel21.Name = "CombinationVideoFrontPanel21"
        Me.CombinationVideoFrontPanel21.OutputNumber = 1
        '
        'WindowPictureBox1
        '
        resources.ApplyResources(Me.WindowPictureBox1, "WindowPictureBox1")
        Me.WindowPictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox1.ContextMenuStrip = Me.PinPContextMenuStrip1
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
        'PinPContextMenuStrip1
        '
        resources.ApplyResources(Me.PinPContextMenuStrip1, "PinPContextMenuStrip1")
        Me.PinPContextMenuStrip1.Name = "PinPContextMenuStrip1"
        '
        'WindowPictureBox2
        '
        resources.ApplyResources(Me.WindowPictureBox2, "WindowPictureBox2")
        Me.WindowPictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WindowPictureBox2.ContextMenuStrip = Me.PinPContextMenuStrip1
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
        'CombinationVideoBackgroundPanel1
        '
        resources.ApplyResources(Me.CombinationVideoBackgroundPanel1, "CombinationVideoBackgroundPanel1")
        Me.CombinationVideoBackgroundPanel1.BackgroundColor = System.Drawing.Color.Empty
        Me.CombinationVideoBackgroundPanel1.Name = "CombinationVideoBackgroundPanel1"
        '
        'IXMETOR701AMPPinPPanel
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ContextMenuStrip = Me.PinPContextMenuStrip1
        Me.Controls.Add(Me.PinPSettingAllPanel1)
        Me.Controls.Add(Me.BackgroundColorPanel1)
        Me.Controls.Add(Me.CombinationVideoFrontPanel21)
        Me.Controls.Add(Me.CombinationVideoBackgroundPanel1)
        Me.Name = "IXMETOR701AMPPinPPanel"
        Me.CombinationVideoFrontPanel21.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CombinationVideoFrontPanel21 As TordaFen.CombinationVideoFrontPanel2
    Friend WithEvents WindowPictureBox1 As TordaFen.WindowPictureBox
    Friend WithEvents WindowPictureBox2 As TordaFen.WindowPictureBox
    Friend WithEvents CombinationVideoBackgroundPanel1 As TordaFen.CombinationVideoBackgroundPanel
    Friend WithEvents BackgroundColorPanel1 As TordaFen.BackgroundColorPanel
    Friend WithEvents PinPSettingAllPanel1 As TordaFen.PinPSettingAllPanel
    Friend WithEvents PinPContextMenuStrip1 As TordaFen.PinPContextMenuStrip
End Class
End Namespace
