' Holds the application's shared state and numbering schemes as one VB module, so each field and
' constant here is a single process-wide copy that any code in the TordaFen namespace can reach
' unqualified. The constants define index schemes: model codes, task slots, name-table and
' check-table positions, port numbers and table sizes. The arrays beside them are sized from those
' constants, so each constant also works as an index into its array. Fields declared with New or
' with explicit bounds are created when the module is first touched; fields declared with empty
' parentheses stay Nothing until some code ReDims them. Because the module is Partial, any other
' part of Module1 shares these members, including the Private one at the end.
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports TordaFen.DataManage

Namespace TordaFen
Partial Module Module1
    ''' <summary>
    ''' This is a bare file name with no directory part, so which file it names depends on the
    ''' folder that the opening code combines it with.
    ''' </summary>
    Public Const CONFIG_FILENAME = "MSDV2Conf.txt"

#Region "Constant / Variable"

#Region "Application Definetion"

    '------------------------------------------------------------------------------
    '　アプリケーション定義データ
    '------------------------------------------------------------------------------
    Public Const MACHINE_NAME = "Multi Switcher Configurator"
    ''' <summary>
    ''' SOFT_VERSION is a free-text label, while V_SOFT_VERSION, V_SOFT_REVISION and V_SOFT_DATE are
    ''' separate pieces. None is derived from another, so a release change must edit each one by
    ''' hand.
    ''' </summary>
    Public Const SOFT_VERSION = "IXMETOR-4402-A/4403-A V1.00"
    Public Const V_SOFT_VERSION = "1.00.00"
    Public Const V_SOFT_REVISION = "R1"
    Public Const V_SOFT_DATE = "2022/5/1"

#End Region

#Region "機種定義"

    ''' <summary>
    ''' Model codes run consecutively from 4 to 30 with no gaps in this block. No model is named for
    ''' 0 to 3, so an unset Integer, which defaults to 0, matches none of them.
    ''' </summary>
    Public Const IXMETOR_5401 = 4
    Public Const IXMETOR_5401SL = 5
    Public Const IXMETOR_5402 = 6
    Public Const IXMETOR_5402SL = 7
    Public Const IXMETOR_5403 = 8
    Public Const TELVATO = 9
    Public Const IXMETOR_804FD = 10
    Public Const IXMETOR_601 = 11
    Public Const IXMETOR_702 = 12
    Public Const IXMETOR_701 = 13
    Public Const IXMETOR_502 = 14
    Public Const IXMETOR_501 = 15
    Public Const IXMETOR_EX32 = 16
    Public Const IXMETOR_701UHD = 17
    Public Const IXMETOR_702UHD = 18
    Public Const IXMETOR_801UHD = 19
    Public Const IXMETOR_802UHD = 20
    Public Const IXMETOR_6203 = 21
    Public Const IXMETOR_6204 = 22
    Public Const IXMETOR_6206 = 23
    Public Const IXMETOR_6208 = 24
    Public Const DFS_UHD01 = 25
    Public Const IXMETOR_701AMP = 26
    Public Const IXMETOR_S72 = 27
    Public Const IXMETOR_S71 = 28
    Public Const IXMETOR_S52 = 29
    Public Const IXMETOR_S51 = 30

    ''' <summary>
    ''' These are Integer values, not Boolean, so they compare against Integer fields and not
    ''' against Boolean flags such as stInitFlag.
    ''' </summary>
    Public Const FLAG_ON = 1
    Public Const FLAG_OFF = 0

    ''' <summary>
    ''' Balance sources start at 1, so 0 is not a defined source. They run in the same order as the
    ''' MIC1, MIC2, LINE and SELECT name pairs further down.
    ''' </summary>
    Public Const BARANCE_MIC1 = 1
    Public Const BARANCE_MIC2 = 2
    Public Const BARANCE_LINE = 3
    Public Const BARANCE_SELECT = 4

    ''' <summary>
    ''' Both limits are 32, matching the many arrays below that are declared with a literal upper
    ''' bound of 31 (32 slots, indexes 0 to 31). Those arrays do not reference these constants, so
    ''' raising either constant leaves them at 32.
    ''' </summary>
    Public Const INPUT_MAX = 32
    Public Const OUTPUT_MAX = 32

    Public Const BOARD_MAX = 4

    ''' <summary>
    ''' CH_n equals n and CH_OFF is 0, so a channel value doubles as its own number. CH_OFF shares 0
    ''' with the default of any Integer that has never been assigned.
    ''' </summary>
    Public Const CH_OFF = 0
    Public Const CH_1 = 1
    Public Const CH_2 = 2
    Public Const CH_3 = 3
    Public Const CH_4 = 4
    Public Const CH_5 = 5
    Public Const CH_6 = 6
    Public Const CH_7 = 7
    Public Const CH_8 = 8
    Public Const CH_9 = 9

#End Region

#Region "フラグ定義"

    Public stInitFlag As Boolean


#End Region

#Region "スイッチングモード"
    ''' <summary>
    ''' Switching modes start at 1. stSwitchingMode defaults to 0, which matches none of them until
    ''' something assigns it.
    ''' </summary>
    Public Const SWITCHING_MODE_VA = 1
    Public Const SWITCHING_MODE_V = 2
    Public Const SWITCHING_MODE_A = 3

#End Region

#Region "機種定義"

    Public Const MODEL_VIDEO_AUDIO = 0
    Public Const MODEL_VIDEO = 1
    Public Const MODEL_AUDIO = 2

    ''' <summary>
    ''' gModelType starts at 0, which is the value of MODEL_VIDEO_AUDIO, so an unassigned field
    ''' reads the same as that constant.
    ''' </summary>
    Public gModelType As Integer

#End Region

#Region "タスク定義"

    '---------------------------------------------------
    '　タスク定義
    '---------------------------------------------------
    Public Const TASK_MAX = 50

    ''' <summary>
    ''' Task IDs are slot indexes into gTaskFlag, not a dense sequence. TASK_BMPCAP is 9 and is
    ''' listed out of order, and no task is named 10, 12 or 22 to 24. A loop from 0 to TASK_MAX - 1
    ''' therefore visits unnamed slots. The highest named ID is 40, which lies within the 50 slots.
    ''' </summary>
    Public Const TASK_MAINPANEL = 0
    Public Const TASK_CMDLINK = 1
    Public Const TASK_CMDLIST = 2
    Public Const TASK_CMDEDIT = 3
    Public Const TASK_RECVLIST = 4
    Public Const TASK_CONNECT = 5
    Public Const TASK_IP = 6
    Public Const TASK_BACKUP = 7
    Public Const TASK_RESTORE = 8
    Public Const TASK_PARALLEL = 11
    Public Const TASK_SETPASSWARD = 13
    Public Const TASK_BITMAP = 14
    Public Const TASK_BMPDISP = 15
    Public Const TASK_BMPCAP = 9
    Public Const TASK_BACKCOLOR = 16
    Public Const TASK_EFECT = 17
    Public Const TASK_INPORT = 18
    Public Const TASK_EXPORT = 19
    Public Const TASK_AUDIOMIX = 20
    Public Const TASK_SLAVE = 21
    Public Const TASK_VIDEO_OUTPUT = 25
    Public Const TASK_VIDEO_INPUT = 26
    Public Const TASK_VIDEO_EDID = 27
    Public Const TASK_VIDEO_STATUS = 28
    Public Const TASK_OPTION = 29
    Public Const TASK_AUDIO_INPUT = 30
    Public Const TASK_AUDIO_OUTPUT = 31
    Public Const TASK_CRSLIST = 32
    Public Const TASK_CRSSAVE = 33
    Public Const TASK_CMDBUTTON = 34
    Public Const TASK_POWER_ON_SETTING = 35
    Public Const TASK_KEYLOCK = 36
    Public Const TASK_POWER = 37
    Public Const TASK_MEMSAVE = 38
    Public Const TASK_SETTINGFILE = 39
    Public Const TASK_VIDEO_FUNCTION = 40
    '---------------------------------------------------
    '　Debug用メッセージ
    '---------------------------------------------------
    Public Debug_Msg As Integer


#End Region

#Region "インポートフラグ"
    ''' <summary>
    ''' The upper bound TASK_MAX - 1 is 49, giving 50 Booleans, one for each possible task ID, and
    ''' all start False. A task ID of 50 or more would throw IndexOutOfRangeException unless
    ''' TASK_MAX is raised first.
    ''' </summary>
    Public gTaskFlag(TASK_MAX - 1) As Boolean

    Public gInportFlag As Boolean
