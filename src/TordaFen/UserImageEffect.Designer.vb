Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserImageEffect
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
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.NumSharpness = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Initialize = New System.Windows.Forms.Button()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.numBright = New System.Windows.Forms.NumericUpDown()
        Me.numSetupLevel = New System.Windows.Forms.NumericUpDown()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.numSaturation = New System.Windows.Forms.NumericUpDown()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.numContBlue = New System.Windows.Forms.NumericUpDown()
        Me.numContGreen = New System.Windows.Forms.NumericUpDown()
        Me.numHue = New System.Windows.Forms.NumericUpDown()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.numContRed = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.GroupBox14.SuspendLayout()
        CType(Me.NumSharpness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSetupLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.NumSharpness)
        Me.GroupBox14.Controls.Add(Me.Label1)
        Me.GroupBox14.Controls.Add(Me.Initialize)
        Me.GroupBox14.Controls.Add(Me.Label105)
        Me.GroupBox14.Controls.Add(Me.Label106)
        Me.GroupBox14.Controls.Add(Me.Label107)
        Me.GroupBox14.Controls.Add(Me.Label108)
        Me.GroupBox14.Controls.Add(Me.Label109)
        Me.GroupBox14.Controls.Add(Me.Label110)
        Me.GroupBox14.Controls.Add(Me.Label113)
        Me.GroupBox14.Controls.Add(Me.numBright)
        Me.GroupBox14.Controls.Add(Me.numSetupLevel)
        Me.GroupBox14.Controls.Add(Me.Label117)
        Me.GroupBox14.Controls.Add(Me.numSaturation)
        Me.GroupBox14.Controls.Add(Me.Label118)
        Me.GroupBox14.Controls.Add(Me.Label119)
        Me.GroupBox14.Controls.Add(Me.Label120)
        Me.GroupBox14.Controls.Add(Me.Label121)
        Me.GroupBox14.Controls.Add(Me.numContBlue)
        Me.GroupBox14.Controls.Add(Me.numContGreen)
        Me.GroupBox14.Controls.Add(Me.numHue)
        Me.GroupBox14.Controls.Add(Me.Label122)
        Me.GroupBox14.Controls.Add(Me.numContRed)
        Me.GroupBox14.Controls.Add(Me.Label150)
        Me.GroupBox14.Controls.Add(Me.Label151)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(289, 243)
        Me.GroupBox14.TabIndex = 12
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Image Effect"
        '
        'NumSharpness
        '
        Me.NumSharpness.Location = New System.Drawing.Point(107, 21)
        Me.NumSharpness.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumSharpness.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.NumSharpness.Name = "NumSharpness"
        Me.NumSharpness.Size = New System.Drawing.Size(64, 19)
        Me.NumSharpness.TabIndex = 507
        Me.NumSharpness.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(41, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 508
        Me.Label1.Text = "Sharpness"
        '
        'Initialize
        '
        Me.Initialize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Initialize.Location = New System.Drawing.Point(199, 210)
        Me.Initialize.Name = "Initialize"
        Me.Initialize.Size = New System.Drawing.Size(84, 21)
        Me.Initialize.TabIndex = 22
        Me.Initialize.Text = "Initialize"
        Me.Initialize.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(177, 170)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(11, 12)
        Me.Label105.TabIndex = 506
        Me.Label105.Text = "%"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(177, 122)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(11, 12)
        Me.Label106.TabIndex = 505
        Me.Label106.Text = "%"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(177, 98)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(11, 12)
        Me.Label107.TabIndex = 504
        Me.Label107.Text = "%"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(177, 74)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(11, 12)
        Me.Label108.TabIndex = 503
        Me.Label108.Text = "%"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(177, 194)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(11, 12)
        Me.Label109.TabIndex = 502
        Me.Label109.Text = "%"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(177, 146)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(11, 12)
        Me.Label110.TabIndex = 497
        Me.Label110.Text = "゜"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(177, 50)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(11, 12)
        Me.Label113.TabIndex = 494
        Me.Label113.Text = "%"
        '
        'numBright
        '
        Me.numBright.Location = New System.Drawing.Point(107, 46)
        Me.numBright.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numBright.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.numBright.Name = "numBright"
        Me.numBright.Size = New System.Drawing.Size(64, 19)
        Me.numBright.TabIndex = 13
        Me.numBright.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBright.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numSetupLevel
        '
        Me.numSetupLevel.DecimalPlaces = 1
        Me.numSetupLevel.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numSetupLevel.Location = New System.Drawing.Point(107, 190)
        Me.numSetupLevel.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numSetupLevel.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.numSetupLevel.Name = "numSetupLevel"
        Me.numSetupLevel.Size = New System.Drawing.Size(64, 19)
        Me.numSetupLevel.TabIndex = 21
        Me.numSetupLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(36, 193)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(65, 12)
        Me.Label117.TabIndex = 32
        Me.Label117.Text = "Setup Level"
        '
        'numSaturation
        '
        Me.numSaturation.Location = New System.Drawing.Point(107, 166)
        Me.numSaturation.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numSaturation.Name = "numSaturation"
        Me.numSaturation.Size = New System.Drawing.Size(64, 19)
        Me.numSaturation.TabIndex = 20
        Me.numSaturation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numSaturation.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(44, 168)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(57, 12)
        Me.Label118.TabIndex = 30
        Me.Label118.Text = "Saturation"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(88, 123)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(13, 12)
        Me.Label119.TabIndex = 28
        Me.Label119.Text = "B"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(88, 98)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(13, 12)
        Me.Label120.TabIndex = 27
        Me.Label120.Text = "G"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(88, 73)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(13, 12)
        Me.Label121.TabIndex = 26
        Me.Label121.Text = "R"
        '
        'numContBlue
        '
        Me.numContBlue.Location = New System.Drawing.Point(107, 118)
        Me.numContBlue.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContBlue.Name = "numContBlue"
        Me.numContBlue.Size = New System.Drawing.Size(64, 19)
        Me.numContBlue.TabIndex = 18
        Me.numContBlue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numContBlue.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numContGreen
        '
        Me.numContGreen.Location = New System.Drawing.Point(107, 94)
        Me.numContGreen.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContGreen.Name = "numContGreen"
        Me.numContGreen.Size = New System.Drawing.Size(64, 19)
        Me.numContGreen.TabIndex = 17
        Me.numContGreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numContGreen.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numHue
        '
        Me.numHue.Location = New System.Drawing.Point(107, 142)
        Me.numHue.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numHue.Name = "numHue"
        Me.numHue.Size = New System.Drawing.Size(64, 19)
        Me.numHue.TabIndex = 19
        Me.numHue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(76, 146)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(25, 12)
        Me.Label122.TabIndex = 23
        Me.Label122.Text = "Hue"
        '
        'numContRed
        '
        Me.numContRed.Location = New System.Drawing.Point(107, 70)
        Me.numContRed.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numContRed.Name = "numContRed"
        Me.numContRed.Size = New System.Drawing.Size(64, 19)
        Me.numContRed.TabIndex = 16
        Me.numContRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numContRed.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label150.Location = New System.Drawing.Point(33, 72)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(49, 12)
        Me.Label150.TabIndex = 21
        Me.Label150.Text = "Contrast"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label151.Location = New System.Drawing.Point(41, 49)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(60, 12)
        Me.Label151.TabIndex = 19
        Me.Label151.Text = "Brightness"
        '
        'UserImageEffect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox14)
        Me.Name = "UserImageEffect"
        Me.Size = New System.Drawing.Size(299, 255)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.NumSharpness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSetupLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents NumSharpness As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Initialize As Button
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents numBright As NumericUpDown
    Friend WithEvents numSetupLevel As NumericUpDown
    Friend WithEvents Label117 As Label
    Friend WithEvents numSaturation As NumericUpDown
    Friend WithEvents Label118 As Label
    Friend WithEvents Label119 As Label
    Friend WithEvents Label120 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents numContBlue As NumericUpDown
    Friend WithEvents numContGreen As NumericUpDown
    Friend WithEvents numHue As NumericUpDown
    Friend WithEvents Label122 As Label
    Friend WithEvents numContRed As NumericUpDown
    Friend WithEvents Label150 As Label
    Friend WithEvents Label151 As Label
End Class
End Namespace
