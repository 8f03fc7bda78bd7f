Namespace TordaFen
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This form holds one set of controls for each of eight outputs: EDID, PC, AV and deep-colour
    ''' combo boxes, per-output sample-rate combo boxes, speaker check boxes with a speaker count,
    ''' and get and register buttons. It also holds a copy control pair, numCopyNo and btnCopy. The
    ''' components field starts as Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Holds the controls of the EDID form as class fields, together with a few private
    ''' per-instance state values. Each control field is Friend WithEvents, so any Handles clause in
    ''' the class can bind to its events, and code elsewhere in the assembly can reach it directly.
    ''' Assigning a different control to such a field moves those handlers to the new control, and
    ''' assigning Nothing detaches them. The controls for one output mostly share a naming scheme
    ''' that carries the output number: cmbEDID6, btnRegAudio6, pnlSp6 and numSpeekers6 carry it
    ''' alone, cmbFreq62 carries it first and chkSp05_6 carries it last. Code that picks a control
    ''' by building its name therefore depends on these exact spellings. A renamed field makes such
    ''' a lookup find no control, or a different one.
    ''' </summary>
    Friend WithEvents cmbDeepColor5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlSp1 to pnlSp8 are Panels. A control placed inside a Panel, GroupBox or TabPage is a child
    ''' of that container, not of the form, so Me.Controls(name) does not see it.
    ''' Controls.Find(name, True) searches nested containers and returns an empty array when nothing
    ''' matches, so check the array length before indexing it.
    ''' </summary>
    Friend WithEvents pnlSp1 As System.Windows.Forms.Panel
    Friend WithEvents pnlSp2 As System.Windows.Forms.Panel
    Friend WithEvents pnlSp3 As System.Windows.Forms.Panel
    Friend WithEvents pnlSp4 As System.Windows.Forms.Panel
    Friend WithEvents pnlSp5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Label numbers do not follow the output and slot digits of the combo boxes declared around
    ''' them: Label90 to Label108 appear here, and Label197 to Label215 appear among the cmbFreq1x
    ''' boxes. A label's name therefore cannot be computed from an output number.
    ''' </summary>
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rate combo box names are cmbFreq followed by two digits, output first and slot second. For
    ''' example, cmbFreq57 is output 5, slot 7, and "cmbFreq" &amp; 5 &amp; 7 builds exactly that
    ''' name. Both digits must stay single characters for a built name to match one of these fields.
    ''' </summary>
    Friend WithEvents cmbFreq57 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each rate combo box is declared after three labels of its own. The labels are separate
    ''' controls, so hiding or disabling a combo box does not change them.
    ''' </summary>
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq56 As System.Windows.Forms.ComboBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq55 As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq54 As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq53 As System.Windows.Forms.ComboBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq52 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' GroupBox numbers in this list run 10, 12, 16, 19, 24 to 30, 39 and 41. They are out of step
    ''' with outputs 1 to 8, so group boxes are reached through their fields rather than through a
    ''' name built from an output number.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which fields are declared does not affect layout, tab order or which control a
    ''' name lookup returns. cmbFreq17 being declared before cmbFreq11 therefore has no effect at
    ''' run time.
    ''' </summary>
    Friend WithEvents cmbFreq17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq11 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq26 As System.Windows.Forms.ComboBox
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq24 As System.Windows.Forms.ComboBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq23 As System.Windows.Forms.ComboBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq21 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq37 As System.Windows.Forms.ComboBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq36 As System.Windows.Forms.ComboBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq35 As System.Windows.Forms.ComboBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq34 As System.Windows.Forms.ComboBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq33 As System.Windows.Forms.ComboBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq32 As System.Windows.Forms.ComboBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq31 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq47 As System.Windows.Forms.ComboBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq46 As System.Windows.Forms.ComboBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq45 As System.Windows.Forms.ComboBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq44 As System.Windows.Forms.ComboBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq43 As System.Windows.Forms.ComboBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq42 As System.Windows.Forms.ComboBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    ''' <summary>
    ''' While SelectedIndex is -1, SelectedItem on any of these combo boxes is Nothing. A value read
    ''' before the user has made a choice must be checked before it is converted or compared.
    ''' </summary>
    Friend WithEvents cmbFreq41 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' chkSp05_3 completes the chkSp00_3 to chkSp10_3 set declared with the third output. Searching
    ''' that block alone finds only ten of the eleven boxes.
    ''' </summary>
    Friend WithEvents chkSp05_3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' btnRegAudio1 to btnRegAudio8 are all declared; the last three appear with their outputs
    ''' further down. So, unlike the btnRegN names, "btnRegAudio" &amp; n reaches a button for every
    ''' n from 1 to 8.
    ''' </summary>
    Friend WithEvents btnRegAudio1 As System.Windows.Forms.Button
    Friend WithEvents btnRegAudio2 As System.Windows.Forms.Button
    Friend WithEvents btnRegAudio3 As System.Windows.Forms.Button
    Friend WithEvents btnRegAudio4 As System.Windows.Forms.Button
    Friend WithEvents btnRegAudio5 As System.Windows.Forms.Button
    ''' <summary>
    ''' TabPage names in this list are TabPage11 and TabPage15 to TabPage20. Their numbers are not
    ''' output numbers, so a page cannot be chosen by building "TabPage" &amp; n from an output.
    ''' </summary>
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' btnGetN and lblEDIDInfoN share the same digit. A loop over n = 5 to 8 can therefore pair
    ''' "btnGet" &amp; n with "lblEDIDInfo" &amp; n, for example btnGet5 with lblEDIDInfo5.
    ''' </summary>
    Friend WithEvents btnGet5 As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo5 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents btnGet6 As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo6 As System.Windows.Forms.Label
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents btnGet7 As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo7 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents btnGet8 As System.Windows.Forms.Button
    Friend WithEvents lblEDIDInfo8 As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegAudio6 As System.Windows.Forms.Button
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq67 As System.Windows.Forms.ComboBox
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq66 As System.Windows.Forms.ComboBox
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq65 As System.Windows.Forms.ComboBox
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq64 As System.Windows.Forms.ComboBox
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq63 As System.Windows.Forms.ComboBox
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq62 As System.Windows.Forms.ComboBox
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq61 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSp6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Speaker check box names are chkSp, a two-digit index from 00 to 10, an underscore, then the
    ''' output digit. For index 5 and output 6, "chkSp" &amp; i.ToString("00") &amp; "_" &amp; n
    ''' gives chkSp05_6. Without the zero padding the built name would be chkSp5_6, which matches no
    ''' field.
    ''' </summary>
    Friend WithEvents chkSp10_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkSp03_6 being declared before chkSp04_6 changes nothing. Each box is reached by its own
    ''' name, whatever position its declaration has.
    ''' </summary>
    Friend WithEvents chkSp03_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged exactly as a click does. Filling these boxes
    ''' from device data therefore runs any CheckedChanged handler unless that handler checks a flag
    ''' such as LoadFlag first.
    ''' </summary>
    Friend WithEvents chkSp00_6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' There is no btnReg6, btnReg7 or btnReg8 field; only outputs 1 to 5 have btnRegN buttons, so
    ''' a loop that builds "btnReg" &amp; n for n above 5 finds no control.
    ''' </summary>
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label238 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value on a NumericUpDown is a Decimal kept between Minimum and Maximum. Assigning a Value
    ''' outside that range from code throws ArgumentOutOfRangeException, so a count taken from a
    ''' reply must be clamped before it is assigned.
    ''' </summary>
    Friend WithEvents numSpeekers6 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Setting SelectedIndex from code raises SelectedIndexChanged, just as a user choice does. Any
    ''' handler on cmbEDID6 or the other per-output combo boxes therefore also runs while the form
    ''' fills them, unless it returns early on a flag.
    ''' </summary>
    Friend WithEvents cmbEDID6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents cmbAV6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label240 As System.Windows.Forms.Label
    ''' <summary>
    ''' Outputs 6 to 8 use cmbPC6F, cmbPC7F and cmbPC8F. The fields cmbPC6 to cmbPC9 are different
    ''' combo boxes, so code that builds the name "cmbPC" &amp; n for output 6, 7 or 8 reaches the
    ''' wrong control.
    ''' </summary>
    Friend WithEvents cmbPC6F As System.Windows.Forms.ComboBox
    Friend WithEvents Label241 As System.Windows.Forms.Label
    ''' <summary>
    ''' The deep-colour boxes keep the plain cmbDeepColorN scheme for outputs 5 to 8, so
    ''' "cmbDeepColor" &amp; n reaches them. The PC boxes do not follow the same scheme.
    ''' </summary>
    Friend WithEvents cmbDeepColor6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegAudio7 As System.Windows.Forms.Button
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq77 As System.Windows.Forms.ComboBox
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq76 As System.Windows.Forms.ComboBox
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq75 As System.Windows.Forms.ComboBox
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq74 As System.Windows.Forms.ComboBox
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq73 As System.Windows.Forms.ComboBox
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq72 As System.Windows.Forms.ComboBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq71 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSp7 As System.Windows.Forms.Panel
    Friend WithEvents chkSp10_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_7 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Button10 for output 7 and Button12 for output 8 sit where Button7 sits in the output 6
    ''' block. None of the three names carries the output number, so code must refer to each field
    ''' directly.
    ''' </summary>
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents cmbAV7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents cmbPC7F As System.Windows.Forms.ComboBox
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColor7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegAudio8 As System.Windows.Forms.Button
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq87 As System.Windows.Forms.ComboBox
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq86 As System.Windows.Forms.ComboBox
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq85 As System.Windows.Forms.ComboBox
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq84 As System.Windows.Forms.ComboBox
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq83 As System.Windows.Forms.ComboBox
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq82 As System.Windows.Forms.ComboBox
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents cmbFreq81 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSp8 As System.Windows.Forms.Panel
    Friend WithEvents chkSp10_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp09_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp08_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp07_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp06_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp05_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp03_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp04_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp02_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp01_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSp00_8 As System.Windows.Forms.CheckBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents numSpeekers8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbEDID8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents cmbAV8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents cmbPC8F As System.Windows.Forms.ComboBox
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents cmbDeepColor8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label296 As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so Tick runs on the UI thread and a handler can use the
    ''' controls directly. A slow handler freezes the window for as long as it runs. Ticks cannot
    ''' overlap, because each one is raised only through the message loop.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' numOutputNo is a ComboBox, not a NumericUpDown, so its choice is read through SelectedIndex,
    ''' SelectedItem or Text; it has no Value property. SelectedIndex is -1 while nothing is
    ''' selected.
    ''' </summary>
    Friend WithEvents numOutputNo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Text set on a Label from code is painted only when the message loop runs. Text set just
    ''' before a long blocking call on the UI thread stays unseen until that call returns, unless
    ''' the label is refreshed first.
    ''' </summary>
    Friend WithEvents lblInfo As System.Windows.Forms.Label

    ''' <summary>
    ''' Fields declared with Dim in a class are Private, unlike the Friend control fields above, so
    ''' other forms cannot reach them. LoadFlag is an Integer rather than a Boolean, so it can hold
    ''' more than two states, and it starts at 0 in each new instance of the form.
    ''' </summary>
    Dim LoadFlag As Integer
    ''' <summary>
    ''' DiffFlag starts as False in each new instance of the form.
    ''' </summary>
    Dim DiffFlag As Boolean
    ''' <summary>
    ''' rMsg and wMsg start as Nothing. Calling a String member such as Length on either one before
    ''' it is assigned throws NullReferenceException.
    ''' </summary>
    Dim rMsg As String
    Dim wMsg As String
End Class
End Namespace
