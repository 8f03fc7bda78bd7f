Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserAutoSwitchingMask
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numIn7 = New System.Windows.Forms.NumericUpDown()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numIn6 = New System.Windows.Forms.NumericUpDown()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numIn5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numIn4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numIn3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numIn2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numIn1 = New System.Windows.Forms.NumericUpDown()
        Me.numAutoSwitchingMaskTime = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.numIn7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.numIn6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.numIn5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.numIn4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.numIn3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.numIn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.numIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutoSwitchingMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(624, 152)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox1)
        Me.TabPage6.Controls.Add(Me.numAutoSwitchingMaskTime)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(616, 126)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "OUT1"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.Panel10)
        Me.GroupBox1.Controls.Add(Me.Panel11)
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Panel13)
        Me.GroupBox1.Controls.Add(Me.Panel14)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(463, 57)
        Me.GroupBox1.TabIndex = 488
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto Switching Priority"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.numIn7)
        Me.Panel2.Location = New System.Drawing.Point(390, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(64, 30)
        Me.Panel2.TabIndex = 487
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 12)
        Me.Label8.TabIndex = 477
        Me.Label8.Text = "IN7"
        '
        'numIn7
        '
        Me.numIn7.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn7.Location = New System.Drawing.Point(31, 5)
        Me.numIn7.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn7.Name = "numIn7"
        Me.numIn7.Size = New System.Drawing.Size(30, 19)
        Me.numIn7.TabIndex = 479
        Me.numIn7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.numIn6)
        Me.Panel9.Location = New System.Drawing.Point(326, 18)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(64, 30)
        Me.Panel9.TabIndex = 486
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 12)
        Me.Label9.TabIndex = 477
        Me.Label9.Text = "IN6"
        '
        'numIn6
        '
        Me.numIn6.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn6.Location = New System.Drawing.Point(31, 5)
        Me.numIn6.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn6.Name = "numIn6"
        Me.numIn6.Size = New System.Drawing.Size(30, 19)
        Me.numIn6.TabIndex = 479
        Me.numIn6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.numIn5)
        Me.Panel10.Location = New System.Drawing.Point(262, 18)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(64, 30)
        Me.Panel10.TabIndex = 485
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 12)
        Me.Label10.TabIndex = 477
        Me.Label10.Text = "IN5"
        '
        'numIn5
        '
        Me.numIn5.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn5.Location = New System.Drawing.Point(31, 5)
        Me.numIn5.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn5.Name = "numIn5"
        Me.numIn5.Size = New System.Drawing.Size(30, 19)
        Me.numIn5.TabIndex = 479
        Me.numIn5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.numIn4)
        Me.Panel11.Location = New System.Drawing.Point(198, 18)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(64, 30)
        Me.Panel11.TabIndex = 484
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 12)
        Me.Label11.TabIndex = 477
        Me.Label11.Text = "IN4"
        '
        'numIn4
        '
        Me.numIn4.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn4.Location = New System.Drawing.Point(31, 5)
        Me.numIn4.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn4.Name = "numIn4"
        Me.numIn4.Size = New System.Drawing.Size(30, 19)
        Me.numIn4.TabIndex = 479
        Me.numIn4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.numIn3)
        Me.Panel12.Location = New System.Drawing.Point(134, 18)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(64, 30)
        Me.Panel12.TabIndex = 483
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 12)
        Me.Label12.TabIndex = 477
        Me.Label12.Text = "IN3"
        '
        'numIn3
        '
        Me.numIn3.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn3.Location = New System.Drawing.Point(31, 5)
        Me.numIn3.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn3.Name = "numIn3"
        Me.numIn3.Size = New System.Drawing.Size(30, 19)
        Me.numIn3.TabIndex = 479
        Me.numIn3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.numIn2)
        Me.Panel13.Location = New System.Drawing.Point(70, 18)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(64, 30)
        Me.Panel13.TabIndex = 482
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 12)
        Me.Label13.TabIndex = 477
        Me.Label13.Text = "IN2"
        '
        'numIn2
        '
        Me.numIn2.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn2.Location = New System.Drawing.Point(31, 5)
        Me.numIn2.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn2.Name = "numIn2"
        Me.numIn2.Size = New System.Drawing.Size(30, 19)
        Me.numIn2.TabIndex = 479
        Me.numIn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Controls.Add(Me.numIn1)
        Me.Panel14.Location = New System.Drawing.Point(6, 18)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(64, 30)
        Me.Panel14.TabIndex = 481
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 12)
        Me.Label14.TabIndex = 477
        Me.Label14.Text = "IN1"
        '
        'numIn1
        '
        Me.numIn1.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIn1.Location = New System.Drawing.Point(31, 5)
        Me.numIn1.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.numIn1.Name = "numIn1"
        Me.numIn1.Size = New System.Drawing.Size(30, 19)
        Me.numIn1.TabIndex = 479
        Me.numIn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numAutoSwitchingMaskTime
        '
        Me.numAutoSwitchingMaskTime.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numAutoSwitchingMaskTime.Location = New System.Drawing.Point(176, 19)
        Me.numAutoSwitchingMaskTime.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numAutoSwitchingMaskTime.Name = "numAutoSwitchingMaskTime"
        Me.numAutoSwitchingMaskTime.Size = New System.Drawing.Size(61, 19)
        Me.numAutoSwitchingMaskTime.TabIndex = 478
        Me.numAutoSwitchingMaskTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(11, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 21)
        Me.Label15.TabIndex = 475
        Me.Label15.Text = "Auto Switching Mask Time"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(243, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 12)
        Me.Label16.TabIndex = 469
        Me.Label16.Text = "ms"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox2)
        Me.TabPage7.Controls.Add(Me.NumericUpDown8)
        Me.TabPage7.Controls.Add(Me.Label26)
        Me.TabPage7.Controls.Add(Me.Label27)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(616, 126)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "OUT2"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 54)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 57)
        Me.GroupBox2.TabIndex = 488
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Auto Switching Priority"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.NumericUpDown1)
        Me.Panel1.Location = New System.Drawing.Point(390, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 30)
        Me.Panel1.TabIndex = 487
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 12)
        Me.Label17.TabIndex = 477
        Me.Label17.Text = "IN7"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown1.TabIndex = 479
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.NumericUpDown2)
        Me.Panel3.Location = New System.Drawing.Point(326, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 30)
        Me.Panel3.TabIndex = 486
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(8, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 12)
        Me.Label18.TabIndex = 477
        Me.Label18.Text = "IN6"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown2.TabIndex = 479
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.NumericUpDown3)
        Me.Panel4.Location = New System.Drawing.Point(262, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 30)
        Me.Panel4.TabIndex = 485
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(8, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 12)
        Me.Label19.TabIndex = 477
        Me.Label19.Text = "IN5"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown3.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown3.TabIndex = 479
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.NumericUpDown4)
        Me.Panel5.Location = New System.Drawing.Point(198, 18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 30)
        Me.Panel5.TabIndex = 484
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 12)
        Me.Label20.TabIndex = 477
        Me.Label20.Text = "IN4"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown4.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown4.TabIndex = 479
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.NumericUpDown5)
        Me.Panel6.Location = New System.Drawing.Point(134, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(64, 30)
        Me.Panel6.TabIndex = 483
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(8, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 12)
        Me.Label23.TabIndex = 477
        Me.Label23.Text = "IN3"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown5.TabIndex = 479
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.NumericUpDown6)
        Me.Panel7.Location = New System.Drawing.Point(70, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(64, 30)
        Me.Panel7.TabIndex = 482
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 12)
        Me.Label24.TabIndex = 477
        Me.Label24.Text = "IN2"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown6.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown6.TabIndex = 479
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.NumericUpDown7)
        Me.Panel8.Location = New System.Drawing.Point(6, 18)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(64, 30)
        Me.Panel8.TabIndex = 481
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 12)
        Me.Label25.TabIndex = 477
        Me.Label25.Text = "IN1"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown7.Location = New System.Drawing.Point(31, 5)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(30, 19)
        Me.NumericUpDown7.TabIndex = 479
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown8.Location = New System.Drawing.Point(176, 19)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(61, 19)
        Me.NumericUpDown8.TabIndex = 478
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(11, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(159, 21)
        Me.Label26.TabIndex = 475
        Me.Label26.Text = "Auto Switching Mask Time"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(243, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 12)
        Me.Label27.TabIndex = 469
        Me.Label27.Text = "ms"
        '
        'UserAutoSwitchingMask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "UserAutoSwitchingMask"
        Me.Size = New System.Drawing.Size(628, 158)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.numIn7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.numIn6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.numIn5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.numIn4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.numIn3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.numIn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.numIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutoSwitchingMaskTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents numIn7 As NumericUpDown
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents numIn6 As NumericUpDown
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents numIn5 As NumericUpDown
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents numIn4 As NumericUpDown
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents numIn3 As NumericUpDown
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents numIn2 As NumericUpDown
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents numIn1 As NumericUpDown
    Friend WithEvents numAutoSwitchingMaskTime As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label19 As Label
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents NumericUpDown4 As NumericUpDown
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents NumericUpDown5 As NumericUpDown
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents NumericUpDown6 As NumericUpDown
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents NumericUpDown7 As NumericUpDown
    Friend WithEvents NumericUpDown8 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
End Class
End Namespace
