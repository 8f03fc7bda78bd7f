Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CombinationVideoBackgroundPanel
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
        Me.pnlBG = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'pnlBG
        '
        Me.pnlBG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBG.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlBG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBG.Location = New System.Drawing.Point(3, 3)
        Me.pnlBG.Name = "pnlBG"
        Me.pnlBG.Size = New System.Drawing.Size(515, 341)
        Me.pnlBG.TabIndex = 496
        '
        'CombinationVideoBackgroundPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBG)
        Me.Name = "CombinationVideoBackgroundPanel"
        Me.Size = New System.Drawing.Size(518, 344)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlBG As Panel
End Class
End Namespace
