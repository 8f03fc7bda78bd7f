Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WindowSettingsPanel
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblPriority1 = New System.Windows.Forms.NumericUpDown()
        Me.numHeight1 = New System.Windows.Forms.NumericUpDown()
        Me.numWidth1 = New System.Windows.Forms.NumericUpDown()
        Me.numTop1 = New System.Windows.Forms.NumericUpDown()
        Me.lblW1 = New System.Windows.Forms.Label()
        Me.numLeft1 = New System.Windows.Forms.NumericUpDown()
        Me.chk1 = New System.Windows.Forms.CheckBox()
        Me.chkFlipH = New System.Windows.Forms.CheckBox()
        CType(Me.lblPriority1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWidth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLeft1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPriority1
        '
        Me.lblPriority1.Location = New System.Drawing.Point(389, 3)
        Me.lblPriority1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.lblPriority1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lblPriority1.Name = "lblPriority1"
        Me.lblPriority1.Size = New System.Drawing.Size(53, 19)
        Me.lblPriority1.TabIndex = 562
        Me.lblPriority1.TabStop = False
        Me.lblPriority1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblPriority1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numHeight1
        '
        Me.numHeight1.Location = New System.Drawing.Point(325, 3)
        Me.numHeight1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numHeight1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numHeight1.Name = "numHeight1"
        Me.numHeight1.Size = New System.Drawing.Size(58, 19)
        Me.numHeight1.TabIndex = 561
        Me.numHeight1.TabStop = False
        Me.numHeight1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numWidth1
        '
        Me.numWidth1.Location = New System.Drawing.Point(261, 3)
        Me.numWidth1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numWidth1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numWidth1.Name = "numWidth1"
        Me.numWidth1.Size = New System.Drawing.Size(58, 19)
        Me.numWidth1.TabIndex = 560
        Me.numWidth1.TabStop = False
        Me.numWidth1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numTop1
        '
        Me.numTop1.Location = New System.Drawing.Point(197, 3)
        Me.numTop1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numTop1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numTop1.Name = "numTop1"
        Me.numTop1.Size = New System.Drawing.Size(58, 19)
        Me.numTop1.TabIndex = 559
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
        Me.lblW1.TabIndex = 558
        Me.lblW1.Text = "W1"
        '
        'numLeft1
        '
        Me.numLeft1.Location = New System.Drawing.Point(133, 3)
        Me.numLeft1.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.numLeft1.Minimum = New Decimal(New Integer() {4096, 0, 0, -2147483648})
        Me.numLeft1.Name = "numLeft1"
        Me.numLeft1.Size = New System.Drawing.Size(58, 19)
        Me.numLeft1.TabIndex = 557
        Me.numLeft1.TabStop = False
        Me.numLeft1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chk1.Location = New System.Drawing.Point(32, 3)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(15, 14)
        Me.chk1.TabIndex = 556
        Me.chk1.TabStop = False
        Me.chk1.UseVisualStyleBackColor = True
        '
        'chkFlipH
        '
        Me.chkFlipH.AutoSize = True
        Me.chkFlipH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFlipH.Location = New System.Drawing.Point(83, 3)
        Me.chkFlipH.Name = "chkFlipH"
        Me.chkFlipH.Size = New System.Drawing.Size(15, 14)
        Me.chkFlipH.TabIndex = 563
        Me.chkFlipH.TabStop = False
        Me.chkFlipH.UseVisualStyleBackColor = True
        '
        'WindowSettingsPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkFlipH)
        Me.Controls.Add(Me.lblPriority1)
        Me.Controls.Add(Me.numHeight1)
        Me.Controls.Add(Me.numWidth1)
        Me.Controls.Add(Me.numTop1)
        Me.Controls.Add(Me.lblW1)
        Me.Controls.Add(Me.numLeft1)
        Me.Controls.Add(Me.chk1)
        Me.Name = "WindowSettingsPanel"
        Me.Size = New System.Drawing.Size(506, 54)
        CType(Me.lblPriority1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWidth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLeft1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPriority1 As NumericUpDown
    Friend WithEvents numHeight1 As NumericUpDown
    Friend WithEvents numWidth1 As NumericUpDown
    Friend WithEvents numTop1 As NumericUpDown
    Friend WithEvents lblW1 As Label
    Friend WithEvents numLeft1 As NumericUpDown
    Friend WithEvents chk1 As CheckBox
    Friend WithEvents chkFlipH As CheckBox
End Class
End Namespace