#End Region

#Region "リストアフラグ"
    Public gRestoreFlag As Boolean

#End Region

#Region "スレーブフラグ、スレーブネームフラグ"

    Public gSlaveFlag As Boolean
    Public gSlaveNameFlag As Boolean

    Public gInitalizeFlag As Boolean

    Public gSetDisplayFlag As Boolean


    Public gCrossPointSetFlag As Boolean

    Public gAllSetingsSetFlag As Boolean

    Public stNameTitle As String        '名称タイトル
    Public stNameString1 As String      '設定項目上段
    Public stNameString2 As String      '設定項目下段
    Public stNameSetFlag As Boolean     '名称設定フラグ

    Public stSetFlagSwitchingMode As Boolean

    Public stToggleButtonNo As Integer
    Public stToggleButtonTitle As String
#End Region

#Region "タイムアウト定数"

    Public Const TIMEOUT_LONG = 10
    Public Const TIMEOUT_SHORT = 3
#End Region

#Region "エラー種別"

    ''' <summary>
    ''' The limits ERR1COUNT_MAX (3) and ERR6COUNT_MAX (1) sit next to their counters, which start
    ''' at 0. This module only declares them; nothing here increments, resets or compares them.
    ''' </summary>
    Public Const ERR1COUNT_MAX = 3
    Public Err1Count As Integer

    Public Const ERR6COUNT_MAX = 1
    Public Err6Count As Integer

#End Region

