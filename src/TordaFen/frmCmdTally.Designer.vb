Namespace TordaFen
Partial Class frmCmdTally
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdTally))
        Me.tabButton = New System.Windows.Forms.TabControl()
        Me.FrontA = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeCommandA = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeA = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numTimeA = New System.Windows.Forms.NumericUpDown()
        Me.optNoneA = New System.Windows.Forms.RadioButton()
        Me.optBlinkA = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.optExeA = New System.Windows.Forms.RadioButton()
        Me.optSetA = New System.Windows.Forms.RadioButton()
        Me.FrontB = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeCommandB = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeB = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numTimeB = New System.Windows.Forms.NumericUpDown()
        Me.optNoneB = New System.Windows.Forms.RadioButton()
        Me.optBlinkB = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.optExeB = New System.Windows.Forms.RadioButton()
        Me.optSetB = New System.Windows.Forms.RadioButton()
        Me.FrontC = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeCommandC = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeC = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numTimeC = New System.Windows.Forms.NumericUpDown()
        Me.optNoneC = New System.Windows.Forms.RadioButton()
        Me.optBlinkC = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.optExeC = New System.Windows.Forms.RadioButton()
        Me.optSetC = New System.Windows.Forms.RadioButton()
        Me.FrontD = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeCommandD = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeD = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numTimeD = New System.Windows.Forms.NumericUpDown()
        Me.optNoneD = New System.Windows.Forms.RadioButton()
        Me.optBlinkD = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optExeD = New System.Windows.Forms.RadioButton()
        Me.optSetD = New System.Windows.Forms.RadioButton()
        Me.FrontE = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeCommandE = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeE = New System.Windows.Forms.RadioButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.numTimeE = New System.Windows.Forms.NumericUpDown()
        Me.optNoneE = New System.Windows.Forms.RadioButton()
        Me.optBlinkE = New System.Windows.Forms.RadioButton()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.optExeE = New System.Windows.Forms.RadioButton()
        Me.optSetE = New System.Windows.Forms.RadioButton()
        Me.FrontF = New System.Windows.Forms.TabPage()
        Me.grpCommandTallyCommandF = New System.Windows.Forms.GroupBox()
        Me.optExeF = New System.Windows.Forms.RadioButton()
        Me.optSetF = New System.Windows.Forms.RadioButton()
        Me.grpFlashTimeCommandF = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeF = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numTimeF = New System.Windows.Forms.NumericUpDown()
        Me.optNoneF = New System.Windows.Forms.RadioButton()
        Me.optBlinkF = New System.Windows.Forms.RadioButton()
        Me.FrontG = New System.Windows.Forms.TabPage()
        Me.grpCommandTallyCommandG = New System.Windows.Forms.GroupBox()
        Me.optExeG = New System.Windows.Forms.RadioButton()
        Me.optSetG = New System.Windows.Forms.RadioButton()
        Me.grpFlashTimeCommandG = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeG = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numTimeG = New System.Windows.Forms.NumericUpDown()
        Me.optNoneG = New System.Windows.Forms.RadioButton()
        Me.optBlinkG = New System.Windows.Forms.RadioButton()
        Me.FrontH = New System.Windows.Forms.TabPage()
        Me.grpCommandTallyCommandH = New System.Windows.Forms.GroupBox()
        Me.optExeH = New System.Windows.Forms.RadioButton()
        Me.optSetH = New System.Windows.Forms.RadioButton()
        Me.grpFlashTimeCommandH = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeH = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numTimeH = New System.Windows.Forms.NumericUpDown()
        Me.optNoneH = New System.Windows.Forms.RadioButton()
        Me.optBlinkH = New System.Windows.Forms.RadioButton()
        Me.FrontI = New System.Windows.Forms.TabPage()
        Me.grpCommandTallyCommandI = New System.Windows.Forms.GroupBox()
        Me.optExeI = New System.Windows.Forms.RadioButton()
        Me.optSetI = New System.Windows.Forms.RadioButton()
        Me.grpFlashTimeCommandI = New System.Windows.Forms.GroupBox()
        Me.optBlinkTimeI = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numTimeI = New System.Windows.Forms.NumericUpDown()
        Me.optNoneI = New System.Windows.Forms.RadioButton()
        Me.optBlinkI = New System.Windows.Forms.RadioButton()
        Me.Display1 = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeDisplayPower1 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numDisplayTime1 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone1 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink1 = New System.Windows.Forms.RadioButton()
        Me.Display2 = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeDisplayPower2 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime2 = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.numDisplayTime2 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone2 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink2 = New System.Windows.Forms.RadioButton()
        Me.Display3 = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeDisplayPower3 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime3 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numDisplayTime3 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone3 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink3 = New System.Windows.Forms.RadioButton()
        Me.Display4 = New System.Windows.Forms.TabPage()
        Me.grpFlashTimeDisplayPower4 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime4 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numDisplayTime4 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone4 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink4 = New System.Windows.Forms.RadioButton()
        Me.TallyA = New System.Windows.Forms.TabPage()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyA = New System.Windows.Forms.RadioButton()
        Me.optSetTallyA = New System.Windows.Forms.RadioButton()
        Me.TallyB = New System.Windows.Forms.TabPage()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyB = New System.Windows.Forms.RadioButton()
        Me.optSetTallyB = New System.Windows.Forms.RadioButton()
        Me.TallyC = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyC = New System.Windows.Forms.RadioButton()
        Me.optSetTallyC = New System.Windows.Forms.RadioButton()
        Me.TallyD = New System.Windows.Forms.TabPage()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyD = New System.Windows.Forms.RadioButton()
        Me.optSetTallyD = New System.Windows.Forms.RadioButton()
        Me.TallyE = New System.Windows.Forms.TabPage()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyE = New System.Windows.Forms.RadioButton()
        Me.optSetTallyE = New System.Windows.Forms.RadioButton()
        Me.TallyF = New System.Windows.Forms.TabPage()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyF = New System.Windows.Forms.RadioButton()
        Me.optSetTallyF = New System.Windows.Forms.RadioButton()
        Me.TallyG = New System.Windows.Forms.TabPage()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyG = New System.Windows.Forms.RadioButton()
        Me.optSetTallyG = New System.Windows.Forms.RadioButton()
        Me.TallyH = New System.Windows.Forms.TabPage()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyH = New System.Windows.Forms.RadioButton()
        Me.optSetTallyH = New System.Windows.Forms.RadioButton()
        Me.TallyI = New System.Windows.Forms.TabPage()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.optExeTallyI = New System.Windows.Forms.RadioButton()
        Me.optSetTallyI = New System.Windows.Forms.RadioButton()
        Me.Display5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime5 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numDisplayTime5 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone5 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink5 = New System.Windows.Forms.RadioButton()
        Me.Display6 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime6 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numDisplayTime6 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone6 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink6 = New System.Windows.Forms.RadioButton()
        Me.Display7 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime7 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numDisplayTime7 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone7 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink7 = New System.Windows.Forms.RadioButton()
        Me.Display8 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.optDisplayTime8 = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.numDisplayTime8 = New System.Windows.Forms.NumericUpDown()
        Me.optDisplayNone8 = New System.Windows.Forms.RadioButton()
        Me.optDisplayBlink8 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbExcA = New System.Windows.Forms.ComboBox()
        Me.cmbExcB = New System.Windows.Forms.ComboBox()
        Me.cmbExcC = New System.Windows.Forms.ComboBox()
        Me.cmbExcD = New System.Windows.Forms.ComboBox()
        Me.cmbExcE = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numNonOperation = New System.Windows.Forms.NumericUpDown()
        Me.GrpOn = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbExcI = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbExcH = New System.Windows.Forms.ComboBox()
        Me.cmbExcG = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbExcF = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numNonOperation1 = New System.Windows.Forms.NumericUpDown()
        Me.tabButton.SuspendLayout()
        Me.FrontA.SuspendLayout()
        Me.grpFlashTimeCommandA.SuspendLayout()
        CType(Me.numTimeA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.FrontB.SuspendLayout()
        Me.grpFlashTimeCommandB.SuspendLayout()
        CType(Me.numTimeB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.FrontC.SuspendLayout()
        Me.grpFlashTimeCommandC.SuspendLayout()
        CType(Me.numTimeC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.FrontD.SuspendLayout()
        Me.grpFlashTimeCommandD.SuspendLayout()
        CType(Me.numTimeD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.FrontE.SuspendLayout()
        Me.grpFlashTimeCommandE.SuspendLayout()
        CType(Me.numTimeE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox49.SuspendLayout()
        Me.FrontF.SuspendLayout()
        Me.grpCommandTallyCommandF.SuspendLayout()
        Me.grpFlashTimeCommandF.SuspendLayout()
        CType(Me.numTimeF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontG.SuspendLayout()
        Me.grpCommandTallyCommandG.SuspendLayout()
        Me.grpFlashTimeCommandG.SuspendLayout()
        CType(Me.numTimeG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontH.SuspendLayout()
        Me.grpCommandTallyCommandH.SuspendLayout()
        Me.grpFlashTimeCommandH.SuspendLayout()
        CType(Me.numTimeH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrontI.SuspendLayout()
        Me.grpCommandTallyCommandI.SuspendLayout()
        Me.grpFlashTimeCommandI.SuspendLayout()
        CType(Me.numTimeI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display1.SuspendLayout()
        Me.grpFlashTimeDisplayPower1.SuspendLayout()
        CType(Me.numDisplayTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display2.SuspendLayout()
        Me.grpFlashTimeDisplayPower2.SuspendLayout()
        CType(Me.numDisplayTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display3.SuspendLayout()
        Me.grpFlashTimeDisplayPower3.SuspendLayout()
        CType(Me.numDisplayTime3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display4.SuspendLayout()
        Me.grpFlashTimeDisplayPower4.SuspendLayout()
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
        Me.Display5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numDisplayTime5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numDisplayTime6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display7.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.numDisplayTime7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Display8.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.numDisplayTime8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNonOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOn.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.numNonOperation1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabButton
        '
        Me.tabButton.Controls.Add(Me.FrontA)
        Me.tabButton.Controls.Add(Me.FrontB)
        Me.tabButton.Controls.Add(Me.FrontC)
        Me.tabButton.Controls.Add(Me.FrontD)
        Me.tabButton.Controls.Add(Me.FrontE)
        Me.tabButton.Controls.Add(Me.FrontF)
        Me.tabButton.Controls.Add(Me.FrontG)
        Me.tabButton.Controls.Add(Me.FrontH)
        Me.tabButton.Controls.Add(Me.FrontI)
        Me.tabButton.Controls.Add(Me.Display1)
        Me.tabButton.Controls.Add(Me.Display2)
        Me.tabButton.Controls.Add(Me.Display3)
        Me.tabButton.Controls.Add(Me.Display4)
        Me.tabButton.Controls.Add(Me.TallyA)
        Me.tabButton.Controls.Add(Me.TallyB)
        Me.tabButton.Controls.Add(Me.TallyC)
        Me.tabButton.Controls.Add(Me.TallyD)
        Me.tabButton.Controls.Add(Me.TallyE)
        Me.tabButton.Controls.Add(Me.TallyF)
        Me.tabButton.Controls.Add(Me.TallyG)
        Me.tabButton.Controls.Add(Me.TallyH)
        Me.tabButton.Controls.Add(Me.TallyI)
        Me.tabButton.Controls.Add(Me.Display5)
        Me.tabButton.Controls.Add(Me.Display6)
        Me.tabButton.Controls.Add(Me.Display7)
        Me.tabButton.Controls.Add(Me.Display8)
        resources.ApplyResources(Me.tabButton, "tabButton")
        Me.tabButton.Name = "tabButton"
        Me.tabButton.SelectedIndex = 0
        Me.tabButton.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'FrontA
        '
        Me.FrontA.Controls.Add(Me.grpFlashTimeCommandA)
        Me.FrontA.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.FrontA, "FrontA")
        Me.FrontA.Name = "FrontA"
        Me.FrontA.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandA
        '
        Me.grpFlashTimeCommandA.Controls.Add(Me.optBlinkTimeA)
        Me.grpFlashTimeCommandA.Controls.Add(Me.Label5)
        Me.grpFlashTimeCommandA.Controls.Add(Me.numTimeA)
        Me.grpFlashTimeCommandA.Controls.Add(Me.optNoneA)
        Me.grpFlashTimeCommandA.Controls.Add(Me.optBlinkA)
        resources.ApplyResources(Me.grpFlashTimeCommandA, "grpFlashTimeCommandA")
        Me.grpFlashTimeCommandA.Name = "grpFlashTimeCommandA"
        Me.grpFlashTimeCommandA.TabStop = False
        '
        'optBlinkTimeA
        '
        resources.ApplyResources(Me.optBlinkTimeA, "optBlinkTimeA")
        Me.optBlinkTimeA.Name = "optBlinkTimeA"
        Me.optBlinkTimeA.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label5, "Label5")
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
        Me.FrontB.Controls.Add(Me.grpFlashTimeCommandB)
        Me.FrontB.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.FrontB, "FrontB")
        Me.FrontB.Name = "FrontB"
        Me.FrontB.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandB
        '
        Me.grpFlashTimeCommandB.Controls.Add(Me.optBlinkTimeB)
        Me.grpFlashTimeCommandB.Controls.Add(Me.Label6)
        Me.grpFlashTimeCommandB.Controls.Add(Me.numTimeB)
        Me.grpFlashTimeCommandB.Controls.Add(Me.optNoneB)
        Me.grpFlashTimeCommandB.Controls.Add(Me.optBlinkB)
        resources.ApplyResources(Me.grpFlashTimeCommandB, "grpFlashTimeCommandB")
        Me.grpFlashTimeCommandB.Name = "grpFlashTimeCommandB"
        Me.grpFlashTimeCommandB.TabStop = False
        '
        'optBlinkTimeB
        '
        resources.ApplyResources(Me.optBlinkTimeB, "optBlinkTimeB")
        Me.optBlinkTimeB.Name = "optBlinkTimeB"
        Me.optBlinkTimeB.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label6, "Label6")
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
        Me.FrontC.Controls.Add(Me.grpFlashTimeCommandC)
        Me.FrontC.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.FrontC, "FrontC")
        Me.FrontC.Name = "FrontC"
        Me.FrontC.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandC
        '
        Me.grpFlashTimeCommandC.Controls.Add(Me.optBlinkTimeC)
        Me.grpFlashTimeCommandC.Controls.Add(Me.Label2)
        Me.grpFlashTimeCommandC.Controls.Add(Me.numTimeC)
        Me.grpFlashTimeCommandC.Controls.Add(Me.optNoneC)
        Me.grpFlashTimeCommandC.Controls.Add(Me.optBlinkC)
        resources.ApplyResources(Me.grpFlashTimeCommandC, "grpFlashTimeCommandC")
        Me.grpFlashTimeCommandC.Name = "grpFlashTimeCommandC"
        Me.grpFlashTimeCommandC.TabStop = False
        '
        'optBlinkTimeC
        '
        resources.ApplyResources(Me.optBlinkTimeC, "optBlinkTimeC")
        Me.optBlinkTimeC.Name = "optBlinkTimeC"
        Me.optBlinkTimeC.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label2, "Label2")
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
        Me.FrontD.Controls.Add(Me.grpFlashTimeCommandD)
        Me.FrontD.Controls.Add(Me.GroupBox12)
        resources.ApplyResources(Me.FrontD, "FrontD")
        Me.FrontD.Name = "FrontD"
        Me.FrontD.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandD
        '
        Me.grpFlashTimeCommandD.Controls.Add(Me.optBlinkTimeD)
        Me.grpFlashTimeCommandD.Controls.Add(Me.Label3)
        Me.grpFlashTimeCommandD.Controls.Add(Me.numTimeD)
        Me.grpFlashTimeCommandD.Controls.Add(Me.optNoneD)
        Me.grpFlashTimeCommandD.Controls.Add(Me.optBlinkD)
        resources.ApplyResources(Me.grpFlashTimeCommandD, "grpFlashTimeCommandD")
        Me.grpFlashTimeCommandD.Name = "grpFlashTimeCommandD"
        Me.grpFlashTimeCommandD.TabStop = False
        '
        'optBlinkTimeD
        '
        resources.ApplyResources(Me.optBlinkTimeD, "optBlinkTimeD")
        Me.optBlinkTimeD.Name = "optBlinkTimeD"
        Me.optBlinkTimeD.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label3, "Label3")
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
        Me.FrontE.Controls.Add(Me.grpFlashTimeCommandE)
        Me.FrontE.Controls.Add(Me.GroupBox49)
        resources.ApplyResources(Me.FrontE, "FrontE")
        Me.FrontE.Name = "FrontE"
        Me.FrontE.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandE
        '
        Me.grpFlashTimeCommandE.Controls.Add(Me.optBlinkTimeE)
        Me.grpFlashTimeCommandE.Controls.Add(Me.Label55)
        Me.grpFlashTimeCommandE.Controls.Add(Me.numTimeE)
        Me.grpFlashTimeCommandE.Controls.Add(Me.optNoneE)
        Me.grpFlashTimeCommandE.Controls.Add(Me.optBlinkE)
        resources.ApplyResources(Me.grpFlashTimeCommandE, "grpFlashTimeCommandE")
        Me.grpFlashTimeCommandE.Name = "grpFlashTimeCommandE"
        Me.grpFlashTimeCommandE.TabStop = False
        '
        'optBlinkTimeE
        '
        resources.ApplyResources(Me.optBlinkTimeE, "optBlinkTimeE")
        Me.optBlinkTimeE.Name = "optBlinkTimeE"
        Me.optBlinkTimeE.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label55, "Label55")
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
        Me.FrontF.Controls.Add(Me.grpCommandTallyCommandF)
        Me.FrontF.Controls.Add(Me.grpFlashTimeCommandF)
        resources.ApplyResources(Me.FrontF, "FrontF")
        Me.FrontF.Name = "FrontF"
        Me.FrontF.UseVisualStyleBackColor = True
        '
        'grpCommandTallyCommandF
        '
        Me.grpCommandTallyCommandF.Controls.Add(Me.optExeF)
        Me.grpCommandTallyCommandF.Controls.Add(Me.optSetF)
        resources.ApplyResources(Me.grpCommandTallyCommandF, "grpCommandTallyCommandF")
        Me.grpCommandTallyCommandF.Name = "grpCommandTallyCommandF"
        Me.grpCommandTallyCommandF.TabStop = False
        '
        'optExeF
        '
        resources.ApplyResources(Me.optExeF, "optExeF")
        Me.optExeF.Name = "optExeF"
        Me.optExeF.UseVisualStyleBackColor = True
        '
        'optSetF
        '
        Me.optSetF.Checked = True
        resources.ApplyResources(Me.optSetF, "optSetF")
        Me.optSetF.Name = "optSetF"
        Me.optSetF.TabStop = True
        Me.optSetF.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandF
        '
        Me.grpFlashTimeCommandF.Controls.Add(Me.optBlinkTimeF)
        Me.grpFlashTimeCommandF.Controls.Add(Me.Label17)
        Me.grpFlashTimeCommandF.Controls.Add(Me.numTimeF)
        Me.grpFlashTimeCommandF.Controls.Add(Me.optNoneF)
        Me.grpFlashTimeCommandF.Controls.Add(Me.optBlinkF)
        resources.ApplyResources(Me.grpFlashTimeCommandF, "grpFlashTimeCommandF")
        Me.grpFlashTimeCommandF.Name = "grpFlashTimeCommandF"
        Me.grpFlashTimeCommandF.TabStop = False
        '
        'optBlinkTimeF
        '
        resources.ApplyResources(Me.optBlinkTimeF, "optBlinkTimeF")
        Me.optBlinkTimeF.Name = "optBlinkTimeF"
        Me.optBlinkTimeF.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label17, "Label17")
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
        Me.FrontG.Controls.Add(Me.grpCommandTallyCommandG)
        Me.FrontG.Controls.Add(Me.grpFlashTimeCommandG)
        resources.ApplyResources(Me.FrontG, "FrontG")
        Me.FrontG.Name = "FrontG"
        Me.FrontG.UseVisualStyleBackColor = True
        '
        'grpCommandTallyCommandG
        '
        Me.grpCommandTallyCommandG.Controls.Add(Me.optExeG)
        Me.grpCommandTallyCommandG.Controls.Add(Me.optSetG)
        resources.ApplyResources(Me.grpCommandTallyCommandG, "grpCommandTallyCommandG")
        Me.grpCommandTallyCommandG.Name = "grpCommandTallyCommandG"
        Me.grpCommandTallyCommandG.TabStop = False
        '
        'optExeG
        '
        resources.ApplyResources(Me.optExeG, "optExeG")
        Me.optExeG.Name = "optExeG"
        Me.optExeG.UseVisualStyleBackColor = True
        '
        'optSetG
        '
        Me.optSetG.Checked = True
        resources.ApplyResources(Me.optSetG, "optSetG")
        Me.optSetG.Name = "optSetG"
        Me.optSetG.TabStop = True
        Me.optSetG.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandG
        '
        Me.grpFlashTimeCommandG.Controls.Add(Me.optBlinkTimeG)
        Me.grpFlashTimeCommandG.Controls.Add(Me.Label18)
        Me.grpFlashTimeCommandG.Controls.Add(Me.numTimeG)
        Me.grpFlashTimeCommandG.Controls.Add(Me.optNoneG)
        Me.grpFlashTimeCommandG.Controls.Add(Me.optBlinkG)
        resources.ApplyResources(Me.grpFlashTimeCommandG, "grpFlashTimeCommandG")
        Me.grpFlashTimeCommandG.Name = "grpFlashTimeCommandG"
        Me.grpFlashTimeCommandG.TabStop = False
        '
        'optBlinkTimeG
        '
        resources.ApplyResources(Me.optBlinkTimeG, "optBlinkTimeG")
        Me.optBlinkTimeG.Name = "optBlinkTimeG"
        Me.optBlinkTimeG.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label18, "Label18")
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
        Me.FrontH.Controls.Add(Me.grpCommandTallyCommandH)
        Me.FrontH.Controls.Add(Me.grpFlashTimeCommandH)
        resources.ApplyResources(Me.FrontH, "FrontH")
        Me.FrontH.Name = "FrontH"
        Me.FrontH.UseVisualStyleBackColor = True
        '
        'grpCommandTallyCommandH
        '
        Me.grpCommandTallyCommandH.Controls.Add(Me.optExeH)
        Me.grpCommandTallyCommandH.Controls.Add(Me.optSetH)
        resources.ApplyResources(Me.grpCommandTallyCommandH, "grpCommandTallyCommandH")
        Me.grpCommandTallyCommandH.Name = "grpCommandTallyCommandH"
        Me.grpCommandTallyCommandH.TabStop = False
        '
        'optExeH
        '
        resources.ApplyResources(Me.optExeH, "optExeH")
        Me.optExeH.Name = "optExeH"
        Me.optExeH.UseVisualStyleBackColor = True
        '
        'optSetH
        '
        Me.optSetH.Checked = True
        resources.ApplyResources(Me.optSetH, "optSetH")
        Me.optSetH.Name = "optSetH"
        Me.optSetH.TabStop = True
        Me.optSetH.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandH
        '
        Me.grpFlashTimeCommandH.Controls.Add(Me.optBlinkTimeH)
        Me.grpFlashTimeCommandH.Controls.Add(Me.Label19)
        Me.grpFlashTimeCommandH.Controls.Add(Me.numTimeH)
        Me.grpFlashTimeCommandH.Controls.Add(Me.optNoneH)
        Me.grpFlashTimeCommandH.Controls.Add(Me.optBlinkH)
        resources.ApplyResources(Me.grpFlashTimeCommandH, "grpFlashTimeCommandH")
        Me.grpFlashTimeCommandH.Name = "grpFlashTimeCommandH"
        Me.grpFlashTimeCommandH.TabStop = False
        '
        'optBlinkTimeH
        '
        resources.ApplyResources(Me.optBlinkTimeH, "optBlinkTimeH")
        Me.optBlinkTimeH.Name = "optBlinkTimeH"
        Me.optBlinkTimeH.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label19, "Label19")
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
        Me.FrontI.Controls.Add(Me.grpCommandTallyCommandI)
        Me.FrontI.Controls.Add(Me.grpFlashTimeCommandI)
        resources.ApplyResources(Me.FrontI, "FrontI")
        Me.FrontI.Name = "FrontI"
        Me.FrontI.UseVisualStyleBackColor = True
        '
        'grpCommandTallyCommandI
        '
        Me.grpCommandTallyCommandI.Controls.Add(Me.optExeI)
        Me.grpCommandTallyCommandI.Controls.Add(Me.optSetI)
        resources.ApplyResources(Me.grpCommandTallyCommandI, "grpCommandTallyCommandI")
        Me.grpCommandTallyCommandI.Name = "grpCommandTallyCommandI"
        Me.grpCommandTallyCommandI.TabStop = False
        '
        'optExeI
        '
        resources.ApplyResources(Me.optExeI, "optExeI")
        Me.optExeI.Name = "optExeI"
        Me.optExeI.UseVisualStyleBackColor = True
        '
        'optSetI
        '
        Me.optSetI.Checked = True
        resources.ApplyResources(Me.optSetI, "optSetI")
        Me.optSetI.Name = "optSetI"
        Me.optSetI.TabStop = True
        Me.optSetI.UseVisualStyleBackColor = True
        '
        'grpFlashTimeCommandI
        '
        Me.grpFlashTimeCommandI.Controls.Add(Me.optBlinkTimeI)
        Me.grpFlashTimeCommandI.Controls.Add(Me.Label20)
        Me.grpFlashTimeCommandI.Controls.Add(Me.numTimeI)
        Me.grpFlashTimeCommandI.Controls.Add(Me.optNoneI)
        Me.grpFlashTimeCommandI.Controls.Add(Me.optBlinkI)
        resources.ApplyResources(Me.grpFlashTimeCommandI, "grpFlashTimeCommandI")
        Me.grpFlashTimeCommandI.Name = "grpFlashTimeCommandI"
        Me.grpFlashTimeCommandI.TabStop = False
        '
        'optBlinkTimeI
        '
        resources.ApplyResources(Me.optBlinkTimeI, "optBlinkTimeI")
        Me.optBlinkTimeI.Name = "optBlinkTimeI"
        Me.optBlinkTimeI.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label20, "Label20")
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
        Me.Display1.Controls.Add(Me.grpFlashTimeDisplayPower1)
        resources.ApplyResources(Me.Display1, "Display1")
        Me.Display1.Name = "Display1"
        Me.Display1.UseVisualStyleBackColor = True
        '
        'grpFlashTimeDisplayPower1
        '
        Me.grpFlashTimeDisplayPower1.Controls.Add(Me.optDisplayTime1)
        Me.grpFlashTimeDisplayPower1.Controls.Add(Me.Label1)
        Me.grpFlashTimeDisplayPower1.Controls.Add(Me.numDisplayTime1)
        Me.grpFlashTimeDisplayPower1.Controls.Add(Me.optDisplayNone1)
        Me.grpFlashTimeDisplayPower1.Controls.Add(Me.optDisplayBlink1)
        resources.ApplyResources(Me.grpFlashTimeDisplayPower1, "grpFlashTimeDisplayPower1")
        Me.grpFlashTimeDisplayPower1.Name = "grpFlashTimeDisplayPower1"
        Me.grpFlashTimeDisplayPower1.TabStop = False
        '
        'optDisplayTime1
        '
        resources.ApplyResources(Me.optDisplayTime1, "optDisplayTime1")
        Me.optDisplayTime1.Name = "optDisplayTime1"
        Me.optDisplayTime1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label1, "Label1")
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
        Me.Display2.Controls.Add(Me.grpFlashTimeDisplayPower2)
        resources.ApplyResources(Me.Display2, "Display2")
        Me.Display2.Name = "Display2"
        Me.Display2.UseVisualStyleBackColor = True
        '
        'grpFlashTimeDisplayPower2
        '
        Me.grpFlashTimeDisplayPower2.Controls.Add(Me.optDisplayTime2)
        Me.grpFlashTimeDisplayPower2.Controls.Add(Me.Label21)
        Me.grpFlashTimeDisplayPower2.Controls.Add(Me.numDisplayTime2)
        Me.grpFlashTimeDisplayPower2.Controls.Add(Me.optDisplayNone2)
        Me.grpFlashTimeDisplayPower2.Controls.Add(Me.optDisplayBlink2)
        resources.ApplyResources(Me.grpFlashTimeDisplayPower2, "grpFlashTimeDisplayPower2")
        Me.grpFlashTimeDisplayPower2.Name = "grpFlashTimeDisplayPower2"
        Me.grpFlashTimeDisplayPower2.TabStop = False
        '
        'optDisplayTime2
        '
        resources.ApplyResources(Me.optDisplayTime2, "optDisplayTime2")
        Me.optDisplayTime2.Name = "optDisplayTime2"
        Me.optDisplayTime2.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label21, "Label21")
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
        Me.Display3.Controls.Add(Me.grpFlashTimeDisplayPower3)
        resources.ApplyResources(Me.Display3, "Display3")
        Me.Display3.Name = "Display3"
        Me.Display3.UseVisualStyleBackColor = True
        '
        'grpFlashTimeDisplayPower3
        '
        Me.grpFlashTimeDisplayPower3.Controls.Add(Me.optDisplayTime3)
        Me.grpFlashTimeDisplayPower3.Controls.Add(Me.Label22)
        Me.grpFlashTimeDisplayPower3.Controls.Add(Me.numDisplayTime3)
        Me.grpFlashTimeDisplayPower3.Controls.Add(Me.optDisplayNone3)
        Me.grpFlashTimeDisplayPower3.Controls.Add(Me.optDisplayBlink3)
        resources.ApplyResources(Me.grpFlashTimeDisplayPower3, "grpFlashTimeDisplayPower3")
        Me.grpFlashTimeDisplayPower3.Name = "grpFlashTimeDisplayPower3"
        Me.grpFlashTimeDisplayPower3.TabStop = False
        '
        'optDisplayTime3
        '
        resources.ApplyResources(Me.optDisplayTime3, "optDisplayTime3")
        Me.optDisplayTime3.Name = "optDisplayTime3"
        Me.optDisplayTime3.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label22, "Label22")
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
        Me.Display4.Controls.Add(Me.grpFlashTimeDisplayPower4)
        resources.ApplyResources(Me.Display4, "Display4")
        Me.Display4.Name = "Display4"
        Me.Display4.UseVisualStyleBackColor = True
        '
        'grpFlashTimeDisplayPower4
        '
        Me.grpFlashTimeDisplayPower4.Controls.Add(Me.optDisplayTime4)
        Me.grpFlashTimeDisplayPower4.Controls.Add(Me.Label23)
        Me.grpFlashTimeDisplayPower4.Controls.Add(Me.numDisplayTime4)
        Me.grpFlashTimeDisplayPower4.Controls.Add(Me.optDisplayNone4)
        Me.grpFlashTimeDisplayPower4.Controls.Add(Me.optDisplayBlink4)
        resources.ApplyResources(Me.grpFlashTimeDisplayPower4, "grpFlashTimeDisplayPower4")
        Me.grpFlashTimeDisplayPower4.Name = "grpFlashTimeDisplayPower4"
        Me.grpFlashTimeDisplayPower4.TabStop = False
        '
        'optDisplayTime4
        '
        resources.ApplyResources(Me.optDisplayTime4, "optDisplayTime4")
        Me.optDisplayTime4.Name = "optDisplayTime4"
        Me.optDisplayTime4.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label23, "Label23")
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
        'Display5
        '
        Me.Display5.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.Display5, "Display5")
        Me.Display5.Name = "Display5"
        Me.Display5.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optDisplayTime5)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.numDisplayTime5)
        Me.GroupBox1.Controls.Add(Me.optDisplayNone5)
        Me.GroupBox1.Controls.Add(Me.optDisplayBlink5)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'optDisplayTime5
        '
        resources.ApplyResources(Me.optDisplayTime5, "optDisplayTime5")
        Me.optDisplayTime5.Name = "optDisplayTime5"
        Me.optDisplayTime5.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'numDisplayTime5
        '
        resources.ApplyResources(Me.numDisplayTime5, "numDisplayTime5")
        Me.numDisplayTime5.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime5.Name = "numDisplayTime5"
        Me.numDisplayTime5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone5
        '
        resources.ApplyResources(Me.optDisplayNone5, "optDisplayNone5")
        Me.optDisplayNone5.Name = "optDisplayNone5"
        Me.optDisplayNone5.UseVisualStyleBackColor = True
        '
        'optDisplayBlink5
        '
        resources.ApplyResources(Me.optDisplayBlink5, "optDisplayBlink5")
        Me.optDisplayBlink5.Checked = True
        Me.optDisplayBlink5.Name = "optDisplayBlink5"
        Me.optDisplayBlink5.TabStop = True
        Me.optDisplayBlink5.UseVisualStyleBackColor = True
        '
        'Display6
        '
        Me.Display6.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.Display6, "Display6")
        Me.Display6.Name = "Display6"
        Me.Display6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.optDisplayTime6)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.numDisplayTime6)
        Me.GroupBox6.Controls.Add(Me.optDisplayNone6)
        Me.GroupBox6.Controls.Add(Me.optDisplayBlink6)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'optDisplayTime6
        '
        resources.ApplyResources(Me.optDisplayTime6, "optDisplayTime6")
        Me.optDisplayTime6.Name = "optDisplayTime6"
        Me.optDisplayTime6.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'numDisplayTime6
        '
        resources.ApplyResources(Me.numDisplayTime6, "numDisplayTime6")
        Me.numDisplayTime6.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime6.Name = "numDisplayTime6"
        Me.numDisplayTime6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone6
        '
        resources.ApplyResources(Me.optDisplayNone6, "optDisplayNone6")
        Me.optDisplayNone6.Name = "optDisplayNone6"
        Me.optDisplayNone6.UseVisualStyleBackColor = True
        '
        'optDisplayBlink6
        '
        resources.ApplyResources(Me.optDisplayBlink6, "optDisplayBlink6")
        Me.optDisplayBlink6.Checked = True
        Me.optDisplayBlink6.Name = "optDisplayBlink6"
        Me.optDisplayBlink6.TabStop = True
        Me.optDisplayBlink6.UseVisualStyleBackColor = True
        '
        'Display7
        '
        Me.Display7.Controls.Add(Me.GroupBox14)
        resources.ApplyResources(Me.Display7, "Display7")
        Me.Display7.Name = "Display7"
        Me.Display7.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.optDisplayTime7)
        Me.GroupBox14.Controls.Add(Me.Label28)
        Me.GroupBox14.Controls.Add(Me.numDisplayTime7)
        Me.GroupBox14.Controls.Add(Me.optDisplayNone7)
        Me.GroupBox14.Controls.Add(Me.optDisplayBlink7)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'optDisplayTime7
        '
        resources.ApplyResources(Me.optDisplayTime7, "optDisplayTime7")
        Me.optDisplayTime7.Name = "optDisplayTime7"
        Me.optDisplayTime7.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'numDisplayTime7
        '
        resources.ApplyResources(Me.numDisplayTime7, "numDisplayTime7")
        Me.numDisplayTime7.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime7.Name = "numDisplayTime7"
        Me.numDisplayTime7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone7
        '
        resources.ApplyResources(Me.optDisplayNone7, "optDisplayNone7")
        Me.optDisplayNone7.Name = "optDisplayNone7"
        Me.optDisplayNone7.UseVisualStyleBackColor = True
        '
        'optDisplayBlink7
        '
        resources.ApplyResources(Me.optDisplayBlink7, "optDisplayBlink7")
        Me.optDisplayBlink7.Checked = True
        Me.optDisplayBlink7.Name = "optDisplayBlink7"
        Me.optDisplayBlink7.TabStop = True
        Me.optDisplayBlink7.UseVisualStyleBackColor = True
        '
        'Display8
        '
        Me.Display8.Controls.Add(Me.GroupBox16)
        resources.ApplyResources(Me.Display8, "Display8")
        Me.Display8.Name = "Display8"
        Me.Display8.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.optDisplayTime8)
        Me.GroupBox16.Controls.Add(Me.Label29)
        Me.GroupBox16.Controls.Add(Me.numDisplayTime8)
        Me.GroupBox16.Controls.Add(Me.optDisplayNone8)
        Me.GroupBox16.Controls.Add(Me.optDisplayBlink8)
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'optDisplayTime8
        '
        resources.ApplyResources(Me.optDisplayTime8, "optDisplayTime8")
        Me.optDisplayTime8.Name = "optDisplayTime8"
        Me.optDisplayTime8.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'numDisplayTime8
        '
        resources.ApplyResources(Me.numDisplayTime8, "numDisplayTime8")
        Me.numDisplayTime8.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDisplayTime8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDisplayTime8.Name = "numDisplayTime8"
        Me.numDisplayTime8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optDisplayNone8
        '
        resources.ApplyResources(Me.optDisplayNone8, "optDisplayNone8")
        Me.optDisplayNone8.Name = "optDisplayNone8"
        Me.optDisplayNone8.UseVisualStyleBackColor = True
        '
        'optDisplayBlink8
        '
        resources.ApplyResources(Me.optDisplayBlink8, "optDisplayBlink8")
        Me.optDisplayBlink8.Checked = True
        Me.optDisplayBlink8.Name = "optDisplayBlink8"
        Me.optDisplayBlink8.TabStop = True
        Me.optDisplayBlink8.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbExcA
        '
        Me.cmbExcA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcA.FormattingEnabled = True
        Me.cmbExcA.Items.AddRange(New Object() {resources.GetString("cmbExcA.Items"), resources.GetString("cmbExcA.Items1"), resources.GetString("cmbExcA.Items2")})
        resources.ApplyResources(Me.cmbExcA, "cmbExcA")
        Me.cmbExcA.Name = "cmbExcA"
        '
        'cmbExcB
        '
        Me.cmbExcB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcB.FormattingEnabled = True
        Me.cmbExcB.Items.AddRange(New Object() {resources.GetString("cmbExcB.Items"), resources.GetString("cmbExcB.Items1"), resources.GetString("cmbExcB.Items2")})
        resources.ApplyResources(Me.cmbExcB, "cmbExcB")
        Me.cmbExcB.Name = "cmbExcB"
        '
        'cmbExcC
        '
        Me.cmbExcC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcC.FormattingEnabled = True
        Me.cmbExcC.Items.AddRange(New Object() {resources.GetString("cmbExcC.Items"), resources.GetString("cmbExcC.Items1"), resources.GetString("cmbExcC.Items2")})
        resources.ApplyResources(Me.cmbExcC, "cmbExcC")
        Me.cmbExcC.Name = "cmbExcC"
        '
        'cmbExcD
        '
        Me.cmbExcD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcD.FormattingEnabled = True
        Me.cmbExcD.Items.AddRange(New Object() {resources.GetString("cmbExcD.Items"), resources.GetString("cmbExcD.Items1"), resources.GetString("cmbExcD.Items2")})
        resources.ApplyResources(Me.cmbExcD, "cmbExcD")
        Me.cmbExcD.Name = "cmbExcD"
        '
        'cmbExcE
        '
        Me.cmbExcE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcE.FormattingEnabled = True
        Me.cmbExcE.Items.AddRange(New Object() {resources.GetString("cmbExcE.Items"), resources.GetString("cmbExcE.Items1"), resources.GetString("cmbExcE.Items2")})
        resources.ApplyResources(Me.cmbExcE, "cmbExcE")
        Me.cmbExcE.Name = "cmbExcE"
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.Label13.UseMnemonic = False
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'numNonOperation
        '
        resources.ApplyResources(Me.numNonOperation, "numNonOperation")
        Me.numNonOperation.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numNonOperation.Name = "numNonOperation"
        '
        'GrpOn
        '
        Me.GrpOn.Controls.Add(Me.Label12)
        Me.GrpOn.Controls.Add(Me.cmbExcI)
        Me.GrpOn.Controls.Add(Me.Label15)
        Me.GrpOn.Controls.Add(Me.Label16)
        Me.GrpOn.Controls.Add(Me.cmbExcH)
        Me.GrpOn.Controls.Add(Me.cmbExcG)
        Me.GrpOn.Controls.Add(Me.Label11)
        Me.GrpOn.Controls.Add(Me.cmbExcF)
        Me.GrpOn.Controls.Add(Me.Label10)
        Me.GrpOn.Controls.Add(Me.Label9)
        Me.GrpOn.Controls.Add(Me.Label8)
        Me.GrpOn.Controls.Add(Me.Label7)
        Me.GrpOn.Controls.Add(Me.cmbExcA)
        Me.GrpOn.Controls.Add(Me.cmbExcE)
        Me.GrpOn.Controls.Add(Me.cmbExcD)
        Me.GrpOn.Controls.Add(Me.cmbExcC)
        Me.GrpOn.Controls.Add(Me.cmbExcB)
        Me.GrpOn.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.GrpOn, "GrpOn")
        Me.GrpOn.Name = "GrpOn"
        Me.GrpOn.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'cmbExcI
        '
        Me.cmbExcI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcI.FormattingEnabled = True
        Me.cmbExcI.Items.AddRange(New Object() {resources.GetString("cmbExcI.Items"), resources.GetString("cmbExcI.Items1"), resources.GetString("cmbExcI.Items2")})
        resources.ApplyResources(Me.cmbExcI, "cmbExcI")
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
        Me.cmbExcH.FormattingEnabled = True
        Me.cmbExcH.Items.AddRange(New Object() {resources.GetString("cmbExcH.Items"), resources.GetString("cmbExcH.Items1"), resources.GetString("cmbExcH.Items2")})
        resources.ApplyResources(Me.cmbExcH, "cmbExcH")
        Me.cmbExcH.Name = "cmbExcH"
        '
        'cmbExcG
        '
        Me.cmbExcG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcG.FormattingEnabled = True
        Me.cmbExcG.Items.AddRange(New Object() {resources.GetString("cmbExcG.Items"), resources.GetString("cmbExcG.Items1"), resources.GetString("cmbExcG.Items2")})
        resources.ApplyResources(Me.cmbExcG, "cmbExcG")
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
        Me.cmbExcF.FormattingEnabled = True
        Me.cmbExcF.Items.AddRange(New Object() {resources.GetString("cmbExcF.Items"), resources.GetString("cmbExcF.Items1"), resources.GetString("cmbExcF.Items2")})
        resources.ApplyResources(Me.cmbExcF, "cmbExcF")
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
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'numNonOperation1
        '
        resources.ApplyResources(Me.numNonOperation1, "numNonOperation1")
        Me.numNonOperation1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numNonOperation1.Name = "numNonOperation1"
        '
        'frmCmdTally
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.numNonOperation1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.GrpOn)
        Me.Controls.Add(Me.tabButton)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.numNonOperation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdTally"
        Me.ShowInTaskbar = False
        Me.tabButton.ResumeLayout(False)
        Me.FrontA.ResumeLayout(False)
        Me.grpFlashTimeCommandA.ResumeLayout(False)
        Me.grpFlashTimeCommandA.PerformLayout()
        CType(Me.numTimeA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FrontB.ResumeLayout(False)
        Me.grpFlashTimeCommandB.ResumeLayout(False)
        Me.grpFlashTimeCommandB.PerformLayout()
        CType(Me.numTimeB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.FrontC.ResumeLayout(False)
        Me.grpFlashTimeCommandC.ResumeLayout(False)
        Me.grpFlashTimeCommandC.PerformLayout()
        CType(Me.numTimeC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.FrontD.ResumeLayout(False)
        Me.grpFlashTimeCommandD.ResumeLayout(False)
        Me.grpFlashTimeCommandD.PerformLayout()
        CType(Me.numTimeD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.FrontE.ResumeLayout(False)
        Me.grpFlashTimeCommandE.ResumeLayout(False)
        Me.grpFlashTimeCommandE.PerformLayout()
        CType(Me.numTimeE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.FrontF.ResumeLayout(False)
        Me.grpCommandTallyCommandF.ResumeLayout(False)
        Me.grpFlashTimeCommandF.ResumeLayout(False)
        Me.grpFlashTimeCommandF.PerformLayout()
        CType(Me.numTimeF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontG.ResumeLayout(False)
        Me.grpCommandTallyCommandG.ResumeLayout(False)
        Me.grpFlashTimeCommandG.ResumeLayout(False)
        Me.grpFlashTimeCommandG.PerformLayout()
        CType(Me.numTimeG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontH.ResumeLayout(False)
        Me.grpCommandTallyCommandH.ResumeLayout(False)
        Me.grpFlashTimeCommandH.ResumeLayout(False)
        Me.grpFlashTimeCommandH.PerformLayout()
        CType(Me.numTimeH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrontI.ResumeLayout(False)
        Me.grpCommandTallyCommandI.ResumeLayout(False)
        Me.grpFlashTimeCommandI.ResumeLayout(False)
        Me.grpFlashTimeCommandI.PerformLayout()
        CType(Me.numTimeI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display1.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower1.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower1.PerformLayout()
        CType(Me.numDisplayTime1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display2.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower2.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower2.PerformLayout()
        CType(Me.numDisplayTime2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display3.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower3.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower3.PerformLayout()
        CType(Me.numDisplayTime3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display4.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower4.ResumeLayout(False)
        Me.grpFlashTimeDisplayPower4.PerformLayout()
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
        Me.Display5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numDisplayTime5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numDisplayTime6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display7.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.numDisplayTime7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Display8.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.numDisplayTime8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNonOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOn.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.numNonOperation1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
