Namespace TELVATO
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdTally))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.FrontA = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeA = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.numTimeA = New System.Windows.Forms.NumericUpDown
        Me.optNoneA = New System.Windows.Forms.RadioButton
        Me.optBlinkA = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.optExeA = New System.Windows.Forms.RadioButton
        Me.optSetA = New System.Windows.Forms.RadioButton
        Me.FrontB = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeB = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.numTimeB = New System.Windows.Forms.NumericUpDown
        Me.optNoneB = New System.Windows.Forms.RadioButton
        Me.optBlinkB = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.optExeB = New System.Windows.Forms.RadioButton
        Me.optSetB = New System.Windows.Forms.RadioButton
        Me.FrontC = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeC = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.numTimeC = New System.Windows.Forms.NumericUpDown
        Me.optNoneC = New System.Windows.Forms.RadioButton
        Me.optBlinkC = New System.Windows.Forms.RadioButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.optExeC = New System.Windows.Forms.RadioButton
        Me.optSetC = New System.Windows.Forms.RadioButton
        Me.FrontD = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeD = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.numTimeD = New System.Windows.Forms.NumericUpDown
        Me.optNoneD = New System.Windows.Forms.RadioButton
        Me.optBlinkD = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.optExeD = New System.Windows.Forms.RadioButton
        Me.optSetD = New System.Windows.Forms.RadioButton
        Me.FrontE = New System.Windows.Forms.TabPage
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeE = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.numTimeE = New System.Windows.Forms.NumericUpDown
        Me.optNoneE = New System.Windows.Forms.RadioButton
        Me.optBlinkE = New System.Windows.Forms.RadioButton
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.optExeE = New System.Windows.Forms.RadioButton
        Me.optSetE = New System.Windows.Forms.RadioButton
        Me.FrontF = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeF = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.numTimeF = New System.Windows.Forms.NumericUpDown
        Me.optNoneF = New System.Windows.Forms.RadioButton
        Me.optBlinkF = New System.Windows.Forms.RadioButton
        Me.FrontG = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeG = New System.Windows.Forms.RadioButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.numTimeG = New System.Windows.Forms.NumericUpDown
        Me.optNoneG = New System.Windows.Forms.RadioButton
        Me.optBlinkG = New System.Windows.Forms.RadioButton
        Me.FrontH = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeH = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.numTimeH = New System.Windows.Forms.NumericUpDown
        Me.optNoneH = New System.Windows.Forms.RadioButton
        Me.optBlinkH = New System.Windows.Forms.RadioButton
        Me.FrontI = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.optBlinkTimeI = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.numTimeI = New System.Windows.Forms.NumericUpDown
        Me.optNoneI = New System.Windows.Forms.RadioButton
        Me.optBlinkI = New System.Windows.Forms.RadioButton
        Me.Display1 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.optDisplayTime1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.numDisplayTime1 = New System.Windows.Forms.NumericUpDown
        Me.optDisplayNone1 = New System.Windows.Forms.RadioButton
        Me.optDisplayBlink1 = New System.Windows.Forms.RadioButton
        Me.Display2 = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.optDisplayTime2 = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.numDisplayTime2 = New System.Windows.Forms.NumericUpDown
        Me.optDisplayNone2 = New System.Windows.Forms.RadioButton
        Me.optDisplayBlink2 = New System.Windows.Forms.RadioButton
        Me.Display3 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.optDisplayTime3 = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.numDisplayTime3 = New System.Windows.Forms.NumericUpDown
        Me.optDisplayNone3 = New System.Windows.Forms.RadioButton
        Me.optDisplayBlink3 = New System.Windows.Forms.RadioButton
        Me.Display4 = New System.Windows.Forms.TabPage
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.optDisplayTime4 = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.numDisplayTime4 = New System.Windows.Forms.NumericUpDown
        Me.optDisplayNone4 = New System.Windows.Forms.RadioButton
        Me.optDisplayBlink4 = New System.Windows.Forms.RadioButton
        Me.TallyA = New System.Windows.Forms.TabPage
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.optExeTallyA = New System.Windows.Forms.RadioButton
        Me.optSetTallyA = New System.Windows.Forms.RadioButton
        Me.TallyB = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.optExeTallyB = New System.Windows.Forms.RadioButton
        Me.optSetTallyB = New System.Windows.Forms.RadioButton
        Me.TallyC = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.optExeTallyC = New System.Windows.Forms.RadioButton
        Me.optSetTallyC = New System.Windows.Forms.RadioButton
        Me.TallyD = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.optExeTallyD = New System.Windows.Forms.RadioButton
        Me.optSetTallyD = New System.Windows.Forms.RadioButton
        Me.TallyE = New System.Windows.Forms.TabPage
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.optExeTallyE = New System.Windows.Forms.RadioButton
        Me.optSetTallyE = New System.Windows.Forms.RadioButton
        Me.TallyF = New System.Windows.Forms.TabPage
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.optExeTallyF = New System.Windows.Forms.RadioButton
        Me.optSetTallyF = New System.Windows.Forms.RadioButton
        Me.TallyG = New System.Windows.Forms.TabPage
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.optExeTallyG = New System.Windows.Forms.RadioButton
        Me.optSetTallyG = New System.Windows.Forms.RadioButton
        Me.TallyH = New System.Windows.Forms.TabPage
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.optExeTallyH = New System.Windows.Forms.RadioButton
        Me.optSetTallyH = New System.Windows.Forms.RadioButton
        Me.TallyI = New System.Windows.Forms.TabPage
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.optExeTallyI = New System.Windows.Forms.RadioButton
        Me.optSetTallyI = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbExcA = New System.Windows.Forms.ComboBox
        Me.cmbExcB = New System.Windows.Forms.ComboBox
        Me.cmbExcC = New System.Windows.Forms.ComboBox
        Me.cmbExcD = New System.Windows.Forms.ComboBox
        Me.cmbExcE = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.numNonOperation = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbExcI = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbExcH = New System.Windows.Forms.ComboBox
        Me.cmbExcG = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbExcF = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.FrontA.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numTimeA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.FrontB.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numTimeB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.FrontC.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.numTimeC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.FrontD.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.numTimeD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.FrontE.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        CType(Me.numTimeE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox49.SuspendLayout()
        Me.FrontF.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numTimeF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontG.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.numTimeG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontH.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.numTimeH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontI.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numTimeI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.numDisplayTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display2.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.numDisplayTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display3.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.numDisplayTime3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display4.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.numDisplayTime4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TallyA.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TallyB.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TallyC.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TallyD.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.TallyE.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.TallyF.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.TallyG.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.TallyH.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.TallyI.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        CType(Me.numNonOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.FrontA)
        Me.TabControl1.Controls.Add(Me.FrontB)
        Me.TabControl1.Controls.Add(Me.FrontC)
        Me.TabControl1.Controls.Add(Me.FrontD)
        Me.TabControl1.Controls.Add(Me.FrontE)
        Me.TabControl1.Controls.Add(Me.FrontF)
        Me.TabControl1.Controls.Add(Me.FrontG)
        Me.TabControl1.Controls.Add(Me.FrontH)
        Me.TabControl1.Controls.Add(Me.FrontI)
        Me.TabControl1.Controls.Add(Me.Display1)
        Me.TabControl1.Controls.Add(Me.Display2)
        Me.TabControl1.Controls.Add(Me.Display3)
        Me.TabControl1.Controls.Add(Me.Display4)
        Me.TabControl1.Controls.Add(Me.TallyA)
        Me.TabControl1.Controls.Add(Me.TallyB)
        Me.TabControl1.Controls.Add(Me.TallyC)
        Me.TabControl1.Controls.Add(Me.TallyD)
        Me.TabControl1.Controls.Add(Me.TallyE)
        Me.TabControl1.Controls.Add(Me.TallyF)
        Me.TabControl1.Controls.Add(Me.TallyG)
        Me.TabControl1.Controls.Add(Me.TallyH)
        Me.TabControl1.Controls.Add(Me.TallyI)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'FrontA
        '
        Me.FrontA.Controls.Add(Me.GroupBox3)
        Me.FrontA.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.FrontA, "FrontA")
        Me.FrontA.Name = "FrontA"
        Me.FrontA.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optBlinkTimeA)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.numTimeA)
        Me.GroupBox3.Controls.Add(Me.optNoneA)
        Me.GroupBox3.Controls.Add(Me.optBlinkA)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'optBlinkTimeA
        '
        resources.ApplyResources(Me.optBlinkTimeA, "optBlinkTimeA")
        Me.optBlinkTimeA.Name = "optBlinkTimeA"
        Me.optBlinkTimeA.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'numTimeA
        '
        resources.ApplyResources(Me.numTimeA, "numTimeA")
        Me.numTimeA.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeA.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeA.Name = "numTimeA"
        Me.numTimeA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneA
        '
        resources.ApplyResources(Me.optNoneA, "optNoneA")
        Me.optNoneA.Name = "optNoneA"
        Me.optNoneA.UseVisualStyleBackColor = True
        '
        'optBlinkA
        '
        resources.ApplyResources(Me.optBlinkA, "optBlinkA")
        Me.optBlinkA.Checked = True
        Me.optBlinkA.Name = "optBlinkA"
        Me.optBlinkA.TabStop = True
        Me.optBlinkA.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optExeA)
        Me.GroupBox5.Controls.Add(Me.optSetA)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'optExeA
        '
        resources.ApplyResources(Me.optExeA, "optExeA")
        Me.optExeA.Name = "optExeA"
        Me.optExeA.UseVisualStyleBackColor = True
        '
        'optSetA
        '
        resources.ApplyResources(Me.optSetA, "optSetA")
        Me.optSetA.Checked = True
        Me.optSetA.Name = "optSetA"
        Me.optSetA.TabStop = True
        Me.optSetA.UseVisualStyleBackColor = True
        '
        'FrontB
        '
        Me.FrontB.Controls.Add(Me.GroupBox7)
        Me.FrontB.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.FrontB, "FrontB")
        Me.FrontB.Name = "FrontB"
        Me.FrontB.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optBlinkTimeB)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.numTimeB)
        Me.GroupBox7.Controls.Add(Me.optNoneB)
        Me.GroupBox7.Controls.Add(Me.optBlinkB)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'optBlinkTimeB
        '
        resources.ApplyResources(Me.optBlinkTimeB, "optBlinkTimeB")
        Me.optBlinkTimeB.Name = "optBlinkTimeB"
        Me.optBlinkTimeB.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'numTimeB
        '
        resources.ApplyResources(Me.numTimeB, "numTimeB")
        Me.numTimeB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeB.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeB.Name = "numTimeB"
        Me.numTimeB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneB
        '
        resources.ApplyResources(Me.optNoneB, "optNoneB")
        Me.optNoneB.Name = "optNoneB"
        Me.optNoneB.UseVisualStyleBackColor = True
        '
        'optBlinkB
        '
        resources.ApplyResources(Me.optBlinkB, "optBlinkB")
        Me.optBlinkB.Checked = True
        Me.optBlinkB.Name = "optBlinkB"
        Me.optBlinkB.TabStop = True
        Me.optBlinkB.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.optExeB)
        Me.GroupBox8.Controls.Add(Me.optSetB)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'optExeB
        '
        resources.ApplyResources(Me.optExeB, "optExeB")
        Me.optExeB.Name = "optExeB"
        Me.optExeB.UseVisualStyleBackColor = True
        '
        'optSetB
        '
        resources.ApplyResources(Me.optSetB, "optSetB")
        Me.optSetB.Checked = True
        Me.optSetB.Name = "optSetB"
        Me.optSetB.TabStop = True
        Me.optSetB.UseVisualStyleBackColor = True
        '
        'FrontC
        '
        Me.FrontC.Controls.Add(Me.GroupBox9)
        Me.FrontC.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.FrontC, "FrontC")
        Me.FrontC.Name = "FrontC"
        Me.FrontC.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.optBlinkTimeC)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.Controls.Add(Me.numTimeC)
        Me.GroupBox9.Controls.Add(Me.optNoneC)
        Me.GroupBox9.Controls.Add(Me.optBlinkC)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'optBlinkTimeC
        '
        resources.ApplyResources(Me.optBlinkTimeC, "optBlinkTimeC")
        Me.optBlinkTimeC.Name = "optBlinkTimeC"
        Me.optBlinkTimeC.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'numTimeC
        '
        resources.ApplyResources(Me.numTimeC, "numTimeC")
        Me.numTimeC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeC.Name = "numTimeC"
        Me.numTimeC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneC
        '
        resources.ApplyResources(Me.optNoneC, "optNoneC")
        Me.optNoneC.Name = "optNoneC"
        Me.optNoneC.UseVisualStyleBackColor = True
        '
        'optBlinkC
        '
        resources.ApplyResources(Me.optBlinkC, "optBlinkC")
        Me.optBlinkC.Checked = True
        Me.optBlinkC.Name = "optBlinkC"
        Me.optBlinkC.TabStop = True
        Me.optBlinkC.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.optExeC)
        Me.GroupBox10.Controls.Add(Me.optSetC)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'optExeC
        '
        resources.ApplyResources(Me.optExeC, "optExeC")
        Me.optExeC.Name = "optExeC"
        Me.optExeC.UseVisualStyleBackColor = True
        '
        'optSetC
        '
        resources.ApplyResources(Me.optSetC, "optSetC")
        Me.optSetC.Checked = True
        Me.optSetC.Name = "optSetC"
        Me.optSetC.TabStop = True
        Me.optSetC.UseVisualStyleBackColor = True
        '
        'FrontD
        '
        Me.FrontD.Controls.Add(Me.GroupBox11)
        Me.FrontD.Controls.Add(Me.GroupBox12)
        resources.ApplyResources(Me.FrontD, "FrontD")
        Me.FrontD.Name = "FrontD"
        Me.FrontD.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.optBlinkTimeD)
        Me.GroupBox11.Controls.Add(Me.Label3)
        Me.GroupBox11.Controls.Add(Me.numTimeD)
        Me.GroupBox11.Controls.Add(Me.optNoneD)
        Me.GroupBox11.Controls.Add(Me.optBlinkD)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'optBlinkTimeD
        '
        resources.ApplyResources(Me.optBlinkTimeD, "optBlinkTimeD")
        Me.optBlinkTimeD.Name = "optBlinkTimeD"
        Me.optBlinkTimeD.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'numTimeD
        '
        resources.ApplyResources(Me.numTimeD, "numTimeD")
        Me.numTimeD.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeD.Name = "numTimeD"
        Me.numTimeD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneD
        '
        resources.ApplyResources(Me.optNoneD, "optNoneD")
        Me.optNoneD.Name = "optNoneD"
        Me.optNoneD.UseVisualStyleBackColor = True
        '
        'optBlinkD
        '
        resources.ApplyResources(Me.optBlinkD, "optBlinkD")
        Me.optBlinkD.Checked = True
        Me.optBlinkD.Name = "optBlinkD"
        Me.optBlinkD.TabStop = True
        Me.optBlinkD.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optExeD)
        Me.GroupBox12.Controls.Add(Me.optSetD)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'optExeD
        '
        resources.ApplyResources(Me.optExeD, "optExeD")
        Me.optExeD.Name = "optExeD"
        Me.optExeD.UseVisualStyleBackColor = True
        '
        'optSetD
        '
        resources.ApplyResources(Me.optSetD, "optSetD")
        Me.optSetD.Checked = True
        Me.optSetD.Name = "optSetD"
        Me.optSetD.TabStop = True
        Me.optSetD.UseVisualStyleBackColor = True
        '
        'FrontE
        '
        Me.FrontE.Controls.Add(Me.GroupBox48)
        Me.FrontE.Controls.Add(Me.GroupBox49)
        resources.ApplyResources(Me.FrontE, "FrontE")
        Me.FrontE.Name = "FrontE"
        Me.FrontE.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.optBlinkTimeE)
        Me.GroupBox48.Controls.Add(Me.Label55)
        Me.GroupBox48.Controls.Add(Me.numTimeE)
        Me.GroupBox48.Controls.Add(Me.optNoneE)
        Me.GroupBox48.Controls.Add(Me.optBlinkE)
        resources.ApplyResources(Me.GroupBox48, "GroupBox48")
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.TabStop = False
        '
        'optBlinkTimeE
        '
        resources.ApplyResources(Me.optBlinkTimeE, "optBlinkTimeE")
        Me.optBlinkTimeE.Name = "optBlinkTimeE"
        Me.optBlinkTimeE.UseVisualStyleBackColor = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Name = "Label55"
        '
        'numTimeE
        '
        resources.ApplyResources(Me.numTimeE, "numTimeE")
        Me.numTimeE.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeE.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeE.Name = "numTimeE"
        Me.numTimeE.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneE
        '
        resources.ApplyResources(Me.optNoneE, "optNoneE")
        Me.optNoneE.Name = "optNoneE"
        Me.optNoneE.UseVisualStyleBackColor = True
        '
        'optBlinkE
        '
        resources.ApplyResources(Me.optBlinkE, "optBlinkE")
        Me.optBlinkE.Checked = True
        Me.optBlinkE.Name = "optBlinkE"
        Me.optBlinkE.TabStop = True
        Me.optBlinkE.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.optExeE)
        Me.GroupBox49.Controls.Add(Me.optSetE)
        resources.ApplyResources(Me.GroupBox49, "GroupBox49")
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.TabStop = False
        '
        'optExeE
        '
        resources.ApplyResources(Me.optExeE, "optExeE")
        Me.optExeE.Name = "optExeE"
        Me.optExeE.UseVisualStyleBackColor = True
        '
        'optSetE
        '
        resources.ApplyResources(Me.optSetE, "optSetE")
        Me.optSetE.Checked = True
        Me.optSetE.Name = "optSetE"
        Me.optSetE.TabStop = True
        Me.optSetE.UseVisualStyleBackColor = True
        '
        'FrontF
        '
        Me.FrontF.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.FrontF, "FrontF")
        Me.FrontF.Name = "FrontF"
        Me.FrontF.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optBlinkTimeF)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.numTimeF)
        Me.GroupBox2.Controls.Add(Me.optNoneF)
        Me.GroupBox2.Controls.Add(Me.optBlinkF)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'optBlinkTimeF
        '
        resources.ApplyResources(Me.optBlinkTimeF, "optBlinkTimeF")
        Me.optBlinkTimeF.Name = "optBlinkTimeF"
        Me.optBlinkTimeF.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Name = "Label17"
        '
        'numTimeF
        '
        resources.ApplyResources(Me.numTimeF, "numTimeF")
        Me.numTimeF.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeF.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeF.Name = "numTimeF"
        Me.numTimeF.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneF
        '
        resources.ApplyResources(Me.optNoneF, "optNoneF")
        Me.optNoneF.Name = "optNoneF"
        Me.optNoneF.UseVisualStyleBackColor = True
        '
        'optBlinkF
        '
        resources.ApplyResources(Me.optBlinkF, "optBlinkF")
        Me.optBlinkF.Checked = True
        Me.optBlinkF.Name = "optBlinkF"
        Me.optBlinkF.TabStop = True
        Me.optBlinkF.UseVisualStyleBackColor = True
        '
        'FrontG
        '
        Me.FrontG.Controls.Add(Me.GroupBox13)
        resources.ApplyResources(Me.FrontG, "FrontG")
        Me.FrontG.Name = "FrontG"
        Me.FrontG.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.optBlinkTimeG)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.numTimeG)
        Me.GroupBox13.Controls.Add(Me.optNoneG)
        Me.GroupBox13.Controls.Add(Me.optBlinkG)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'optBlinkTimeG
        '
        resources.ApplyResources(Me.optBlinkTimeG, "optBlinkTimeG")
        Me.optBlinkTimeG.Name = "optBlinkTimeG"
        Me.optBlinkTimeG.UseVisualStyleBackColor = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Name = "Label18"
        '
        'numTimeG
        '
        resources.ApplyResources(Me.numTimeG, "numTimeG")
        Me.numTimeG.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeG.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeG.Name = "numTimeG"
        Me.numTimeG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneG
        '
        resources.ApplyResources(Me.optNoneG, "optNoneG")
        Me.optNoneG.Name = "optNoneG"
        Me.optNoneG.UseVisualStyleBackColor = True
        '
        'optBlinkG
        '
        resources.ApplyResources(Me.optBlinkG, "optBlinkG")
        Me.optBlinkG.Checked = True
        Me.optBlinkG.Name = "optBlinkG"
        Me.optBlinkG.TabStop = True
        Me.optBlinkG.UseVisualStyleBackColor = True
        '
        'FrontH
        '
        Me.FrontH.Controls.Add(Me.GroupBox15)
        resources.ApplyResources(Me.FrontH, "FrontH")
        Me.FrontH.Name = "FrontH"
        Me.FrontH.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.optBlinkTimeH)
        Me.GroupBox15.Controls.Add(Me.Label19)
        Me.GroupBox15.Controls.Add(Me.numTimeH)
        Me.GroupBox15.Controls.Add(Me.optNoneH)
        Me.GroupBox15.Controls.Add(Me.optBlinkH)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'optBlinkTimeH
        '
        resources.ApplyResources(Me.optBlinkTimeH, "optBlinkTimeH")
        Me.optBlinkTimeH.Name = "optBlinkTimeH"
        Me.optBlinkTimeH.UseVisualStyleBackColor = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        '
        'numTimeH
        '
        resources.ApplyResources(Me.numTimeH, "numTimeH")
        Me.numTimeH.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeH.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeH.Name = "numTimeH"
        Me.numTimeH.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneH
        '
        resources.ApplyResources(Me.optNoneH, "optNoneH")
        Me.optNoneH.Name = "optNoneH"
        Me.optNoneH.UseVisualStyleBackColor = True
        '
        'optBlinkH
        '
        resources.ApplyResources(Me.optBlinkH, "optBlinkH")
        Me.optBlinkH.Checked = True
        Me.optBlinkH.Name = "optBlinkH"
        Me.optBlinkH.TabStop = True
        Me.optBlinkH.UseVisualStyleBackColor = True
        '
        'FrontI
        '
        Me.FrontI.Controls.Add(Me.GroupBox17)
        resources.ApplyResources(Me.FrontI, "FrontI")
        Me.FrontI.Name = "FrontI"
        Me.FrontI.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.optBlinkTimeI)
        Me.GroupBox17.Controls.Add(Me.Label20)
        Me.GroupBox17.Controls.Add(Me.numTimeI)
        Me.GroupBox17.Controls.Add(Me.optNoneI)
        Me.GroupBox17.Controls.Add(Me.optBlinkI)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'optBlinkTimeI
        '
        resources.ApplyResources(Me.optBlinkTimeI, "optBlinkTimeI")
        Me.optBlinkTimeI.Name = "optBlinkTimeI"
        Me.optBlinkTimeI.UseVisualStyleBackColor = True
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        '
        'numTimeI
        '
        resources.ApplyResources(Me.numTimeI, "numTimeI")
        Me.numTimeI.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTimeI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeI.Name = "numTimeI"
        Me.numTimeI.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optNoneI
        '
        resources.ApplyResources(Me.optNoneI, "optNoneI")
        Me.optNoneI.Name = "optNoneI"
        Me.optNoneI.UseVisualStyleBackColor = True
        '
        'optBlinkI
        '
        resources.ApplyResources(Me.optBlinkI, "optBlinkI")
        Me.optBlinkI.Checked = True
        Me.optBlinkI.Name = "optBlinkI"
        Me.optBlinkI.TabStop = True
        Me.optBlinkI.UseVisualStyleBackColor = True
        '
        'Display1
        '
        Me.Display1.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.Display1, "Display1")
        Me.Display1.Name = "Display1"
        Me.Display1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.optDisplayTime1)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.numDisplayTime1)
        Me.GroupBox4.Controls.Add(Me.optDisplayNone1)
        Me.GroupBox4.Controls.Add(Me.optDisplayBlink1)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'optDisplayTime1
        '
        resources.ApplyResources(Me.optDisplayTime1, "optDisplayTime1")
        Me.optDisplayTime1.Name = "optDisplayTime1"
        Me.optDisplayTime1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'numDisplayTime1
        '
        resources.ApplyResources(Me.numDisplayTime1, "numDisplayTime1")
        Me.numDisplayTime1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime1.Name = "numDisplayTime1"
        Me.numDisplayTime1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone1
        '
        resources.ApplyResources(Me.optDisplayNone1, "optDisplayNone1")
        Me.optDisplayNone1.Name = "optDisplayNone1"
        Me.optDisplayNone1.UseVisualStyleBackColor = True
        '
        'optDisplayBlink1
        '
        resources.ApplyResources(Me.optDisplayBlink1, "optDisplayBlink1")
        Me.optDisplayBlink1.Checked = True
        Me.optDisplayBlink1.Name = "optDisplayBlink1"
        Me.optDisplayBlink1.TabStop = True
        Me.optDisplayBlink1.UseVisualStyleBackColor = True
        '
        'Display2
        '
        Me.Display2.Controls.Add(Me.GroupBox19)
        resources.ApplyResources(Me.Display2, "Display2")
        Me.Display2.Name = "Display2"
        Me.Display2.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.optDisplayTime2)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Controls.Add(Me.numDisplayTime2)
        Me.GroupBox19.Controls.Add(Me.optDisplayNone2)
        Me.GroupBox19.Controls.Add(Me.optDisplayBlink2)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'optDisplayTime2
        '
        resources.ApplyResources(Me.optDisplayTime2, "optDisplayTime2")
        Me.optDisplayTime2.Name = "optDisplayTime2"
        Me.optDisplayTime2.UseVisualStyleBackColor = True
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        '
        'numDisplayTime2
        '
        resources.ApplyResources(Me.numDisplayTime2, "numDisplayTime2")
        Me.numDisplayTime2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime2.Name = "numDisplayTime2"
        Me.numDisplayTime2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone2
        '
        resources.ApplyResources(Me.optDisplayNone2, "optDisplayNone2")
        Me.optDisplayNone2.Name = "optDisplayNone2"
        Me.optDisplayNone2.UseVisualStyleBackColor = True
        '
        'optDisplayBlink2
        '
        resources.ApplyResources(Me.optDisplayBlink2, "optDisplayBlink2")
        Me.optDisplayBlink2.Checked = True
        Me.optDisplayBlink2.Name = "optDisplayBlink2"
        Me.optDisplayBlink2.TabStop = True
        Me.optDisplayBlink2.UseVisualStyleBackColor = True
        '
        'Display3
        '
        Me.Display3.Controls.Add(Me.GroupBox20)
        resources.ApplyResources(Me.Display3, "Display3")
        Me.Display3.Name = "Display3"
        Me.Display3.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.optDisplayTime3)
        Me.GroupBox20.Controls.Add(Me.Label22)
        Me.GroupBox20.Controls.Add(Me.numDisplayTime3)
        Me.GroupBox20.Controls.Add(Me.optDisplayNone3)
        Me.GroupBox20.Controls.Add(Me.optDisplayBlink3)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'optDisplayTime3
        '
        resources.ApplyResources(Me.optDisplayTime3, "optDisplayTime3")
        Me.optDisplayTime3.Name = "optDisplayTime3"
        Me.optDisplayTime3.UseVisualStyleBackColor = True
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        '
        'numDisplayTime3
        '
        resources.ApplyResources(Me.numDisplayTime3, "numDisplayTime3")
        Me.numDisplayTime3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime3.Name = "numDisplayTime3"
        Me.numDisplayTime3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone3
        '
        resources.ApplyResources(Me.optDisplayNone3, "optDisplayNone3")
        Me.optDisplayNone3.Name = "optDisplayNone3"
        Me.optDisplayNone3.UseVisualStyleBackColor = True
        '
        'optDisplayBlink3
        '
        resources.ApplyResources(Me.optDisplayBlink3, "optDisplayBlink3")
        Me.optDisplayBlink3.Checked = True
        Me.optDisplayBlink3.Name = "optDisplayBlink3"
        Me.optDisplayBlink3.TabStop = True
        Me.optDisplayBlink3.UseVisualStyleBackColor = True
        '
        'Display4
        '
        Me.Display4.Controls.Add(Me.GroupBox21)
        resources.ApplyResources(Me.Display4, "Display4")
        Me.Display4.Name = "Display4"
        Me.Display4.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.optDisplayTime4)
        Me.GroupBox21.Controls.Add(Me.Label23)
        Me.GroupBox21.Controls.Add(Me.numDisplayTime4)
        Me.GroupBox21.Controls.Add(Me.optDisplayNone4)
        Me.GroupBox21.Controls.Add(Me.optDisplayBlink4)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'optDisplayTime4
        '
        resources.ApplyResources(Me.optDisplayTime4, "optDisplayTime4")
        Me.optDisplayTime4.Name = "optDisplayTime4"
        Me.optDisplayTime4.UseVisualStyleBackColor = True
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        '
        'numDisplayTime4
        '
        resources.ApplyResources(Me.numDisplayTime4, "numDisplayTime4")
        Me.numDisplayTime4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime4.Name = "numDisplayTime4"
        Me.numDisplayTime4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone4
        '
        resources.ApplyResources(Me.optDisplayNone4, "optDisplayNone4")
        Me.optDisplayNone4.Name = "optDisplayNone4"
        Me.optDisplayNone4.UseVisualStyleBackColor = True
        '
        'optDisplayBlink4
        '
        resources.ApplyResources(Me.optDisplayBlink4, "optDisplayBlink4")
        Me.optDisplayBlink4.Checked = True
        Me.optDisplayBlink4.Name = "optDisplayBlink4"
        Me.optDisplayBlink4.TabStop = True
        Me.optDisplayBlink4.UseVisualStyleBackColor = True
        '
        'TallyA
        '
        Me.TallyA.Controls.Add(Me.GroupBox23)
        resources.ApplyResources(Me.TallyA, "TallyA")
        Me.TallyA.Name = "TallyA"
        Me.TallyA.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.optExeTallyA)
        Me.GroupBox23.Controls.Add(Me.optSetTallyA)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'optExeTallyA
        '
        resources.ApplyResources(Me.optExeTallyA, "optExeTallyA")
        Me.optExeTallyA.Name = "optExeTallyA"
        Me.optExeTallyA.UseVisualStyleBackColor = True
        '
        'optSetTallyA
        '
        resources.ApplyResources(Me.optSetTallyA, "optSetTallyA")
        Me.optSetTallyA.Checked = True
        Me.optSetTallyA.Name = "optSetTallyA"
        Me.optSetTallyA.TabStop = True
        Me.optSetTallyA.UseVisualStyleBackColor = True
        '
        'TallyB
        '
        Me.TallyB.Controls.Add(Me.GroupBox25)
        resources.ApplyResources(Me.TallyB, "TallyB")
        Me.TallyB.Name = "TallyB"
        Me.TallyB.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.optExeTallyB)
        Me.GroupBox25.Controls.Add(Me.optSetTallyB)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'optExeTallyB
        '
        resources.ApplyResources(Me.optExeTallyB, "optExeTallyB")
        Me.optExeTallyB.Name = "optExeTallyB"
        Me.optExeTallyB.UseVisualStyleBackColor = True
        '
        'optSetTallyB
        '
        resources.ApplyResources(Me.optSetTallyB, "optSetTallyB")
        Me.optSetTallyB.Checked = True
        Me.optSetTallyB.Name = "optSetTallyB"
        Me.optSetTallyB.TabStop = True
        Me.optSetTallyB.UseVisualStyleBackColor = True
        '
        'TallyC
        '
        Me.TallyC.Controls.Add(Me.GroupBox27)
        resources.ApplyResources(Me.TallyC, "TallyC")
        Me.TallyC.Name = "TallyC"
        Me.TallyC.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.optExeTallyC)
        Me.GroupBox27.Controls.Add(Me.optSetTallyC)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'optExeTallyC
        '
        resources.ApplyResources(Me.optExeTallyC, "optExeTallyC")
        Me.optExeTallyC.Name = "optExeTallyC"
        Me.optExeTallyC.UseVisualStyleBackColor = True
        '
        'optSetTallyC
        '
        resources.ApplyResources(Me.optSetTallyC, "optSetTallyC")
        Me.optSetTallyC.Checked = True
        Me.optSetTallyC.Name = "optSetTallyC"
        Me.optSetTallyC.TabStop = True
        Me.optSetTallyC.UseVisualStyleBackColor = True
        '
        'TallyD
        '
        Me.TallyD.Controls.Add(Me.GroupBox29)
        resources.ApplyResources(Me.TallyD, "TallyD")
        Me.TallyD.Name = "TallyD"
        Me.TallyD.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.optExeTallyD)
        Me.GroupBox29.Controls.Add(Me.optSetTallyD)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'optExeTallyD
        '
        resources.ApplyResources(Me.optExeTallyD, "optExeTallyD")
        Me.optExeTallyD.Name = "optExeTallyD"
        Me.optExeTallyD.UseVisualStyleBackColor = True
        '
        'optSetTallyD
        '
        resources.ApplyResources(Me.optSetTallyD, "optSetTallyD")
        Me.optSetTallyD.Checked = True
        Me.optSetTallyD.Name = "optSetTallyD"
        Me.optSetTallyD.TabStop = True
        Me.optSetTallyD.UseVisualStyleBackColor = True
        '
        'TallyE
        '
        Me.TallyE.Controls.Add(Me.GroupBox31)
        resources.ApplyResources(Me.TallyE, "TallyE")
        Me.TallyE.Name = "TallyE"
        Me.TallyE.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.optExeTallyE)
        Me.GroupBox31.Controls.Add(Me.optSetTallyE)
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'optExeTallyE
        '
        resources.ApplyResources(Me.optExeTallyE, "optExeTallyE")
        Me.optExeTallyE.Name = "optExeTallyE"
        Me.optExeTallyE.UseVisualStyleBackColor = True
        '
        'optSetTallyE
        '
        resources.ApplyResources(Me.optSetTallyE, "optSetTallyE")
        Me.optSetTallyE.Checked = True
        Me.optSetTallyE.Name = "optSetTallyE"
        Me.optSetTallyE.TabStop = True
        Me.optSetTallyE.UseVisualStyleBackColor = True
        '
        'TallyF
        '
        Me.TallyF.Controls.Add(Me.GroupBox33)
        resources.ApplyResources(Me.TallyF, "TallyF")
        Me.TallyF.Name = "TallyF"
        Me.TallyF.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.optExeTallyF)
        Me.GroupBox33.Controls.Add(Me.optSetTallyF)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'optExeTallyF
        '
        resources.ApplyResources(Me.optExeTallyF, "optExeTallyF")
        Me.optExeTallyF.Name = "optExeTallyF"
        Me.optExeTallyF.UseVisualStyleBackColor = True
        '
        'optSetTallyF
        '
        resources.ApplyResources(Me.optSetTallyF, "optSetTallyF")
        Me.optSetTallyF.Checked = True
        Me.optSetTallyF.Name = "optSetTallyF"
        Me.optSetTallyF.TabStop = True
        Me.optSetTallyF.UseVisualStyleBackColor = True
        '
        'TallyG
        '
        Me.TallyG.Controls.Add(Me.GroupBox35)
        resources.ApplyResources(Me.TallyG, "TallyG")
        Me.TallyG.Name = "TallyG"
        Me.TallyG.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.optExeTallyG)
        Me.GroupBox35.Controls.Add(Me.optSetTallyG)
        resources.ApplyResources(Me.GroupBox35, "GroupBox35")
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.TabStop = False
        '
        'optExeTallyG
        '
        resources.ApplyResources(Me.optExeTallyG, "optExeTallyG")
        Me.optExeTallyG.Name = "optExeTallyG"
        Me.optExeTallyG.UseVisualStyleBackColor = True
        '
        'optSetTallyG
        '
        resources.ApplyResources(Me.optSetTallyG, "optSetTallyG")
        Me.optSetTallyG.Checked = True
        Me.optSetTallyG.Name = "optSetTallyG"
        Me.optSetTallyG.TabStop = True
        Me.optSetTallyG.UseVisualStyleBackColor = True
        '
        'TallyH
        '
        Me.TallyH.Controls.Add(Me.GroupBox37)
        resources.ApplyResources(Me.TallyH, "TallyH")
        Me.TallyH.Name = "TallyH"
        Me.TallyH.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.optExeTallyH)
        Me.GroupBox37.Controls.Add(Me.optSetTallyH)
        resources.ApplyResources(Me.GroupBox37, "GroupBox37")
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.TabStop = False
        '
        'optExeTallyH
        '
        resources.ApplyResources(Me.optExeTallyH, "optExeTallyH")
        Me.optExeTallyH.Name = "optExeTallyH"
        Me.optExeTallyH.UseVisualStyleBackColor = True
        '
        'optSetTallyH
        '
        resources.ApplyResources(Me.optSetTallyH, "optSetTallyH")
        Me.optSetTallyH.Checked = True
        Me.optSetTallyH.Name = "optSetTallyH"
        Me.optSetTallyH.TabStop = True
        Me.optSetTallyH.UseVisualStyleBackColor = True
        '
        'TallyI
        '
        Me.TallyI.Controls.Add(Me.GroupBox39)
        resources.ApplyResources(Me.TallyI, "TallyI")
        Me.TallyI.Name = "TallyI"
        Me.TallyI.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.optExeTallyI)
        Me.GroupBox39.Controls.Add(Me.optSetTallyI)
        resources.ApplyResources(Me.GroupBox39, "GroupBox39")
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.TabStop = False
        '
        'optExeTallyI
        '
        resources.ApplyResources(Me.optExeTallyI, "optExeTallyI")
        Me.optExeTallyI.Name = "optExeTallyI"
        Me.optExeTallyI.UseVisualStyleBackColor = True
        '
        'optSetTallyI
        '
        resources.ApplyResources(Me.optSetTallyI, "optSetTallyI")
        Me.optSetTallyI.Checked = True
        Me.optSetTallyI.Name = "optSetTallyI"
        Me.optSetTallyI.TabStop = True
        Me.optSetTallyI.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbExcA
        '
        Me.cmbExcA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcA, "cmbExcA")
        Me.cmbExcA.FormattingEnabled = True
        Me.cmbExcA.Items.AddRange(New Object() {resources.GetString("cmbExcA.Items"), resources.GetString("cmbExcA.Items1"), resources.GetString("cmbExcA.Items2")})
        Me.cmbExcA.Name = "cmbExcA"
        '
        'cmbExcB
        '
        Me.cmbExcB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcB, "cmbExcB")
        Me.cmbExcB.FormattingEnabled = True
        Me.cmbExcB.Items.AddRange(New Object() {resources.GetString("cmbExcB.Items"), resources.GetString("cmbExcB.Items1"), resources.GetString("cmbExcB.Items2")})
        Me.cmbExcB.Name = "cmbExcB"
        '
        'cmbExcC
        '
        Me.cmbExcC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcC, "cmbExcC")
        Me.cmbExcC.FormattingEnabled = True
        Me.cmbExcC.Items.AddRange(New Object() {resources.GetString("cmbExcC.Items"), resources.GetString("cmbExcC.Items1"), resources.GetString("cmbExcC.Items2")})
        Me.cmbExcC.Name = "cmbExcC"
        '
        'cmbExcD
        '
        Me.cmbExcD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcD, "cmbExcD")
        Me.cmbExcD.FormattingEnabled = True
        Me.cmbExcD.Items.AddRange(New Object() {resources.GetString("cmbExcD.Items"), resources.GetString("cmbExcD.Items1"), resources.GetString("cmbExcD.Items2")})
        Me.cmbExcD.Name = "cmbExcD"
        '
        'cmbExcE
        '
        Me.cmbExcE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcE, "cmbExcE")
        Me.cmbExcE.FormattingEnabled = True
        Me.cmbExcE.Items.AddRange(New Object() {resources.GetString("cmbExcE.Items"), resources.GetString("cmbExcE.Items1"), resources.GetString("cmbExcE.Items2")})
        Me.cmbExcE.Name = "cmbExcE"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        Me.Label13.UseMnemonic = False
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'numNonOperation
        '
        resources.ApplyResources(Me.numNonOperation, "numNonOperation")
        Me.numNonOperation.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numNonOperation.Name = "numNonOperation"
        Me.numNonOperation.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbExcI)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cmbExcH)
        Me.GroupBox1.Controls.Add(Me.cmbExcG)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbExcF)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbExcA)
        Me.GroupBox1.Controls.Add(Me.cmbExcE)
        Me.GroupBox1.Controls.Add(Me.cmbExcD)
        Me.GroupBox1.Controls.Add(Me.cmbExcC)
        Me.GroupBox1.Controls.Add(Me.cmbExcB)
        Me.GroupBox1.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbExcI
        '
        Me.cmbExcI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcI, "cmbExcI")
        Me.cmbExcI.FormattingEnabled = True
        Me.cmbExcI.Items.AddRange(New Object() {resources.GetString("cmbExcI.Items"), resources.GetString("cmbExcI.Items1"), resources.GetString("cmbExcI.Items2")})
        Me.cmbExcI.Name = "cmbExcI"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'cmbExcH
        '
        Me.cmbExcH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcH, "cmbExcH")
        Me.cmbExcH.FormattingEnabled = True
        Me.cmbExcH.Items.AddRange(New Object() {resources.GetString("cmbExcH.Items"), resources.GetString("cmbExcH.Items1"), resources.GetString("cmbExcH.Items2")})
        Me.cmbExcH.Name = "cmbExcH"
        '
        'cmbExcG
        '
        Me.cmbExcG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcG, "cmbExcG")
        Me.cmbExcG.FormattingEnabled = True
        Me.cmbExcG.Items.AddRange(New Object() {resources.GetString("cmbExcG.Items"), resources.GetString("cmbExcG.Items1"), resources.GetString("cmbExcG.Items2")})
        Me.cmbExcG.Name = "cmbExcG"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cmbExcF
        '
        Me.cmbExcF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbExcF, "cmbExcF")
        Me.cmbExcF.FormattingEnabled = True
        Me.cmbExcF.Items.AddRange(New Object() {resources.GetString("cmbExcF.Items"), resources.GetString("cmbExcF.Items1"), resources.GetString("cmbExcF.Items2")})
        Me.cmbExcF.Name = "cmbExcF"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'frmCmdTally
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.numNonOperation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdTally"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.FrontA.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numTimeA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FrontB.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.numTimeB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.FrontC.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.numTimeC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.FrontD.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.numTimeD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.FrontE.ResumeLayout(False)
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        CType(Me.numTimeE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.FrontF.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numTimeF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontG.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.numTimeG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontH.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.numTimeH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontI.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numTimeI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.numDisplayTime1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display2.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.numDisplayTime2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display3.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.numDisplayTime3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display4.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.numDisplayTime4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TallyA.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TallyB.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TallyC.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.TallyD.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.TallyE.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.TallyF.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.TallyG.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.TallyH.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.TallyI.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        CType(Me.numNonOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