#Region "アナログ出力定数"

    ''' <summary>
    ''' Levels 1 to 7 map to -12 through 6 in steps of 3, that is value = 3 * n - 15; for example,
    ''' level 4 gives 12 - 15 = -3. Level 0 breaks the step at -33, so the formula must not be
    ''' applied to it.
    ''' </summary>
    Public Const AUDIO_LEVEL_0 = -33
    Public Const AUDIO_LEVEL_1 = -12
    Public Const AUDIO_LEVEL_2 = -9
    Public Const AUDIO_LEVEL_3 = -6
    Public Const AUDIO_LEVEL_4 = -3
    Public Const AUDIO_LEVEL_5 = 0
    Public Const AUDIO_LEVEL_6 = 3
    Public Const AUDIO_LEVEL_7 = 6
#End Region

#Region "ネーム定義"

    ''' <summary>
    ''' NAME_MAX (269) equals NAME_DISPLAY_UP, and NAME_MAX2 (279) equals NAME_INPUT_EX32_START, so
    ''' each marks where a later block begins. stName itself is sized from NAME_MAX3, not from
    ''' either of these.
    ''' </summary>
    Public Const NAME_MAX = 269
    Public Const NAME_MAX2 = 279
    ''' <summary>
    ''' The upper bound NAME_MAX3 is 565, so stName holds 566 strings at indexes 0 to 565, and each
    ''' NAME_ constant below indexes it. VB constants can be used before their declaration line,
    ''' which is why NAME_MAX3, declared further down, works here. Entries start as Nothing. An
    ''' index above 565 throws IndexOutOfRangeException unless NAME_MAX3 is raised first.
    ''' </summary>
    Public stName(NAME_MAX3) As String

    '---------------------------------------------------
    '　ネーム定義
    '---------------------------------------------------
    Public Const NAME_TITLE = 0

    ''' <summary>
    ''' Channel n (1 to 9) uses UP = 2n - 1 and DOWN = 2n, so channel 5 is at 9 and 10. Channel 0 is
    ''' placed after channel 9, at 19 and 20, not at the front.
    ''' </summary>
    Public Const NAME_CH1_UP = 1
    Public Const NAME_CH1_DOWN = 2

    Public Const NAME_CH2_UP = 3
    Public Const NAME_CH2_DOWN = 4

    Public Const NAME_CH3_UP = 5
    Public Const NAME_CH3_DOWN = 6

    Public Const NAME_CH4_UP = 7
    Public Const NAME_CH4_DOWN = 8

    Public Const NAME_CH5_UP = 9
    Public Const NAME_CH5_DOWN = 10

    Public Const NAME_CH6_UP = 11
    Public Const NAME_CH6_DOWN = 12

    Public Const NAME_CH7_UP = 13
    Public Const NAME_CH7_DOWN = 14

    Public Const NAME_CH8_UP = 15
    Public Const NAME_CH8_DOWN = 16

    Public Const NAME_CH9_UP = 17
    Public Const NAME_CH9_DOWN = 18

    Public Const NAME_CH0_UP = 19
    Public Const NAME_CH0_DOWN = 20

    ''' <summary>
    ''' Commands 1 to 9 follow at UP = 2n + 19 (command 1 at 21, command 9 at 37). Cross points 1 to
    ''' 9 then use UP = 2n + 37 (cross point 1 at 39, cross point 9 at 55).
    ''' </summary>
    Public Const NAME_CMD1_UP = 21
    Public Const NAME_CMD1_DOWN = 22
    Public Const NAME_CMD2_UP = 23
    Public Const NAME_CMD2_DOWN = 24
    Public Const NAME_CMD3_UP = 25
    Public Const NAME_CMD3_DOWN = 26
    Public Const NAME_CMD4_UP = 27
    Public Const NAME_CMD4_DOWN = 28
    Public Const NAME_CMD5_UP = 29
    Public Const NAME_CMD5_DOWN = 30
    Public Const NAME_CMD6_UP = 31
    Public Const NAME_CMD6_DOWN = 32
    Public Const NAME_CMD7_UP = 33
    Public Const NAME_CMD7_DOWN = 34
    Public Const NAME_CMD8_UP = 35
    Public Const NAME_CMD8_DOWN = 36
    Public Const NAME_CMD9_UP = 37
    Public Const NAME_CMD9_DOWN = 38

    Public Const NAME_CRS1_UP = 39
    Public Const NAME_CRS1_DOWN = 40
    Public Const NAME_CRS2_UP = 41
    Public Const NAME_CRS2_DOWN = 42
    Public Const NAME_CRS3_UP = 43
    Public Const NAME_CRS3_DOWN = 44
    Public Const NAME_CRS4_UP = 45
    Public Const NAME_CRS4_DOWN = 46
    Public Const NAME_CRS5_UP = 47
    Public Const NAME_CRS5_DOWN = 48
    Public Const NAME_CRS6_UP = 49
    Public Const NAME_CRS6_DOWN = 50
    Public Const NAME_CRS7_UP = 51
    Public Const NAME_CRS7_DOWN = 52
    Public Const NAME_CRS8_UP = 53
    Public Const NAME_CRS8_DOWN = 54
    Public Const NAME_CRS9_UP = 55
    Public Const NAME_CRS9_DOWN = 56

    ''' <summary>
    ''' The MIC1, MIC2, LINE, SELECT and MASTER pairs continue the sequence from 57 to 66 without a
    ''' gap.
    ''' </summary>
    Public Const NAME_MIC1_UP = 57
    Public Const NAME_MIC1_DOWN = 58

    Public Const NAME_MIC2_UP = 59
    Public Const NAME_MIC2_DOWN = 60

    Public Const NAME_LINE_UP = 61
    Public Const NAME_LINE_DOWN = 62

    Public Const NAME_SELECT_UP = 63
    Public Const NAME_SELECT_DOWN = 64

    Public Const NAME_MASTER_UP = 65
    Public Const NAME_MASTER_DOWN = 66


    ''' <summary>
    ''' Commands 11 to 19 keep the same pairing from 67 with UP = 2n + 45; command 15, for example,
    ''' gives 75. Commands 10 and 20 sit at 534 to 537 instead, so no single formula turns a command
    ''' number into its index.
    ''' </summary>
    Public Const NAME_CMD11_UP = 67
    Public Const NAME_CMD11_DOWN = 68
    Public Const NAME_CMD12_UP = 69
    Public Const NAME_CMD12_DOWN = 70
    Public Const NAME_CMD13_UP = 71
    Public Const NAME_CMD13_DOWN = 72
    Public Const NAME_CMD14_UP = 73
    Public Const NAME_CMD14_DOWN = 74
    Public Const NAME_CMD15_UP = 75
    Public Const NAME_CMD15_DOWN = 76
    Public Const NAME_CMD16_UP = 77
    Public Const NAME_CMD16_DOWN = 78
    Public Const NAME_CMD17_UP = 79
    Public Const NAME_CMD17_DOWN = 80
    Public Const NAME_CMD18_UP = 81
    Public Const NAME_CMD18_DOWN = 82
    Public Const NAME_CMD19_UP = 83
    Public Const NAME_CMD19_DOWN = 84


    ''' <summary>
    ''' Slave s, channel c has UP = 85 + 18 * (s - 1) + 2 * (c - 1), with nine channels per slave
    ''' and DOWN one higher. For example, slave 2 channel 4 gives 85 + 18 + 6 = 109, and slave 8
    ''' channel 9 gives 85 + 126 + 16 = 227.
    ''' </summary>
    Public Const NAME_SLAVE1_CH1_UP = 85
    Public Const NAME_SLAVE1_CH1_DOWN = 86
    Public Const NAME_SLAVE1_CH2_UP = 87
    Public Const NAME_SLAVE1_CH2_DOWN = 88
    Public Const NAME_SLAVE2_CH4_UP = 109
    Public Const NAME_SLAVE2_CH4_DOWN = 110
    Public Const NAME_SLAVE2_CH5_UP = 111
    Public Const NAME_SLAVE2_CH5_DOWN = 112
    Public Const NAME_SLAVE2_CH6_UP = 113
    Public Const NAME_SLAVE2_CH6_DOWN = 114
    Public Const NAME_SLAVE2_CH7_UP = 115
    Public Const NAME_SLAVE2_CH7_DOWN = 116
    Public Const NAME_SLAVE2_CH8_UP = 117
    Public Const NAME_SLAVE2_CH8_DOWN = 118
    Public Const NAME_SLAVE2_CH9_UP = 119
    Public Const NAME_SLAVE2_CH9_DOWN = 120
    Public Const NAME_SLAVE3_CH1_UP = 121
    Public Const NAME_SLAVE3_CH1_DOWN = 122
    Public Const NAME_SLAVE3_CH2_UP = 123
    Public Const NAME_SLAVE3_CH2_DOWN = 124
    Public Const NAME_SLAVE3_CH3_UP = 125
    Public Const NAME_SLAVE3_CH3_DOWN = 126
    Public Const NAME_SLAVE3_CH4_UP = 127
    Public Const NAME_SLAVE3_CH5_DOWN = 130
    Public Const NAME_SLAVE3_CH6_UP = 131
    Public Const NAME_SLAVE3_CH6_DOWN = 132
    Public Const NAME_SLAVE3_CH7_UP = 133
    Public Const NAME_SLAVE3_CH7_DOWN = 134
    Public Const NAME_SLAVE3_CH8_UP = 135
    Public Const NAME_SLAVE3_CH8_DOWN = 136
    Public Const NAME_SLAVE3_CH9_UP = 137
    Public Const NAME_SLAVE3_CH9_DOWN = 138
    Public Const NAME_SLAVE4_CH1_UP = 139
    Public Const NAME_SLAVE4_CH1_DOWN = 140
    Public Const NAME_SLAVE4_CH2_UP = 141
    Public Const NAME_SLAVE4_CH2_DOWN = 142
    Public Const NAME_SLAVE4_CH3_UP = 143
    Public Const NAME_SLAVE4_CH4_UP = 145
    Public Const NAME_SLAVE4_CH4_DOWN = 146
    Public Const NAME_SLAVE4_CH5_UP = 147
    Public Const NAME_SLAVE4_CH5_DOWN = 148
    Public Const NAME_SLAVE4_CH6_UP = 149
    Public Const NAME_SLAVE4_CH6_DOWN = 150
    Public Const NAME_SLAVE4_CH7_UP = 151
    Public Const NAME_SLAVE4_CH7_DOWN = 152
    Public Const NAME_SLAVE4_CH8_UP = 153
    Public Const NAME_SLAVE4_CH8_DOWN = 154
    Public Const NAME_SLAVE4_CH9_UP = 155
    Public Const NAME_SLAVE4_CH9_DOWN = 156
    Public Const NAME_SLAVE5_CH1_UP = 157
    Public Const NAME_SLAVE5_CH1_DOWN = 158
    Public Const NAME_SLAVE5_CH2_UP = 159
    Public Const NAME_SLAVE5_CH2_DOWN = 160
    Public Const NAME_SLAVE5_CH3_UP = 161
    Public Const NAME_SLAVE5_CH3_DOWN = 162
    Public Const NAME_SLAVE5_CH4_UP = 163
    Public Const NAME_SLAVE5_CH4_DOWN = 164
    Public Const NAME_SLAVE5_CH5_UP = 165
    Public Const NAME_SLAVE5_CH5_DOWN = 166
    Public Const NAME_SLAVE5_CH6_UP = 167
    Public Const NAME_SLAVE5_CH6_DOWN = 168
    Public Const NAME_SLAVE5_CH7_UP = 169
    Public Const NAME_SLAVE5_CH7_DOWN = 170
    Public Const NAME_SLAVE5_CH8_UP = 171
    Public Const NAME_SLAVE5_CH8_DOWN = 172
    Public Const NAME_SLAVE5_CH9_UP = 173
    Public Const NAME_SLAVE5_CH9_DOWN = 174
    Public Const NAME_SLAVE6_CH1_UP = 175
    Public Const NAME_SLAVE6_CH1_DOWN = 176
    Public Const NAME_SLAVE6_CH2_UP = 177
    Public Const NAME_SLAVE6_CH2_DOWN = 178
    Public Const NAME_SLAVE6_CH3_UP = 179
    Public Const NAME_SLAVE6_CH4_UP = 181
    Public Const NAME_SLAVE6_CH4_DOWN = 182
    Public Const NAME_SLAVE6_CH5_UP = 183
    Public Const NAME_SLAVE6_CH5_DOWN = 184
    Public Const NAME_SLAVE6_CH6_UP = 185
    Public Const NAME_SLAVE6_CH6_DOWN = 186
    Public Const NAME_SLAVE6_CH7_UP = 187
    Public Const NAME_SLAVE6_CH7_DOWN = 188
    Public Const NAME_SLAVE6_CH8_UP = 189
    Public Const NAME_SLAVE6_CH8_DOWN = 190
    Public Const NAME_SLAVE6_CH9_UP = 191
    Public Const NAME_SLAVE6_CH9_DOWN = 192
    Public Const NAME_SLAVE7_CH1_UP = 193
    Public Const NAME_SLAVE7_CH1_DOWN = 194
    Public Const NAME_SLAVE7_CH2_UP = 195
    Public Const NAME_SLAVE7_CH2_DOWN = 196
    Public Const NAME_SLAVE7_CH3_UP = 197
    Public Const NAME_SLAVE7_CH3_DOWN = 198
    Public Const NAME_SLAVE7_CH4_UP = 199
    Public Const NAME_SLAVE7_CH5_DOWN = 202
    Public Const NAME_SLAVE7_CH6_UP = 203
    Public Const NAME_SLAVE7_CH6_DOWN = 204
    Public Const NAME_SLAVE7_CH7_UP = 205
    Public Const NAME_SLAVE7_CH7_DOWN = 206
    Public Const NAME_SLAVE7_CH8_UP = 207
    Public Const NAME_SLAVE7_CH8_DOWN = 208
    Public Const NAME_SLAVE7_CH9_UP = 209
    Public Const NAME_SLAVE7_CH9_DOWN = 210
    Public Const NAME_SLAVE8_CH1_UP = 211
    Public Const NAME_SLAVE8_CH1_DOWN = 212
    Public Const NAME_SLAVE8_CH2_UP = 213
    Public Const NAME_SLAVE8_CH2_DOWN = 214
    Public Const NAME_SLAVE8_CH3_UP = 215
    Public Const NAME_SLAVE8_CH3_DOWN = 216
    Public Const NAME_SLAVE8_CH4_UP = 217
    Public Const NAME_SLAVE8_CH4_DOWN = 218
    Public Const NAME_SLAVE8_CH5_UP = 219
    Public Const NAME_SLAVE8_CH5_DOWN = 220
    Public Const NAME_SLAVE8_CH6_UP = 221
    Public Const NAME_SLAVE8_CH6_DOWN = 222
    Public Const NAME_SLAVE8_CH7_UP = 223
    Public Const NAME_SLAVE8_CH7_DOWN = 224
    Public Const NAME_SLAVE8_CH8_UP = 225
    Public Const NAME_SLAVE8_CH8_DOWN = 226
    Public Const NAME_SLAVE8_CH9_UP = 227
    Public Const NAME_SLAVE8_CH9_DOWN = 228

    ''' <summary>
    ''' Each slave has a single entry here, not an UP/DOWN pair: slave s is at 228 + s, so the eight
    ''' slaves fill 229 to 236.
    ''' </summary>
    Public Const NAME_SLAVE1 = 229
    Public Const NAME_SLAVE2 = 230
    Public Const NAME_SLAVE3 = 231
    Public Const NAME_SLAVE4 = 232
    Public Const NAME_SLAVE5 = 233
    Public Const NAME_SLAVE6 = 234
    Public Const NAME_SLAVE7 = 235
    Public Const NAME_SLAVE8 = 236

    ''' <summary>
    ''' Video outputs 1 to 4 pair from 237 with UP = 2n + 235, and audio outputs 1 to 4 pair from
    ''' 245 with UP = 2n + 243. Outputs 5 to 8 of both kinds sit at 538 to 553 in the same UP/DOWN
    ''' shape.
    ''' </summary>
    Public Const NAME_VIDEO_OUT1_UP = 237
    Public Const NAME_VIDEO_OUT1_DOWN = 238
    Public Const NAME_VIDEO_OUT2_DOWN = 240
    Public Const NAME_VIDEO_OUT3_UP = 241
    Public Const NAME_VIDEO_OUT3_DOWN = 242
    Public Const NAME_VIDEO_OUT4_UP = 243
    Public Const NAME_VIDEO_OUT4_DOWN = 244

    Public Const NAME_AUDIO_OUT1_UP = 245
    Public Const NAME_AUDIO_OUT1_DOWN = 246
    Public Const NAME_AUDIO_OUT2_UP = 247
    Public Const NAME_AUDIO_OUT2_DOWN = 248
    Public Const NAME_AUDIO_OUT3_UP = 249
    Public Const NAME_AUDIO_OUT3_DOWN = 250
    Public Const NAME_AUDIO_OUT4_UP = 251
    Public Const NAME_AUDIO_OUT4_DOWN = 252

    ''' <summary>
    ''' Memories pair from 253 with UP = 2n + 251, so memory 4 is at 259. The display pairs follow:
    ''' the plain display at 269, then displays 1 to 4 at UP = 2n + 269, so display 3 is at 275.
    ''' </summary>
    Public Const NAME_MEM1_UP = 253
    Public Const NAME_MEM1_DOWN = 254
    Public Const NAME_MEM3_DOWN = 258
    Public Const NAME_MEM4_UP = 259
    Public Const NAME_MEM4_DOWN = 260
    Public Const NAME_MEM5_UP = 261
    Public Const NAME_MEM5_DOWN = 262
    Public Const NAME_MEM6_UP = 263
    Public Const NAME_MEM6_DOWN = 264
    Public Const NAME_MEM7_UP = 265
    Public Const NAME_MEM7_DOWN = 266
    Public Const NAME_MEM8_UP = 267

    Public Const NAME_DISPLAY_UP = 269
    Public Const NAME_DISPLAY_DOWN = 270

    Public Const NAME_DISPLAY1_UP = 271
    Public Const NAME_DISPLAY1_DOWN = 272

    Public Const NAME_DISPLAY2_UP = 273
    Public Const NAME_DISPLAY2_DOWN = 274

    Public Const NAME_DISPLAY3_UP = 275
    Public Const NAME_DISPLAY3_DOWN = 276

    Public Const NAME_DISPLAY4_UP = 277

    ''' <summary>
    ''' The EX32 blocks are contiguous and inclusive, each START one above the previous LAST,
    ''' covering 279 to 533. UPDOWN_OPTION_EX32 (64) is twice NUMBER_OF_OPTION_EX32 (32), one UP and
    ''' one DOWN slot per option.
    ''' </summary>
    Public Const NUMBER_OF_OPTION_EX32 As Integer = 32
    Public Const UPDOWN_OPTION_EX32 As Integer = 64
    Public Const NAME_INPUT_EX32_START As Integer = 279
    Public Const NAME_INPUT_EX32_LAST As Integer = 323
    Public Const NAME_PRESET_EX32_START As Integer = 324
    Public Const NAME_PRESET_EX32_LAST As Integer = 372
    Public Const NAME_CRS_EX32_START As Integer = 373
    Public Const NAME_CRS_EX32_LAST As Integer = 419
    Public Const NAME_VIDEO_OUT_EX32_START As Integer = 420
    Public Const NAME_VIDEO_OUT_EX32_LAST As Integer = 476
    Public Const NAME_AUDIO_OUT_EX32_START As Integer = 477
    Public Const NAME_AUDIO_OUT_EX32_LAST As Integer = 533


    ''' <summary>
    ''' The entries from 534 to 561 sit above the EX32 blocks, so index order does not follow
    ''' feature order. Code that walks a feature by index range has to cover these separately.
    ''' </summary>
    Public Const NAME_CMD10_UP = 534
    Public Const NAME_CMD10_DOWN = 535
    Public Const NAME_CMD20_UP = 536
    Public Const NAME_CMD20_DOWN = 537

    Public Const NAME_VIDEO_OUT5_UP = 538
    Public Const NAME_VIDEO_OUT5_DOWN = 539
    Public Const NAME_VIDEO_OUT6_UP = 540
    Public Const NAME_VIDEO_OUT6_DOWN = 541
    Public Const NAME_VIDEO_OUT7_UP = 542
    Public Const NAME_VIDEO_OUT7_DOWN = 543
    Public Const NAME_VIDEO_OUT8_UP = 544
    Public Const NAME_VIDEO_OUT8_DOWN = 545

    Public Const NAME_AUDIO_OUT5_UP = 546
    Public Const NAME_AUDIO_OUT5_DOWN = 547
    Public Const NAME_AUDIO_OUT6_UP = 548
    Public Const NAME_AUDIO_OUT6_DOWN = 549
    Public Const NAME_AUDIO_OUT7_UP = 550
    Public Const NAME_AUDIO_OUT7_DOWN = 551
    Public Const NAME_AUDIO_OUT8_UP = 552
    Public Const NAME_AUDIO_OUT8_DOWN = 553

    ''' <summary>
    ''' Displays 5 to 8 pair from 554 with UP = 2n + 544; display 6, for example, gives 556.
    ''' </summary>
    Public Const NAME_DISPLAY5_UP = 554
    Public Const NAME_DISPLAY5_DOWN = 555
    Public Const NAME_DISPLAY6_UP = 556
    Public Const NAME_DISPLAY6_DOWN = 557
    Public Const NAME_DISPLAY7_UP = 558
    Public Const NAME_DISPLAY7_DOWN = 559
    Public Const NAME_DISPLAY8_UP = 560
    Public Const NAME_DISPLAY8_DOWN = 561

    ''' <summary>
    ''' The FN2 entries start at 562. NAME_FN2_B_DOWN, at 565, is the highest index and equals
    ''' NAME_MAX3.
    ''' </summary>
    Public Const NAME_FN2_A_UP = 562
    Public Const NAME_FN2_A_DOWN = 563
    Public Const NAME_FN2_B_DOWN = 565


    ''' <summary>
    ''' This is an upper bound, not a count: stName holds NAME_MAX3 + 1 entries.
    ''' </summary>
    Public Const NAME_MAX3 = 565

