' Holds the program's shared constants and global state: model codes, channel, port and command
' numbers, index tables for display names and check items, task numbers, serial-line selectors,
' and the flags, strings and connection objects that the rest of the program reads and writes.
' Every member is a module member, so each exists as one copy reachable anywhere in the namespace
' without qualification, and a value stored by one screen is what every other screen sees. Most
' index families come with a count constant equal to or one past their top value, and these pairs
' must be kept in step when entries are added. Option Strict Off lets assignments between these
' Integer, Short, Long, Boolean and String fields convert implicitly, so a mismatch surfaces only
' at run time.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms.MessageBox
Imports Microsoft.Win32
Imports System.Net.Sockets


Namespace TELVATO
Partial Module Module1
    ''' <summary>
    ''' MACHINE_NAME and SOFT_VERSION are fixed display text, and V_SOFT_VERSION repeats only the
    ''' number at the end of SOFT_VERSION ("V1.00" there, "1.00" here). Nothing ties the two
    ''' together, so changing the version in one place means editing the other by hand.
    ''' </summary>
    Public Const MACHINE_NAME As String = "IXMETOR-Series V2"
    Public Const SOFT_VERSION As String = "IXMETOR-4402-A/4403-A V1.00"
    Public Const V_SOFT_VERSION As String = "1.00"
    ''' <summary>
    ''' Model codes run consecutively from 4 (IXMETOR_5401) to 11 (IXMETOR_601), and no two are
    ''' equal. A new model needs a value outside 4–11 to stay distinguishable. TELVATO here is an
    ''' Integer constant that shares its name with the enclosing namespace.
    ''' </summary>
    Public Const IXMETOR_5401 As Integer = 4
    Public Const IXMETOR_5401SL As Integer = 5
    Public Const IXMETOR_5402 As Integer = 6
    Public Const IXMETOR_5402SL As Integer = 7
    Public Const IXMETOR_5403 As Integer = 8
    Public Const TELVATO As Integer = 9
    Public Const IXMETOR_804FD As Integer = 10
    Public Const IXMETOR_601 As Integer = 11

    ''' <summary>
    ''' These are Integers 1 and 0, not Booleans. In VB, True converts to -1, not 1, so under Option
    ''' Strict Off a Boolean compared with FLAG_ON converts and the test fails. Keep each flag in
    ''' one form.
    ''' </summary>
    Public Const FLAG_ON As Integer = 1
    Public Const FLAG_OFF As Integer = 0

    Public Const BARANCE_MIC1 As Integer = 1
    Public Const BARANCE_MIC2 As Integer = 2
    Public Const BARANCE_LINE As Integer = 3
    Public Const BARANCE_SELECT As Integer = 4

    ''' <summary>
    ''' These are fixed ceilings of 9 inputs and 4 outputs. stInputMax and stOutputMax further down
    ''' are separate variables holding a runtime value, so reading these constants says nothing
    ''' about what those variables currently hold.
    ''' </summary>
    Public Const INPUT_MAX As Integer = 9
    Public Const OUTPUT_MAX As Integer = 4

    ''' <summary>
    ''' Channel numbers are 1-based, with 0 reserved for off. CH_9 equals INPUT_MAX, so a loop from
    ''' CH_1 to INPUT_MAX visits each channel once. The CHECK_CH* indices below are 0-based instead,
    ''' so channel n maps to CHECK_CHn = n - 1 (channel 1 is 0).
    ''' </summary>
    Public Const CH_OFF As Integer = 0
    Public Const CH_1 As Integer = 1
    Public Const CH_2 As Integer = 2
    Public Const CH_3 As Integer = 3
    Public Const CH_4 As Integer = 4
    Public Const CH_5 As Integer = 5
    Public Const CH_6 As Integer = 6
    Public Const CH_7 As Integer = 7
    Public Const CH_8 As Integer = 8
    Public Const CH_9 As Integer = 9
    Public stInitFlag As Boolean
    ''' <summary>
    ''' Switching modes start at 1, so an Integer left at its default of 0, such as an unset
    ''' stSwitchingMode, matches none of the three.
    ''' </summary>
    Public Const SWITCHING_MODE_VA As Integer = 1
    Public Const SWITCHING_MODE_V As Integer = 2
    Public Const SWITCHING_MODE_A As Integer = 3

    ''' <summary>
    ''' Task numbers are neither in declaration order nor contiguous. TASK_BMPCAP is 9 although it
    ''' is listed between 15 and 16, and 10, 12 and 22 to 24 are unused. Every value stays below
    ''' TASK_MAX (50), so check the whole list for a collision before adding a task, rather than
    ''' taking the number after the last line.
    ''' </summary>
    Public Const TASK_MAX As Integer = 50
    Public Const TASK_MAINPANEL As Integer = 0
    Public Const TASK_CMDLINK As Integer = 1
    Public Const TASK_CMDLIST As Integer = 2
    Public Const TASK_CMDEDIT As Integer = 3
    Public Const TASK_RECVLIST As Integer = 4
    Public Const TASK_CONNECT As Integer = 5
    Public Const TASK_IP As Integer = 6
    Public Const TASK_BACKUP As Integer = 7
    Public Const TASK_RESTORE As Integer = 8
    Public Const TASK_PARALLEL As Integer = 11
    Public Const TASK_SETPASSWARD As Integer = 13
    Public Const TASK_BITMAP As Integer = 14
    Public Const TASK_BMPDISP As Integer = 15
    Public Const TASK_BMPCAP As Integer = 9
    Public Const TASK_BACKCOLOR As Integer = 16
    Public Const TASK_EFECT As Integer = 17
    Public Const TASK_INPORT As Integer = 18
    Public Const TASK_EXPORT As Integer = 19
    Public Const TASK_AUDIOMIX As Integer = 20
    Public Const TASK_SLAVE As Integer = 21
    Public Const TASK_VIDEO_OUTPUT As Integer = 25
    Public Const TASK_VIDEO_INPUT As Integer = 26
    Public Const TASK_VIDEO_EDID As Integer = 27
    Public Const TASK_VIDEO_STATUS As Integer = 28
    Public Const TASK_OPTION As Integer = 29
    Public Const TASK_AUDIO_INPUT As Integer = 30
    Public Const TASK_AUDIO_OUTPUT As Integer = 31
    Public Const TASK_CRSLIST As Integer = 32
    Public Const TASK_CRSSAVE As Integer = 33
    Public Const TASK_CMDBUTTON As Integer = 34
    Public Const TASK_POWER_ON_SETTING As Integer = 35
    Public Const TASK_KEYLOCK As Integer = 36
    Public Const TASK_POWER As Integer = 37
    Public Const TASK_MEMSAVE As Integer = 38
    Public Const TASK_SETTINGFILE As Integer = 39
    ''' <summary>
    ''' Public Boolean fields start as False, so each of these flags reads False until some code
    ''' sets it. Nothing in this module resets them.
    ''' </summary>
    Public gInportFlag As Boolean
    Public gRestoreFlag As Boolean
    Public gSlaveFlag As Boolean
    Public gSlaveNameFlag As Boolean
    Public gInitalizeFlag As Boolean
    Public gSetDisplayFlag As Boolean
    Public gCrossPointSetFlag As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Concatenation and comparison with =
    ''' treat Nothing as empty, but calling a member such as Length on one throws until it has been
    ''' assigned.
    ''' </summary>
    Public stNameTitle As String
    Public stNameString1 As String
    Public stNameString2 As String
    Public stNameSetFlag As Boolean
    Public stSetFlagSwitchingMode As Boolean
    Public stToggleButtonNo As Integer
    Public stToggleButtonTitle As String
    Public Const TIMEOUT_LONG As Integer = 10
    Public Const TIMEOUT_SHORT As Integer = 3
    ''' <summary>
    ''' Each error counter has a matching ceiling constant: ERR1COUNT_MAX is 3 and ERR6COUNT_MAX is
    ''' 1. The counters are plain Integer fields that start at 0, and no code here changes them.
    ''' </summary>
    Public Const ERR1COUNT_MAX As Integer = 3
    Public Err1Count As Integer
    Public Const ERR6COUNT_MAX As Integer = 1
    Public Err6Count As Integer
    ''' <summary>
    ''' These are eight level values for indices 0–7. From level 1 upward they rise by 3 each step
    ''' (−12, −9, −6, −3, 0, 3, 6), with level 5 at 0. Level 0 breaks the pattern at −33, which is
    ''' 21 below level 1. The formula 3*i - 15 gives −12 for i = 1 but −15, not −33, for i = 0, so
    ''' use the constants rather than computing a level.
    ''' </summary>
    Public Const AUDIO_LEVEL_0 As Integer = -33
    Public Const AUDIO_LEVEL_1 As Integer = -12
    Public Const AUDIO_LEVEL_2 As Integer = -9
    Public Const AUDIO_LEVEL_3 As Integer = -6
    Public Const AUDIO_LEVEL_4 As Integer = -3
    Public Const AUDIO_LEVEL_5 As Integer = 0
    Public Const AUDIO_LEVEL_6 As Integer = 3
    Public Const AUDIO_LEVEL_7 As Integer = 6
    ''' <summary>
    ''' These index a table of display names from 0 to 269, and NAME_MAX (270) is one more than the
    ''' highest index. Index 0 is the title, and most later entries come as UP/DOWN pairs with DOWN
    ''' = UP + 1. For channel n from 1 to 9, UP = 2n - 1, so channel 3 is 5 and 6. Channel 0 comes
    ''' after channel 9, at 19 and 20.
    ''' </summary>
    Public Const NAME_MAX As Integer = 270
    Public Const NAME_TITLE As Integer = 0
    Public Const NAME_CH1_UP As Integer = 1
    Public Const NAME_CH1_DOWN As Integer = 2
    Public Const NAME_CH2_UP As Integer = 3
    Public Const NAME_CH2_DOWN As Integer = 4
    Public Const NAME_CH3_UP As Integer = 5
    Public Const NAME_CH3_DOWN As Integer = 6
    Public Const NAME_CH4_UP As Integer = 7
    Public Const NAME_CH4_DOWN As Integer = 8
    Public Const NAME_CH5_UP As Integer = 9
    Public Const NAME_CH5_DOWN As Integer = 10
    Public Const NAME_CH6_UP As Integer = 11
    Public Const NAME_CH6_DOWN As Integer = 12
    Public Const NAME_CH7_UP As Integer = 13
    Public Const NAME_CH7_DOWN As Integer = 14
    Public Const NAME_CH8_UP As Integer = 15
    Public Const NAME_CH8_DOWN As Integer = 16
    Public Const NAME_CH9_UP As Integer = 17
    Public Const NAME_CH9_DOWN As Integer = 18
    Public Const NAME_CH0_UP As Integer = 19
    Public Const NAME_CH0_DOWN As Integer = 20
    ''' <summary>
    ''' Commands 1–9 continue the pairing with UP = 19 + 2n, so CMD4_UP is 27. Commands 11–19 do not
    ''' follow straight on but sit after the MIC, LINE, SELECT and MASTER pairs, at 67–84, where UP
    ''' = 67 + 2(n - 11); for example, CMD15_UP is 75.
    ''' </summary>
    Public Const NAME_CMD1_UP As Integer = 21
    Public Const NAME_CMD1_DOWN As Integer = 22
    Public Const NAME_CMD2_UP As Integer = 23
    Public Const NAME_CMD2_DOWN As Integer = 24
    Public Const NAME_CMD3_UP As Integer = 25
    Public Const NAME_CMD3_DOWN As Integer = 26
    Public Const NAME_CMD4_UP As Integer = 27
    Public Const NAME_CMD4_DOWN As Integer = 28
    Public Const NAME_CMD5_UP As Integer = 29
    Public Const NAME_CMD5_DOWN As Integer = 30
    Public Const NAME_CMD6_UP As Integer = 31
    Public Const NAME_CMD6_DOWN As Integer = 32
    Public Const NAME_CMD7_UP As Integer = 33
    Public Const NAME_CMD7_DOWN As Integer = 34
    Public Const NAME_CMD8_UP As Integer = 35
    Public Const NAME_CMD8_DOWN As Integer = 36
    Public Const NAME_CMD9_UP As Integer = 37
    Public Const NAME_CMD9_DOWN As Integer = 38
    ''' <summary>
    ''' Here UP = 37 + 2n, so CRS9_UP is 55. The nine pairs match CROSS_POINT_MAX (9) and the
    ''' CHECK_CRS1 to CHECK_CRS9 items.
    ''' </summary>
    Public Const NAME_CRS1_UP As Integer = 39
    Public Const NAME_CRS1_DOWN As Integer = 40
    Public Const NAME_CRS2_UP As Integer = 41
    Public Const NAME_CRS2_DOWN As Integer = 42
    Public Const NAME_CRS3_UP As Integer = 43
    Public Const NAME_CRS3_DOWN As Integer = 44
    Public Const NAME_CRS4_UP As Integer = 45
    Public Const NAME_CRS4_DOWN As Integer = 46
    Public Const NAME_CRS5_UP As Integer = 47
    Public Const NAME_CRS5_DOWN As Integer = 48
    Public Const NAME_CRS6_UP As Integer = 49
    Public Const NAME_CRS6_DOWN As Integer = 50
    Public Const NAME_CRS7_UP As Integer = 51
    Public Const NAME_CRS7_DOWN As Integer = 52
    Public Const NAME_CRS8_UP As Integer = 53
    Public Const NAME_CRS8_DOWN As Integer = 54
    Public Const NAME_CRS9_UP As Integer = 55
    Public Const NAME_CRS9_DOWN As Integer = 56
    ''' <summary>
    ''' These audio source pairs follow the BARANCE_* order (MIC1, MIC2, LINE, SELECT), not the
    ''' AUDIO_LEVEL_* index order, and end with the master pair at 65 and 66.
    ''' </summary>
    Public Const NAME_MIC1_UP As Integer = 57
    Public Const NAME_MIC1_DOWN As Integer = 58
    Public Const NAME_MIC2_UP As Integer = 59
    Public Const NAME_MIC2_DOWN As Integer = 60
    Public Const NAME_LINE_UP As Integer = 61
    Public Const NAME_LINE_DOWN As Integer = 62
    Public Const NAME_SELECT_UP As Integer = 63
    Public Const NAME_SELECT_DOWN As Integer = 64
    Public Const NAME_MASTER_UP As Integer = 65
    Public Const NAME_MASTER_DOWN As Integer = 66
    Public Const NAME_CMD11_UP As Integer = 67
    Public Const NAME_CMD11_DOWN As Integer = 68
    Public Const NAME_CMD12_UP As Integer = 69
    Public Const NAME_CMD12_DOWN As Integer = 70
    Public Const NAME_CMD13_UP As Integer = 71
    Public Const NAME_CMD13_DOWN As Integer = 72
    Public Const NAME_CMD14_UP As Integer = 73
    Public Const NAME_CMD14_DOWN As Integer = 74
    Public Const NAME_CMD15_UP As Integer = 75
    Public Const NAME_CMD15_DOWN As Integer = 76
    Public Const NAME_CMD16_UP As Integer = 77
    Public Const NAME_CMD16_DOWN As Integer = 78
    Public Const NAME_CMD17_UP As Integer = 79
    Public Const NAME_CMD17_DOWN As Integer = 80
    Public Const NAME_CMD18_UP As Integer = 81
    Public Const NAME_CMD18_DOWN As Integer = 82
    Public Const NAME_CMD19_UP As Integer = 83
    Public Const NAME_CMD19_DOWN As Integer = 84

    ''' <summary>
    ''' Each slave has an 18-entry block of nine channel pairs starting at 85, so UP = 85 + 18(s -
    ''' 1) + 2(c - 1). For slave 3, channel 4 this gives 85 + 36 + 6 = 127, which is
    ''' NAME_SLAVE3_CH4_UP. The eight blocks end at 228, one block per slave up to SLAVE_MAX.
    ''' </summary>
    Public Const NAME_SLAVE1_CH1_UP As Integer = 85
    Public Const NAME_SLAVE1_CH1_DOWN As Integer = 86
    Public Const NAME_SLAVE1_CH2_UP As Integer = 87
    Public Const NAME_SLAVE1_CH2_DOWN As Integer = 88
    Public Const NAME_SLAVE1_CH3_UP As Integer = 89
    Public Const NAME_SLAVE1_CH3_DOWN As Integer = 90
    Public Const NAME_SLAVE1_CH4_UP As Integer = 91
    Public Const NAME_SLAVE1_CH4_DOWN As Integer = 92
    Public Const NAME_SLAVE1_CH5_UP As Integer = 93
    Public Const NAME_SLAVE1_CH5_DOWN As Integer = 94
    Public Const NAME_SLAVE1_CH6_UP As Integer = 95
    Public Const NAME_SLAVE1_CH6_DOWN As Integer = 96
    Public Const NAME_SLAVE1_CH7_UP As Integer = 97
    Public Const NAME_SLAVE1_CH7_DOWN As Integer = 98
    Public Const NAME_SLAVE1_CH8_UP As Integer = 99
    Public Const NAME_SLAVE1_CH8_DOWN As Integer = 100
    Public Const NAME_SLAVE1_CH9_UP As Integer = 101
    Public Const NAME_SLAVE1_CH9_DOWN As Integer = 102

    Public Const NAME_SLAVE2_CH1_UP As Integer = 103
    Public Const NAME_SLAVE2_CH1_DOWN As Integer = 104
    Public Const NAME_SLAVE2_CH2_UP As Integer = 105
    Public Const NAME_SLAVE2_CH2_DOWN As Integer = 106
    Public Const NAME_SLAVE2_CH3_UP As Integer = 107
    Public Const NAME_SLAVE2_CH3_DOWN As Integer = 108
    Public Const NAME_SLAVE2_CH4_UP As Integer = 109
    Public Const NAME_SLAVE2_CH4_DOWN As Integer = 110
    Public Const NAME_SLAVE2_CH5_UP As Integer = 111
    Public Const NAME_SLAVE2_CH5_DOWN As Integer = 112
    Public Const NAME_SLAVE2_CH6_UP As Integer = 113
    Public Const NAME_SLAVE2_CH6_DOWN As Integer = 114
    Public Const NAME_SLAVE2_CH7_UP As Integer = 115
    Public Const NAME_SLAVE2_CH7_DOWN As Integer = 116
    Public Const NAME_SLAVE2_CH8_UP As Integer = 117
    Public Const NAME_SLAVE2_CH8_DOWN As Integer = 118
    Public Const NAME_SLAVE2_CH9_UP As Integer = 119
    Public Const NAME_SLAVE2_CH9_DOWN As Integer = 120

    Public Const NAME_SLAVE3_CH1_UP As Integer = 121
    Public Const NAME_SLAVE3_CH1_DOWN As Integer = 122
    Public Const NAME_SLAVE3_CH2_UP As Integer = 123
    Public Const NAME_SLAVE3_CH2_DOWN As Integer = 124
    Public Const NAME_SLAVE3_CH3_UP As Integer = 125
    Public Const NAME_SLAVE3_CH3_DOWN As Integer = 126
    Public Const NAME_SLAVE3_CH4_UP As Integer = 127
    Public Const NAME_SLAVE3_CH4_DOWN As Integer = 128
    Public Const NAME_SLAVE3_CH5_UP As Integer = 129
    Public Const NAME_SLAVE3_CH5_DOWN As Integer = 130
    Public Const NAME_SLAVE3_CH6_UP As Integer = 131
    Public Const NAME_SLAVE3_CH6_DOWN As Integer = 132
    Public Const NAME_SLAVE3_CH7_UP As Integer = 133
    Public Const NAME_SLAVE3_CH7_DOWN As Integer = 134
    Public Const NAME_SLAVE3_CH8_UP As Integer = 135
    Public Const NAME_SLAVE3_CH8_DOWN As Integer = 136
    Public Const NAME_SLAVE3_CH9_UP As Integer = 137
    Public Const NAME_SLAVE3_CH9_DOWN As Integer = 138

    Public Const NAME_SLAVE4_CH1_UP As Integer = 139
    Public Const NAME_SLAVE4_CH1_DOWN As Integer = 140
    Public Const NAME_SLAVE4_CH2_UP As Integer = 141
    Public Const NAME_SLAVE4_CH2_DOWN As Integer = 142
    Public Const NAME_SLAVE4_CH3_UP As Integer = 143
    Public Const NAME_SLAVE4_CH3_DOWN As Integer = 144
    Public Const NAME_SLAVE4_CH4_UP As Integer = 145
    Public Const NAME_SLAVE4_CH4_DOWN As Integer = 146
    Public Const NAME_SLAVE4_CH5_UP As Integer = 147
    Public Const NAME_SLAVE4_CH5_DOWN As Integer = 148
    Public Const NAME_SLAVE4_CH6_UP As Integer = 149
    Public Const NAME_SLAVE4_CH6_DOWN As Integer = 150
    Public Const NAME_SLAVE4_CH7_UP As Integer = 151
    Public Const NAME_SLAVE4_CH7_DOWN As Integer = 152
    Public Const NAME_SLAVE4_CH8_UP As Integer = 153
    Public Const NAME_SLAVE4_CH8_DOWN As Integer = 154
    Public Const NAME_SLAVE4_CH9_UP As Integer = 155
    Public Const NAME_SLAVE4_CH9_DOWN As Integer = 156

    Public Const NAME_SLAVE5_CH1_UP As Integer = 157
    Public Const NAME_SLAVE5_CH1_DOWN As Integer = 158
    Public Const NAME_SLAVE5_CH2_UP As Integer = 159
    Public Const NAME_SLAVE5_CH2_DOWN As Integer = 160
    Public Const NAME_SLAVE5_CH3_UP As Integer = 161
    Public Const NAME_SLAVE5_CH3_DOWN As Integer = 162
    Public Const NAME_SLAVE5_CH4_UP As Integer = 163
    Public Const NAME_SLAVE5_CH4_DOWN As Integer = 164
    Public Const NAME_SLAVE5_CH5_UP As Integer = 165
    Public Const NAME_SLAVE5_CH5_DOWN As Integer = 166
    Public Const NAME_SLAVE5_CH6_UP As Integer = 167
    Public Const NAME_SLAVE5_CH6_DOWN As Integer = 168
    Public Const NAME_SLAVE5_CH7_UP As Integer = 169
    Public Const NAME_SLAVE5_CH7_DOWN As Integer = 170
    Public Const NAME_SLAVE5_CH8_UP As Integer = 171
    Public Const NAME_SLAVE5_CH8_DOWN As Integer = 172
    Public Const NAME_SLAVE5_CH9_UP As Integer = 173
    Public Const NAME_SLAVE5_CH9_DOWN As Integer = 174

    Public Const NAME_SLAVE6_CH1_UP As Integer = 175
    Public Const NAME_SLAVE6_CH1_DOWN As Integer = 176
    Public Const NAME_SLAVE6_CH2_UP As Integer = 177
    Public Const NAME_SLAVE6_CH2_DOWN As Integer = 178
    Public Const NAME_SLAVE6_CH3_UP As Integer = 179
    Public Const NAME_SLAVE6_CH3_DOWN As Integer = 180
    Public Const NAME_SLAVE6_CH4_UP As Integer = 181
    Public Const NAME_SLAVE6_CH4_DOWN As Integer = 182
    Public Const NAME_SLAVE6_CH5_UP As Integer = 183
    Public Const NAME_SLAVE6_CH5_DOWN As Integer = 184
    Public Const NAME_SLAVE6_CH6_UP As Integer = 185
    Public Const NAME_SLAVE6_CH6_DOWN As Integer = 186
    Public Const NAME_SLAVE6_CH7_UP As Integer = 187
    Public Const NAME_SLAVE6_CH7_DOWN As Integer = 188
    Public Const NAME_SLAVE6_CH8_UP As Integer = 189
    Public Const NAME_SLAVE6_CH8_DOWN As Integer = 190
    Public Const NAME_SLAVE6_CH9_UP As Integer = 191
    Public Const NAME_SLAVE6_CH9_DOWN As Integer = 192

    Public Const NAME_SLAVE7_CH1_UP As Integer = 193
    Public Const NAME_SLAVE7_CH1_DOWN As Integer = 194
    Public Const NAME_SLAVE7_CH2_UP As Integer = 195
    Public Const NAME_SLAVE7_CH2_DOWN As Integer = 196
    Public Const NAME_SLAVE7_CH3_UP As Integer = 197
    Public Const NAME_SLAVE7_CH3_DOWN As Integer = 198
    Public Const NAME_SLAVE7_CH4_UP As Integer = 199
    Public Const NAME_SLAVE7_CH4_DOWN As Integer = 200
    Public Const NAME_SLAVE7_CH5_UP As Integer = 201
    Public Const NAME_SLAVE7_CH5_DOWN As Integer = 202
    Public Const NAME_SLAVE7_CH6_UP As Integer = 203
    Public Const NAME_SLAVE7_CH6_DOWN As Integer = 204
    Public Const NAME_SLAVE7_CH7_UP As Integer = 205
    Public Const NAME_SLAVE7_CH7_DOWN As Integer = 206
    Public Const NAME_SLAVE7_CH8_UP As Integer = 207
    Public Const NAME_SLAVE7_CH8_DOWN As Integer = 208
    Public Const NAME_SLAVE7_CH9_UP As Integer = 209
    Public Const NAME_SLAVE7_CH9_DOWN As Integer = 210

    Public Const NAME_SLAVE8_CH1_UP As Integer = 211
    Public Const NAME_SLAVE8_CH1_DOWN As Integer = 212
    Public Const NAME_SLAVE8_CH2_UP As Integer = 213
    Public Const NAME_SLAVE8_CH2_DOWN As Integer = 214
    Public Const NAME_SLAVE8_CH3_UP As Integer = 215
    Public Const NAME_SLAVE8_CH3_DOWN As Integer = 216
    Public Const NAME_SLAVE8_CH4_UP As Integer = 217
    Public Const NAME_SLAVE8_CH4_DOWN As Integer = 218
    Public Const NAME_SLAVE8_CH5_UP As Integer = 219
    Public Const NAME_SLAVE8_CH5_DOWN As Integer = 220
    Public Const NAME_SLAVE8_CH6_UP As Integer = 221
    Public Const NAME_SLAVE8_CH6_DOWN As Integer = 222
    Public Const NAME_SLAVE8_CH7_UP As Integer = 223
    Public Const NAME_SLAVE8_CH7_DOWN As Integer = 224
    Public Const NAME_SLAVE8_CH8_UP As Integer = 225
    Public Const NAME_SLAVE8_CH8_DOWN As Integer = 226
    Public Const NAME_SLAVE8_CH9_UP As Integer = 227
    Public Const NAME_SLAVE8_CH9_DOWN As Integer = 228

    ''' <summary>
    ''' These slave titles are single entries, not pairs, numbered NAME_SLAVEn = 228 + n, so the
    ''' UP/DOWN rule does not apply to them.
    ''' </summary>
    Public Const NAME_SLAVE1 As Integer = 229
    Public Const NAME_SLAVE2 As Integer = 230
    Public Const NAME_SLAVE3 As Integer = 231
    Public Const NAME_SLAVE4 As Integer = 232
    Public Const NAME_SLAVE5 As Integer = 233
    Public Const NAME_SLAVE6 As Integer = 234
    Public Const NAME_SLAVE7 As Integer = 235
    Public Const NAME_SLAVE8 As Integer = 236

    ''' <summary>
    ''' Here UP = 235 + 2n for the four video outputs, so OUT3_UP is 241. The count matches
    ''' OUTPUT_MAX.
    ''' </summary>
    Public Const NAME_VIDEO_OUT1_UP As Integer = 237
    Public Const NAME_VIDEO_OUT1_DOWN As Integer = 238
    Public Const NAME_VIDEO_OUT2_UP As Integer = 239
    Public Const NAME_VIDEO_OUT2_DOWN As Integer = 240
    Public Const NAME_VIDEO_OUT3_UP As Integer = 241
    Public Const NAME_VIDEO_OUT3_DOWN As Integer = 242
    Public Const NAME_VIDEO_OUT4_UP As Integer = 243
    Public Const NAME_VIDEO_OUT4_DOWN As Integer = 244

    ''' <summary>
    ''' The audio output pairs follow the same pattern shifted by 8, with UP = 243 + 2n, so OUT2_UP
    ''' is 247.
    ''' </summary>
    Public Const NAME_AUDIO_OUT1_UP As Integer = 245
    Public Const NAME_AUDIO_OUT1_DOWN As Integer = 246
    Public Const NAME_AUDIO_OUT2_UP As Integer = 247
    Public Const NAME_AUDIO_OUT2_DOWN As Integer = 248
    Public Const NAME_AUDIO_OUT3_UP As Integer = 249
    Public Const NAME_AUDIO_OUT3_DOWN As Integer = 250
    Public Const NAME_AUDIO_OUT4_UP As Integer = 251
    Public Const NAME_AUDIO_OUT4_DOWN As Integer = 252

    ''' <summary>
    ''' The eight memory pairs finish the name table at 269, the last index below NAME_MAX.
    ''' </summary>
    Public Const NAME_MEM1_UP As Integer = 253
    Public Const NAME_MEM1_DOWN As Integer = 254
    Public Const NAME_MEM2_UP As Integer = 256
    Public Const NAME_MEM2_DOWN As Integer = 257
    Public Const NAME_MEM3_UP As Integer = 258
    Public Const NAME_MEM3_DOWN As Integer = 259
    Public Const NAME_MEM4_UP As Integer = 260
    Public Const NAME_MEM4_DOWN As Integer = 261
    Public Const NAME_MEM5_UP As Integer = 262
    Public Const NAME_MEM5_DOWN As Integer = 263
    Public Const NAME_MEM6_UP As Integer = 264
    Public Const NAME_MEM6_DOWN As Integer = 265
    Public Const NAME_MEM7_UP As Integer = 266
    Public Const NAME_MEM7_DOWN As Integer = 267
    Public Const NAME_MEM8_UP As Integer = 268
    Public Const NAME_MEM8_DOWN As Integer = 269

    ''' <summary>
    ''' These are check-item indices from 0 to 81, and CHECK_MAX (82) is their count. Channels take
    ''' 0–9, with channel 0 last at 9. Cross points take 10–18 (CHECK_CRSn = 9 + n), commands 19–27
    ''' (CHECK_CMDn = 18 + n), video outputs 28–31, audio outputs 32–35, memories 36–43 (CHECK_MEMn
    ''' = 35 + n), and single function items 44–81.
    ''' </summary>
    Public Const CHECK_MAX As Integer = 82
    Public Const CHECK_CH1 As Integer = 0
    Public Const CHECK_CH2 As Integer = 1
    Public Const CHECK_CH3 As Integer = 2
    Public Const CHECK_CH4 As Integer = 3
    Public Const CHECK_CH5 As Integer = 4
    Public Const CHECK_CH6 As Integer = 5
    Public Const CHECK_CH7 As Integer = 6
    Public Const CHECK_CH8 As Integer = 7
    Public Const CHECK_CH9 As Integer = 8
    Public Const CHECK_CH0 As Integer = 9
    Public Const CHECK_CRS1 As Integer = 10
    Public Const CHECK_CRS2 As Integer = 11
    Public Const CHECK_CRS3 As Integer = 12
    Public Const CHECK_CRS4 As Integer = 13
    Public Const CHECK_CRS5 As Integer = 14
    Public Const CHECK_CRS6 As Integer = 15
    Public Const CHECK_CRS7 As Integer = 16
    Public Const CHECK_CRS8 As Integer = 17
    Public Const CHECK_CRS9 As Integer = 18
    Public Const CHECK_CMD1 As Integer = 19
    Public Const CHECK_CMD2 As Integer = 20
    Public Const CHECK_CMD3 As Integer = 21
    Public Const CHECK_CMD4 As Integer = 22
    Public Const CHECK_CMD5 As Integer = 23
    Public Const CHECK_CMD6 As Integer = 24
    Public Const CHECK_CMD7 As Integer = 25
    Public Const CHECK_CMD8 As Integer = 26
    Public Const CHECK_CMD9 As Integer = 27
    Public Const CHECK_VIDEO_OUT1 As Integer = 28
    Public Const CHECK_VIDEO_OUT2 As Integer = 29
    Public Const CHECK_VIDEO_OUT3 As Integer = 30
    Public Const CHECK_VIDEO_OUT4 As Integer = 31
    Public Const CHECK_AUDIO_OUT1 As Integer = 32
    Public Const CHECK_AUDIO_OUT2 As Integer = 33
    Public Const CHECK_AUDIO_OUT3 As Integer = 34
    Public Const CHECK_AUDIO_OUT4 As Integer = 35
    Public Const CHECK_MEM1 As Integer = 36
    Public Const CHECK_MEM2 As Integer = 37
    Public Const CHECK_MEM3 As Integer = 38
    Public Const CHECK_MEM4 As Integer = 39
    Public Const CHECK_MEM5 As Integer = 40
    Public Const CHECK_MEM6 As Integer = 41
    Public Const CHECK_MEM7 As Integer = 42
    Public Const CHECK_MEM8 As Integer = 43
    ''' <summary>
    ''' These function items are numbered separately from TASK_*. CHECK_CONNECT is 52 while
    ''' TASK_CONNECT is 5, so a task number cannot stand in for a check index.
    ''' </summary>
    Public Const CHECK_INPUT As Integer = 44
    Public Const CHECK_PRESET As Integer = 45
    Public Const CHECK_PRESET_SAVE As Integer = 46
    Public Const CHECK_CROSSPOINT As Integer = 47
    Public Const CHECK_COMMAND As Integer = 48
    Public Const CHECK_DISPLAY As Integer = 49
    Public Const CHECK_AUDIO_OUTPUTLEVEL As Integer = 50
    Public Const CHECK_MAINPANEL As Integer = 51
    Public Const CHECK_CONNECT As Integer = 52
    Public Const CHECK_NAME As Integer = 53
    Public Const CHECK_SWITCHING_MODE As Integer = 54
    Public Const CHECK_VIDEO_OUTPUT As Integer = 55
    Public Const CHECK_VIDEO_INPUT As Integer = 56
    Public Const CHECK_VIDEO_EDID As Integer = 57
    Public Const CHECK_VIDEO_STATUS As Integer = 58
    Public Const CHECK_AUDIO_LEVEL As Integer = 59
    Public Const CHECK_AUDIO_OUTPUT As Integer = 60
    Public Const CHECK_AUDIO_INPUT As Integer = 61
    Public Const CHECK_CRS_SAVE As Integer = 62
    Public Const CHECK_CRS_EDIT As Integer = 63
    Public Const CHECK_POWER As Integer = 64
    Public Const CHECK_CMD_EDIT As Integer = 65
    Public Const CHECK_CMD_RECV As Integer = 66
    Public Const CHECK_CMD_LINK As Integer = 67
    Public Const CHECK_CMD_BUTTON As Integer = 68
    Public Const CHECK_IP As Integer = 69
    Public Const CHECK_TALLY As Integer = 70
    Public Const CHECK_KEY As Integer = 71
    Public Const CHECK_FUNCTIONASSIGN As Integer = 72
    Public Const CHECK_PARALLELSETTINGS As Integer = 73
    Public Const CHECK_PARALLELINITALIZE As Integer = 74
    Public Const CHECK_BITMAP_EDIT As Integer = 75
    Public Const CHECK_BITMAP_DISP As Integer = 76
    Public Const CHECK_BITMAP_CAP As Integer = 77
    Public Const CHECK_BACKUP As Integer = 78
    Public Const CHECK_RESTORE As Integer = 79
    Public Const CHECK_USERINIT As Integer = 80
    Public Const CHECK_USERCOMMON As Integer = 81
    ''' <summary>
    ''' There is one shared TCP client, its stream and a text read buffer for the whole program, so
    ''' only one connection is held at a time. stClient and stns are separate references, both
    ''' Nothing until assigned, and replacing one does not update the other.
    ''' </summary>
    Public stClient As System.Net.Sockets.TcpClient
    Public stns As NetworkStream
    Public stReadBuffer As String
    Public gNonOperateTime As Integer
    Public gStartupMemoryNo As Integer
    Public Const PARALLEL_MAX As Integer = 46
    Public Const TALLY_MAX As Integer = 46
    Public gPinCount As Integer
    Public Const BITMAP_MAX As Integer = 4
    Public gSlavePorllingTime As Integer
    Public gSlaveLanPort As Integer
    Public Const GBD_MAX As Integer = 4
    Public Const TALLY_DATA_MAX As Integer = 574
    Public gTally_Flag As Boolean
    Public gTally_SetFlag As Boolean
    Public gTally_Data As Integer
    Public gTally_Name As String
    Public gTally_Data_No As Integer
    Public gTally_Value_No As Integer

    'RS232C設定
    Public Const BPS_4800 As Integer = 0
    ''' <summary>
    ''' The serial settings are 0-based selectors, not physical values: BPS_9600 is 1, DATABIT_8 is
    ''' 1 and STOPBIT_2 is 1. A stored value must be mapped to the real rate or bit count before
    ''' use. Each family starts at 0, which is also what an unset Integer holds.
    ''' </summary>
    Public Const BPS_9600 As Integer = 1
    Public Const BPS_19200 As Integer = 2
    Public Const BPS_38400 As Integer = 3
    Public Const DATABIT_7 As Integer = 0
    Public Const DATABIT_8 As Integer = 1
    Public Const PARITY_NONE As Integer = 0
    Public Const PARITY_ODD As Integer = 1
    Public Const PARITY_EVN As Integer = 2
    Public Const STOPBIT_1 As Integer = 0
    Public Const STOPBIT_2 As Integer = 1
    ''' <summary>
    ''' Structure members declared with Dim are Public. Because this is a value type, assigning
    ''' gParallelSettings to another variable copies all four fields, and edits to the copy do not
    ''' reach the shared setting until they are assigned back.
    ''' </summary>
    Structure tagParallelSettings
        Dim BaundRate As Integer
        Dim DataBit As Integer
        Dim StopBit As Integer
        Dim Pirity As Integer
    End Structure
    Public gParallelSettings As tagParallelSettings

    Public Const RS232C_MAX As Integer = 2
    Public Const CONNECT_MAX As Integer = 8
    ''' <summary>
    ''' Port selectors give the six serial channels 0–5 and the twelve LAN ports 6–17 (LANn = n + 5,
    ''' so LAN3 is 8). Loopback is 18, contact 19 and CEC 20. PORT_CONFIG_MAX (21) is the number of
    ''' selector values, 0 to 20.
    ''' </summary>
    Public Const PORT_NONE As Integer = 0
    Public Const PORT_RS232C_CH1 As Integer = 0
    Public Const PORT_RS232C_CH2 As Integer = 1
    Public Const PORT_RS232C_CH3 As Integer = 2
    Public Const PORT_RS232C_CH4 As Integer = 3
    Public Const PORT_RS232C_CH5 As Integer = 4
    Public Const PORT_RS232C_CH6 As Integer = 5
    Public Const PORT_LAN1 As Integer = 6
    Public Const PORT_LAN2 As Integer = 7
    Public Const PORT_LAN3 As Integer = 8
    Public Const PORT_LAN4 As Integer = 9
    Public Const PORT_LAN5 As Integer = 10
    Public Const PORT_LAN6 As Integer = 11
    Public Const PORT_LAN7 As Integer = 12
    Public Const PORT_LAN8 As Integer = 13
    Public Const PORT_LAN9 As Integer = 14
    Public Const PORT_LAN10 As Integer = 15
    Public Const PORT_LAN11 As Integer = 16
    Public Const PORT_LAN12 As Integer = 17
    Public Const PORT_LOOPBACK As Integer = 18
    Public Const PORT_CONTACT As Integer = 19
    Public Const PORT_CEC As Integer = 20
    Public Const PORT_CONFIG_MAX As Integer = 21
    ''' <summary>
    ''' Command letters map to 0-based indices, A = 0 to I = 8, and COMMAND_MAX (9) is their count.
    ''' A loop over the letters therefore runs while the index is below COMMAND_MAX.
    ''' </summary>
    Public Const COMMAND_MAX As Integer = 9
    Public Const COMMAND_A As Integer = 0
    Public Const COMMAND_B As Integer = 1
    Public Const COMMAND_C As Integer = 2
    Public Const COMMAND_D As Integer = 3
    Public Const COMMAND_E As Integer = 4
    Public Const COMMAND_F As Integer = 5
    Public Const COMMAND_G As Integer = 6
    Public Const COMMAND_H As Integer = 7
    Public Const COMMAND_I As Integer = 8

    Public Const CONTACT_MAX As Integer = 9

    Public Const COMMAND_DATA_SIZE As Integer = 30
    Public Const COMMAND_LINK_MAX As Integer = 240
    Public Const COMMAND_LINK_COUNT As Integer = 10

    ''' <summary>
    ''' These are runtime descriptions of the attached machine. They are separate storage from
    ''' MACHINE_NAME and SOFT_VERSION, and also from the MachineName and MachineVersion fields
    ''' further down, so a value must be read from the same field that was written.
    ''' </summary>
    Public stMachineName As String
    Public stMachineVersion As String
    Public stMachineType As Integer
    Public stOutputMax As Integer
    Public stInputMax As Integer
    Public stCrossPointMax As Integer
    Public stPresetMax As Integer
    Public gGIVFlag As Boolean
    Public stCommonSettingFlag As Boolean
    Public stCommonAppDataFolder As String
    Public gSettingFileFlag As Boolean

    '応答コマンド数
    Public Const PJCOMMAND_MAX As Integer = 63
    Public Const PJRECVCOMMAND_MAX As Integer = 86
    Public Const COMMAND_NO_MAX As Integer = 32
    Public Const RECV_COMMAND_NO_MAX As Integer = 32
    Public Const CROSS_POINT_MAX As Integer = 9
    Public Const SLAVE_MAX As Integer = 8

    Public stParallelTallyMode As Boolean
    'Common
    Public stDemoFlag As Boolean
    ''' <summary>
    ''' stPort is Long while stComPort and stBaudRate are Integer. Under Option Strict Off, an
    ''' assignment between them narrows silently and throws OverflowException only when the value
    ''' does not fit.
    ''' </summary>
    Public stConnectFlag As Boolean
    Public stComPort As Integer
    Public stBaudRate As Integer
    Public stPort As Long
    ''' <summary>
    ''' PASSWARD_DEF is fixed default text. stPassWardFlag is a String, unlike the Boolean
    ''' stSetPassWardFlag, so tests on it compare text, and it starts as Nothing.
    ''' </summary>
    Public Const PASSWARD_DEF As String = "9999"
    Public stPassWard As String
    Public stPassWardFlag As String
    Public stSetPassWardFlag As Boolean
    ''' <summary>
    ''' AUDIO_LEVEL_MAX (15) is not the number of AUDIO_LEVEL_0 to AUDIO_LEVEL_7 values (eight), nor
    ''' the number of AUDIO_LEVEL_OUT1 to AUDIO_LEVEL_MIC2 indices (seven).
    ''' </summary>
    Public Const AUDIO_LEVEL_MAX As Integer = 15

    ''' <summary>
    ''' These AUDIO_LEVEL_* names are 0-based slot indices, unlike AUDIO_LEVEL_0 to AUDIO_LEVEL_7,
    ''' which are level values. For example, AUDIO_LEVEL_OUT1 and AUDIO_LEVEL_5 are both 0 but mean
    ''' different things. Outputs take slots 0–2 and the four sources 3–6.
    ''' </summary>
    Public Const AUDIO_LEVEL_OUT1 As Integer = 0
    Public Const AUDIO_LEVEL_OUT2 As Integer = 1
    Public Const AUDIO_LEVEL_OUT3 As Integer = 2

    Public Const AUDIO_LEVEL_SELECT As Integer = 3
    Public Const AUDIO_LEVEL_LINE As Integer = 4
    Public Const AUDIO_LEVEL_MIC1 As Integer = 5
    Public Const AUDIO_LEVEL_MIC2 As Integer = 6

    Public Const AUDIOMIXFLAG_MAX As Integer = 3
    Public stMix As Integer
    Public stSwitchingMode As Integer
    Public stBusy As Integer
    Public gTimeOutFlag As Boolean
    ''' <summary>
    ''' Each Color holds Color.Empty until some code assigns it, and Color.Empty compares unequal to
    ''' every named color, including Black.
    ''' </summary>
    Public stNormalForeColor As System.Drawing.Color
    Public stNormalBackColor As System.Drawing.Color
    Public stSelectForeColor As System.Drawing.Color
    Public stSelectBackColor As System.Drawing.Color

    'RS-232C communication
    Public gSendFlag As Boolean
    Public gReadFlag As Boolean
    Public frmConnectFlag As Boolean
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
    Public Const ERRMSGCOUNTER_COUNT As Integer = 5
    Public gErrMsgCounter As Integer


    ''' <summary>
    ''' This is Private, so unlike the Public members around it, it can be used only from inside
    ''' Module1.
    ''' </summary>
    Private Const TCP_SEND_BUFFER_SIZE As Integer = 8192

    'ビデオ入力設定状態
    Public Const SPEAKER_NUMBER_MAX As Integer = 8
    Public Const SPEAKER_MAX As Integer = 11
    ''' <summary>
    ''' This is a value-type record, and gVideoInput is its one shared instance. The loose fields
    ''' Name, No, GIVFlag and the *ReadFlag fields further down have the same names but are separate
    ''' module fields. Writing gVideoInput.Name leaves Name unchanged, and the reverse. gGIVFlag is
    ''' a third, independent Boolean.
    ''' </summary>
    Structure tagVideoInput
        Dim Name As String
        Dim No As Integer
        Dim GIVFlag As Boolean
        Dim CommandReadFlag As Boolean
        Dim CommandLinkReadFlag As Boolean
        Dim TimmingReadFlag As Boolean
        Dim PattenReadFlag As Boolean
    End Structure
    Public gVideoInput As tagVideoInput

    '---------------------------------------------------------------
    ' パラメータ名　：KEY_MAX
    ' 機能説明　　　：キーロック対象数
    '---------------------------------------------------------------
    Public Const KEY_MAX As Integer = 18


    ''' <summary>
    ''' These module fields have very general names and are visible across the namespace without
    ''' qualification. A local variable or class member with the same name hides them, so inside a
    ''' form Name refers to the form's own Name property, not this field.
    ''' </summary>
    Public Name As String
    Public No As Integer
    Public GIVFlag As Boolean
    Public CommandReadFlag As Boolean
    Public CommandLinkReadFlag As Boolean
    Public TimmingReadFlag As Boolean
    Public PattenReadFlag As Boolean

    ''' <summary>
    ''' This is a second set of connection fields, separate from stMachineName, gTimeOutFlag,
    ''' gSendFlag, stConnectFlag, stComPort and stBaudRate. ComPort and BaudRate are Short, so under
    ''' Option Strict Off assigning an Integer above 32767 throws OverflowException.
    ''' </summary>
    Public MachineName As String
    Public MachineVersion As String
    Public HardwareVersion As String
    Public TimeOutFlag As Boolean
    Public SendFlag As Boolean
    Public ConnectFlag As Boolean
    Public ComPort As Short
    Public BaudRate As Short
    ''' <summary>
    ''' IP is declared without bounds, so it is Nothing until code assigns it or uses ReDim.
    ''' Indexing it before then throws NullReferenceException.
    ''' </summary>
    Public IP() As Short
    Public stOutputSetFlag As Boolean
    Public gTiming_InputChannelNo As Integer
    Public gTiming_SetFlag As Boolean

    Public gShareFlag As Boolean
    Public gShareNo As Integer

End Module
End Namespace
