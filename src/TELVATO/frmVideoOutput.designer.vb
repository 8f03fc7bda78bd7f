Namespace TELVATO
Partial Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbHDCPOutputMode1 = New System.Windows.Forms.ComboBox
        Me.cmbDeepColorOutput1 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbOutputMode1 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbEqualizer1 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbResolution1 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbMonitorAspect1 = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.NumericUpDown46 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown47 = New System.Windows.Forms.NumericUpDown
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.NumericUpDown48 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.ComboBox25 = New System.Windows.Forms.ComboBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.cmbSyncOutput1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount1 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount1 = New System.Windows.Forms.RadioButton
        Me.optRetryNone1 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways1 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.btnWipColor1 = New System.Windows.Forms.Button
        Me.picWipColor1 = New System.Windows.Forms.PictureBox
        Me.cmbTestPattern1 = New System.Windows.Forms.ComboBox
        Me.cmbCECConnect1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblResolution1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.numSwitchingSpeed1 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.lblBackColor = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnBackColor1 = New System.Windows.Forms.Button
        Me.picBackColor1 = New System.Windows.Forms.PictureBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbVideoOutput1 = New System.Windows.Forms.ComboBox
        Me.cmbVideoSwitching1 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.tabOutputTiming2 = New System.Windows.Forms.TabControl
        Me.TabTimingIn1 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect1 = New System.Windows.Forms.ComboBox
        Me.btnInAuto1 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop1 = New System.Windows.Forms.NumericUpDown
        Me.Label183 = New System.Windows.Forms.Label
        Me.numInMaskBottom1 = New System.Windows.Forms.NumericUpDown
        Me.Label184 = New System.Windows.Forms.Label
        Me.numInMaskLeft1 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight1 = New System.Windows.Forms.NumericUpDown
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.numInPosH1 = New System.Windows.Forms.NumericUpDown
        Me.Label187 = New System.Windows.Forms.Label
        Me.numInPosV1 = New System.Windows.Forms.NumericUpDown
        Me.Label190 = New System.Windows.Forms.Label
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.numInSizeV1 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH1 = New System.Windows.Forms.NumericUpDown
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.cmbAspectProcess1 = New System.Windows.Forms.ComboBox
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.numOverScan1 = New System.Windows.Forms.NumericUpDown
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabTimingIn2 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect2 = New System.Windows.Forms.ComboBox
        Me.btnInAuto2 = New System.Windows.Forms.Button
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop2 = New System.Windows.Forms.NumericUpDown
        Me.Label119 = New System.Windows.Forms.Label
        Me.numInMaskBottom2 = New System.Windows.Forms.NumericUpDown
        Me.Label120 = New System.Windows.Forms.Label
        Me.numInMaskLeft2 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight2 = New System.Windows.Forms.NumericUpDown
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.numInPosH2 = New System.Windows.Forms.NumericUpDown
        Me.Label123 = New System.Windows.Forms.Label
        Me.numInPosV2 = New System.Windows.Forms.NumericUpDown
        Me.Label124 = New System.Windows.Forms.Label
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.numInSizeV2 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH2 = New System.Windows.Forms.NumericUpDown
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.cmbAspectProcess2 = New System.Windows.Forms.ComboBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.numOverScan2 = New System.Windows.Forms.NumericUpDown
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.TabTimingIn3 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect3 = New System.Windows.Forms.ComboBox
        Me.btnInAuto3 = New System.Windows.Forms.Button
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop3 = New System.Windows.Forms.NumericUpDown
        Me.lblinMaskTop3 = New System.Windows.Forms.Label
        Me.numInMaskBottom3 = New System.Windows.Forms.NumericUpDown
        Me.Label132 = New System.Windows.Forms.Label
        Me.numInMaskLeft3 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight3 = New System.Windows.Forms.NumericUpDown
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.GroupBox47 = New System.Windows.Forms.GroupBox
        Me.numInPosH3 = New System.Windows.Forms.NumericUpDown
        Me.Label135 = New System.Windows.Forms.Label
        Me.numInPosV3 = New System.Windows.Forms.NumericUpDown
        Me.Label136 = New System.Windows.Forms.Label
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.numInSizeV3 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH3 = New System.Windows.Forms.NumericUpDown
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.cmbAspectProcess3 = New System.Windows.Forms.ComboBox
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.numOverScan3 = New System.Windows.Forms.NumericUpDown
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.TabTimingIn4 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect4 = New System.Windows.Forms.ComboBox
        Me.btnInAuto4 = New System.Windows.Forms.Button
        Me.GroupBox49 = New System.Windows.Forms.GroupBox
        Me.GroupBox50 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop4 = New System.Windows.Forms.NumericUpDown
        Me.Label155 = New System.Windows.Forms.Label
        Me.numInMaskBottom4 = New System.Windows.Forms.NumericUpDown
        Me.Label156 = New System.Windows.Forms.Label
        Me.numInMaskLeft4 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight4 = New System.Windows.Forms.NumericUpDown
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.GroupBox51 = New System.Windows.Forms.GroupBox
        Me.numInPosH4 = New System.Windows.Forms.NumericUpDown
        Me.Label159 = New System.Windows.Forms.Label
        Me.numInPosV4 = New System.Windows.Forms.NumericUpDown
        Me.Label160 = New System.Windows.Forms.Label
        Me.GroupBox52 = New System.Windows.Forms.GroupBox
        Me.numInSizeV4 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH4 = New System.Windows.Forms.NumericUpDown
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.cmbAspectProcess4 = New System.Windows.Forms.ComboBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.numOverScan4 = New System.Windows.Forms.NumericUpDown
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.TabTimingIn5 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect5 = New System.Windows.Forms.ComboBox
        Me.btnInAuto5 = New System.Windows.Forms.Button
        Me.GroupBox53 = New System.Windows.Forms.GroupBox
        Me.GroupBox54 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop5 = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.numInMaskBottom5 = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.numInMaskLeft5 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight5 = New System.Windows.Forms.NumericUpDown
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.GroupBox55 = New System.Windows.Forms.GroupBox
        Me.numInPosH5 = New System.Windows.Forms.NumericUpDown
        Me.Label167 = New System.Windows.Forms.Label
        Me.numInPosV5 = New System.Windows.Forms.NumericUpDown
        Me.Label168 = New System.Windows.Forms.Label
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.numInSizeV5 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH5 = New System.Windows.Forms.NumericUpDown
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.cmbAspectProcess5 = New System.Windows.Forms.ComboBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.numOverScan5 = New System.Windows.Forms.NumericUpDown
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.TabTimingIn6 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect6 = New System.Windows.Forms.ComboBox
        Me.btnInAuto6 = New System.Windows.Forms.Button
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop6 = New System.Windows.Forms.NumericUpDown
        Me.Label175 = New System.Windows.Forms.Label
        Me.numInMaskBottom6 = New System.Windows.Forms.NumericUpDown
        Me.Label176 = New System.Windows.Forms.Label
        Me.numInMaskLeft6 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight6 = New System.Windows.Forms.NumericUpDown
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.GroupBox59 = New System.Windows.Forms.GroupBox
        Me.numInPosH6 = New System.Windows.Forms.NumericUpDown
        Me.Label179 = New System.Windows.Forms.Label
        Me.numInPosV6 = New System.Windows.Forms.NumericUpDown
        Me.Label180 = New System.Windows.Forms.Label
        Me.GroupBox60 = New System.Windows.Forms.GroupBox
        Me.numInSizeV6 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH6 = New System.Windows.Forms.NumericUpDown
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.cmbAspectProcess6 = New System.Windows.Forms.ComboBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.numOverScan6 = New System.Windows.Forms.NumericUpDown
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.TabTimingIn7 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect7 = New System.Windows.Forms.ComboBox
        Me.btnInAuto7 = New System.Windows.Forms.Button
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me.GroupBox62 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop7 = New System.Windows.Forms.NumericUpDown
        Me.Label197 = New System.Windows.Forms.Label
        Me.numInMaskBottom7 = New System.Windows.Forms.NumericUpDown
        Me.Label198 = New System.Windows.Forms.Label
        Me.numInMaskLeft7 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight7 = New System.Windows.Forms.NumericUpDown
        Me.Label199 = New System.Windows.Forms.Label
        Me.Label200 = New System.Windows.Forms.Label
        Me.GroupBox63 = New System.Windows.Forms.GroupBox
        Me.numInPosH7 = New System.Windows.Forms.NumericUpDown
        Me.Label201 = New System.Windows.Forms.Label
        Me.numInPosV7 = New System.Windows.Forms.NumericUpDown
        Me.Label202 = New System.Windows.Forms.Label
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me.numInSizeV7 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH7 = New System.Windows.Forms.NumericUpDown
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.cmbAspectProcess7 = New System.Windows.Forms.ComboBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.numOverScan7 = New System.Windows.Forms.NumericUpDown
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.TabTimingIn8 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect8 = New System.Windows.Forms.ComboBox
        Me.btnInAuto8 = New System.Windows.Forms.Button
        Me.GroupBox65 = New System.Windows.Forms.GroupBox
        Me.GroupBox66 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop8 = New System.Windows.Forms.NumericUpDown
        Me.Label209 = New System.Windows.Forms.Label
        Me.numInMaskBottom8 = New System.Windows.Forms.NumericUpDown
        Me.Label210 = New System.Windows.Forms.Label
        Me.numInMaskLeft8 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight8 = New System.Windows.Forms.NumericUpDown
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me.numInPosH8 = New System.Windows.Forms.NumericUpDown
        Me.Label213 = New System.Windows.Forms.Label
        Me.numInPosV8 = New System.Windows.Forms.NumericUpDown
        Me.Label214 = New System.Windows.Forms.Label
        Me.GroupBox68 = New System.Windows.Forms.GroupBox
        Me.numInSizeV8 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH8 = New System.Windows.Forms.NumericUpDown
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.cmbAspectProcess8 = New System.Windows.Forms.ComboBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.numOverScan8 = New System.Windows.Forms.NumericUpDown
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.TabTimingIn9 = New System.Windows.Forms.TabPage
        Me.cmbInputAspect9 = New System.Windows.Forms.ComboBox
        Me.btnInAuto9 = New System.Windows.Forms.Button
        Me.GroupBox69 = New System.Windows.Forms.GroupBox
        Me.GroupBox70 = New System.Windows.Forms.GroupBox
        Me.numInMaskTop9 = New System.Windows.Forms.NumericUpDown
        Me.Label221 = New System.Windows.Forms.Label
        Me.numInMaskBottom9 = New System.Windows.Forms.NumericUpDown
        Me.Label222 = New System.Windows.Forms.Label
        Me.numInMaskLeft9 = New System.Windows.Forms.NumericUpDown
        Me.numInMaskRight9 = New System.Windows.Forms.NumericUpDown
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.GroupBox71 = New System.Windows.Forms.GroupBox
        Me.numInPosH9 = New System.Windows.Forms.NumericUpDown
        Me.Label225 = New System.Windows.Forms.Label
        Me.numInPosV9 = New System.Windows.Forms.NumericUpDown
        Me.Label226 = New System.Windows.Forms.Label
        Me.GroupBox72 = New System.Windows.Forms.GroupBox
        Me.numInSizeV9 = New System.Windows.Forms.NumericUpDown
        Me.numInSizeH9 = New System.Windows.Forms.NumericUpDown
        Me.Label227 = New System.Windows.Forms.Label
        Me.Label228 = New System.Windows.Forms.Label
        Me.cmbAspectProcess9 = New System.Windows.Forms.ComboBox
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.numOverScan9 = New System.Windows.Forms.NumericUpDown
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.tabOutputTiming1 = New System.Windows.Forms.TabControl
        Me.TabTimingOut1 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cmbScroll1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.btnAuto1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NumMaskTop1 = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.NumMaskBottom1 = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumMaskLeft1 = New System.Windows.Forms.NumericUpDown
        Me.NumMaskRight1 = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.NumPosH1 = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.NumPosV1 = New System.Windows.Forms.NumericUpDown
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.NumSizeV1 = New System.Windows.Forms.NumericUpDown
        Me.NumSizeH1 = New System.Windows.Forms.NumericUpDown
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.TabTimingOut2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cmbScroll2 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbTestPattern2 = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnAuto2 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.NumMaskTop2 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.NumMaskBottom2 = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.NumMaskLeft2 = New System.Windows.Forms.NumericUpDown
        Me.NumMaskRight2 = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.NumPosH2 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.NumPosV2 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.NumSizeV2 = New System.Windows.Forms.NumericUpDown
        Me.NumSizeH2 = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbResolution2 = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmbMonitorAspect2 = New System.Windows.Forms.ComboBox
        Me.lblResolution2 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.btnBackColor2 = New System.Windows.Forms.Button
        Me.picBackColor2 = New System.Windows.Forms.PictureBox
        Me.TabTimingOut3 = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cmbScroll3 = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmbTestPattern3 = New System.Windows.Forms.ComboBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.btnAuto3 = New System.Windows.Forms.Button
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.NumMaskTop3 = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.NumMaskBottom3 = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.NumMaskLeft3 = New System.Windows.Forms.NumericUpDown
        Me.NumMaskRight3 = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.NumPosH3 = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.NumPosV3 = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.NumSizeV3 = New System.Windows.Forms.NumericUpDown
        Me.NumSizeH3 = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmbResolution3 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmbMonitorAspect3 = New System.Windows.Forms.ComboBox
        Me.lblResolution3 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.btnBackColor3 = New System.Windows.Forms.Button
        Me.picBackColor3 = New System.Windows.Forms.PictureBox
        Me.TabTimingOut4 = New System.Windows.Forms.TabPage
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.cmbScroll4 = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmbTestPattern4 = New System.Windows.Forms.ComboBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.btnAuto4 = New System.Windows.Forms.Button
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.NumMaskTop4 = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.NumMaskBottom4 = New System.Windows.Forms.NumericUpDown
        Me.Label50 = New System.Windows.Forms.Label
        Me.NumMaskLeft4 = New System.Windows.Forms.NumericUpDown
        Me.NumMaskRight4 = New System.Windows.Forms.NumericUpDown
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.NumPosH4 = New System.Windows.Forms.NumericUpDown
        Me.Label106 = New System.Windows.Forms.Label
        Me.NumPosV4 = New System.Windows.Forms.NumericUpDown
        Me.Label107 = New System.Windows.Forms.Label
        Me.GroupBox39 = New System.Windows.Forms.GroupBox
        Me.NumSizeV4 = New System.Windows.Forms.NumericUpDown
        Me.NumSizeH4 = New System.Windows.Forms.NumericUpDown
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.cmbResolution4 = New System.Windows.Forms.ComboBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.cmbMonitorAspect4 = New System.Windows.Forms.ComboBox
        Me.lblResolution4 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.btnBackColor4 = New System.Windows.Forms.Button
        Me.picBackColor4 = New System.Windows.Forms.PictureBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabImageEffect = New System.Windows.Forms.TabControl
        Me.TabEffectOut1 = New System.Windows.Forms.TabPage
        Me.btnEffect1 = New System.Windows.Forms.Button
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.numBri1 = New System.Windows.Forms.NumericUpDown
        Me.numConG1 = New System.Windows.Forms.NumericUpDown
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.numConR1 = New System.Windows.Forms.NumericUpDown
        Me.numConB1 = New System.Windows.Forms.NumericUpDown
        Me.TabEffectOut2 = New System.Windows.Forms.TabPage
        Me.btnEffect2 = New System.Windows.Forms.Button
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.numBri2 = New System.Windows.Forms.NumericUpDown
        Me.numConG2 = New System.Windows.Forms.NumericUpDown
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.numConR2 = New System.Windows.Forms.NumericUpDown
        Me.numConB2 = New System.Windows.Forms.NumericUpDown
        Me.TabEffectOut3 = New System.Windows.Forms.TabPage
        Me.btnEffect3 = New System.Windows.Forms.Button
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.numBri3 = New System.Windows.Forms.NumericUpDown
        Me.numConG3 = New System.Windows.Forms.NumericUpDown
        Me.Label240 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.numConR3 = New System.Windows.Forms.NumericUpDown
        Me.numConB3 = New System.Windows.Forms.NumericUpDown
        Me.TabEffectOut4 = New System.Windows.Forms.TabPage
        Me.btnEffect4 = New System.Windows.Forms.Button
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.numBri4 = New System.Windows.Forms.NumericUpDown
        Me.numConG4 = New System.Windows.Forms.NumericUpDown
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.numConR4 = New System.Windows.Forms.NumericUpDown
        Me.numConB4 = New System.Windows.Forms.NumericUpDown
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.cmbFrameLock = New System.Windows.Forms.ComboBox
        Me.lblFrameLock = New System.Windows.Forms.Label
        Me.TabOutputSetting = New System.Windows.Forms.TabControl
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector1 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector1 = New System.Windows.Forms.Label
        Me.btnHDCP1 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector2 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector2 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.btnHDCP2 = New System.Windows.Forms.Button
        Me.cmbEqualizer2 = New System.Windows.Forms.ComboBox
        Me.Label248 = New System.Windows.Forms.Label
        Me.cmbCECConnect2 = New System.Windows.Forms.ComboBox
        Me.cmbVideoSwitching2 = New System.Windows.Forms.ComboBox
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.GroupBox73 = New System.Windows.Forms.GroupBox
        Me.btnWipColor2 = New System.Windows.Forms.Button
        Me.picWipColor2 = New System.Windows.Forms.PictureBox
        Me.Label252 = New System.Windows.Forms.Label
        Me.numSwitchingSpeed2 = New System.Windows.Forms.NumericUpDown
        Me.Label253 = New System.Windows.Forms.Label
        Me.GroupBox74 = New System.Windows.Forms.GroupBox
        Me.Label254 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount2 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount2 = New System.Windows.Forms.RadioButton
        Me.optRetryNone2 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways2 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode2 = New System.Windows.Forms.ComboBox
        Me.cmbVideoOutput2 = New System.Windows.Forms.ComboBox
        Me.Label256 = New System.Windows.Forms.Label
        Me.cmbOutputMode2 = New System.Windows.Forms.ComboBox
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.cmbSyncOutput2 = New System.Windows.Forms.ComboBox
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput2 = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector3 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector3 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.btnHDCP3 = New System.Windows.Forms.Button
        Me.cmbEqualizer3 = New System.Windows.Forms.ComboBox
        Me.Label261 = New System.Windows.Forms.Label
        Me.cmbCECConnect3 = New System.Windows.Forms.ComboBox
        Me.cmbVideoSwitching3 = New System.Windows.Forms.ComboBox
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.GroupBox75 = New System.Windows.Forms.GroupBox
        Me.btnWipColor3 = New System.Windows.Forms.Button
        Me.picWipColor3 = New System.Windows.Forms.PictureBox
        Me.Label265 = New System.Windows.Forms.Label
        Me.numSwitchingSpeed3 = New System.Windows.Forms.NumericUpDown
        Me.Label266 = New System.Windows.Forms.Label
        Me.GroupBox76 = New System.Windows.Forms.GroupBox
        Me.Label267 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount3 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount3 = New System.Windows.Forms.RadioButton
        Me.optRetryNone3 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways3 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode3 = New System.Windows.Forms.ComboBox
        Me.cmbVideoOutput3 = New System.Windows.Forms.ComboBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.cmbOutputMode3 = New System.Windows.Forms.ComboBox
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.cmbSyncOutput3 = New System.Windows.Forms.ComboBox
        Me.Label272 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput3 = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector4 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector4 = New System.Windows.Forms.Label
        Me.Label281 = New System.Windows.Forms.Label
        Me.btnHDCP4 = New System.Windows.Forms.Button
        Me.cmbEqualizer4 = New System.Windows.Forms.ComboBox
        Me.Label274 = New System.Windows.Forms.Label
        Me.cmbCECConnect4 = New System.Windows.Forms.ComboBox
        Me.cmbVideoSwitching4 = New System.Windows.Forms.ComboBox
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.GroupBox77 = New System.Windows.Forms.GroupBox
        Me.btnWipColor4 = New System.Windows.Forms.Button
        Me.picWipColor4 = New System.Windows.Forms.PictureBox
        Me.Label278 = New System.Windows.Forms.Label
        Me.numSwitchingSpeed4 = New System.Windows.Forms.NumericUpDown
        Me.Label279 = New System.Windows.Forms.Label
        Me.GroupBox78 = New System.Windows.Forms.GroupBox
        Me.Label280 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount4 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount4 = New System.Windows.Forms.RadioButton
        Me.optRetryNone4 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways4 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode4 = New System.Windows.Forms.ComboBox
        Me.cmbVideoOutput4 = New System.Windows.Forms.ComboBox
        Me.Label282 = New System.Windows.Forms.Label
        Me.cmbOutputMode4 = New System.Windows.Forms.ComboBox
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.cmbSyncOutput4 = New System.Windows.Forms.ComboBox
        Me.Label285 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput4 = New System.Windows.Forms.ComboBox
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector5 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector5 = New System.Windows.Forms.Label
        Me.btnHDCP5 = New System.Windows.Forms.Button
        Me.cmbCECConnect5 = New System.Windows.Forms.ComboBox
        Me.Label359 = New System.Windows.Forms.Label
        Me.Label361 = New System.Windows.Forms.Label
        Me.GroupBox90 = New System.Windows.Forms.GroupBox
        Me.Label363 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount5 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount5 = New System.Windows.Forms.RadioButton
        Me.optRetryNone5 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways5 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode5 = New System.Windows.Forms.ComboBox
        Me.Label365 = New System.Windows.Forms.Label
        Me.cmbOutputMode5 = New System.Windows.Forms.ComboBox
        Me.Label367 = New System.Windows.Forms.Label
        Me.Label368 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput5 = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector6 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector6 = New System.Windows.Forms.Label
        Me.btnHDCP6 = New System.Windows.Forms.Button
        Me.cmbCECConnect6 = New System.Windows.Forms.ComboBox
        Me.Label290 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.GroupBox80 = New System.Windows.Forms.GroupBox
        Me.Label294 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount6 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount6 = New System.Windows.Forms.RadioButton
        Me.optRetryNone6 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways6 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode6 = New System.Windows.Forms.ComboBox
        Me.Label296 = New System.Windows.Forms.Label
        Me.cmbOutputMode6 = New System.Windows.Forms.ComboBox
        Me.Label298 = New System.Windows.Forms.Label
        Me.Label299 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput6 = New System.Windows.Forms.ComboBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector7 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector7 = New System.Windows.Forms.Label
        Me.btnHDCP7 = New System.Windows.Forms.Button
        Me.cmbCECConnect7 = New System.Windows.Forms.ComboBox
        Me.Label329 = New System.Windows.Forms.Label
        Me.Label331 = New System.Windows.Forms.Label
        Me.GroupBox86 = New System.Windows.Forms.GroupBox
        Me.Label333 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount7 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount7 = New System.Windows.Forms.RadioButton
        Me.optRetryNone7 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways7 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode7 = New System.Windows.Forms.ComboBox
        Me.Label335 = New System.Windows.Forms.Label
        Me.cmbOutputMode7 = New System.Windows.Forms.ComboBox
        Me.Label337 = New System.Windows.Forms.Label
        Me.Label338 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput7 = New System.Windows.Forms.ComboBox
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.cmbOutputConnector8 = New System.Windows.Forms.ComboBox
        Me.lblOutputConnector8 = New System.Windows.Forms.Label
        Me.btnHDCP8 = New System.Windows.Forms.Button
        Me.cmbCECConnect8 = New System.Windows.Forms.ComboBox
        Me.Label346 = New System.Windows.Forms.Label
        Me.Label348 = New System.Windows.Forms.Label
        Me.GroupBox88 = New System.Windows.Forms.GroupBox
        Me.Label350 = New System.Windows.Forms.Label
        Me.numHDCPRetryCount8 = New System.Windows.Forms.NumericUpDown
        Me.optRetryCount8 = New System.Windows.Forms.RadioButton
        Me.optRetryNone8 = New System.Windows.Forms.RadioButton
        Me.optRetryAlways8 = New System.Windows.Forms.RadioButton
        Me.cmbHDCPOutputMode8 = New System.Windows.Forms.ComboBox
        Me.Label352 = New System.Windows.Forms.Label
        Me.cmbOutputMode8 = New System.Windows.Forms.ComboBox
        Me.Label354 = New System.Windows.Forms.Label
        Me.Label355 = New System.Windows.Forms.Label
        Me.cmbDeepColorOutput8 = New System.Windows.Forms.ComboBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label300 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.Label301 = New System.Windows.Forms.Label
        Me.Label302 = New System.Windows.Forms.Label
        Me.Label303 = New System.Windows.Forms.Label
        Me.GroupBox81 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label304 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label305 = New System.Windows.Forms.Label
        Me.GroupBox82 = New System.Windows.Forms.GroupBox
        Me.Label306 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label307 = New System.Windows.Forms.Label
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.Label308 = New System.Windows.Forms.Label
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.Label309 = New System.Windows.Forms.Label
        Me.Label310 = New System.Windows.Forms.Label
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label312 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.Label314 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.ComboBox35 = New System.Windows.Forms.ComboBox
        Me.ComboBox36 = New System.Windows.Forms.ComboBox
        Me.Label315 = New System.Windows.Forms.Label
        Me.Label316 = New System.Windows.Forms.Label
        Me.Label317 = New System.Windows.Forms.Label
        Me.GroupBox83 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label318 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label319 = New System.Windows.Forms.Label
        Me.GroupBox84 = New System.Windows.Forms.GroupBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.ComboBox37 = New System.Windows.Forms.ComboBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.ComboBox38 = New System.Windows.Forms.ComboBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.ComboBox41 = New System.Windows.Forms.ComboBox
        Me.Label323 = New System.Windows.Forms.Label
        Me.Label324 = New System.Windows.Forms.Label
        Me.ComboBox42 = New System.Windows.Forms.ComboBox
        Me.Label325 = New System.Windows.Forms.Label
        Me.Label326 = New System.Windows.Forms.Label
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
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
        Me.GroupBox1.SuspendLayout()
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
End Namespace