#End Region

#Region "チェック定義"

    ''' <summary>
    ''' CHECK_MAX (83) equals CHECK_DISPLAY_OUT, and CHECK_MAX2 (88) equals CHECK_CH_EX32_START,
    ''' each the first index of a later block. stCheck is sized from CHECK_FN2 instead.
    ''' </summary>
    Public Const CHECK_MAX = 83
    Public Const CHECK_MAX2 = 88
    ''' <summary>
    ''' The upper bound CHECK_FN2 is 232, giving 233 Booleans, which is the value of CHECK_MAX3. All
    ''' start False. A CHECK_ index added above 232 needs this bound moved as well.
    ''' </summary>
    Public stCheck(CHECK_FN2) As Boolean

    ''' <summary>
    ''' Check indexes are dense from 0 to 232, with no value used twice. The trailing Japanese
    ''' numbers are labels only and are not the index; go by the assigned value.
    ''' </summary>
    Public Const CHECK_CH1 = 0          '０　入力１
    Public Const CHECK_CH2 = 1          '１　入力２
    Public Const CHECK_CH3 = 2          '２　入力３
    Public Const CHECK_CH4 = 3          '３　入力４
    Public Const CHECK_CH5 = 4          '４　入力５
    Public Const CHECK_CH6 = 5          '５　入力６
    Public Const CHECK_CH7 = 6          '６　入力７
    Public Const CHECK_CH8 = 7          '７　入力８
    Public Const CHECK_CH9 = 8          '８　入力９
    Public Const CHECK_CH0 = 9          '２３　入力０
    Public Const CHECK_CRS1 = 10        '１０　クロスポイント１
    Public Const CHECK_CRS2 = 11        '１１　クロスポイント２
    Public Const CHECK_CRS3 = 12        '１２　クロスポイント３
    Public Const CHECK_CRS4 = 13        '１３　クロスポイント４
    Public Const CHECK_CRS5 = 14        '１４　クロスポイント５
    Public Const CHECK_CRS6 = 15        '１５　クロスポイント６
    Public Const CHECK_CRS7 = 16        '１６　クロスポイント７
    Public Const CHECK_CRS8 = 17        '１７　クロスポイント８
    Public Const CHECK_CRS9 = 18        '１８　クロスポイント９
    Public Const CHECK_CMD1 = 19        '１９　コマンド１
    Public Const CHECK_CMD2 = 20        '２０　コマンド２
    Public Const CHECK_CMD3 = 21        '２１　コマンド３
    Public Const CHECK_CMD4 = 22        '２２　コマンド４
    Public Const CHECK_CMD5 = 23        '２３　コマンド５
    Public Const CHECK_CMD6 = 24        '２４　コマンド６
    Public Const CHECK_CMD7 = 25        '２５　コマンド７
    Public Const CHECK_CMD8 = 26        '２６　コマンド８
    Public Const CHECK_CMD9 = 27        '２７　コマンド９
    Public Const CHECK_VIDEO_OUT1 = 28          '２８　ビデオ出力１
    Public Const CHECK_VIDEO_OUT2 = 29          '２９　ビデオ出力２
    Public Const CHECK_VIDEO_OUT3 = 30          '３０　ビデオ出力３
    Public Const CHECK_VIDEO_OUT4 = 31          '３１　ビデオ出力４
    Public Const CHECK_AUDIO_OUT1 = 32          '３２　オーディオ出力１
    Public Const CHECK_AUDIO_OUT2 = 33          '３３　オーディオ出力２
    Public Const CHECK_AUDIO_OUT3 = 34          '３４　オーディオ出力３
    Public Const CHECK_AUDIO_OUT4 = 35          '３５　オーディオ出力４
    Public Const CHECK_MEM1 = 36        '３６　メモリー１
    Public Const CHECK_MEM2 = 37        '３７　メモリー２
    Public Const CHECK_MEM3 = 38        '３８　メモリー３
    Public Const CHECK_MEM4 = 39        '３９　メモリー４
    Public Const CHECK_MEM5 = 40        '４０　メモリー５
    Public Const CHECK_MEM6 = 41        '４１　メモリー６
    Public Const CHECK_MEM7 = 42        '４２　メモリー７
    Public Const CHECK_MEM8 = 43        '４３　メモリー８
    Public Const CHECK_INPUT = 44       '５６　各チャンネル
    Public Const CHECK_PRESET = 45      '５７　プリセット
    Public Const CHECK_PRESET_SAVE = 46     '５８　プリセット
    Public Const CHECK_CROSSPOINT = 47  '５９　クロスポイント
    Public Const CHECK_COMMAND = 48     '６０　コマンド
    Public Const CHECK_DISPLAY = 49     '６９　コマンド
    Public Const CHECK_AUDIO_OUTPUTLEVEL = 50   '７０　アナログレベル設定

    Public Const CHECK_MAINPANEL = 51       '５８　メインパネル
    Public Const CHECK_CONNECT = 52         '５9　コネクト
    Public Const CHECK_NAME = 53        '６１　メインパネル
    Public Const CHECK_SWITCHING_MODE = 54      '７１　クロスポイント/フルモード
    Public Const CHECK_VIDEO_OUTPUT = 55        '７２　ビデオ出力 
    Public Const CHECK_VIDEO_INPUT = 56     '５９　ビデオ入力 
    Public Const CHECK_VIDEO_EDID = 57      '７３　EDID
    Public Const CHECK_VIDEO_STATUS = 58        '７４　ステータス
    Public Const CHECK_AUDIO_LEVEL = 59     '　７５　アナログレベル
    Public Const CHECK_AUDIO_OUTPUT = 60        '６４　オーディオ出力
    Public Const CHECK_AUDIO_INPUT = 61     '７７　オーディオ入力
    Public Const CHECK_CRS_SAVE = 62        '７８　クロスポイント設定格納
    Public Const CHECK_CRS_EDIT = 63        '７９　クロスポイント
    Public Const CHECK_POWER = 64       '　８０　パワー設定
    Public Const CHECK_CMD_EDIT = 65        '　８１　コマンド編集
    Public Const CHECK_CMD_RECV = 66        '　８２　コマンド受信
    Public Const CHECK_CMD_LINK = 67        '　８２　コマンドリンク
    Public Const CHECK_CMD_BUTTON = 68      '　８３　コマンドボタン
    Public Const CHECK_IP = 69          '　８４　IPアドレス
    Public Const CHECK_TALLY = 70       '    '　９１　トォーリー
    Public Const CHECK_KEY = 71     '　８７　キーロック
    Public Const CHECK_FUNCTIONASSIGN = 72      '　８７　機能アサイン
    Public Const CHECK_PARALLELSETTINGS = 73        '　８８　パラレル設定
    Public Const CHECK_PARALLELINITALIZE = 74       '　８９　パラレル初期化
    Public Const CHECK_BITMAP_EDIT = 75     '　９０　ビットマップ編集
    Public Const CHECK_BITMAP_DISP = 76     '　９１　ビットマップ表示
    Public Const CHECK_BITMAP_CAP = 77      '　９２　ビットマップキャプチャ
    Public Const CHECK_BACKUP = 78      '　９３　バックアップ
    Public Const CHECK_RESTORE = 79     '　９４　リストァー
    Public Const CHECK_USERINIT = 80        '　９９　ユーザー初期化
    Public Const CHECK_USERCOMMON = 81  'ALL 105 ユーザーコモン
    Public Const CHECK_CHANNEL_MODE = 82
    Public Const CHECK_DISPLAY_OUT = 83
    Public Const CHECK_DISPLAY_OUT1 = 84
    Public Const CHECK_DISPLAY_OUT2 = 85
    Public Const CHECK_DISPLAY_OUT3 = 86
    Public Const CHECK_DISPLAY_OUT4 = 87
    ''' <summary>
    ''' These ranges are inclusive and back to back: 88 to 112, 113 to 137, 138 to 167, 168 to 197
    ''' and 198 to 223. A loop must run from START To LAST, including LAST.
    ''' </summary>
    Public Const CHECK_CH_EX32_START As Integer = 88
    Public Const CHECK_CH_EX32_LAST As Integer = 112
    Public Const CHECK_CRS_EX32_START As Integer = 113
    Public Const CHECK_CRS_EX32_LAST As Integer = 137
    Public Const CHECK_VIDEO_EX32_START As Integer = 138
    Public Const CHECK_VIDEO_EX32_LAST As Integer = 167
    Public Const CHECK_AUDIO_EX32_START As Integer = 168
    Public Const CHECK_AUDIO_EX32_LAST As Integer = 197
    Public Const CHECK_MEM_EX32_START As Integer = 198
    Public Const CHECK_MEM_EX32_LAST As Integer = 223
    Public Const CHECK_TEN_KEY_9 As Integer = 224
    Public Const CHECK_VIDEO_FUNCTION As Integer = 225
    Public Const CHECK_DISPLAY_OUT5 As Integer = 226
    Public Const CHECK_DISPLAY_OUT6 As Integer = 227
    Public Const CHECK_DISPLAY_OUT7 As Integer = 228
    Public Const CHECK_DISPLAY_OUT8 As Integer = 229
    Public Const CHECK_OVERLAY_BITMAP As Integer = 230
    Public Const CHECK_FUNCTIONASSIGN_COMMAND As Integer = 231
    Public Const CHECK_FN2 As Integer = 232

    Public Const CHECK_MAX3 = 233
