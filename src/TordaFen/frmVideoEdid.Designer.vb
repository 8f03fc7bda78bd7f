Namespace TordaFen
Partial Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEdid))
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label123 = New System.Windows.Forms.Label
        Me.NumericUpDown70 = New System.Windows.Forms.NumericUpDown
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.Label124 = New System.Windows.Forms.Label
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.Label126 = New System.Windows.Forms.Label
        Me.NumericUpDown71 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown72 = New System.Windows.Forms.NumericUpDown
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.NumericUpDown73 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown74 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown75 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown76 = New System.Windows.Forms.NumericUpDown
        Me.Label132 = New System.Windows.Forms.Label
        Me.NumericUpDown77 = New System.Windows.Forms.NumericUpDown
        Me.Label133 = New System.Windows.Forms.Label
        Me.NumericUpDown78 = New System.Windows.Forms.NumericUpDown
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.NumericUpDown79 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown80 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown81 = New System.Windows.Forms.NumericUpDown
        Me.Label138 = New System.Windows.Forms.Label
        Me.NumericUpDown82 = New System.Windows.Forms.NumericUpDown
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.NumericUpDown83 = New System.Windows.Forms.NumericUpDown
        Me.Label141 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown84 = New System.Windows.Forms.NumericUpDown
        Me.Label142 = New System.Windows.Forms.Label
        Me.NumericUpDown85 = New System.Windows.Forms.NumericUpDown
        Me.Label143 = New System.Windows.Forms.Label
        Me.NumericUpDown86 = New System.Windows.Forms.NumericUpDown
        Me.Label144 = New System.Windows.Forms.Label
        Me.NumericUpDown87 = New System.Windows.Forms.NumericUpDown
        Me.Label145 = New System.Windows.Forms.Label
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown88 = New System.Windows.Forms.NumericUpDown
        Me.Label146 = New System.Windows.Forms.Label
        Me.NumericUpDown89 = New System.Windows.Forms.NumericUpDown
        Me.Label147 = New System.Windows.Forms.Label
        Me.NumericUpDown90 = New System.Windows.Forms.NumericUpDown
        Me.Label148 = New System.Windows.Forms.Label
        Me.NumericUpDown91 = New System.Windows.Forms.NumericUpDown
        Me.Label149 = New System.Windows.Forms.Label
        Me.tabEDID = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpEDID = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio1 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.cmbFreq17 = New System.Windows.Forms.ComboBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.cmbFreq16 = New System.Windows.Forms.ComboBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.cmbFreq15 = New System.Windows.Forms.ComboBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.cmbFreq14 = New System.Windows.Forms.ComboBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.cmbFreq13 = New System.Windows.Forms.ComboBox
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.cmbFreq12 = New System.Windows.Forms.ComboBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.cmbFreq11 = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.pnlSp1 = New System.Windows.Forms.Panel
        Me.chkSp10_1 = New System.Windows.Forms.CheckBox
        Me.chkSp09_1 = New System.Windows.Forms.CheckBox
        Me.chkSp08_1 = New System.Windows.Forms.CheckBox
        Me.chkSp07_1 = New System.Windows.Forms.CheckBox
        Me.chkSp06_1 = New System.Windows.Forms.CheckBox
        Me.chkSp05_1 = New System.Windows.Forms.CheckBox
        Me.chkSp03_1 = New System.Windows.Forms.CheckBox
        Me.chkSp04_1 = New System.Windows.Forms.CheckBox
        Me.chkSp02_1 = New System.Windows.Forms.CheckBox
        Me.chkSp01_1 = New System.Windows.Forms.CheckBox
        Me.chkSp00_1 = New System.Windows.Forms.CheckBox
        Me.btnReg1 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.numSpeekers1 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID1 = New System.Windows.Forms.ComboBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.cmbAV1 = New System.Windows.Forms.ComboBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.cmbPC1 = New System.Windows.Forms.ComboBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.cmbDeepColor1 = New System.Windows.Forms.ComboBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio2 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.cmbFreq27 = New System.Windows.Forms.ComboBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.cmbFreq26 = New System.Windows.Forms.ComboBox
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.cmbFreq25 = New System.Windows.Forms.ComboBox
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.cmbFreq24 = New System.Windows.Forms.ComboBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.cmbFreq23 = New System.Windows.Forms.ComboBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.cmbFreq22 = New System.Windows.Forms.ComboBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.cmbFreq21 = New System.Windows.Forms.ComboBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.pnlSp2 = New System.Windows.Forms.Panel
        Me.chkSp10_2 = New System.Windows.Forms.CheckBox
        Me.chkSp09_2 = New System.Windows.Forms.CheckBox
        Me.chkSp08_2 = New System.Windows.Forms.CheckBox
        Me.chkSp07_2 = New System.Windows.Forms.CheckBox
        Me.chkSp06_2 = New System.Windows.Forms.CheckBox
        Me.chkSp05_2 = New System.Windows.Forms.CheckBox
        Me.chkSp03_2 = New System.Windows.Forms.CheckBox
        Me.chkSp04_2 = New System.Windows.Forms.CheckBox
        Me.chkSp02_2 = New System.Windows.Forms.CheckBox
        Me.chkSp01_2 = New System.Windows.Forms.CheckBox
        Me.chkSp00_2 = New System.Windows.Forms.CheckBox
        Me.btnReg2 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.numSpeekers2 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID2 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmbAV2 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbPC2 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbDeepColor2 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio3 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.cmbFreq37 = New System.Windows.Forms.ComboBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.cmbFreq36 = New System.Windows.Forms.ComboBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.cmbFreq35 = New System.Windows.Forms.ComboBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.cmbFreq34 = New System.Windows.Forms.ComboBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.cmbFreq33 = New System.Windows.Forms.ComboBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.cmbFreq32 = New System.Windows.Forms.ComboBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.cmbFreq31 = New System.Windows.Forms.ComboBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.pnlSp3 = New System.Windows.Forms.Panel
        Me.chkSp05_3 = New System.Windows.Forms.CheckBox
        Me.chkSp10_3 = New System.Windows.Forms.CheckBox
        Me.chkSp09_3 = New System.Windows.Forms.CheckBox
        Me.chkSp08_3 = New System.Windows.Forms.CheckBox
        Me.chkSp07_3 = New System.Windows.Forms.CheckBox
        Me.chkSp06_3 = New System.Windows.Forms.CheckBox
        Me.chkSp03_3 = New System.Windows.Forms.CheckBox
        Me.chkSp04_3 = New System.Windows.Forms.CheckBox
        Me.chkSp02_3 = New System.Windows.Forms.CheckBox
        Me.chkSp01_3 = New System.Windows.Forms.CheckBox
        Me.chkSp00_3 = New System.Windows.Forms.CheckBox
        Me.btnReg3 = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.numSpeekers3 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID3 = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmbAV3 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmbPC3 = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmbDeepColor3 = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio4 = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.cmbFreq47 = New System.Windows.Forms.ComboBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.cmbFreq46 = New System.Windows.Forms.ComboBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.cmbFreq45 = New System.Windows.Forms.ComboBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.cmbFreq44 = New System.Windows.Forms.ComboBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.cmbFreq43 = New System.Windows.Forms.ComboBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.cmbFreq42 = New System.Windows.Forms.ComboBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.cmbFreq41 = New System.Windows.Forms.ComboBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.pnlSp4 = New System.Windows.Forms.Panel
        Me.chkSp10_4 = New System.Windows.Forms.CheckBox
        Me.chkSp09_4 = New System.Windows.Forms.CheckBox
        Me.chkSp08_4 = New System.Windows.Forms.CheckBox
        Me.chkSp07_4 = New System.Windows.Forms.CheckBox
        Me.chkSp06_4 = New System.Windows.Forms.CheckBox
        Me.chkSp05_4 = New System.Windows.Forms.CheckBox
        Me.chkSp03_4 = New System.Windows.Forms.CheckBox
        Me.chkSp04_4 = New System.Windows.Forms.CheckBox
        Me.chkSp02_4 = New System.Windows.Forms.CheckBox
        Me.chkSp01_4 = New System.Windows.Forms.CheckBox
        Me.chkSp00_4 = New System.Windows.Forms.CheckBox
        Me.btnReg4 = New System.Windows.Forms.Button
        Me.Label54 = New System.Windows.Forms.Label
        Me.numSpeekers4 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID4 = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.cmbAV4 = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.cmbPC4 = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.cmbDeepColor4 = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio5 = New System.Windows.Forms.Button
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.cmbFreq57 = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.cmbFreq56 = New System.Windows.Forms.ComboBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.cmbFreq55 = New System.Windows.Forms.ComboBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.cmbFreq54 = New System.Windows.Forms.ComboBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.cmbFreq53 = New System.Windows.Forms.ComboBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.cmbFreq52 = New System.Windows.Forms.ComboBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.cmbFreq51 = New System.Windows.Forms.ComboBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.pnlSp5 = New System.Windows.Forms.Panel
        Me.chkSp10_5 = New System.Windows.Forms.CheckBox
        Me.chkSp09_5 = New System.Windows.Forms.CheckBox
        Me.chkSp08_5 = New System.Windows.Forms.CheckBox
        Me.chkSp07_5 = New System.Windows.Forms.CheckBox
        Me.chkSp06_5 = New System.Windows.Forms.CheckBox
        Me.chkSp05_5 = New System.Windows.Forms.CheckBox
        Me.chkSp03_5 = New System.Windows.Forms.CheckBox
        Me.chkSp04_5 = New System.Windows.Forms.CheckBox
        Me.chkSp02_5 = New System.Windows.Forms.CheckBox
        Me.chkSp01_5 = New System.Windows.Forms.CheckBox
        Me.chkSp00_5 = New System.Windows.Forms.CheckBox
        Me.btnReg5 = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.numSpeekers5 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID5 = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.cmbAV5 = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.cmbPC5 = New System.Windows.Forms.ComboBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.cmbDeepColor5 = New System.Windows.Forms.ComboBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.cmbPC6 = New System.Windows.Forms.ComboBox
        Me.Label330 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.cmbPC7 = New System.Windows.Forms.ComboBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.cmbPC8 = New System.Windows.Forms.ComboBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.cmbPC9 = New System.Windows.Forms.ComboBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio6 = New System.Windows.Forms.Button
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.cmbFreq67 = New System.Windows.Forms.ComboBox
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.cmbFreq66 = New System.Windows.Forms.ComboBox
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.cmbFreq65 = New System.Windows.Forms.ComboBox
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.cmbFreq64 = New System.Windows.Forms.ComboBox
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.cmbFreq63 = New System.Windows.Forms.ComboBox
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.cmbFreq62 = New System.Windows.Forms.ComboBox
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.cmbFreq61 = New System.Windows.Forms.ComboBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.pnlSp6 = New System.Windows.Forms.Panel
        Me.chkSp10_6 = New System.Windows.Forms.CheckBox
        Me.chkSp09_6 = New System.Windows.Forms.CheckBox
        Me.chkSp08_6 = New System.Windows.Forms.CheckBox
        Me.chkSp07_6 = New System.Windows.Forms.CheckBox
        Me.chkSp06_6 = New System.Windows.Forms.CheckBox
        Me.chkSp05_6 = New System.Windows.Forms.CheckBox
        Me.chkSp03_6 = New System.Windows.Forms.CheckBox
        Me.chkSp04_6 = New System.Windows.Forms.CheckBox
        Me.chkSp02_6 = New System.Windows.Forms.CheckBox
        Me.chkSp01_6 = New System.Windows.Forms.CheckBox
        Me.chkSp00_6 = New System.Windows.Forms.CheckBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label238 = New System.Windows.Forms.Label
        Me.numSpeekers6 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID6 = New System.Windows.Forms.ComboBox
        Me.Label239 = New System.Windows.Forms.Label
        Me.cmbAV6 = New System.Windows.Forms.ComboBox
        Me.Label240 = New System.Windows.Forms.Label
        Me.cmbPC6F = New System.Windows.Forms.ComboBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.cmbDeepColor6 = New System.Windows.Forms.ComboBox
        Me.Label242 = New System.Windows.Forms.Label
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio7 = New System.Windows.Forms.Button
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label245 = New System.Windows.Forms.Label
        Me.cmbFreq77 = New System.Windows.Forms.ComboBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.cmbFreq76 = New System.Windows.Forms.ComboBox
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.cmbFreq75 = New System.Windows.Forms.ComboBox
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.cmbFreq74 = New System.Windows.Forms.ComboBox
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.cmbFreq73 = New System.Windows.Forms.ComboBox
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.cmbFreq72 = New System.Windows.Forms.ComboBox
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.cmbFreq71 = New System.Windows.Forms.ComboBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.pnlSp7 = New System.Windows.Forms.Panel
        Me.chkSp10_7 = New System.Windows.Forms.CheckBox
        Me.chkSp09_7 = New System.Windows.Forms.CheckBox
        Me.chkSp08_7 = New System.Windows.Forms.CheckBox
        Me.chkSp07_7 = New System.Windows.Forms.CheckBox
        Me.chkSp06_7 = New System.Windows.Forms.CheckBox
        Me.chkSp05_7 = New System.Windows.Forms.CheckBox
        Me.chkSp03_7 = New System.Windows.Forms.CheckBox
        Me.chkSp04_7 = New System.Windows.Forms.CheckBox
        Me.chkSp02_7 = New System.Windows.Forms.CheckBox
        Me.chkSp01_7 = New System.Windows.Forms.CheckBox
        Me.chkSp00_7 = New System.Windows.Forms.CheckBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label265 = New System.Windows.Forms.Label
        Me.numSpeekers7 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID7 = New System.Windows.Forms.ComboBox
        Me.Label266 = New System.Windows.Forms.Label
        Me.cmbAV7 = New System.Windows.Forms.ComboBox
        Me.Label267 = New System.Windows.Forms.Label
        Me.cmbPC7F = New System.Windows.Forms.ComboBox
        Me.Label268 = New System.Windows.Forms.Label
        Me.cmbDeepColor7 = New System.Windows.Forms.ComboBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.btnRegAudio8 = New System.Windows.Forms.Button
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.cmbFreq87 = New System.Windows.Forms.ComboBox
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.cmbFreq86 = New System.Windows.Forms.ComboBox
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.cmbFreq85 = New System.Windows.Forms.ComboBox
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.Label281 = New System.Windows.Forms.Label
        Me.cmbFreq84 = New System.Windows.Forms.ComboBox
        Me.Label282 = New System.Windows.Forms.Label
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.cmbFreq83 = New System.Windows.Forms.ComboBox
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.Label287 = New System.Windows.Forms.Label
        Me.cmbFreq82 = New System.Windows.Forms.ComboBox
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label289 = New System.Windows.Forms.Label
        Me.Label290 = New System.Windows.Forms.Label
        Me.cmbFreq81 = New System.Windows.Forms.ComboBox
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.pnlSp8 = New System.Windows.Forms.Panel
        Me.chkSp10_8 = New System.Windows.Forms.CheckBox
        Me.chkSp09_8 = New System.Windows.Forms.CheckBox
        Me.chkSp08_8 = New System.Windows.Forms.CheckBox
        Me.chkSp07_8 = New System.Windows.Forms.CheckBox
        Me.chkSp06_8 = New System.Windows.Forms.CheckBox
        Me.chkSp05_8 = New System.Windows.Forms.CheckBox
        Me.chkSp03_8 = New System.Windows.Forms.CheckBox
        Me.chkSp04_8 = New System.Windows.Forms.CheckBox
        Me.chkSp02_8 = New System.Windows.Forms.CheckBox
        Me.chkSp01_8 = New System.Windows.Forms.CheckBox
        Me.chkSp00_8 = New System.Windows.Forms.CheckBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label292 = New System.Windows.Forms.Label
        Me.numSpeekers8 = New System.Windows.Forms.NumericUpDown
        Me.cmbEDID8 = New System.Windows.Forms.ComboBox
        Me.Label293 = New System.Windows.Forms.Label
        Me.cmbAV8 = New System.Windows.Forms.ComboBox
        Me.Label294 = New System.Windows.Forms.Label
        Me.cmbPC8F = New System.Windows.Forms.ComboBox
        Me.Label295 = New System.Windows.Forms.Label
        Me.cmbDeepColor8 = New System.Windows.Forms.ComboBox
        Me.Label296 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.Label79 = New System.Windows.Forms.Label
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.Label84 = New System.Windows.Forms.Label
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.numCopyNo = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.txName = New System.Windows.Forms.TextBox
        Me.lblMemoComment = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.numOutputNo = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblEDIDInfo1 = New System.Windows.Forms.Label
        Me.btnGet1 = New System.Windows.Forms.Button
        Me.TabOutput = New System.Windows.Forms.TabControl
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.btnGet2 = New System.Windows.Forms.Button
        Me.lblEDIDInfo2 = New System.Windows.Forms.Label
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.btnGet3 = New System.Windows.Forms.Button
        Me.lblEDIDInfo3 = New System.Windows.Forms.Label
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.btnGet4 = New System.Windows.Forms.Button
        Me.lblEDIDInfo4 = New System.Windows.Forms.Label
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.btnGet5 = New System.Windows.Forms.Button
        Me.lblEDIDInfo5 = New System.Windows.Forms.Label
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.btnGet6 = New System.Windows.Forms.Button
        Me.lblEDIDInfo6 = New System.Windows.Forms.Label
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.btnGet7 = New System.Windows.Forms.Button
        Me.lblEDIDInfo7 = New System.Windows.Forms.Label
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.btnGet8 = New System.Windows.Forms.Button
        Me.lblEDIDInfo8 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfo = New System.Windows.Forms.Label
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown83, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox37.SuspendLayout()
        CType(Me.NumericUpDown84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown87, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox38.SuspendLayout()
        CType(Me.NumericUpDown88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown91, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEDID.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpEDID.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pnlSp1.SuspendLayout()
        CType(Me.numSpeekers1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.pnlSp2.SuspendLayout()
        CType(Me.numSpeekers2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.pnlSp3.SuspendLayout()
        CType(Me.numSpeekers3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.pnlSp4.SuspendLayout()
        CType(Me.numSpeekers4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.pnlSp5.SuspendLayout()
        CType(Me.numSpeekers5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.pnlSp6.SuspendLayout()
        CType(Me.numSpeekers6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.pnlSp7.SuspendLayout()
        CType(Me.numSpeekers7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.pnlSp8.SuspendLayout()
        CType(Me.numSpeekers8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCopyNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabOutput.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1")})
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3"), resources.GetString("ComboBox5.Items4"), resources.GetString("ComboBox5.Items5"), resources.GetString("ComboBox5.Items6"), resources.GetString("ComboBox5.Items7"), resources.GetString("ComboBox5.Items8"), resources.GetString("ComboBox5.Items9"), resources.GetString("ComboBox5.Items10")})
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.RadioButton6)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox6)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox5.Controls.Add(Me.ComboBox7)
        Me.GroupBox5.Controls.Add(Me.Label18)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.Name = "ComboBox6"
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
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {resources.GetString("ComboBox7.Items"), resources.GetString("ComboBox7.Items1"), resources.GetString("ComboBox7.Items2"), resources.GetString("ComboBox7.Items3"), resources.GetString("ComboBox7.Items4"), resources.GetString("ComboBox7.Items5"), resources.GetString("ComboBox7.Items6"), resources.GetString("ComboBox7.Items7"), resources.GetString("ComboBox7.Items8"), resources.GetString("ComboBox7.Items9"), resources.GetString("ComboBox7.Items10")})
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.Name = "ComboBox7"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Button9)
        Me.GroupBox31.Controls.Add(Me.Label123)
        Me.GroupBox31.Controls.Add(Me.NumericUpDown70)
        Me.GroupBox31.Controls.Add(Me.RadioButton31)
        Me.GroupBox31.Controls.Add(Me.RadioButton32)
        Me.GroupBox31.Controls.Add(Me.Label124)
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'Button9
        '
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'NumericUpDown70
        '
        resources.ApplyResources(Me.NumericUpDown70, "NumericUpDown70")
        Me.NumericUpDown70.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown70.Name = "NumericUpDown70"
        '
        'RadioButton31
        '
        resources.ApplyResources(Me.RadioButton31, "RadioButton31")
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        resources.ApplyResources(Me.RadioButton32, "RadioButton32")
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ComboBox16)
        Me.GroupBox32.Controls.Add(Me.RadioButton33)
        Me.GroupBox32.Controls.Add(Me.RadioButton34)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9")})
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.Name = "ComboBox16"
        '
        'RadioButton33
        '
        resources.ApplyResources(Me.RadioButton33, "RadioButton33")
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        resources.ApplyResources(Me.RadioButton34, "RadioButton34")
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ComboBox17)
        Me.GroupBox33.Controls.Add(Me.Label125)
        Me.GroupBox33.Controls.Add(Me.ComboBox18)
        Me.GroupBox33.Controls.Add(Me.GroupBox34)
        Me.GroupBox33.Controls.Add(Me.NumericUpDown72)
        Me.GroupBox33.Controls.Add(Me.Label127)
        Me.GroupBox33.Controls.Add(Me.Label128)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.RadioButton35)
        Me.GroupBox34.Controls.Add(Me.RadioButton36)
        Me.GroupBox34.Controls.Add(Me.Label126)
        Me.GroupBox34.Controls.Add(Me.NumericUpDown71)
        resources.ApplyResources(Me.GroupBox34, "GroupBox34")
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.TabStop = False
        '
        'RadioButton35
        '
        resources.ApplyResources(Me.RadioButton35, "RadioButton35")
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        resources.ApplyResources(Me.RadioButton36, "RadioButton36")
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'NumericUpDown71
        '
        Me.NumericUpDown71.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        resources.ApplyResources(Me.NumericUpDown71, "NumericUpDown71")
        Me.NumericUpDown71.Maximum = New Decimal(New Integer() {15000, 0, 0, 0})
        Me.NumericUpDown71.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown71.Name = "NumericUpDown71"
        Me.NumericUpDown71.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'NumericUpDown72
        '
        resources.ApplyResources(Me.NumericUpDown72, "NumericUpDown72")
        Me.NumericUpDown72.Maximum = New Decimal(New Integer() {21, 0, 0, 0})

        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
End Namespace
