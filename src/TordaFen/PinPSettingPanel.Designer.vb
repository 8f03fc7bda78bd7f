Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PinPSettingPanel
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
        Me.numHeight1 = New System.Windows.Forms.NumericUpDown()
        Me.numWidth1 = New System.Windows.Forms.NumericUpDown()
        Me.numTop1 = New System.Windows.Forms.NumericUpDown()
        Me.lblW1 = New System.Windows.Forms.Label()
        Me.numLeft1 = New System.Windows.Forms.NumericUpDown()
        CType(Me.numHeight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWidth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLeft1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numHeight1
        '
        Me.numHeight1.Location = New System.Drawing.Point(249, 2)
        Me.numHeight1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numHeight1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numHeight1.Name = "numHeight1"
        Me.numHeight1.Size = New System.Drawing.Size(58, 19)
        Me.numHeight1.TabIndex = 569
        Me.numHeight1.TabStop = False
        Me.numHeight1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numWidth1
        '
        Me.numWidth1.Location = New System.Drawing.Point(185, 2)
        Me.numWidth1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numWidth1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numWidth1.Name = "numWidth1"
        Me.numWidth1.Size = New System.Drawing.Size(58, 19)
        Me.numWidth1.TabIndex = 568
        Me.numWidth1.TabStop = False
        Me.numWidth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numTop1
        '
        Me.numTop1.Location = New System.Drawing.Point(121, 2)
        Me.numTop1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numTop1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numTop1.Name = "numTop1"
        Me.numTop1.Size = New System.Drawing.Size(58, 19)
        Me.numTop1.TabIndex = 567
        Me.numTop1.TabStop = False
        Me.numTop1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblW1
        '
        Me.lblW1.AutoSize = True
        Me.lblW1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblW1.ForeColor = System.Drawing.Color.Black
        Me.lblW1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblW1.Location = New System.Drawing.Point(3, 4)
        Me.lblW1.Name = "lblW1"
        Me.lblW1.Size = New System.Drawing.Size(20, 12)
        Me.lblW1.TabIndex = 566
        Me.lblW1.Text = "W1"
        '
        'numLeft1
        '
        Me.numLeft1.Location = New System.Drawing.Point(57, 2)
        Me.numLeft1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numLeft1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numLeft1.Name = "numLeft1"
        Me.numLeft1.Size = New System.Drawing.Size(58, 19)
        Me.numLeft1.TabIndex = 565
        Me.numLeft1.TabStop = False
        Me.numLeft1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PinPSettingPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.numHeight1)
        Me.Controls.Add(Me.numWidth1)
        Me.Controls.Add(Me.numTop1)
        Me.Controls.Add(Me.lblW1)
        Me.Controls.Add(Me.numLeft1)
        Me.Name = "PinPSettingPanel"
        Me.Size = New System.Drawing.Size(506, 54)
        CType(Me.numHeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWidth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLeft1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents numHeight1 As NumericUpDown
    Friend WithEvents numWidth1 As NumericUpDown
    Friend WithEvents numTop1 As NumericUpDown
    Friend WithEvents lblW1 As Label
    Friend WithEvents numLeft1 As NumericUpDown
End Class
End Namespace