#End Region

#Region "オートスイッチング"
    ''' <summary>
    ''' Each auto-switching array holds 32 entries, and the priority table is 32 by 32 (indexes 0 to
    ''' 31 in both dimensions). Its first index therefore spans the same 0 to 31 range as the
    ''' one-dimensional arrays.
    ''' </summary>
    Public gAutoSwitchingMode(31) As Integer
    Public gAutoSwitchingTime(31) As Integer
    Public gAutoSwitchingPriority(31, 31) As Integer
#End Region

#Region "アナログオーディオアウトプット"
#End Region

#Region "Ethernet通信関連"

    ''' <summary>
    ''' One TcpClient, one NetworkStream and one read buffer are shared by the whole application.
    ''' stns is a separate field, so assigning a new stClient does not update it.
    ''' </summary>
    Public stClient As System.Net.Sockets.TcpClient
    Public stns As NetworkStream
    Public stReadBuffer As String

#End Region


#Region "ＲＳ２３２Ｃ通信関連"
#Region "通信フォーマット設定"

    '---------------------------------------------------
    '　通信フォーマット
    '---------------------------------------------------
    Public COMFORMAT_MAX As Integer = 48
    ''' <summary>
    ''' COMFORMAT_MAX above is a variable, not a Const; stComFormat takes its length from it once,
    ''' at start-up, and mSetComFormat fills exactly that many rows.
    ''' </summary>
    Public stComFormat(COMFORMAT_MAX - 1) As tagComFormat

#End Region

#Region "クリエーションキー設定"
    Public gNonOperateTime As Integer
#End Region


#Region "Togle Button"
    ''' <summary>
    ''' These three toggle arrays share the bound 21 (22 entries, 0 to 21). The gToggle arrays
    ''' further down have only 11 entries, so an index valid here can overflow there.
    ''' </summary>
    Public gToggleStartupStatus(21) As Integer    '電源投入時状態
    Public gToggleBlink(21) As Integer        '点滅
    Public gToggleLight(21) As Integer        '点灯
#End Region

#Region "機能アサイン"
    ''' <summary>
    ''' gFunctionAssign holds 11 entries (0 to 10). GBVSecter is sized by GBD_MAX, which is declared
    ''' further down; VB resolves constants at compile time, so declaration order does not matter.
    ''' </summary>
    Public gFunctionAssign(10) As Integer '機能アサインデータ
    Public gStartupMemoryNo As Integer 'スタートアップデータ
    Public GBVSecter(GBD_MAX - 1) As Integer
    ''' <summary>
    ''' gBitmapInputNo has no bounds, so it is Nothing until a ReDim runs, and indexing it before
    ''' then throws NullReferenceException. gBitmapInputNo5403 is a fixed 32-by-32 table.
    ''' </summary>
    Public gBitmapInputNo() As Integer
    Public gBitmapInputNo5403(31, 31) As Integer
#End Region

#Region "マスターコントロール"

    ''' <summary>
    ''' 32 Booleans, all False at start.
    ''' </summary>
    Public gMasterControl(31) As Boolean 'IXMETOR-5403 ビットマップ入力設定

#End Region

#Region "パラレルタリー設定"

    '------------------------------------------------------
    '　パラレルタリー設定
    '------------------------------------------------------
    Public Const PARALLEL_MAX = 46
    ''' <summary>
    ''' PARALLEL_MAX and TALLY_MAX are both 46 but are separate constants, so gParallel and gTally
    ''' can be resized independently of each other.
    ''' </summary>
    Public gParallel(PARALLEL_MAX - 1) As Integer
#End Region

#Region "タリー設定"

    Public Const TALLY_MAX = 46
    Public gTally(TALLY_MAX - 1) As Integer

#End Region

#Region "PinID Data"
    ''' <summary>
    ''' gPinID has 50 slots (0 to 49). gPinCount is a separate Integer that starts at 0, and nothing
    ''' in this module ties its value to the array.
    ''' </summary>
    Public gPinID(49) As Integer
    Public gPinCount As Integer
#End Region

#Region "機能アサイン"
#End Region
#Region "ビットマップ設定"

    '-----------------------------------------------
    '　ビットマップ関連
    '-----------------------------------------------
    Public Const BITMAP_MAX = 4
    Public Const OVERLAY_BITMAP_MAX = 4
    ''' <summary>
    ''' gBackColorConfig has no bounds and stays Nothing until a ReDim runs. gBitmapConfig is 32
    ''' rows by BITMAP_MAX (4) columns.
    ''' </summary>
    Public gBackColorConfig() As tagBackColorConfig
    Public gBitmapConfig(31, BITMAP_MAX - 1) As tagBitmapConfig

    '-----------------------------------------------
    '　スレーブポーリング設定
    '-----------------------------------------------
    Public gSlavePorllingTime As Integer

#Region "スレーブ Lan　ポート設定"

    Public gSlaveLanPort As Integer


#End Region



#End Region
#End Region

#Region "ビットマップ"
    ''' <summary>
    ''' GBD_MAX sizes GBVSecter, GBDSecter and BitmapRegistedStatus alike, giving each 4 entries at
    ''' 0 to 3. GBDCount is an independent Integer.
    ''' </summary>
    Public Const GBD_MAX = 4
    Public GBDCount As Integer

    '-----------------------------------------------
    '　ビットマップアップロードデータセクター番号
    '-----------------------------------------------
    Public GBDSecter(GBD_MAX - 1) As Integer

    Public BitmapRegistedStatus(GBD_MAX - 1) As Integer

    '-----------------------------------------------
    '　ビットマップ Freaze
    '-----------------------------------------------
    Public stFleaze() As Integer
    ''' <summary>
    ''' stFleaze, just above, has no bounds and stays Nothing until a ReDim runs. This table is 32
    ''' by OVERLAY_BITMAP_MAX, a constant separate from BITMAP_MAX even though both are 4.
    ''' </summary>
    Public gOverlayBitmapConfig(31, OVERLAY_BITMAP_MAX - 1) As tagOverlayBitmapConfig

#End Region



#Region "タリー設定定数"

    ''' <summary>
    ''' stTallyDataTBL is sized from this constant, giving 574 entries at 0 to 573.
    ''' </summary>
    Public Const TALLY_DATA_MAX = 574

    Public gTally_Flag As Boolean
    Public gTally_SetFlag As Boolean

    Public gTally_Data As Integer
    Public gTally_Name As String
    Public gTally_Data_No As Integer
    Public gTally_Value_No As Integer
#End Region

#Region "通信データ"

#Region "パラレルデータ(IXMETOR-5301)"

    '------------------------------------------------------
    '　パラレル設定データ
    '------------------------------------------------------
    Public Const BPS_4800 = 0
    ''' <summary>
    ''' Baud settings are stored as codes 0 to 5, not as rates; BPS_4800 is 0 and BPS_115200 is 5,
    ''' the same 0 to 5 range noted for stBaudRate. Data bits, parity and stop bits use the same
    ''' coding, each starting at 0.
    ''' </summary>
    Public Const BPS_9600 = 1
    Public Const BPS_19200 = 2
    Public Const BPS_38400 = 3
    Public Const BPS_57600 = 4
    Public Const BPS_115200 = 5

    Public Const DATABIT_7 = 0
    Public Const DATABIT_8 = 1

    Public Const PARITY_NONE = 0
    Public Const PARITY_ODD = 1
    Public Const PARITY_EVN = 2

    Public Const STOPBIT_1 = 0
    Public Const STOPBIT_2 = 1


    Public gParallelSettings As tagParallelSettings

#End Region

#Region "タリーデータ(IXMETOR-5301)"
    Public stTallyDataTBL(TALLY_DATA_MAX - 1) As tagTallyData
#End Region

#Region "シリアル設定"

    '------------------------------------------------------
    '　シリアル設定
    '------------------------------------------------------
    Public Const RS232C_MAX = 2
    Public Const CONNECT_MAX = 8

    ''' <summary>
    ''' RS-232C channels are 0 to 5 and LAN ports 6 to 17, followed by loopback at 18, contact at
    ''' 19, CEC at 20 and LAN outputs at 21 to 28. PORT_NONE shares the value 0 with
    ''' PORT_RS232C_CH1.
    ''' </summary>
    Public Const PORT_NONE = 0
    Public Const PORT_RS232C_CH1 = 0
    Public Const PORT_RS232C_CH2 = 1
    Public Const PORT_RS232C_CH3 = 2
    Public Const PORT_RS232C_CH4 = 3
    Public Const PORT_RS232C_CH5 = 4
    Public Const PORT_RS232C_CH6 = 5
    Public Const PORT_LAN1 = 6
    Public Const PORT_LAN2 = 7
    Public Const PORT_LAN3 = 8
    Public Const PORT_LAN4 = 9
    Public Const PORT_LAN5 = 10
    Public Const PORT_LAN6 = 11
    Public Const PORT_LAN7 = 12
    Public Const PORT_LAN8 = 13
    Public Const PORT_LAN9 = 14
    Public Const PORT_LAN10 = 15
    Public Const PORT_LAN11 = 16
    Public Const PORT_LAN12 = 17
    Public Const PORT_LOOPBACK = 18
    Public Const PORT_CONTACT = 19
    Public Const PORT_CEC = 20
    Public Const PORT_LAN_OUT1 = 21
    Public Const PORT_LAN_OUT2 = 22
    Public Const PORT_LAN_OUT3 = 23
    Public Const PORT_LAN_OUT4 = 24
    Public Const PORT_LAN_OUT5 = 25
    Public Const PORT_LAN_OUT6 = 26
    Public Const PORT_LAN_OUT7 = 27
    Public Const PORT_LAN_OUT8 = 28
    ''' <summary>
    ''' PORT_CONFIG_MAX (29) is one past PORT_LAN_OUT8, so gPortConfigTBL has one entry for each
    ''' port value from 0 to 28, and any port constant indexes it directly.
    ''' </summary>
    Public Const PORT_CONFIG_MAX = 29
    Public gPortConfigTBL(PORT_CONFIG_MAX - 1) As tagPortConfig

    ''' <summary>
    ''' The instance is created once, when the module initialises, and every caller shares it.
    ''' </summary>
    Public gRSTransmission As New RSTransmission


#End Region

#Region "コマンドデータ"

    Public Const stTransmissionChannel = 10
    '---------------------------------------------------
    '　コマンドデータ
    '---------------------------------------------------
    Public Const COMMAND_MAX = 11

    Public Const COMMAND_A = 0
    Public Const COMMAND_B = 1
    Public Const COMMAND_C = 2
    Public Const COMMAND_D = 3
    Public Const COMMAND_E = 4
    Public Const COMMAND_F = 5
    Public Const COMMAND_G = 6
    Public Const COMMAND_H = 7
    Public Const COMMAND_I = 8

    '---------------------------------------------------
    '　テンキー定義
    '---------------------------------------------------
    Public Const TEN_KEY_0 = 0
    ''' <summary>
    ''' TEN_KEY_n equals n, so a key constant can be used directly as its digit.
    ''' </summary>
    Public Const TEN_KEY_1 = 1
    Public Const TEN_KEY_2 = 2
    Public Const TEN_KEY_3 = 3
    Public Const TEN_KEY_4 = 4
    Public Const TEN_KEY_5 = 5
    Public Const TEN_KEY_6 = 6
    Public Const TEN_KEY_7 = 7
    Public Const TEN_KEY_8 = 8
    Public Const TEN_KEY_9 = 9

    '---------------------------------------------------
    '　ファンクション
    '---------------------------------------------------
    ''' <summary>
    ''' CONTACT_MAX (9) covers F1 to F9 only; FN1 and FN2 lie beyond it.
    ''' </summary>
    Public Const CONTACT_MAX = 9

    Public Const COMMAND_DATA_SIZE = 30

    ''' <summary>
    ''' COMMAND_LINK_COUNT (10) sizes gLinkCmd further down to 10 entries. COMMAND_LINK_MAX (240) is
    ''' separate and sizes nothing in this module.
    ''' </summary>
    Public Const COMMAND_LINK_MAX = 240
    Public Const COMMAND_LINK_COUNT = 10
#End Region

#End Region

#Region "ビデオ出力設定"

    '---------------------------------------------------
    '　トグル
    '---------------------------------------------------
    Public gToggle(10) As Integer


    Public gToggleStatus(10) As Integer

    '-------------------------------------------------
    '  Ｇ、Ｓ、Ｓデータ
    '-------------------------------------------------

    Public gGSS(63, 15) As String


    ''' <summary>
    ''' gGSS, just above, is a 64-by-16 table of Strings whose cells start as Nothing. Is4KSignals
    ''' holds 32 Integers that start at 0.
    ''' </summary>
    Public Is4KSignals(31) As Integer

#End Region

#Region "製品情報"

    ''' <summary>
    ''' stMachineName and stMachineVersion are distinct from MachineName and MachineVersion further
    ''' down, so writing one pair leaves the other unchanged.
    ''' </summary>
    Public stMachineName As String
    Public stMachineVersion As String

    Public gPresetMemoryNo As Integer
    Public stCrossPointMax As Integer
    Public stPresetMax As Integer


#End Region

#Region "フラグ定義"

    Public stParallelFlag As Boolean
    Public stCommandFlag As Boolean
    Public stCommonSettingFlag As Boolean

    Public stCommonAppDataFolder As String

    Public gSettingFileFlag As Boolean

#End Region

#Region "メーカーテーブル"

    '------------------------------------------------------------
    '　メーカーテーブル
    '------------------------------------------------------------
    Public Const MAKER_MAX = 11

    ''' <summary>
    ''' The table has MAKER_MAX entries, 11 in all, at 0 to 10.
    ''' </summary>
    Public gMakerTBL(MAKER_MAX - 1) As tagMaker


#End Region

#Region "ＰＪコマンドテーブル"

    ''' <summary>
    ''' gPJCmdTBL (63) and gPJRecvCmdTBL (86) are sized from separate constants. gMKCmdTBL reuses
    ''' the tagPJCommand element type, with 70 entries.
    ''' </summary>
    Public Const PJCOMMAND_MAX = 63
    Public Const PJRECVCOMMAND_MAX = 86
    Public gPJCmdTBL(PJCOMMAND_MAX - 1) As tagPJCommand


#End Region

#Region "MKコマンドテーブル"

    Public Const MKCOMMAND_MAX = 70

    Public gMKCmdTBL(MKCOMMAND_MAX - 1) As tagPJCommand

    '------------------------------------------------------------
    '　プロジェクター用/受信用データテーブル
    '------------------------------------------------------------
    Public gPJRecvCmdTBL(PJRECVCOMMAND_MAX - 1) As tagPJRecvCommand

    '-------------------------------------------------------------
    '　制御装置用コマンドテーブル
    '-------------------------------------------------------------
    Public Const COMMAND_NO_MAX = 32


    '-------------------------------------------------------------
    '　制御装置用受信コマンドテーブル
    '-------------------------------------------------------------
    Public Const RECV_COMMAND_NO_MAX = 32


#End Region

#Region "コマンドリンクテーブル"


#End Region

#Region "クロスポイントテーブル"

    ''' <summary>
    ''' CROSS_POINT_MAX sizes gCrossPoint and PRESET_MEMORY_MAX sizes gPresetMemoryName, giving 32
    ''' entries each.
    ''' </summary>
    Public Const CROSS_POINT_MAX = 32
#End Region

#Region "プレセットメモリー"

    Public Const PRESET_MEMORY_MAX = 32

    ''' <summary>
    ''' The preset names start as Nothing.
    ''' </summary>
    Public gPresetMemoryName(PRESET_MEMORY_MAX - 1) As String

#End Region
#Region "スレーブテーブル"

    ''' <summary>
    ''' SLAVE_MAX (8) sizes gSlaveTBL, stSlaveVideoCh and stSlaveAudioCh. It also matches the eight
    ''' single name entries NAME_SLAVE1 to NAME_SLAVE8.
    ''' </summary>
    Public Const SLAVE_MAX = 8

    Public gSlaveTBL(SLAVE_MAX - 1) As tagSlave
#End Region

#Region "パワーマックス"

    Public Const POWER_MAX = 3
    Public Const FAN_MAX = 18

    Public gPowerMax As Integer
    Public gFanMax As Integer

#End Region
#Region "ビデオ出力設定"

    ''' <summary>
    ''' The object is constructed once, with the argument 8, when the module initialises, and is
    ''' shared from then on.
    ''' </summary>
    Public gVideoFunction As New VideoFunction(8)


#End Region

#Region "ビデオウォールパターン設定"


#End Region

#Region "ＰｉｎＰパターン設定"

    Public PinPPattern(31) As Integer

#End Region
#Region "ステイタス情報"

    ''' <summary>
    ''' gStatus is likewise created once and shared by all callers.
    ''' </summary>
    Public gStatus As New tagStatus


#End Region
#Region "パラレルタリーモード"

    Public stParallelTallyMode As Boolean

    Public stDemoFlag As Boolean
#End Region

#Region "入力情報"


#End Region

#Region "コネクト Ｆｌａｇ"

    Public stConnectFlag As Boolean

#End Region

#Region "コネクト設定情報"

    ''' <summary>
    ''' The notes give ranges of 1 to 3 for stComPort and 0 to 5 for stBaudRate. The latter range
    ''' matches the BPS_ codes above rather than a bit rate.
    ''' </summary>
    Public stComPort As Integer '１～３
    Public stBaudRate As Integer '０～５

    ''' <summary>
    ''' stIP, stSub, stGwa and their Opt counterparts each have upper bound 4, giving five Integers
    ''' at 0 to 4, all starting at 0.
    ''' </summary>
    Public stIP(4) As Integer
    Public stSub(4) As Integer
    Public stGwa(4) As Integer
    Public stIPOpt(4) As Integer
    Public stSubOpt(4) As Integer
    Public stGwaOpt(4) As Integer

    Public stPort As Long
    Public Const PASSWARD_DEF As String = "9999"
    Public stPassWard As String
    ''' <summary>
    ''' stPassWardFlag is a String, unlike the Boolean stSetPassWardFlag, so it starts as Nothing,
    ''' not False.
    ''' </summary>
    Public stPassWardFlag As String
    Public stSetPassWardFlag As Boolean

#End Region

#Region "アナログオーディオレベル"
    ''' <summary>
    ''' AUDIO_LEVEL_MAX sizes stAudioLevel to 32 entries. AUDIO_LEVEL_OUT1 to AUDIO_LEVEL_MIC2 (0 to
    ''' 6) are indexes into it, unlike AUDIO_LEVEL_0 to AUDIO_LEVEL_7, which are level values.
    ''' </summary>
    Public Const AUDIO_LEVEL_MAX = 32
    Public Const AUDIO_LEVEL_OUT1 = 0
    Public Const AUDIO_LEVEL_OUT2 = 1
    Public Const AUDIO_LEVEL_OUT3 = 2
    Public Const AUDIO_LEVEL_SELECT = 3
    Public Const AUDIO_LEVEL_LINE = 4
    Public Const AUDIO_LEVEL_MIC1 = 5
    Public Const AUDIO_LEVEL_MIC2 = 6
    Public stAudioLevel(AUDIO_LEVEL_MAX - 1) As Integer

#End Region
#Region "オーディオミックス"

    Public Const AUDIOMIXFLAG_MAX = 3
    Public stAudioMixFlag(NAME_SLAVE1_CH6_UP) As Integer

#End Region

#End Region

#Region "ステイタス情報"

    '------------------------------------------------
    '　映像情報
    '------------------------------------------------
    Public stVideoCh(31) As Integer
    ''' <summary>
    ''' stVideoCh, stAudioCh, stMute and stDisplay hold 32 entries each. The two slave arrays hold
    ''' SLAVE_MAX (8) entries each.
    ''' </summary>
    Public stAudioCh(31) As Integer
    Public stSlaveVideoCh(SLAVE_MAX - 1) As Integer
    Public stSlaveAudioCh(SLAVE_MAX - 1) As Integer
    Public stMix As Integer
    Public stMute(31) As Integer
    Public stSwitchingMode As Integer
    Public stDisplay(31) As Integer
    Public stBusy As Integer

    '-----------------------------------------------
    '　タイムアウトフラグ
    '-----------------------------------------------
    Public gTimeOutFlag As Boolean

#End Region

#Region "バックカラー"
    ''' <summary>
    ''' Color is a structure, so each field starts as Color.Empty until it is assigned.
    ''' </summary>
    Public stNormalForeColor As Color
    Public stNormalBackColor As Color
    Public stSelectForeColor As Color
    Public stSelectBackColor As Color


