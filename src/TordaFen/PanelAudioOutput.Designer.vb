Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PanelAudioOutput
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PnlAudio1 = New System.Windows.Forms.Panel()
        Me.trkBarOut1 = New System.Windows.Forms.TrackBar()
        Me.picMute1 = New System.Windows.Forms.PictureBox()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblNameOut1 = New System.Windows.Forms.Label()
        Me.btnMute1 = New System.Windows.Forms.Button()
        Me.PnlAudio1.SuspendLayout()
        CType(Me.trkBarOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMute1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlAudio1
        '
        Me.PnlAudio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlAudio1.Controls.Add(Me.trkBarOut1)
        Me.PnlAudio1.Controls.Add(Me.picMute1)
        Me.PnlAudio1.Controls.Add(Me.lblOut1)
        Me.PnlAudio1.Controls.Add(Me.lblNameOut1)
        Me.PnlAudio1.Controls.Add(Me.btnMute1)
        Me.PnlAudio1.Location = New System.Drawing.Point(3, 3)
        Me.PnlAudio1.Name = "PnlAudio1"
        Me.PnlAudio1.Size = New System.Drawing.Size(325, 56)
        Me.PnlAudio1.TabIndex = 484
        '
        'trkBarOut1
        '
        Me.trkBarOut1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkBarOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.trkBarOut1.Location = New System.Drawing.Point(87, 3)
        Me.trkBarOut1.Maximum = 70
        Me.trkBarOut1.Name = "trkBarOut1"
        Me.trkBarOut1.Size = New System.Drawing.Size(122, 45)
        Me.trkBarOut1.TabIndex = 35
        Me.trkBarOut1.TabStop = False
        Me.trkBarOut1.TickFrequency = 10
        Me.trkBarOut1.Value = 60
        '
        'picMute1
        '
        Me.picMute1.BackColor = System.Drawing.Color.Gray
        Me.picMute1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMute1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picMute1.Location = New System.Drawing.Point(259, 3)
        Me.picMute1.Name = "picMute1"
        Me.picMute1.Size = New System.Drawing.Size(20, 10)
        Me.picMute1.TabIndex = 149
        Me.picMute1.TabStop = False
        '
        'lblOut1
        '
        Me.lblOut1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOut1.Location = New System.Drawing.Point(209, 16)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(40, 12)
        Me.lblOut1.TabIndex = 396
        Me.lblOut1.Text = "0db"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNameOut1
        '
        Me.lblNameOut1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblNameOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNameOut1.Location = New System.Drawing.Point(5, 5)
        Me.lblNameOut1.Name = "lblNameOut1"
        Me.lblNameOut1.Size = New System.Drawing.Size(82, 33)
        Me.lblNameOut1.TabIndex = 407
        Me.lblNameOut1.Text = "Audio 1"
        Me.lblNameOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMute1
        '
        Me.btnMute1.BackColor = System.Drawing.SystemColors.Control
        Me.btnMute1.ForeColor = System.Drawing.Color.Red
        Me.btnMute1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMute1.Location = New System.Drawing.Point(258, 16)
        Me.btnMute1.Name = "btnMute1"
        Me.btnMute1.Size = New System.Drawing.Size(51, 25)
        Me.btnMute1.TabIndex = 36
        Me.btnMute1.TabStop = False
        Me.btnMute1.Text = "MUTE"
        Me.btnMute1.UseVisualStyleBackColor = False
        '
        'PanelAudioOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnlAudio1)
        Me.Name = "PanelAudioOutput"
        Me.Size = New System.Drawing.Size(334, 64)
        Me.PnlAudio1.ResumeLayout(False)
        Me.PnlAudio1.PerformLayout()
        CType(Me.trkBarOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMute1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlAudio1 As Panel
    Friend WithEvents trkBarOut1 As TrackBar
    Friend WithEvents picMute1 As PictureBox
    Friend WithEvents lblOut1 As Label
    Friend WithEvents lblNameOut1 As Label
    Friend WithEvents btnMute1 As Button
End Class
End Namespace
