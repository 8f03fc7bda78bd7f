Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CombinationVideoFrontPanel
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
        Me.pnlFG = New System.Windows.Forms.Panel()
        Me.lblF4 = New System.Windows.Forms.Label()
        Me.lblF3 = New System.Windows.Forms.Label()
        Me.lblF2 = New System.Windows.Forms.Label()
        Me.lblF1 = New System.Windows.Forms.Label()
        Me.pnlFG.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFG
        '
        Me.pnlFG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFG.BackColor = System.Drawing.SystemColors.Control
        Me.pnlFG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlFG.Controls.Add(Me.lblF4)
        Me.pnlFG.Controls.Add(Me.lblF3)
        Me.pnlFG.Controls.Add(Me.lblF2)
        Me.pnlFG.Controls.Add(Me.lblF1)
        Me.pnlFG.Location = New System.Drawing.Point(3, 3)
        Me.pnlFG.Name = "pnlFG"
        Me.pnlFG.Size = New System.Drawing.Size(459, 336)
        Me.pnlFG.TabIndex = 479
        '
        'lblF4
        '
        Me.lblF4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblF4.Location = New System.Drawing.Point(112, 233)
        Me.lblF4.Name = "lblF4"
        Me.lblF4.Size = New System.Drawing.Size(23, 23)
        Me.lblF4.TabIndex = 497
        '
        'lblF3
        '
        Me.lblF3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblF3.Location = New System.Drawing.Point(83, 233)
        Me.lblF3.Name = "lblF3"
        Me.lblF3.Size = New System.Drawing.Size(23, 23)
        Me.lblF3.TabIndex = 496
        '
        'lblF2
        '
        Me.lblF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblF2.Location = New System.Drawing.Point(54, 232)
        Me.lblF2.Name = "lblF2"
        Me.lblF2.Size = New System.Drawing.Size(23, 23)
        Me.lblF2.TabIndex = 495
        '
        'lblF1
        '
        Me.lblF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblF1.Location = New System.Drawing.Point(25, 232)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.Size = New System.Drawing.Size(23, 23)
        Me.lblF1.TabIndex = 494
        '
        'CombinationVideoFrontPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlFG)
        Me.Name = "CombinationVideoFrontPanel"
        Me.Size = New System.Drawing.Size(462, 339)
        Me.pnlFG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlFG As Panel
    Friend WithEvents lblF4 As Label
    Friend WithEvents lblF3 As Label
    Friend WithEvents lblF2 As Label
    Friend WithEvents lblF1 As Label
End Class
End Namespace