#End Region

#Region "ASCIIコード"

    ''' <summary>
    ''' The table is 128 rows by 2 columns, one row for each 7-bit code from 0 to 127.
    ''' </summary>
    Public stAsciiCode(127, 1) As String



#End Region

#Region "送信データ設定"

    Public gSendFlag As Boolean

#End Region

#Region "フラグ定義"
    Public frmConnectFlag As Boolean

#End Region

#Region "リスト表示"

    ''' <summary>
    ''' gLinkCmd has COMMAND_LINK_COUNT (10) entries. The name, memo and number fields beside it
    ''' start as Nothing or 0.
    ''' </summary>
    Public gLinkCmd(COMMAND_LINK_COUNT - 1) As Integer
    Public gLinkCmdSetFlag As Boolean
    Public gLinkCmdName As String
    Public gLinkCmdMemo As String
    Public gLinkCmdNo As Integer
    Public gCmdEditNo As Integer
    Public gCmdMemo As String
    Public gCmdPort As String

    Public gRecvCmdEditNo As Integer
    Public gRecvCmdSetFlag As Boolean
    Public gRecvCmdMemo As String
    Public gRecvCmdJydeg As String
    Public gRecvCmdPJLink As String

#End Region


    ''' <summary>
    ''' The counter starts at 0, with its limit of 5 declared beside it; nothing in this module
    ''' increments or compares it.
    ''' </summary>
    Public gErrMsgCounter As Integer
    Public Const ERRMSGCOUNTER_COUNT As Integer = 5


#Region "ビデオ入力設定"

    Public Const SPEAKER_NUMBER_MAX = 8
    Public Const SPEAKER_MAX = 11
    Public gVideoInput As tagVideoInput


    Public gVideoWall As New VideoWall
#End Region


    ''' <summary>
    ''' gAudioInput and gAudioOutput hold 32 entries each, and gCrossPoint holds CROSS_POINT_MAX
    ''' (32).
    ''' </summary>
    Public gAudioInput(31) As tagAudioInput

    Public gAudioOutput(31) As tagAudioOutput

    Public gCrossPoint(CROSS_POINT_MAX - 1) As tagCrossPoint

    Public Const KEY_MAX = 18
    Public gEtc As New tagEtc

    ''' <summary>
    ''' These are module members, so in namespace code that has no member of its own with these
    ''' names, an unqualified Name or No resolves to these fields. Inside a form, the form's own
    ''' Name property takes precedence.
    ''' </summary>
    Public Name As String
    Public No As Integer
    Public GIVFlag As Boolean
    Public CommandReadFlag As Boolean
    Public CommandLinkReadFlag As Boolean
    Public TimmingReadFlag As Boolean
    Public PattenReadFlag As Boolean
    Public MachineName As String
    Public MachineVersion As String
    Public HardwareVersion As String
    ''' <summary>
    ''' TimeOutFlag, SendFlag and ConnectFlag are stored apart from gTimeOutFlag, gSendFlag and
    ''' stConnectFlag above. ComPort and BaudRate are Short fields apart from the Integer stComPort
    ''' and stBaudRate. Updating one of each pair does not update the other.
    ''' </summary>
    Public TimeOutFlag As Boolean
    Public SendFlag As Boolean
    Public ConnectFlag As Boolean
    Public ComPort As Short
    Public BaudRate As Short
    ''' <summary>
    ''' IP has no bounds and stays Nothing until a ReDim runs, unlike the fixed stIP.
    ''' </summary>
    Public IP() As Short
    ''' <summary>
    ''' Output holds 36 entries (0 to 35). stAspect and stAspectString both hold 48 entries (0 to
    ''' 47), so one index covers both arrays.
    ''' </summary>
    Public Output(35) As tagOutput
    Public PortConfig As tagPortConfig
    Public stAspect(47) As tagHV
    Public stAspectString(47) As String
    Public stOutputSetFlag As Boolean
    Public gBusyFlag As Boolean
    Public gTiming_InputChannelNo As Integer
    Public gTiming_Digital As Integer
    Public gTiming_SetFlag As Boolean

    Public gShareFlag As Boolean
    Public gShareNo As Integer
    ''' <summary>
    ''' Test is only declared here and stays Nothing until some code assigns it.
    ''' </summary>
    Public Test As ConnectionTest


#Region "ビデオウォール設定"

    ''' <summary>
    ''' This field is Private, so it is visible only inside Module1, including any other Partial
    ''' part of it, and not to the rest of the namespace.
    ''' </summary>
    Private _CombinationVideoGridSetting As CombinationVideoGrid


#End Region
End Module

End Namespace
