Namespace TordaFen
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoOutput))
        Me.Label312 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.GroupBox83 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.GroupBox84 = New System.Windows.Forms.GroupBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        Me.grpHDCP1.SuspendLayout()
        CType(Me.numHDCPRetryCount1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.picWipColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSwitchingSpeed1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picBackColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.tabOutputTiming2.SuspendLayout()
        Me.TabTimingIn1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        CType(Me.numInMaskTop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox36.SuspendLayout()
        CType(Me.numInPosH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox37.SuspendLayout()
        CType(Me.numInSizeV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn2.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        CType(Me.numInMaskTop2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox43.SuspendLayout()
        CType(Me.numInPosH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox44.SuspendLayout()
        CType(Me.numInSizeV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn3.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        CType(Me.numInMaskTop3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox47.SuspendLayout()
        CType(Me.numInPosH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox48.SuspendLayout()
        CType(Me.numInSizeV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn4.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        CType(Me.numInMaskTop4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox51.SuspendLayout()
        CType(Me.numInPosH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox52.SuspendLayout()
        CType(Me.numInSizeV4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn5.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        CType(Me.numInMaskTop5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox55.SuspendLayout()
        CType(Me.numInPosH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox56.SuspendLayout()
        CType(Me.numInSizeV5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn6.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        CType(Me.numInMaskTop6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox59.SuspendLayout()
        CType(Me.numInPosH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox60.SuspendLayout()
        CType(Me.numInSizeV6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn7.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        CType(Me.numInMaskTop7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox63.SuspendLayout()
        CType(Me.numInPosH7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox64.SuspendLayout()
        CType(Me.numInSizeV7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn8.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        CType(Me.numInMaskTop8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox67.SuspendLayout()
        CType(Me.numInPosH8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox68.SuspendLayout()
        CType(Me.numInSizeV8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingIn9.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        CType(Me.numInMaskTop9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskBottom9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskLeft9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInMaskRight9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox71.SuspendLayout()
        CType(Me.numInPosH9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInPosV9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox72.SuspendLayout()
        CType(Me.numInSizeV9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInSizeH9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverScan9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOutputTiming1.SuspendLayout()
        Me.TabTimingOut1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumMaskTop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumPosH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumSizeV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingOut2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumMaskTop2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumPosH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.NumSizeV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.picBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingOut3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        CType(Me.NumMaskTop3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox26.SuspendLayout()
        CType(Me.NumPosH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumSizeV3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.picBackColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTimingOut4.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.NumMaskTop4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskBottom4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskLeft4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMaskRight4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox34.SuspendLayout()
        CType(Me.NumPosH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPosV4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox39.SuspendLayout()
        CType(Me.NumSizeV4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSizeH4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox40.SuspendLayout()
        CType(Me.picBackColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.TabImageEffect.SuspendLayout()
        Me.TabEffectOut1.SuspendLayout()
        CType(Me.numOutputGamma1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBri1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEffectOut2.SuspendLayout()
        CType(Me.numOutputGamma2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBri2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConB2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEffectOut3.SuspendLayout()
        CType(Me.numOutputGamma3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBri3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConB3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEffectOut4.SuspendLayout()
        CType(Me.numOutputGamma4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBri4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConG4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConB4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TabOutputSetting.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox93.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox95.SuspendLayout()
        Me.GroupBox94.SuspendLayout()
        CType(Me.numSwitchingSpeed2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox73.SuspendLayout()
        CType(Me.picWipColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox74.SuspendLayout()
        CType(Me.numHDCPRetryCount2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox97.SuspendLayout()
        Me.GroupBox96.SuspendLayout()
        CType(Me.numSwitchingSpeed3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox75.SuspendLayout()
        CType(Me.picWipColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox76.SuspendLayout()
        CType(Me.numHDCPRetryCount3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox99.SuspendLayout()
        Me.GroupBox98.SuspendLayout()
        CType(Me.numSwitchingSpeed4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox77.SuspendLayout()
        CType(Me.picWipColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox78.SuspendLayout()
        CType(Me.numHDCPRetryCount4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        CType(Me.numHDCPRetryCount5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        CType(Me.numHDCPRetryCount6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox86.SuspendLayout()
        CType(Me.numHDCPRetryCount7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        CType(Me.numHDCPRetryCount8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox101.SuspendLayout()
        Me.GroupBox100.SuspendLayout()
        CType(Me.numSwitchingSpeed1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picWipColor1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox79.SuspendLayout()
        CType(Me.numHDCPRetryCount1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox85.SuspendLayout()
        CType(Me.numHDCPRetryCount1B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        CType(Me.numSwitchingSpeed2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox87.SuspendLayout()
        CType(Me.picWipColor2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox89.SuspendLayout()
        CType(Me.numHDCPRetryCount2A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        CType(Me.numHDCPRetryCount2B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox82.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox83.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox84.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHDCPOutputMode1
        '
        Me.lblHDCPOutputMode1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.lblHDCPOutputMode1, "lblHDCPOutputMode1")
        Me.lblHDCPOutputMode1.Name = "lblHDCPOutputMode1"
        '
        'cmbHDCPOutputMode1
        '
        Me.cmbHDCPOutputMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHDCPOutputMode1.FormattingEnabled = True
        Me.cmbHDCPOutputMode1.Items.AddRange(New Object() {resources.GetString("cmbHDCPOutputMode1.Items"), resources.GetString("cmbHDCPOutputMode1.Items1"), resources.GetString("cmbHDCPOutputMode1.Items2")})
        resources.ApplyResources(Me.cmbHDCPOutputMode1, "cmbHDCPOutputMode1")
        Me.cmbHDCPOutputMode1.Name = "cmbHDCPOutputMode1"
        '
        'cmbDeepColorOutput1
        '
        Me.cmbDeepColorOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColorOutput1.FormattingEnabled = True
        Me.cmbDeepColorOutput1.Items.AddRange(New Object() {resources.GetString("cmbDeepColorOutput1.Items"), resources.GetString("cmbDeepColorOutput1.Items1")})
        resources.ApplyResources(Me.cmbDeepColorOutput1, "cmbDeepColorOutput1")
        Me.cmbDeepColorOutput1.Name = "cmbDeepColorOutput1"
        '
        'lblDeepColorOutput1
        '
        resources.ApplyResources(Me.lblDeepColorOutput1, "lblDeepColorOutput1")
        Me.lblDeepColorOutput1.Name = "lblDeepColorOutput1"
        '
        'cmbOutputMode1
        '
        Me.cmbOutputMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOutputMode1.FormattingEnabled = True
        Me.cmbOutputMode1.Items.AddRange(New Object() {resources.GetString("cmbOutputMode1.Items"), resources.GetString("cmbOutputMode1.Items1"), resources.GetString("cmbOutputMode1.Items2"), resources.GetString("cmbOutputMode1.Items3")})
        resources.ApplyResources(Me.cmbOutputMode1, "cmbOutputMode1")
        Me.cmbOutputMode1.Name = "cmbOutputMode1"
        '
        'lblOutputMode1
        '
        resources.ApplyResources(Me.lblOutputMode1, "lblOutputMode1")
        Me.lblOutputMode1.Name = "lblOutputMode1"
        '
        'cmbEqualizer1
        '
        Me.cmbEqualizer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEqualizer1.FormattingEnabled = True
        Me.cmbEqualizer1.Items.AddRange(New Object() {resources.GetString("cmbEqualizer1.Items"), resources.GetString("cmbEqualizer1.Items1"), resources.GetString("cmbEqualizer1.Items2"), resources.GetString("cmbEqualizer1.Items3")})
        resources.ApplyResources(Me.cmbEqualizer1, "cmbEqualizer1")
        Me.cmbEqualizer1.Name = "cmbEqualizer1"
        '
        'lblEqualizer1
        '
        resources.ApplyResources(Me.lblEqualizer1, "lblEqualizer1")
        Me.lblEqualizer1.Name = "lblEqualizer1"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'cmbResolution1
        '
        Me.cmbResolution1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResolution1.FormattingEnabled = True
        Me.cmbResolution1.Items.AddRange(New Object() {resources.GetString("cmbResolution1.Items"), resources.GetString("cmbResolution1.Items1"), resources.GetString("cmbResolution1.Items2"), resources.GetString("cmbResolution1.Items3"), resources.GetString("cmbResolution1.Items4"), resources.GetString("cmbResolution1.Items5"), resources.GetString("cmbResolution1.Items6"), resources.GetString("cmbResolution1.Items7"), resources.GetString("cmbResolution1.Items8"), resources.GetString("cmbResolution1.Items9"), resources.GetString("cmbResolution1.Items10"), resources.GetString("cmbResolution1.Items11"), resources.GetString("cmbResolution1.Items12"), resources.GetString("cmbResolution1.Items13"), resources.GetString("cmbResolution1.Items14"), resources.GetString("cmbResolution1.Items15"), resources.GetString("cmbResolution1.Items16"), resources.GetString("cmbResolution1.Items17"), resources.GetString("cmbResolution1.Items18"), resources.GetString("cmbResolution1.Items19"), resources.GetString("cmbResolution1.Items20"), resources.GetString("cmbResolution1.Items21"), resources.GetString("cmbResolution1.Items22"), resources.GetString("cmbResolution1.Items23"), resources.GetString("cmbResolution1.Items24"), resources.GetString("cmbResolution1.Items25"), resources.GetString("cmbResolution1.Items26"), resources.GetString("cmbResolution1.Items27"), resources.GetString("cmbResolution1.Items28"), resources.GetString("cmbResolution1.Items29"), resources.GetString("cmbResolution1.Items30")})
        resources.ApplyResources(Me.cmbResolution1, "cmbResolution1")
        Me.cmbResolution1.Name = "cmbResolution1"
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'cmbMonitorAspect1
        '
        Me.cmbMonitorAspect1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonitorAspect1.FormattingEnabled = True
        Me.cmbMonitorAspect1.Items.AddRange(New Object() {resources.GetString("cmbMonitorAspect1.Items"), resources.GetString("cmbMonitorAspect1.Items1"), resources.GetString("cmbMonitorAspect1.Items2"), resources.GetString("cmbMonitorAspect1.Items3"), resources.GetString("cmbMonitorAspect1.Items4"), resources.GetString("cmbMonitorAspect1.Items5")})
        resources.ApplyResources(Me.cmbMonitorAspect1, "cmbMonitorAspect1")
        Me.cmbMonitorAspect1.Name = "cmbMonitorAspect1"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox16.Controls.Add(Me.Label55)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox16.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox16.Controls.Add(Me.Label58)
        Me.GroupBox16.Controls.Add(Me.Label59)
        Me.GroupBox16.Controls.Add(Me.NumericUpDown20)
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'NumericUpDown17
        '
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.Name = "NumericUpDown17"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'NumericUpDown18
        '
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.Name = "NumericUpDown18"
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.Name = "NumericUpDown19"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'NumericUpDown20
        '
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.Name = "NumericUpDown20"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioButton13)
        Me.GroupBox17.Controls.Add(Me.Label60)
        Me.GroupBox17.Controls.Add(Me.Label61)
        Me.GroupBox17.Controls.Add(Me.ComboBox11)
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.RadioButton14)
        Me.GroupBox17.Controls.Add(Me.Label63)
        Me.GroupBox17.Controls.Add(Me.Label64)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Controls.Add(Me.TextBox16)
        Me.GroupBox17.Controls.Add(Me.TextBox17)
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.GroupBox17.Controls.Add(Me.TextBox18)
        Me.GroupBox17.Controls.Add(Me.TextBox19)
        Me.GroupBox17.Controls.Add(Me.Label67)
        Me.GroupBox17.Controls.Add(Me.ComboBox12)
        Me.GroupBox17.Controls.Add(Me.TextBox20)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RadioButton13
        '
        resources.ApplyResources(Me.RadioButton13, "RadioButton13")
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {resources.GetString("ComboBox11.Items"), resources.GetString("ComboBox11.Items1"), resources.GetString("ComboBox11.Items2"), resources.GetString("ComboBox11.Items3"), resources.GetString("ComboBox11.Items4"), resources.GetString("ComboBox11.Items5"), resources.GetString("ComboBox11.Items6"), resources.GetString("ComboBox11.Items7"), resources.GetString("ComboBox11.Items8")})
        Me.ComboBox11.Name = "ComboBox11"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'RadioButton14
        '
        resources.ApplyResources(Me.RadioButton14, "RadioButton14")
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'TextBox16
        '
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.Name = "TextBox16"
        '
        'TextBox17
        '
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.Name = "TextBox17"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'TextBox18
        '
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        '
        'TextBox19
        '
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {resources.GetString("ComboBox12.Items"), resources.GetString("ComboBox12.Items1"), resources.GetString("ComboBox12.Items2"), resources.GetString("ComboBox12.Items3"), resources.GetString("ComboBox12.Items4"), resources.GetString("ComboBox12.Items5"), resources.GetString("ComboBox12.Items6"), resources.GetString("ComboBox12.Items7"), resources.GetString("ComboBox12.Items8"), resources.GetString("ComboBox12.Items9"), resources.GetString("ComboBox12.Items10"), resources.GetString("ComboBox12.Items11"), resources.GetString("ComboBox12.Items12"), resources.GetString("ComboBox12.Items13"), resources.GetString("ComboBox12.Items14"), resources.GetString("ComboBox12.Items15"), resources.GetString("ComboBox12.Items16"), resources.GetString("ComboBox12.Items17"), resources.GetString("ComboBox12.Items18"), resources.GetString("ComboBox12.Items19"), resources.GetString("ComboBox12.Items20"), resources.GetString("ComboBox12.Items21"), resources.GetString("ComboBox12.Items22"), resources.GetString("ComboBox12.Items23"), resources.GetString("ComboBox12.Items24"), resources.GetString("ComboBox12.Items25"), resources.GetString("ComboBox12.Items26"), resources.GetString("ComboBox12.Items27"), resources.GetString("ComboBox12.Items28"), resources.GetString("ComboBox12.Items29"), resources.GetString("ComboBox12.Items30"), resources.GetString("ComboBox12.Items31"), resources.GetString("ComboBox12.Items32"), resources.GetString("ComboBox12.Items33"), resources.GetString("ComboBox12.Items34"), resources.GetString("ComboBox12.Items35"), resources.GetString("ComboBox12.Items36"), resources.GetString("ComboBox12.Items37"), resources.GetString("ComboBox12.Items38"), resources.GetString("ComboBox12.Items39"), resources.GetString("ComboBox12.Items40"), resources.GetString("ComboBox12.Items41"), resources.GetString("ComboBox12.Items42"), resources.GetString("ComboBox12.Items43"), resources.GetString("ComboBox12.Items44"), resources.GetString("ComboBox12.Items45"), resources.GetString("ComboBox12.Items46"), resources.GetString("ComboBox12.Items47")})
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.Name = "ComboBox12"
        '
        'TextBox20
        '
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox18)
        Me.TabPage8.Controls.Add(Me.GroupBox19)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.NumericUpDown21)
        Me.GroupBox18.Controls.Add(Me.Label68)
        Me.GroupBox18.Controls.Add(Me.Label69)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox18.Controls.Add(Me.Label70)
        Me.GroupBox18.Controls.Add(Me.Label71)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown24)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'NumericUpDown21
        '
        resources.ApplyResources(Me.NumericUpDown21, "NumericUpDown21")
        Me.NumericUpDown21.Name = "NumericUpDown21"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'NumericUpDown22
        '
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.Name = "NumericUpDown22"
        '
        'NumericUpDown23
        '
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.Name = "NumericUpDown23"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'NumericUpDown24
        '
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.Name = "NumericUpDown24"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.RadioButton15)
        Me.GroupBox19.Controls.Add(Me.Label72)
        Me.GroupBox19.Controls.Add(Me.Label73)
        Me.GroupBox19.Controls.Add(Me.ComboBox13)
        Me.GroupBox19.Controls.Add(Me.Label74)
        Me.GroupBox19.Controls.Add(Me.RadioButton16)
        Me.GroupBox19.Controls.Add(Me.Label75)
        Me.GroupBox19.Controls.Add(Me.Label76)
        Me.GroupBox19.Controls.Add(Me.Label77)
        Me.GroupBox19.Controls.Add(Me.TextBox21)
        Me.GroupBox19.Controls.Add(Me.TextBox22)
        Me.GroupBox19.Controls.Add(Me.Label78)
        Me.GroupBox19.Controls.Add(Me.TextBox23)
        Me.GroupBox19.Controls.Add(Me.TextBox24)
        Me.GroupBox19.Controls.Add(Me.Label79)
        Me.GroupBox19.Controls.Add(Me.ComboBox14)
        Me.GroupBox19.Controls.Add(Me.TextBox25)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'RadioButton15
        '
        resources.ApplyResources(Me.RadioButton15, "RadioButton15")
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2"), resources.GetString("ComboBox13.Items3"), resources.GetString("ComboBox13.Items4"), resources.GetString("ComboBox13.Items5"), resources.GetString("ComboBox13.Items6"), resources.GetString("ComboBox13.Items7"), resources.GetString("ComboBox13.Items8")})
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'RadioButton16
        '
        resources.ApplyResources(Me.RadioButton16, "RadioButton16")
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'TextBox21
        '
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        '
        'TextBox22
        '
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'TextBox23
        '
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        '
        'TextBox24
        '
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8"), resources.GetString("ComboBox14.Items9"), resources.GetString("ComboBox14.Items10"), resources.GetString("ComboBox14.Items11"), resources.GetString("ComboBox14.Items12"), resources.GetString("ComboBox14.Items13"), resources.GetString("ComboBox14.Items14"), resources.GetString("ComboBox14.Items15"), resources.GetString("ComboBox14.Items16"), resources.GetString("ComboBox14.Items17"), resources.GetString("ComboBox14.Items18"), resources.GetString("ComboBox14.Items19"), resources.GetString("ComboBox14.Items20"), resources.GetString("ComboBox14.Items21"), resources.GetString("ComboBox14.Items22"), resources.GetString("ComboBox14.Items23"), resources.GetString("ComboBox14.Items24"), resources.GetString("ComboBox14.Items25"), resources.GetString("ComboBox14.Items26"), resources.GetString("ComboBox14.Items27"), resources.GetString("ComboBox14.Items28"), resources.GetString("ComboBox14.Items29"), resources.GetString("ComboBox14.Items30"), resources.GetString("ComboBox14.Items31"), resources.GetString("ComboBox14.Items32"), resources.GetString("ComboBox14.Items33"), resources.GetString("ComboBox14.Items34"), resources.GetString("ComboBox14.Items35"), resources.GetString("ComboBox14.Items36"), resources.GetString("ComboBox14.Items37"), resources.GetString("ComboBox14.Items38"), resources.GetString("ComboBox14.Items39"), resources.GetString("ComboBox14.Items40"), resources.GetString("ComboBox14.Items41"), resources.GetString("ComboBox14.Items42"), resources.GetString("ComboBox14.Items43"), resources.GetString("ComboBox14.Items44"), resources.GetString("ComboBox14.Items45"), resources.GetString("ComboBox14.Items46"), resources.GetString("ComboBox14.Items47")})
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        '
        'TextBox25
        '
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox20)
        Me.TabPage9.Controls.Add(Me.GroupBox21)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.NumericUpDown25)
        Me.GroupBox20.Controls.Add(Me.Label80)
        Me.GroupBox20.Controls.Add(Me.Label81)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown26)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown27)
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.GroupBox20.Controls.Add(Me.Label83)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown28)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'NumericUpDown25
        '
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.Name = "NumericUpDown25"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'NumericUpDown26
        '
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.Name = "NumericUpDown26"
        '
        'NumericUpDown27
        '
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.Name = "NumericUpDown27"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'NumericUpDown28
        '
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.Name = "NumericUpDown28"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.RadioButton17)
        Me.GroupBox21.Controls.Add(Me.Label84)
        Me.GroupBox21.Controls.Add(Me.Label85)
        Me.GroupBox21.Controls.Add(Me.ComboBox15)
        Me.GroupBox21.Controls.Add(Me.Label86)
        Me.GroupBox21.Controls.Add(Me.RadioButton18)
        Me.GroupBox21.Controls.Add(Me.Label87)
        Me.GroupBox21.Controls.Add(Me.Label88)
        Me.GroupBox21.Controls.Add(Me.Label89)
        Me.GroupBox21.Controls.Add(Me.TextBox26)
        Me.GroupBox21.Controls.Add(Me.TextBox27)
        Me.GroupBox21.Controls.Add(Me.Label90)
        Me.GroupBox21.Controls.Add(Me.TextBox28)
        Me.GroupBox21.Controls.Add(Me.TextBox29)
        Me.GroupBox21.Controls.Add(Me.Label91)
        Me.GroupBox21.Controls.Add(Me.ComboBox16)
        Me.GroupBox21.Controls.Add(Me.TextBox30)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'RadioButton17
        '
        resources.ApplyResources(Me.RadioButton17, "RadioButton17")
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {resources.GetString("ComboBox15.Items"), resources.GetString("ComboBox15.Items1"), resources.GetString("ComboBox15.Items2"), resources.GetString("ComboBox15.Items3"), resources.GetString("ComboBox15.Items4"), resources.GetString("ComboBox15.Items5"), resources.GetString("ComboBox15.Items6"), resources.GetString("ComboBox15.Items7"), resources.GetString("ComboBox15.Items8")})
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'RadioButton18
        '
        resources.ApplyResources(Me.RadioButton18, "RadioButton18")
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label88.Name = "Label88"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'TextBox26
        '
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.Name = "TextBox26"
        '
        'TextBox27
        '
        resources.ApplyResources(Me.TextBox27, "TextBox27")
        Me.TextBox27.Name = "TextBox27"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'TextBox28
        '
        resources.ApplyResources(Me.TextBox28, "TextBox28")
        Me.TextBox28.Name = "TextBox28"
        '
        'TextBox29
        '
        resources.ApplyResources(Me.TextBox29, "TextBox29")
        Me.TextBox29.Name = "TextBox29"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13"), resources.GetString("ComboBox16.Items14"), resources.GetString("ComboBox16.Items15"), resources.GetString("ComboBox16.Items16"), resources.GetString("ComboBox16.Items17"), resources.GetString("ComboBox16.Items18"), resources.GetString("ComboBox16.Items19"), resources.GetString("ComboBox16.Items20"), resources.GetString("ComboBox16.Items21"), resources.GetString("ComboBox16.Items22"), resources.GetString("ComboBox16.Items23"), resources.GetString("ComboBox16.Items24"), resources.GetString("ComboBox16.Items25"), resources.GetString("ComboBox16.Items26"), resources.GetString("ComboBox16.Items27"), resources.GetString("ComboBox16.Items28"), resources.GetString("ComboBox16.Items29"), resources.GetString("ComboBox16.Items30"), resources.GetString("ComboBox16.Items31"), resources.GetString("ComboBox16.Items32"), resources.GetString("ComboBox16.Items33"), resources.GetString("ComboBox16.Items34"), resources.GetString("ComboBox16.Items35"), resources.GetString("ComboBox16.Items36"), resources.GetString("ComboBox16.Items37"), resources.GetString("ComboBox16.Items38"), resources.GetString("ComboBox16.Items39"), resources.GetString("ComboBox16.Items40"), resources.GetString("ComboBox16.Items41"), resources.GetString("ComboBox16.Items42"), resources.GetString("ComboBox16.Items43"), resources.GetString("ComboBox16.Items44"), resources.GetString("ComboBox16.Items45"), resources.GetString("ComboBox16.Items46"), resources.GetString("ComboBox16.Items47")})
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.Name = "ComboBox16"
        '
        'TextBox30
        '
        resources.ApplyResources(Me.TextBox30, "TextBox30")
        Me.TextBox30.Name = "TextBox30"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox22)
        Me.TabPage10.Controls.Add(Me.GroupBox23)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox22.Controls.Add(Me.Label92)
        Me.GroupBox22.Controls.Add(Me.Label93)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox22.Controls.Add(Me.Label94)
        Me.GroupBox22.Controls.Add(Me.Label95)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown32)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'NumericUpDown29
        '
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.Name = "NumericUpDown29"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'NumericUpDown30
        '
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.Name = "NumericUpDown30"
        '
        'NumericUpDown31
        '
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.Name = "NumericUpDown31"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'NumericUpDown32
        '
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.Name = "NumericUpDown32"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton19)
        Me.GroupBox23.Controls.Add(Me.Label96)
        Me.GroupBox23.Controls.Add(Me.Label97)
        Me.GroupBox23.Controls.Add(Me.ComboBox17)
        Me.GroupBox23.Controls.Add(Me.Label98)
        Me.GroupBox23.Controls.Add(Me.RadioButton20)
        Me.GroupBox23.Controls.Add(Me.Label99)
        Me.GroupBox23.Controls.Add(Me.Label100)
        Me.GroupBox23.Controls.Add(Me.Label101)
        Me.GroupBox23.Controls.Add(Me.TextBox31)
        Me.GroupBox23.Controls.Add(Me.TextBox32)
        Me.GroupBox23.Controls.Add(Me.Label102)
        Me.GroupBox23.Controls.Add(Me.TextBox33)
        Me.GroupBox23.Controls.Add(Me.TextBox34)
        Me.GroupBox23.Controls.Add(Me.Label103)
        Me.GroupBox23.Controls.Add(Me.ComboBox18)
        Me.GroupBox23.Controls.Add(Me.TextBox35)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RadioButton19
        '
        resources.ApplyResources(Me.RadioButton19, "RadioButton19")
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1"), resources.GetString("ComboBox17.Items2"), resources.GetString("ComboBox17.Items3"), resources.GetString("ComboBox17.Items4"), resources.GetString("ComboBox17.Items5"), resources.GetString("ComboBox17.Items6"), resources.GetString("ComboBox17.Items7"), resources.GetString("ComboBox17.Items8")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'RadioButton20
        '
        resources.ApplyResources(Me.RadioButton20, "RadioButton20")
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label100.Name = "Label100"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'TextBox31
        '
        resources.ApplyResources(Me.TextBox31, "TextBox31")
        Me.TextBox31.Name = "TextBox31"
        '
        'TextBox32
        '
        resources.ApplyResources(Me.TextBox32, "TextBox32")
        Me.TextBox32.Name = "TextBox32"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'TextBox33
        '
        resources.ApplyResources(Me.TextBox33, "TextBox33")
        Me.TextBox33.Name = "TextBox33"
        '
        'TextBox34
        '
        resources.ApplyResources(Me.TextBox34, "TextBox34")
        Me.TextBox34.Name = "TextBox34"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1"), resources.GetString("ComboBox18.Items2"), resources.GetString("ComboBox18.Items3"), resources.GetString("ComboBox18.Items4"), resources.GetString("ComboBox18.Items5"), resources.GetString("ComboBox18.Items6"), resources.GetString("ComboBox18.Items7"), resources.GetString("ComboBox18.Items8"), resources.GetString("ComboBox18.Items9"), resources.GetString("ComboBox18.Items10"), resources.GetString("ComboBox18.Items11"), resources.GetString("ComboBox18.Items12"), resources.GetString("ComboBox18.Items13"), resources.GetString("ComboBox18.Items14"), resources.GetString("ComboBox18.Items15"), resources.GetString("ComboBox18.Items16"), resources.GetString("ComboBox18.Items17"), resources.GetString("ComboBox18.Items18"), resources.GetString("ComboBox18.Items19"), resources.GetString("ComboBox18.Items20"), resources.GetString("ComboBox18.Items21"), resources.GetString("ComboBox18.Items22"), resources.GetString("ComboBox18.Items23"), resources.GetString("ComboBox18.Items24"), resources.GetString("ComboBox18.Items25"), resources.GetString("ComboBox18.Items26"), resources.GetString("ComboBox18.Items27"), resources.GetString("ComboBox18.Items28"), resources.GetString("ComboBox18.Items29"), resources.GetString("ComboBox18.Items30"), resources.GetString("ComboBox18.Items31"), resources.GetString("ComboBox18.Items32"), resources.GetString("ComboBox18.Items33"), resources.GetString("ComboBox18.Items34"), resources.GetString("ComboBox18.Items35"), resources.GetString("ComboBox18.Items36"), resources.GetString("ComboBox18.Items37"), resources.GetString("ComboBox18.Items38"), resources.GetString("ComboBox18.Items39"), resources.GetString("ComboBox18.Items40"), resources.GetString("ComboBox18.Items41"), resources.GetString("ComboBox18.Items42"), resources.GetString("ComboBox18.Items43"), resources.GetString("ComboBox18.Items44"), resources.GetString("ComboBox18.Items45"), resources.GetString("ComboBox18.Items46"), resources.GetString("ComboBox18.Items47")})
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.Name = "ComboBox18"
        '
        'TextBox35
        '
        resources.ApplyResources(Me.TextBox35, "TextBox35")
        Me.TextBox35.Name = "TextBox35"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.NumericUpDown45)
        Me.GroupBox30.Controls.Add(Me.Label140)
        Me.GroupBox30.Controls.Add(Me.Label141)
        Me.GroupBox30.Controls.Add(Me.NumericUpDown46)
        Me.GroupBox30.Controls.Add(Me.NumericUpDown47)
        Me.GroupBox30.Controls.Add(Me.Label142)
        Me.GroupBox30.Controls.Add(Me.Label143)
        Me.GroupBox30.Controls.Add(Me.NumericUpDown48)
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'NumericUpDown45
        '
        resources.ApplyResources(Me.NumericUpDown45, "NumericUpDown45")
        Me.NumericUpDown45.Name = "NumericUpDown45"
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        '
        'NumericUpDown46
        '
        resources.ApplyResources(Me.NumericUpDown46, "NumericUpDown46")
        Me.NumericUpDown46.Name = "NumericUpDown46"
        '
        'NumericUpDown47
        '
        resources.ApplyResources(Me.NumericUpDown47, "NumericUpDown47")
        Me.NumericUpDown47.Name = "NumericUpDown47"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        '
        'NumericUpDown48
        '
        resources.ApplyResources(Me.NumericUpDown48, "NumericUpDown48")
        Me.NumericUpDown48.Name = "NumericUpDown48"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadioButton33)
        Me.GroupBox31.Controls.Add(Me.Label144)
        Me.GroupBox31.Controls.Add(Me.Label145)
        Me.GroupBox31.Controls.Add(Me.ComboBox25)
        Me.GroupBox31.Controls.Add(Me.Label146)
        Me.GroupBox31.Controls.Add(Me.RadioButton34)
        Me.GroupBox31.Controls.Add(Me.Label147)
        Me.GroupBox31.Controls.Add(Me.Label148)
    End Sub

End Class
End Namespace
