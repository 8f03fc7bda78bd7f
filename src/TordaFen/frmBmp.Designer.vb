Namespace TordaFen
Partial Class frmBmp
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBmp))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pageMem = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picBlockImage = New System.Windows.Forms.PictureBox()
        Me.btnSetSecter = New System.Windows.Forms.Button()
        Me.grpBmp = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblbyteUsedSecterSize4 = New System.Windows.Forms.Label()
        Me.lblbyteUsedSecterSize3 = New System.Windows.Forms.Label()
        Me.lblbyteUsedSecterSize2 = New System.Windows.Forms.Label()
        Me.lblbyteUsedSecterSize1 = New System.Windows.Forms.Label()
        Me.lblbyteSecterSize4 = New System.Windows.Forms.Label()
        Me.lblbyteSecterSize3 = New System.Windows.Forms.Label()
        Me.lblbyteSecterSize2 = New System.Windows.Forms.Label()
        Me.lblbyteSecterSize1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblSecterSize4 = New System.Windows.Forms.Label()
        Me.lblSecterSize3 = New System.Windows.Forms.Label()
        Me.lblSecterSize2 = New System.Windows.Forms.Label()
        Me.lblSecterSize1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numSecterSize1 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numSecterSize2 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.numSecterSize3 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numSecterSize4 = New System.Windows.Forms.NumericUpDown()
        Me.numSecter = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbSecterMode = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.pageSend = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.numBitmapNo0 = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txFileName = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.PnlStatus = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.pageBackColor = New System.Windows.Forms.TabPage()
        Me.grpBackColor = New System.Windows.Forms.Panel()
        Me.lblpinPAspect = New System.Windows.Forms.Label()
        Me.numBitmapNo1 = New System.Windows.Forms.ComboBox()
        Me.cmbPinPAspect = New System.Windows.Forms.ComboBox()
        Me.numOutCh = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAspect = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbPosition = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.trkbarBlue = New System.Windows.Forms.TrackBar()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.trkbarGreen = New System.Windows.Forms.TrackBar()
        Me.lblGreen = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.trkbarRed = New System.Windows.Forms.TrackBar()
        Me.lblRed = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.pnl0 = New System.Windows.Forms.Panel()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnColor2 = New System.Windows.Forms.Button()
        Me.btnColor8 = New System.Windows.Forms.Button()
        Me.btnColor0 = New System.Windows.Forms.Button()
        Me.btnColor7 = New System.Windows.Forms.Button()
        Me.btnColor1 = New System.Windows.Forms.Button()
        Me.btnColor6 = New System.Windows.Forms.Button()
        Me.btnColor3 = New System.Windows.Forms.Button()
        Me.btnColor5 = New System.Windows.Forms.Button()
        Me.btnColor4 = New System.Windows.Forms.Button()
        Me.pagePower = New System.Windows.Forms.TabPage()
        Me.pnlPower = New System.Windows.Forms.Panel()
        Me.cmbPowerOnBitmap8 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap8 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap7 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap7 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap6 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap6 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap5 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap5 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap4 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap4 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap3 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap3 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap2 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap2 = New System.Windows.Forms.Label()
        Me.cmbPowerOnBitmap1 = New System.Windows.Forms.ComboBox()
        Me.lblPowerOnBitmap1 = New System.Windows.Forms.Label()
        Me.pageChannel = New System.Windows.Forms.TabPage()
        Me.btnOutputChannelSwitching = New System.Windows.Forms.Button()
        Me.pnlChannel = New System.Windows.Forms.Panel()
        Me.grpOut4 = New System.Windows.Forms.GroupBox()
        Me.cmbO4I9 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I8 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I7 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I6 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I5 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I4 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I3 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I2 = New System.Windows.Forms.ComboBox()
        Me.cmbO4I1 = New System.Windows.Forms.ComboBox()
        Me.grpOut3 = New System.Windows.Forms.GroupBox()
        Me.cmbO3I9 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I8 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I7 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I6 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I5 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I4 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I3 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I2 = New System.Windows.Forms.ComboBox()
        Me.cmbO3I1 = New System.Windows.Forms.ComboBox()
        Me.grpOut2 = New System.Windows.Forms.GroupBox()
        Me.cmbO2I9 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I8 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I7 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I6 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I5 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I4 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I3 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I2 = New System.Windows.Forms.ComboBox()
        Me.cmbO2I1 = New System.Windows.Forms.ComboBox()
        Me.grpOut1 = New System.Windows.Forms.GroupBox()
        Me.cmbO1I9 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I8 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I7 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I6 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I5 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I4 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I3 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I2 = New System.Windows.Forms.ComboBox()
        Me.cmbO1I1 = New System.Windows.Forms.ComboBox()
        Me.lblIn9 = New System.Windows.Forms.Label()
        Me.lblIn8 = New System.Windows.Forms.Label()
        Me.lblIn7 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.lblIn6 = New System.Windows.Forms.Label()
        Me.lblIn2 = New System.Windows.Forms.Label()
        Me.lblIN3 = New System.Windows.Forms.Label()
        Me.lblIn5 = New System.Windows.Forms.Label()
        Me.lblIn4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.trkbarBlue1 = New System.Windows.Forms.TrackBar()
        Me.lblBlue1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.trkbarGreen1 = New System.Windows.Forms.TrackBar()
        Me.lblGreen1 = New System.Windows.Forms.Label()
        Me.lblNameLine = New System.Windows.Forms.Label()
        Me.trkbarRed1 = New System.Windows.Forms.TrackBar()
        Me.lblRed1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picImage1 = New System.Windows.Forms.PictureBox()
        Me.btnColor12 = New System.Windows.Forms.Button()
        Me.btnColor18 = New System.Windows.Forms.Button()
        Me.btnColor10 = New System.Windows.Forms.Button()
        Me.btnColor17 = New System.Windows.Forms.Button()
        Me.btnColor11 = New System.Windows.Forms.Button()
        Me.btnColor16 = New System.Windows.Forms.Button()
        Me.btnColor13 = New System.Windows.Forms.Button()
        Me.btnColor15 = New System.Windows.Forms.Button()
        Me.btnColor14 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.lblDebug = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.pageMem.SuspendLayout()
        CType(Me.picBlockImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBmp.SuspendLayout()
        CType(Me.numSecterSize1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSecterSize2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSecterSize3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSecterSize4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSecter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageSend.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBitmapNo0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlStatus.SuspendLayout()
        Me.pageBackColor.SuspendLayout()
        Me.grpBackColor.SuspendLayout()
        CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.trkbarBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarRed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.pnl0.SuspendLayout()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pagePower.SuspendLayout()
        Me.pnlPower.SuspendLayout()
        Me.pageChannel.SuspendLayout()
        Me.pnlChannel.SuspendLayout()
        Me.grpOut4.SuspendLayout()
        Me.grpOut3.SuspendLayout()
        Me.grpOut2.SuspendLayout()
        Me.grpOut1.SuspendLayout()
        CType(Me.trkbarBlue1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarGreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkbarRed1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.pageMem)
        Me.TabControl1.Controls.Add(Me.pageSend)
        Me.TabControl1.Controls.Add(Me.pageBackColor)
        Me.TabControl1.Controls.Add(Me.pagePower)
        Me.TabControl1.Controls.Add(Me.pageChannel)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'pageMem
        '
        resources.ApplyResources(Me.pageMem, "pageMem")
        Me.pageMem.Controls.Add(Me.Label36)
        Me.pageMem.Controls.Add(Me.Label35)
        Me.pageMem.Controls.Add(Me.Label8)
        Me.pageMem.Controls.Add(Me.picBlockImage)
        Me.pageMem.Controls.Add(Me.btnSetSecter)
        Me.pageMem.Controls.Add(Me.grpBmp)
        Me.pageMem.Controls.Add(Me.numSecter)
        Me.pageMem.Controls.Add(Me.Label26)
        Me.pageMem.Controls.Add(Me.cmbSecterMode)
        Me.pageMem.Controls.Add(Me.Label27)
        Me.pageMem.Name = "pageMem"
        Me.pageMem.UseVisualStyleBackColor = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label35.Name = "Label35"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Name = "Label8"
        '
        'picBlockImage
        '
        resources.ApplyResources(Me.picBlockImage, "picBlockImage")
        Me.picBlockImage.Name = "picBlockImage"
        Me.picBlockImage.TabStop = False
        '
        'btnSetSecter
        '
        resources.ApplyResources(Me.btnSetSecter, "btnSetSecter")
        Me.btnSetSecter.Name = "btnSetSecter"
        Me.btnSetSecter.UseVisualStyleBackColor = True
        '
        'grpBmp
        '
        resources.ApplyResources(Me.grpBmp, "grpBmp")
        Me.grpBmp.Controls.Add(Me.Label6)
        Me.grpBmp.Controls.Add(Me.Label2)
        Me.grpBmp.Controls.Add(Me.Label41)
        Me.grpBmp.Controls.Add(Me.Label40)
        Me.grpBmp.Controls.Add(Me.lblbyteUsedSecterSize4)
        Me.grpBmp.Controls.Add(Me.lblbyteUsedSecterSize3)
        Me.grpBmp.Controls.Add(Me.lblbyteUsedSecterSize2)
        Me.grpBmp.Controls.Add(Me.lblbyteUsedSecterSize1)
        Me.grpBmp.Controls.Add(Me.lblbyteSecterSize4)
        Me.grpBmp.Controls.Add(Me.lblbyteSecterSize3)
        Me.grpBmp.Controls.Add(Me.lblbyteSecterSize2)
        Me.grpBmp.Controls.Add(Me.lblbyteSecterSize1)
        Me.grpBmp.Controls.Add(Me.Label20)
        Me.grpBmp.Controls.Add(Me.Label21)
        Me.grpBmp.Controls.Add(Me.lblSecterSize4)
        Me.grpBmp.Controls.Add(Me.lblSecterSize3)
        Me.grpBmp.Controls.Add(Me.lblSecterSize2)
        Me.grpBmp.Controls.Add(Me.lblSecterSize1)
        Me.grpBmp.Controls.Add(Me.Label22)
        Me.grpBmp.Controls.Add(Me.numSecterSize1)
        Me.grpBmp.Controls.Add(Me.Label23)
        Me.grpBmp.Controls.Add(Me.numSecterSize2)
        Me.grpBmp.Controls.Add(Me.Label24)
        Me.grpBmp.Controls.Add(Me.numSecterSize3)
        Me.grpBmp.Controls.Add(Me.Label25)
        Me.grpBmp.Controls.Add(Me.numSecterSize4)
        Me.grpBmp.Name = "grpBmp"
        Me.grpBmp.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Name = "Label6"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Name = "Label2"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Name = "Label41"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Name = "Label40"
        '
        'lblbyteUsedSecterSize4
        '
        resources.ApplyResources(Me.lblbyteUsedSecterSize4, "lblbyteUsedSecterSize4")
        Me.lblbyteUsedSecterSize4.Name = "lblbyteUsedSecterSize4"
        '
        'lblbyteUsedSecterSize3
        '
        resources.ApplyResources(Me.lblbyteUsedSecterSize3, "lblbyteUsedSecterSize3")
        Me.lblbyteUsedSecterSize3.Name = "lblbyteUsedSecterSize3"
        '
        'lblbyteUsedSecterSize2
        '
        resources.ApplyResources(Me.lblbyteUsedSecterSize2, "lblbyteUsedSecterSize2")
        Me.lblbyteUsedSecterSize2.Name = "lblbyteUsedSecterSize2"
        '
        'lblbyteUsedSecterSize1
        '
        resources.ApplyResources(Me.lblbyteUsedSecterSize1, "lblbyteUsedSecterSize1")
        Me.lblbyteUsedSecterSize1.Name = "lblbyteUsedSecterSize1"
        '
        'lblbyteSecterSize4
        '
        resources.ApplyResources(Me.lblbyteSecterSize4, "lblbyteSecterSize4")
        Me.lblbyteSecterSize4.Name = "lblbyteSecterSize4"
        '
        'lblbyteSecterSize3
        '
        resources.ApplyResources(Me.lblbyteSecterSize3, "lblbyteSecterSize3")
        Me.lblbyteSecterSize3.Name = "lblbyteSecterSize3"
        '
        'lblbyteSecterSize2
        '
        resources.ApplyResources(Me.lblbyteSecterSize2, "lblbyteSecterSize2")
        Me.lblbyteSecterSize2.Name = "lblbyteSecterSize2"
        '
        'lblbyteSecterSize1
        '
        resources.ApplyResources(Me.lblbyteSecterSize1, "lblbyteSecterSize1")
        Me.lblbyteSecterSize1.Name = "lblbyteSecterSize1"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Name = "Label21"
        '
        'lblSecterSize4
        '
        resources.ApplyResources(Me.lblSecterSize4, "lblSecterSize4")
        Me.lblSecterSize4.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecterSize4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecterSize4.Name = "lblSecterSize4"
        '
        'lblSecterSize3
        '
        resources.ApplyResources(Me.lblSecterSize3, "lblSecterSize3")
        Me.lblSecterSize3.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecterSize3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecterSize3.Name = "lblSecterSize3"
        '
        'lblSecterSize2
        '
        resources.ApplyResources(Me.lblSecterSize2, "lblSecterSize2")
        Me.lblSecterSize2.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecterSize2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecterSize2.Name = "lblSecterSize2"
        '
        'lblSecterSize1
        '
        resources.ApplyResources(Me.lblSecterSize1, "lblSecterSize1")
        Me.lblSecterSize1.BackColor = System.Drawing.SystemColors.Control
        Me.lblSecterSize1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecterSize1.Name = "lblSecterSize1"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Name = "Label22"
        '
        'numSecterSize1
        '
        resources.ApplyResources(Me.numSecterSize1, "numSecterSize1")
        Me.numSecterSize1.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSecterSize1.Name = "numSecterSize1"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Name = "Label23"
        '
        'numSecterSize2
        '
        resources.ApplyResources(Me.numSecterSize2, "numSecterSize2")
        Me.numSecterSize2.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSecterSize2.Name = "numSecterSize2"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Name = "Label24"
        '
        'numSecterSize3
        '
        resources.ApplyResources(Me.numSecterSize3, "numSecterSize3")
        Me.numSecterSize3.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSecterSize3.Name = "numSecterSize3"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Name = "Label25"
        '
        'numSecterSize4
        '
        resources.ApplyResources(Me.numSecterSize4, "numSecterSize4")
        Me.numSecterSize4.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numSecterSize4.Name = "numSecterSize4"
        '
        'numSecter
        '
        resources.ApplyResources(Me.numSecter, "numSecter")
        Me.numSecter.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numSecter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSecter.Name = "numSecter"
        Me.numSecter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Name = "Label26"
        '
        'cmbSecterMode
        '
        resources.ApplyResources(Me.cmbSecterMode, "cmbSecterMode")
        Me.cmbSecterMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecterMode.FormattingEnabled = True
        Me.cmbSecterMode.Items.AddRange(New Object() {resources.GetString("cmbSecterMode.Items"), resources.GetString("cmbSecterMode.Items1"), resources.GetString("cmbSecterMode.Items2"), resources.GetString("cmbSecterMode.Items3")})
        Me.cmbSecterMode.Name = "cmbSecterMode"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Name = "Label27"
        '
        'pageSend
        '
        resources.ApplyResources(Me.pageSend, "pageSend")
        Me.pageSend.Controls.Add(Me.Label1)
        Me.pageSend.Controls.Add(Me.picImage)
        Me.pageSend.Controls.Add(Me.numBitmapNo0)
        Me.pageSend.Controls.Add(Me.Label28)
        Me.pageSend.Controls.Add(Me.btnSend)
        Me.pageSend.Controls.Add(Me.Label29)
        Me.pageSend.Controls.Add(Me.txFileName)
        Me.pageSend.Controls.Add(Me.Label30)
        Me.pageSend.Controls.Add(Me.btnFolder)
        Me.pageSend.Controls.Add(Me.PnlStatus)
        Me.pageSend.Name = "pageSend"
        Me.pageSend.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'picImage
        '
        resources.ApplyResources(Me.picImage, "picImage")
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage.Name = "picImage"
        Me.picImage.TabStop = False
        '
        'numBitmapNo0
        '
        resources.ApplyResources(Me.numBitmapNo0, "numBitmapNo0")
        Me.numBitmapNo0.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numBitmapNo0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBitmapNo0.Name = "numBitmapNo0"
        Me.numBitmapNo0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Name = "Label28"
        '
        'btnSend
        '
        resources.ApplyResources(Me.btnSend, "btnSend")
        Me.btnSend.Name = "btnSend"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Name = "Label29"
        '
        'txFileName
        '
        resources.ApplyResources(Me.txFileName, "txFileName")
        Me.txFileName.Name = "txFileName"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Name = "Label30"
        '
        'btnFolder
        '
        resources.ApplyResources(Me.btnFolder, "btnFolder")
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'PnlStatus
        '
        resources.ApplyResources(Me.PnlStatus, "PnlStatus")
        Me.PnlStatus.Controls.Add(Me.Label31)
        Me.PnlStatus.Controls.Add(Me.Label32)
        Me.PnlStatus.Controls.Add(Me.ProgressBar1)
        Me.PnlStatus.Name = "PnlStatus"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label31.Name = "Label31"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Name = "Label32"
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'pageBackColor
        '
        resources.ApplyResources(Me.pageBackColor, "pageBackColor")
        Me.pageBackColor.Controls.Add(Me.grpBackColor)
        Me.pageBackColor.Name = "pageBackColor"
        Me.pageBackColor.UseVisualStyleBackColor = True
        '
        'grpBackColor
        '
        resources.ApplyResources(Me.grpBackColor, "grpBackColor")
        Me.grpBackColor.Controls.Add(Me.lblpinPAspect)
        Me.grpBackColor.Controls.Add(Me.numBitmapNo1)
        Me.grpBackColor.Controls.Add(Me.cmbPinPAspect)
        Me.grpBackColor.Controls.Add(Me.numOutCh)
        Me.grpBackColor.Controls.Add(Me.Label4)
        Me.grpBackColor.Controls.Add(Me.Label3)
        Me.grpBackColor.Controls.Add(Me.cmbAspect)
        Me.grpBackColor.Controls.Add(Me.Label12)
        Me.grpBackColor.Controls.Add(Me.cmbPosition)
        Me.grpBackColor.Controls.Add(Me.GroupBox6)
        Me.grpBackColor.Controls.Add(Me.Label18)
        Me.grpBackColor.Controls.Add(Me.GroupBox5)
        Me.grpBackColor.Controls.Add(Me.GroupBox1)
        Me.grpBackColor.Name = "grpBackColor"
        '
        'lblpinPAspect
        '
        resources.ApplyResources(Me.lblpinPAspect, "lblpinPAspect")
        Me.lblpinPAspect.Name = "lblpinPAspect"
        '
        'numBitmapNo1
        '
        resources.ApplyResources(Me.numBitmapNo1, "numBitmapNo1")
        Me.numBitmapNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.numBitmapNo1.FormattingEnabled = True
        Me.numBitmapNo1.Items.AddRange(New Object() {resources.GetString("numBitmapNo1.Items"), resources.GetString("numBitmapNo1.Items1"), resources.GetString("numBitmapNo1.Items2"), resources.GetString("numBitmapNo1.Items3"), resources.GetString("numBitmapNo1.Items4")})
        Me.numBitmapNo1.Name = "numBitmapNo1"
        '
        'cmbPinPAspect
        '
        resources.ApplyResources(Me.cmbPinPAspect, "cmbPinPAspect")
        Me.cmbPinPAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPinPAspect.FormattingEnabled = True
        Me.cmbPinPAspect.Items.AddRange(New Object() {resources.GetString("cmbPinPAspect.Items"), resources.GetString("cmbPinPAspect.Items1"), resources.GetString("cmbPinPAspect.Items2")})
        Me.cmbPinPAspect.Name = "cmbPinPAspect"
        '
        'numOutCh
        '
        resources.ApplyResources(Me.numOutCh, "numOutCh")
        Me.numOutCh.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numOutCh.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numOutCh.Name = "numOutCh"
        Me.numOutCh.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbAspect
        '
        resources.ApplyResources(Me.cmbAspect, "cmbAspect")
        Me.cmbAspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAspect.FormattingEnabled = True
        Me.cmbAspect.Items.AddRange(New Object() {resources.GetString("cmbAspect.Items"), resources.GetString("cmbAspect.Items1"), resources.GetString("cmbAspect.Items2")})
        Me.cmbAspect.Name = "cmbAspect"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbPosition
        '
        resources.ApplyResources(Me.cmbPosition, "cmbPosition")
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.FormattingEnabled = True
        Me.cmbPosition.Items.AddRange(New Object() {resources.GetString("cmbPosition.Items"), resources.GetString("cmbPosition.Items1"), resources.GetString("cmbPosition.Items2"), resources.GetString("cmbPosition.Items3"), resources.GetString("cmbPosition.Items4")})
        Me.cmbPosition.Name = "cmbPosition"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.trkbarBlue)
        Me.GroupBox6.Controls.Add(Me.lblBlue)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.trkbarGreen)
        Me.GroupBox6.Controls.Add(Me.lblGreen)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.trkbarRed)
        Me.GroupBox6.Controls.Add(Me.lblRed)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'trkbarBlue
        '
        resources.ApplyResources(Me.trkbarBlue, "trkbarBlue")
        Me.trkbarBlue.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarBlue.Maximum = 255
        Me.trkbarBlue.Name = "trkbarBlue"
        Me.trkbarBlue.TickFrequency = 15
        '
        'lblBlue
        '
        resources.ApplyResources(Me.lblBlue, "lblBlue")
        Me.lblBlue.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBlue.Name = "lblBlue"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'trkbarGreen
        '
        resources.ApplyResources(Me.trkbarGreen, "trkbarGreen")
        Me.trkbarGreen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarGreen.Maximum = 255
        Me.trkbarGreen.Name = "trkbarGreen"
        Me.trkbarGreen.TickFrequency = 15
        '
        'lblGreen
        '
        resources.ApplyResources(Me.lblGreen, "lblGreen")
        Me.lblGreen.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblGreen.Name = "lblGreen"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'trkbarRed
        '
        resources.ApplyResources(Me.trkbarRed, "trkbarRed")
        Me.trkbarRed.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarRed.Maximum = 255
        Me.trkbarRed.Name = "trkbarRed"
        Me.trkbarRed.TickFrequency = 15
        '
        'lblRed
        '
        resources.ApplyResources(Me.lblRed, "lblRed")
        Me.lblRed.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRed.Name = "lblRed"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Name = "Label18"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.pnl0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'pnl0
        '
        resources.ApplyResources(Me.pnl0, "pnl0")
        Me.pnl0.Controls.Add(Me.pic2)
        Me.pnl0.Name = "pnl0"
        '
        'pic2
        '
        resources.ApplyResources(Me.pic2, "pic2")
        Me.pic2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic2.Name = "pic2"
        Me.pic2.TabStop = False
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.btnColor2)
        Me.GroupBox1.Controls.Add(Me.btnColor8)
        Me.GroupBox1.Controls.Add(Me.btnColor0)
        Me.GroupBox1.Controls.Add(Me.btnColor7)
        Me.GroupBox1.Controls.Add(Me.btnColor1)
        Me.GroupBox1.Controls.Add(Me.btnColor6)
        Me.GroupBox1.Controls.Add(Me.btnColor3)
        Me.GroupBox1.Controls.Add(Me.btnColor5)
        Me.GroupBox1.Controls.Add(Me.btnColor4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnColor2
        '
        resources.ApplyResources(Me.btnColor2, "btnColor2")
        Me.btnColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnColor2.Name = "btnColor2"
        Me.btnColor2.TabStop = False
        Me.btnColor2.UseVisualStyleBackColor = False
        '
        'btnColor8
        '
        resources.ApplyResources(Me.btnColor8, "btnColor8")
        Me.btnColor8.BackColor = System.Drawing.Color.White
        Me.btnColor8.Name = "btnColor8"
        Me.btnColor8.TabStop = False
        Me.btnColor8.UseVisualStyleBackColor = False
        '
        'btnColor0
        '
        resources.ApplyResources(Me.btnColor0, "btnColor0")
        Me.btnColor0.BackColor = System.Drawing.Color.Black
        Me.btnColor0.Name = "btnColor0"
        Me.btnColor0.TabStop = False
        Me.btnColor0.UseVisualStyleBackColor = False
        '
        'btnColor7
        '
        resources.ApplyResources(Me.btnColor7, "btnColor7")
        Me.btnColor7.BackColor = System.Drawing.Color.Fuchsia
        Me.btnColor7.Name = "btnColor7"
        Me.btnColor7.TabStop = False
        Me.btnColor7.UseVisualStyleBackColor = False
        '
        'btnColor1
        '
        resources.ApplyResources(Me.btnColor1, "btnColor1")
        Me.btnColor1.BackColor = System.Drawing.Color.Red
        Me.btnColor1.Name = "btnColor1"
        Me.btnColor1.TabStop = False
        Me.btnColor1.UseVisualStyleBackColor = False
        '
        'btnColor6
        '
        resources.ApplyResources(Me.btnColor6, "btnColor6")
        Me.btnColor6.BackColor = System.Drawing.Color.Blue
        Me.btnColor6.Name = "btnColor6"
        Me.btnColor6.TabStop = False
        Me.btnColor6.UseVisualStyleBackColor = False
        '
        'btnColor3
        '
        resources.ApplyResources(Me.btnColor3, "btnColor3")
        Me.btnColor3.BackColor = System.Drawing.Color.Yellow
        Me.btnColor3.Name = "btnColor3"
        Me.btnColor3.TabStop = False
        Me.btnColor3.UseVisualStyleBackColor = False
        '
        'btnColor5
        '
        resources.ApplyResources(Me.btnColor5, "btnColor5")
        Me.btnColor5.BackColor = System.Drawing.Color.Cyan
        Me.btnColor5.Name = "btnColor5"
        Me.btnColor5.TabStop = False
        Me.btnColor5.UseVisualStyleBackColor = False
        '
        'btnColor4
        '
        resources.ApplyResources(Me.btnColor4, "btnColor4")
        Me.btnColor4.BackColor = System.Drawing.Color.Green
        Me.btnColor4.Name = "btnColor4"
        Me.btnColor4.TabStop = False
        Me.btnColor4.UseVisualStyleBackColor = False
        '
        'pagePower
        '
        resources.ApplyResources(Me.pagePower, "pagePower")
        Me.pagePower.Controls.Add(Me.pnlPower)
        Me.pagePower.Name = "pagePower"
        Me.pagePower.UseVisualStyleBackColor = True
        '
        'pnlPower
        '
        resources.ApplyResources(Me.pnlPower, "pnlPower")
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap8)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap8)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap7)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap7)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap6)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap6)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap5)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap5)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap4)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap4)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap3)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap3)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap2)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap2)
        Me.pnlPower.Controls.Add(Me.cmbPowerOnBitmap1)
        Me.pnlPower.Controls.Add(Me.lblPowerOnBitmap1)
        Me.pnlPower.Name = "pnlPower"
        '
        'cmbPowerOnBitmap8
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap8, "cmbPowerOnBitmap8")
        Me.cmbPowerOnBitmap8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap8.FormattingEnabled = True
        Me.cmbPowerOnBitmap8.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap8.Items"), resources.GetString("cmbPowerOnBitmap8.Items1"), resources.GetString("cmbPowerOnBitmap8.Items2"), resources.GetString("cmbPowerOnBitmap8.Items3"), resources.GetString("cmbPowerOnBitmap8.Items4")})
        Me.cmbPowerOnBitmap8.Name = "cmbPowerOnBitmap8"
        '
        'lblPowerOnBitmap8
        '
        resources.ApplyResources(Me.lblPowerOnBitmap8, "lblPowerOnBitmap8")
        Me.lblPowerOnBitmap8.Name = "lblPowerOnBitmap8"
        '
        'cmbPowerOnBitmap7
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap7, "cmbPowerOnBitmap7")
        Me.cmbPowerOnBitmap7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap7.FormattingEnabled = True
        Me.cmbPowerOnBitmap7.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap7.Items"), resources.GetString("cmbPowerOnBitmap7.Items1"), resources.GetString("cmbPowerOnBitmap7.Items2"), resources.GetString("cmbPowerOnBitmap7.Items3"), resources.GetString("cmbPowerOnBitmap7.Items4")})
        Me.cmbPowerOnBitmap7.Name = "cmbPowerOnBitmap7"
        '
        'lblPowerOnBitmap7
        '
        resources.ApplyResources(Me.lblPowerOnBitmap7, "lblPowerOnBitmap7")
        Me.lblPowerOnBitmap7.Name = "lblPowerOnBitmap7"
        '
        'cmbPowerOnBitmap6
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap6, "cmbPowerOnBitmap6")
        Me.cmbPowerOnBitmap6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap6.FormattingEnabled = True
        Me.cmbPowerOnBitmap6.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap6.Items"), resources.GetString("cmbPowerOnBitmap6.Items1"), resources.GetString("cmbPowerOnBitmap6.Items2"), resources.GetString("cmbPowerOnBitmap6.Items3"), resources.GetString("cmbPowerOnBitmap6.Items4")})
        Me.cmbPowerOnBitmap6.Name = "cmbPowerOnBitmap6"
        '
        'lblPowerOnBitmap6
        '
        resources.ApplyResources(Me.lblPowerOnBitmap6, "lblPowerOnBitmap6")
        Me.lblPowerOnBitmap6.Name = "lblPowerOnBitmap6"
        '
        'cmbPowerOnBitmap5
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap5, "cmbPowerOnBitmap5")
        Me.cmbPowerOnBitmap5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap5.FormattingEnabled = True
        Me.cmbPowerOnBitmap5.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap5.Items"), resources.GetString("cmbPowerOnBitmap5.Items1"), resources.GetString("cmbPowerOnBitmap5.Items2"), resources.GetString("cmbPowerOnBitmap5.Items3"), resources.GetString("cmbPowerOnBitmap5.Items4")})
        Me.cmbPowerOnBitmap5.Name = "cmbPowerOnBitmap5"
        '
        'lblPowerOnBitmap5
        '
        resources.ApplyResources(Me.lblPowerOnBitmap5, "lblPowerOnBitmap5")
        Me.lblPowerOnBitmap5.Name = "lblPowerOnBitmap5"
        '
        'cmbPowerOnBitmap4
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap4, "cmbPowerOnBitmap4")
        Me.cmbPowerOnBitmap4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap4.FormattingEnabled = True
        Me.cmbPowerOnBitmap4.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap4.Items"), resources.GetString("cmbPowerOnBitmap4.Items1"), resources.GetString("cmbPowerOnBitmap4.Items2"), resources.GetString("cmbPowerOnBitmap4.Items3"), resources.GetString("cmbPowerOnBitmap4.Items4")})
        Me.cmbPowerOnBitmap4.Name = "cmbPowerOnBitmap4"
        '
        'lblPowerOnBitmap4
        '
        resources.ApplyResources(Me.lblPowerOnBitmap4, "lblPowerOnBitmap4")
        Me.lblPowerOnBitmap4.Name = "lblPowerOnBitmap4"
        '
        'cmbPowerOnBitmap3
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap3, "cmbPowerOnBitmap3")
        Me.cmbPowerOnBitmap3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap3.FormattingEnabled = True
        Me.cmbPowerOnBitmap3.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap3.Items"), resources.GetString("cmbPowerOnBitmap3.Items1"), resources.GetString("cmbPowerOnBitmap3.Items2"), resources.GetString("cmbPowerOnBitmap3.Items3"), resources.GetString("cmbPowerOnBitmap3.Items4")})
        Me.cmbPowerOnBitmap3.Name = "cmbPowerOnBitmap3"
        '
        'lblPowerOnBitmap3
        '
        resources.ApplyResources(Me.lblPowerOnBitmap3, "lblPowerOnBitmap3")
        Me.lblPowerOnBitmap3.Name = "lblPowerOnBitmap3"
        '
        'cmbPowerOnBitmap2
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap2, "cmbPowerOnBitmap2")
        Me.cmbPowerOnBitmap2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap2.FormattingEnabled = True
        Me.cmbPowerOnBitmap2.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap2.Items"), resources.GetString("cmbPowerOnBitmap2.Items1"), resources.GetString("cmbPowerOnBitmap2.Items2"), resources.GetString("cmbPowerOnBitmap2.Items3"), resources.GetString("cmbPowerOnBitmap2.Items4")})
        Me.cmbPowerOnBitmap2.Name = "cmbPowerOnBitmap2"
        '
        'lblPowerOnBitmap2
        '
        resources.ApplyResources(Me.lblPowerOnBitmap2, "lblPowerOnBitmap2")
        Me.lblPowerOnBitmap2.Name = "lblPowerOnBitmap2"
        '
        'cmbPowerOnBitmap1
        '
        resources.ApplyResources(Me.cmbPowerOnBitmap1, "cmbPowerOnBitmap1")
        Me.cmbPowerOnBitmap1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPowerOnBitmap1.FormattingEnabled = True
        Me.cmbPowerOnBitmap1.Items.AddRange(New Object() {resources.GetString("cmbPowerOnBitmap1.Items"), resources.GetString("cmbPowerOnBitmap1.Items1"), resources.GetString("cmbPowerOnBitmap1.Items2"), resources.GetString("cmbPowerOnBitmap1.Items3"), resources.GetString("cmbPowerOnBitmap1.Items4")})
        Me.cmbPowerOnBitmap1.Name = "cmbPowerOnBitmap1"
        '
        'lblPowerOnBitmap1
        '
        resources.ApplyResources(Me.lblPowerOnBitmap1, "lblPowerOnBitmap1")
        Me.lblPowerOnBitmap1.Name = "lblPowerOnBitmap1"
        '
        'pageChannel
        '
        resources.ApplyResources(Me.pageChannel, "pageChannel")
        Me.pageChannel.Controls.Add(Me.btnOutputChannelSwitching)
        Me.pageChannel.Controls.Add(Me.pnlChannel)
        Me.pageChannel.Name = "pageChannel"
        Me.pageChannel.UseVisualStyleBackColor = True
        '
        'btnOutputChannelSwitching
        '
        resources.ApplyResources(Me.btnOutputChannelSwitching, "btnOutputChannelSwitching")
        Me.btnOutputChannelSwitching.BackColor = System.Drawing.SystemColors.Control
        Me.btnOutputChannelSwitching.Name = "btnOutputChannelSwitching"
        Me.btnOutputChannelSwitching.TabStop = False
        Me.btnOutputChannelSwitching.Tag = ""
        Me.btnOutputChannelSwitching.UseVisualStyleBackColor = False
        '
        'pnlChannel
        '
        resources.ApplyResources(Me.pnlChannel, "pnlChannel")
        Me.pnlChannel.Controls.Add(Me.grpOut4)
        Me.pnlChannel.Controls.Add(Me.grpOut3)
        Me.pnlChannel.Controls.Add(Me.grpOut2)
        Me.pnlChannel.Controls.Add(Me.grpOut1)
        Me.pnlChannel.Controls.Add(Me.lblIn9)
        Me.pnlChannel.Controls.Add(Me.lblIn8)
        Me.pnlChannel.Controls.Add(Me.lblIn7)
        Me.pnlChannel.Controls.Add(Me.lblIn1)
        Me.pnlChannel.Controls.Add(Me.lblIn6)
        Me.pnlChannel.Controls.Add(Me.lblIn2)
        Me.pnlChannel.Controls.Add(Me.lblIN3)
        Me.pnlChannel.Controls.Add(Me.lblIn5)
        Me.pnlChannel.Controls.Add(Me.lblIn4)
        Me.pnlChannel.Name = "pnlChannel"
        '
        'grpOut4
        '
        resources.ApplyResources(Me.grpOut4, "grpOut4")
        Me.grpOut4.Controls.Add(Me.cmbO4I9)
        Me.grpOut4.Controls.Add(Me.cmbO4I8)
        Me.grpOut4.Controls.Add(Me.cmbO4I7)
        Me.grpOut4.Controls.Add(Me.cmbO4I6)
        Me.grpOut4.Controls.Add(Me.cmbO4I5)
        Me.grpOut4.Controls.Add(Me.cmbO4I4)
        Me.grpOut4.Controls.Add(Me.cmbO4I3)
        Me.grpOut4.Controls.Add(Me.cmbO4I2)
        Me.grpOut4.Controls.Add(Me.cmbO4I1)
        Me.grpOut4.Name = "grpOut4"
        Me.grpOut4.TabStop = False
        '
        'cmbO4I9
        '
        resources.ApplyResources(Me.cmbO4I9, "cmbO4I9")
        Me.cmbO4I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I9.FormattingEnabled = True
        Me.cmbO4I9.Items.AddRange(New Object() {resources.GetString("cmbO4I9.Items"), resources.GetString("cmbO4I9.Items1"), resources.GetString("cmbO4I9.Items2"), resources.GetString("cmbO4I9.Items3"), resources.GetString("cmbO4I9.Items4")})
        Me.cmbO4I9.Name = "cmbO4I9"
        '
        'cmbO4I8
        '
        resources.ApplyResources(Me.cmbO4I8, "cmbO4I8")
        Me.cmbO4I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I8.FormattingEnabled = True
        Me.cmbO4I8.Items.AddRange(New Object() {resources.GetString("cmbO4I8.Items"), resources.GetString("cmbO4I8.Items1"), resources.GetString("cmbO4I8.Items2"), resources.GetString("cmbO4I8.Items3"), resources.GetString("cmbO4I8.Items4")})
        Me.cmbO4I8.Name = "cmbO4I8"
        '
        'cmbO4I7
        '
        resources.ApplyResources(Me.cmbO4I7, "cmbO4I7")
        Me.cmbO4I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I7.FormattingEnabled = True
        Me.cmbO4I7.Items.AddRange(New Object() {resources.GetString("cmbO4I7.Items"), resources.GetString("cmbO4I7.Items1"), resources.GetString("cmbO4I7.Items2"), resources.GetString("cmbO4I7.Items3"), resources.GetString("cmbO4I7.Items4")})
        Me.cmbO4I7.Name = "cmbO4I7"
        '
        'cmbO4I6
        '
        resources.ApplyResources(Me.cmbO4I6, "cmbO4I6")
        Me.cmbO4I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I6.FormattingEnabled = True
        Me.cmbO4I6.Items.AddRange(New Object() {resources.GetString("cmbO4I6.Items"), resources.GetString("cmbO4I6.Items1"), resources.GetString("cmbO4I6.Items2"), resources.GetString("cmbO4I6.Items3"), resources.GetString("cmbO4I6.Items4")})
        Me.cmbO4I6.Name = "cmbO4I6"
        '
        'cmbO4I5
        '
        resources.ApplyResources(Me.cmbO4I5, "cmbO4I5")
        Me.cmbO4I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I5.FormattingEnabled = True
        Me.cmbO4I5.Items.AddRange(New Object() {resources.GetString("cmbO4I5.Items"), resources.GetString("cmbO4I5.Items1"), resources.GetString("cmbO4I5.Items2"), resources.GetString("cmbO4I5.Items3"), resources.GetString("cmbO4I5.Items4")})
        Me.cmbO4I5.Name = "cmbO4I5"
        '
        'cmbO4I4
        '
        resources.ApplyResources(Me.cmbO4I4, "cmbO4I4")
        Me.cmbO4I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I4.FormattingEnabled = True
        Me.cmbO4I4.Items.AddRange(New Object() {resources.GetString("cmbO4I4.Items"), resources.GetString("cmbO4I4.Items1"), resources.GetString("cmbO4I4.Items2"), resources.GetString("cmbO4I4.Items3"), resources.GetString("cmbO4I4.Items4")})
        Me.cmbO4I4.Name = "cmbO4I4"
        '
        'cmbO4I3
        '
        resources.ApplyResources(Me.cmbO4I3, "cmbO4I3")
        Me.cmbO4I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I3.FormattingEnabled = True
        Me.cmbO4I3.Items.AddRange(New Object() {resources.GetString("cmbO4I3.Items"), resources.GetString("cmbO4I3.Items1"), resources.GetString("cmbO4I3.Items2"), resources.GetString("cmbO4I3.Items3"), resources.GetString("cmbO4I3.Items4")})
        Me.cmbO4I3.Name = "cmbO4I3"
        '
        'cmbO4I2
        '
        resources.ApplyResources(Me.cmbO4I2, "cmbO4I2")
        Me.cmbO4I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I2.FormattingEnabled = True
        Me.cmbO4I2.Items.AddRange(New Object() {resources.GetString("cmbO4I2.Items"), resources.GetString("cmbO4I2.Items1"), resources.GetString("cmbO4I2.Items2"), resources.GetString("cmbO4I2.Items3"), resources.GetString("cmbO4I2.Items4")})
        Me.cmbO4I2.Name = "cmbO4I2"
        '
        'cmbO4I1
        '
        resources.ApplyResources(Me.cmbO4I1, "cmbO4I1")
        Me.cmbO4I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO4I1.FormattingEnabled = True
        Me.cmbO4I1.Items.AddRange(New Object() {resources.GetString("cmbO4I1.Items"), resources.GetString("cmbO4I1.Items1"), resources.GetString("cmbO4I1.Items2"), resources.GetString("cmbO4I1.Items3"), resources.GetString("cmbO4I1.Items4")})
        Me.cmbO4I1.Name = "cmbO4I1"
        '
        'grpOut3
        '
        resources.ApplyResources(Me.grpOut3, "grpOut3")
        Me.grpOut3.Controls.Add(Me.cmbO3I9)
        Me.grpOut3.Controls.Add(Me.cmbO3I8)
        Me.grpOut3.Controls.Add(Me.cmbO3I7)
        Me.grpOut3.Controls.Add(Me.cmbO3I6)
        Me.grpOut3.Controls.Add(Me.cmbO3I5)
        Me.grpOut3.Controls.Add(Me.cmbO3I4)
        Me.grpOut3.Controls.Add(Me.cmbO3I3)
        Me.grpOut3.Controls.Add(Me.cmbO3I2)
        Me.grpOut3.Controls.Add(Me.cmbO3I1)
        Me.grpOut3.Name = "grpOut3"
        Me.grpOut3.TabStop = False
        '
        'cmbO3I9
        '
        resources.ApplyResources(Me.cmbO3I9, "cmbO3I9")
        Me.cmbO3I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I9.FormattingEnabled = True
        Me.cmbO3I9.Items.AddRange(New Object() {resources.GetString("cmbO3I9.Items"), resources.GetString("cmbO3I9.Items1"), resources.GetString("cmbO3I9.Items2"), resources.GetString("cmbO3I9.Items3"), resources.GetString("cmbO3I9.Items4")})
        Me.cmbO3I9.Name = "cmbO3I9"
        '
        'cmbO3I8
        '
        resources.ApplyResources(Me.cmbO3I8, "cmbO3I8")
        Me.cmbO3I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I8.FormattingEnabled = True
        Me.cmbO3I8.Items.AddRange(New Object() {resources.GetString("cmbO3I8.Items"), resources.GetString("cmbO3I8.Items1"), resources.GetString("cmbO3I8.Items2"), resources.GetString("cmbO3I8.Items3"), resources.GetString("cmbO3I8.Items4")})
        Me.cmbO3I8.Name = "cmbO3I8"
        '
        'cmbO3I7
        '
        resources.ApplyResources(Me.cmbO3I7, "cmbO3I7")
        Me.cmbO3I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I7.FormattingEnabled = True
        Me.cmbO3I7.Items.AddRange(New Object() {resources.GetString("cmbO3I7.Items"), resources.GetString("cmbO3I7.Items1"), resources.GetString("cmbO3I7.Items2"), resources.GetString("cmbO3I7.Items3"), resources.GetString("cmbO3I7.Items4")})
        Me.cmbO3I7.Name = "cmbO3I7"
        '
        'cmbO3I6
        '
        resources.ApplyResources(Me.cmbO3I6, "cmbO3I6")
        Me.cmbO3I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I6.FormattingEnabled = True
        Me.cmbO3I6.Items.AddRange(New Object() {resources.GetString("cmbO3I6.Items"), resources.GetString("cmbO3I6.Items1"), resources.GetString("cmbO3I6.Items2"), resources.GetString("cmbO3I6.Items3"), resources.GetString("cmbO3I6.Items4")})
        Me.cmbO3I6.Name = "cmbO3I6"
        '
        'cmbO3I5
        '
        resources.ApplyResources(Me.cmbO3I5, "cmbO3I5")
        Me.cmbO3I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I5.FormattingEnabled = True
        Me.cmbO3I5.Items.AddRange(New Object() {resources.GetString("cmbO3I5.Items"), resources.GetString("cmbO3I5.Items1"), resources.GetString("cmbO3I5.Items2"), resources.GetString("cmbO3I5.Items3"), resources.GetString("cmbO3I5.Items4")})
        Me.cmbO3I5.Name = "cmbO3I5"
        '
        'cmbO3I4
        '
        resources.ApplyResources(Me.cmbO3I4, "cmbO3I4")
        Me.cmbO3I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I4.FormattingEnabled = True
        Me.cmbO3I4.Items.AddRange(New Object() {resources.GetString("cmbO3I4.Items"), resources.GetString("cmbO3I4.Items1"), resources.GetString("cmbO3I4.Items2"), resources.GetString("cmbO3I4.Items3"), resources.GetString("cmbO3I4.Items4")})
        Me.cmbO3I4.Name = "cmbO3I4"
        '
        'cmbO3I3
        '
        resources.ApplyResources(Me.cmbO3I3, "cmbO3I3")
        Me.cmbO3I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I3.FormattingEnabled = True
        Me.cmbO3I3.Items.AddRange(New Object() {resources.GetString("cmbO3I3.Items"), resources.GetString("cmbO3I3.Items1"), resources.GetString("cmbO3I3.Items2"), resources.GetString("cmbO3I3.Items3"), resources.GetString("cmbO3I3.Items4")})
        Me.cmbO3I3.Name = "cmbO3I3"
        '
        'cmbO3I2
        '
        resources.ApplyResources(Me.cmbO3I2, "cmbO3I2")
        Me.cmbO3I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I2.FormattingEnabled = True
        Me.cmbO3I2.Items.AddRange(New Object() {resources.GetString("cmbO3I2.Items"), resources.GetString("cmbO3I2.Items1"), resources.GetString("cmbO3I2.Items2"), resources.GetString("cmbO3I2.Items3"), resources.GetString("cmbO3I2.Items4")})
        Me.cmbO3I2.Name = "cmbO3I2"
        '
        'cmbO3I1
        '
        resources.ApplyResources(Me.cmbO3I1, "cmbO3I1")
        Me.cmbO3I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO3I1.FormattingEnabled = True
        Me.cmbO3I1.Items.AddRange(New Object() {resources.GetString("cmbO3I1.Items"), resources.GetString("cmbO3I1.Items1"), resources.GetString("cmbO3I1.Items2"), resources.GetString("cmbO3I1.Items3"), resources.GetString("cmbO3I1.Items4")})
        Me.cmbO3I1.Name = "cmbO3I1"
        '
        'grpOut2
        '
        resources.ApplyResources(Me.grpOut2, "grpOut2")
        Me.grpOut2.Controls.Add(Me.cmbO2I9)
        Me.grpOut2.Controls.Add(Me.cmbO2I8)
        Me.grpOut2.Controls.Add(Me.cmbO2I7)
        Me.grpOut2.Controls.Add(Me.cmbO2I6)
        Me.grpOut2.Controls.Add(Me.cmbO2I5)
        Me.grpOut2.Controls.Add(Me.cmbO2I4)
        Me.grpOut2.Controls.Add(Me.cmbO2I3)
        Me.grpOut2.Controls.Add(Me.cmbO2I2)
        Me.grpOut2.Controls.Add(Me.cmbO2I1)
        Me.grpOut2.Name = "grpOut2"
        Me.grpOut2.TabStop = False
        '
        'cmbO2I9
        '
        resources.ApplyResources(Me.cmbO2I9, "cmbO2I9")
        Me.cmbO2I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I9.FormattingEnabled = True
        Me.cmbO2I9.Items.AddRange(New Object() {resources.GetString("cmbO2I9.Items"), resources.GetString("cmbO2I9.Items1"), resources.GetString("cmbO2I9.Items2"), resources.GetString("cmbO2I9.Items3"), resources.GetString("cmbO2I9.Items4")})
        Me.cmbO2I9.Name = "cmbO2I9"
        '
        'cmbO2I8
        '
        resources.ApplyResources(Me.cmbO2I8, "cmbO2I8")
        Me.cmbO2I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I8.FormattingEnabled = True
        Me.cmbO2I8.Items.AddRange(New Object() {resources.GetString("cmbO2I8.Items"), resources.GetString("cmbO2I8.Items1"), resources.GetString("cmbO2I8.Items2"), resources.GetString("cmbO2I8.Items3"), resources.GetString("cmbO2I8.Items4")})
        Me.cmbO2I8.Name = "cmbO2I8"
        '
        'cmbO2I7
        '
        resources.ApplyResources(Me.cmbO2I7, "cmbO2I7")
        Me.cmbO2I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I7.FormattingEnabled = True
        Me.cmbO2I7.Items.AddRange(New Object() {resources.GetString("cmbO2I7.Items"), resources.GetString("cmbO2I7.Items1"), resources.GetString("cmbO2I7.Items2"), resources.GetString("cmbO2I7.Items3"), resources.GetString("cmbO2I7.Items4")})
        Me.cmbO2I7.Name = "cmbO2I7"
        '
        'cmbO2I6
        '
        resources.ApplyResources(Me.cmbO2I6, "cmbO2I6")
        Me.cmbO2I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I6.FormattingEnabled = True
        Me.cmbO2I6.Items.AddRange(New Object() {resources.GetString("cmbO2I6.Items"), resources.GetString("cmbO2I6.Items1"), resources.GetString("cmbO2I6.Items2"), resources.GetString("cmbO2I6.Items3"), resources.GetString("cmbO2I6.Items4")})
        Me.cmbO2I6.Name = "cmbO2I6"
        '
        'cmbO2I5
        '
        resources.ApplyResources(Me.cmbO2I5, "cmbO2I5")
        Me.cmbO2I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I5.FormattingEnabled = True
        Me.cmbO2I5.Items.AddRange(New Object() {resources.GetString("cmbO2I5.Items"), resources.GetString("cmbO2I5.Items1"), resources.GetString("cmbO2I5.Items2"), resources.GetString("cmbO2I5.Items3"), resources.GetString("cmbO2I5.Items4")})
        Me.cmbO2I5.Name = "cmbO2I5"
        '
        'cmbO2I4
        '
        resources.ApplyResources(Me.cmbO2I4, "cmbO2I4")
        Me.cmbO2I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I4.FormattingEnabled = True
        Me.cmbO2I4.Items.AddRange(New Object() {resources.GetString("cmbO2I4.Items"), resources.GetString("cmbO2I4.Items1"), resources.GetString("cmbO2I4.Items2"), resources.GetString("cmbO2I4.Items3"), resources.GetString("cmbO2I4.Items4")})
        Me.cmbO2I4.Name = "cmbO2I4"
        '
        'cmbO2I3
        '
        resources.ApplyResources(Me.cmbO2I3, "cmbO2I3")
        Me.cmbO2I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I3.FormattingEnabled = True
        Me.cmbO2I3.Items.AddRange(New Object() {resources.GetString("cmbO2I3.Items"), resources.GetString("cmbO2I3.Items1"), resources.GetString("cmbO2I3.Items2"), resources.GetString("cmbO2I3.Items3"), resources.GetString("cmbO2I3.Items4")})
        Me.cmbO2I3.Name = "cmbO2I3"
        '
        'cmbO2I2
        '
        resources.ApplyResources(Me.cmbO2I2, "cmbO2I2")
        Me.cmbO2I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I2.FormattingEnabled = True
        Me.cmbO2I2.Items.AddRange(New Object() {resources.GetString("cmbO2I2.Items"), resources.GetString("cmbO2I2.Items1"), resources.GetString("cmbO2I2.Items2"), resources.GetString("cmbO2I2.Items3"), resources.GetString("cmbO2I2.Items4")})
        Me.cmbO2I2.Name = "cmbO2I2"
        '
        'cmbO2I1
        '
        resources.ApplyResources(Me.cmbO2I1, "cmbO2I1")
        Me.cmbO2I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO2I1.FormattingEnabled = True
        Me.cmbO2I1.Items.AddRange(New Object() {resources.GetString("cmbO2I1.Items"), resources.GetString("cmbO2I1.Items1"), resources.GetString("cmbO2I1.Items2"), resources.GetString("cmbO2I1.Items3"), resources.GetString("cmbO2I1.Items4")})
        Me.cmbO2I1.Name = "cmbO2I1"
        '
        'grpOut1
        '
        resources.ApplyResources(Me.grpOut1, "grpOut1")
        Me.grpOut1.Controls.Add(Me.cmbO1I9)
        Me.grpOut1.Controls.Add(Me.cmbO1I8)
        Me.grpOut1.Controls.Add(Me.cmbO1I7)
        Me.grpOut1.Controls.Add(Me.cmbO1I6)
        Me.grpOut1.Controls.Add(Me.cmbO1I5)
        Me.grpOut1.Controls.Add(Me.cmbO1I4)
        Me.grpOut1.Controls.Add(Me.cmbO1I3)
        Me.grpOut1.Controls.Add(Me.cmbO1I2)
        Me.grpOut1.Controls.Add(Me.cmbO1I1)
        Me.grpOut1.Name = "grpOut1"
        Me.grpOut1.TabStop = False
        '
        'cmbO1I9
        '
        resources.ApplyResources(Me.cmbO1I9, "cmbO1I9")
        Me.cmbO1I9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I9.FormattingEnabled = True
        Me.cmbO1I9.Items.AddRange(New Object() {resources.GetString("cmbO1I9.Items"), resources.GetString("cmbO1I9.Items1"), resources.GetString("cmbO1I9.Items2"), resources.GetString("cmbO1I9.Items3"), resources.GetString("cmbO1I9.Items4")})
        Me.cmbO1I9.Name = "cmbO1I9"
        '
        'cmbO1I8
        '
        resources.ApplyResources(Me.cmbO1I8, "cmbO1I8")
        Me.cmbO1I8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I8.FormattingEnabled = True
        Me.cmbO1I8.Items.AddRange(New Object() {resources.GetString("cmbO1I8.Items"), resources.GetString("cmbO1I8.Items1"), resources.GetString("cmbO1I8.Items2"), resources.GetString("cmbO1I8.Items3"), resources.GetString("cmbO1I8.Items4")})
        Me.cmbO1I8.Name = "cmbO1I8"
        '
        'cmbO1I7
        '
        resources.ApplyResources(Me.cmbO1I7, "cmbO1I7")
        Me.cmbO1I7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I7.FormattingEnabled = True
        Me.cmbO1I7.Items.AddRange(New Object() {resources.GetString("cmbO1I7.Items"), resources.GetString("cmbO1I7.Items1"), resources.GetString("cmbO1I7.Items2"), resources.GetString("cmbO1I7.Items3"), resources.GetString("cmbO1I7.Items4")})
        Me.cmbO1I7.Name = "cmbO1I7"
        '
        'cmbO1I6
        '
        resources.ApplyResources(Me.cmbO1I6, "cmbO1I6")
        Me.cmbO1I6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I6.FormattingEnabled = True
        Me.cmbO1I6.Items.AddRange(New Object() {resources.GetString("cmbO1I6.Items"), resources.GetString("cmbO1I6.Items1"), resources.GetString("cmbO1I6.Items2"), resources.GetString("cmbO1I6.Items3"), resources.GetString("cmbO1I6.Items4")})
        Me.cmbO1I6.Name = "cmbO1I6"
        '
        'cmbO1I5
        '
        resources.ApplyResources(Me.cmbO1I5, "cmbO1I5")
        Me.cmbO1I5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I5.FormattingEnabled = True
        Me.cmbO1I5.Items.AddRange(New Object() {resources.GetString("cmbO1I5.Items"), resources.GetString("cmbO1I5.Items1"), resources.GetString("cmbO1I5.Items2"), resources.GetString("cmbO1I5.Items3"), resources.GetString("cmbO1I5.Items4")})
        Me.cmbO1I5.Name = "cmbO1I5"
        '
        'cmbO1I4
        '
        resources.ApplyResources(Me.cmbO1I4, "cmbO1I4")
        Me.cmbO1I4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I4.FormattingEnabled = True
        Me.cmbO1I4.Items.AddRange(New Object() {resources.GetString("cmbO1I4.Items"), resources.GetString("cmbO1I4.Items1"), resources.GetString("cmbO1I4.Items2"), resources.GetString("cmbO1I4.Items3"), resources.GetString("cmbO1I4.Items4")})
        Me.cmbO1I4.Name = "cmbO1I4"
        '
        'cmbO1I3
        '
        resources.ApplyResources(Me.cmbO1I3, "cmbO1I3")
        Me.cmbO1I3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I3.FormattingEnabled = True
        Me.cmbO1I3.Items.AddRange(New Object() {resources.GetString("cmbO1I3.Items"), resources.GetString("cmbO1I3.Items1"), resources.GetString("cmbO1I3.Items2"), resources.GetString("cmbO1I3.Items3"), resources.GetString("cmbO1I3.Items4")})
        Me.cmbO1I3.Name = "cmbO1I3"
        '
        'cmbO1I2
        '
        resources.ApplyResources(Me.cmbO1I2, "cmbO1I2")
        Me.cmbO1I2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I2.FormattingEnabled = True
        Me.cmbO1I2.Items.AddRange(New Object() {resources.GetString("cmbO1I2.Items"), resources.GetString("cmbO1I2.Items1"), resources.GetString("cmbO1I2.Items2"), resources.GetString("cmbO1I2.Items3"), resources.GetString("cmbO1I2.Items4")})
        Me.cmbO1I2.Name = "cmbO1I2"
        '
        'cmbO1I1
        '
        resources.ApplyResources(Me.cmbO1I1, "cmbO1I1")
        Me.cmbO1I1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbO1I1.FormattingEnabled = True
        Me.cmbO1I1.Items.AddRange(New Object() {resources.GetString("cmbO1I1.Items"), resources.GetString("cmbO1I1.Items1"), resources.GetString("cmbO1I1.Items2"), resources.GetString("cmbO1I1.Items3"), resources.GetString("cmbO1I1.Items4")})
        Me.cmbO1I1.Name = "cmbO1I1"
        '
        'lblIn9
        '
        resources.ApplyResources(Me.lblIn9, "lblIn9")
        Me.lblIn9.Name = "lblIn9"
        '
        'lblIn8
        '
        resources.ApplyResources(Me.lblIn8, "lblIn8")
        Me.lblIn8.Name = "lblIn8"
        '
        'lblIn7
        '
        resources.ApplyResources(Me.lblIn7, "lblIn7")
        Me.lblIn7.Name = "lblIn7"
        '
        'lblIn1
        '
        resources.ApplyResources(Me.lblIn1, "lblIn1")
        Me.lblIn1.Name = "lblIn1"
        '
        'lblIn6
        '
        resources.ApplyResources(Me.lblIn6, "lblIn6")
        Me.lblIn6.Name = "lblIn6"
        '
        'lblIn2
        '
        resources.ApplyResources(Me.lblIn2, "lblIn2")
        Me.lblIn2.Name = "lblIn2"
        '
        'lblIN3
        '
        resources.ApplyResources(Me.lblIN3, "lblIN3")
        Me.lblIN3.Name = "lblIN3"
        '
        'lblIn5
        '
        resources.ApplyResources(Me.lblIn5, "lblIn5")
        Me.lblIn5.Name = "lblIn5"
        '
        'lblIn4
        '
        resources.ApplyResources(Me.lblIn4, "lblIn4")
        Me.lblIn4.Name = "lblIn4"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'trkbarBlue1
        '
        resources.ApplyResources(Me.trkbarBlue1, "trkbarBlue1")
        Me.trkbarBlue1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarBlue1.Maximum = 255
        Me.trkbarBlue1.Name = "trkbarBlue1"
        Me.trkbarBlue1.TickFrequency = 15
        '
        'lblBlue1
        '
        resources.ApplyResources(Me.lblBlue1, "lblBlue1")
        Me.lblBlue1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBlue1.Name = "lblBlue1"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'trkbarGreen1
        '
        resources.ApplyResources(Me.trkbarGreen1, "trkbarGreen1")
        Me.trkbarGreen1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarGreen1.Maximum = 255
        Me.trkbarGreen1.Name = "trkbarGreen1"
        Me.trkbarGreen1.TickFrequency = 15
        '
        'lblGreen1
        '
        resources.ApplyResources(Me.lblGreen1, "lblGreen1")
        Me.lblGreen1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblGreen1.Name = "lblGreen1"
        '
        'lblNameLine
        '
        resources.ApplyResources(Me.lblNameLine, "lblNameLine")
        Me.lblNameLine.Name = "lblNameLine"
        '
        'trkbarRed1
        '
        resources.ApplyResources(Me.trkbarRed1, "trkbarRed1")
        Me.trkbarRed1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.trkbarRed1.Maximum = 255
        Me.trkbarRed1.Name = "trkbarRed1"
        Me.trkbarRed1.TickFrequency = 15
        '
        'lblRed1
        '
        resources.ApplyResources(Me.lblRed1, "lblRed1")
        Me.lblRed1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblRed1.Name = "lblRed1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'picImage1
        '
        resources.ApplyResources(Me.picImage1, "picImage1")
        Me.picImage1.Name = "picImage1"
        Me.picImage1.TabStop = False
        '
        'btnColor12
        '
        resources.ApplyResources(Me.btnColor12, "btnColor12")
        Me.btnColor12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnColor12.Name = "btnColor12"
        Me.btnColor12.UseVisualStyleBackColor = False
        '
        'btnColor18
        '
        resources.ApplyResources(Me.btnColor18, "btnColor18")
        Me.btnColor18.BackColor = System.Drawing.Color.White
        Me.btnColor18.Name = "btnColor18"
        Me.btnColor18.UseVisualStyleBackColor = False
        '
        'btnColor10
        '
        resources.ApplyResources(Me.btnColor10, "btnColor10")
        Me.btnColor10.BackColor = System.Drawing.Color.Black
        Me.btnColor10.Name = "btnColor10"
        Me.btnColor10.UseVisualStyleBackColor = False
        '
        'btnColor17
        '
        resources.ApplyResources(Me.btnColor17, "btnColor17")
        Me.btnColor17.BackColor = System.Drawing.Color.Fuchsia
        Me.btnColor17.Name = "btnColor17"
        Me.btnColor17.UseVisualStyleBackColor = False
        '
        'btnColor11
        '
        resources.ApplyResources(Me.btnColor11, "btnColor11")
        Me.btnColor11.BackColor = System.Drawing.Color.Red
        Me.btnColor11.Name = "btnColor11"
        Me.btnColor11.UseVisualStyleBackColor = False
        '
        'btnColor16
        '
        resources.ApplyResources(Me.btnColor16, "btnColor16")
        Me.btnColor16.BackColor = System.Drawing.Color.Blue
        Me.btnColor16.Name = "btnColor16"
        Me.btnColor16.UseVisualStyleBackColor = False
        '
        'btnColor13
        '
        resources.ApplyResources(Me.btnColor13, "btnColor13")
        Me.btnColor13.BackColor = System.Drawing.Color.Yellow
        Me.btnColor13.Name = "btnColor13"
        Me.btnColor13.UseVisualStyleBackColor = False
        '
        'btnColor15
        '
        resources.ApplyResources(Me.btnColor15, "btnColor15")
        Me.btnColor15.BackColor = System.Drawing.Color.Cyan
        Me.btnColor15.Name = "btnColor15"
        Me.btnColor15.UseVisualStyleBackColor = False
        '
        'btnColor14
        '
        resources.ApplyResources(Me.btnColor14, "btnColor14")
        Me.btnColor14.BackColor = System.Drawing.Color.Green
        Me.btnColor14.Name = "btnColor14"
        Me.btnColor14.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'lblDebug
        '
        resources.ApplyResources(Me.lblDebug, "lblDebug")
        Me.lblDebug.Name = "lblDebug"
        '
        'frmBmp
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDebug)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBmp"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.pageMem.ResumeLayout(False)
        CType(Me.picBlockImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBmp.ResumeLayout(False)
        Me.grpBmp.PerformLayout()
        CType(Me.numSecterSize1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSecterSize2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSecterSize3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSecterSize4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSecter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageSend.ResumeLayout(False)
        Me.pageSend.PerformLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBitmapNo0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlStatus.ResumeLayout(False)
        Me.pageBackColor.ResumeLayout(False)
        Me.grpBackColor.ResumeLayout(False)
        CType(Me.numOutCh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.trkbarBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarRed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.pnl0.ResumeLayout(False)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.pagePower.ResumeLayout(False)
        Me.pnlPower.ResumeLayout(False)
        Me.pageChannel.ResumeLayout(False)
        Me.pnlChannel.ResumeLayout(False)
        Me.grpOut4.ResumeLayout(False)
        Me.grpOut3.ResumeLayout(False)
        Me.grpOut2.ResumeLayout(False)
        Me.grpOut1.ResumeLayout(False)
        CType(Me.trkbarBlue1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarGreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkbarRed1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
