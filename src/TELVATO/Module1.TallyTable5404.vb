Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.String
Imports System.IO.Ports

Namespace TELVATO
Partial Module Module1

    ''' <summary>
    ''' Fills the tally table with one slot per selectable entry. In every call the second argument
    ''' equals the slot index and the third is the entry kind. The last three arguments mean
    ''' different things for each kind, as noted at each block. Zero-based fields and one-based
    ''' label numbers are mixed, so check the block's pattern before adding an entry.
    ''' </summary>
    Public Sub mSetTallyTBL5404()
        '   Tally Name
        Try
            ' Slot 0 is the not-used choice: kind 0 with every numeric field 0.
            stTallyDataTBL(0).SetData(My.Resources.STR_NOT_USE, 0, 0, 0, 0, 0)

            ' For kind 1 entries, the fourth argument is the output counted from 0, the fifth is
            ' the input 1 to 9, and the sixth is 0. With outputs counted from 1, the slot is
            ' (output - 1) * 10 + input. For example, output 3 input 1 is 2 * 10 + 1 = 21. Labels
            ' come from resource strings, so their text follows the UI language while the numeric
            ' fields stay fixed.
            stTallyDataTBL(1).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 1 ", 1, 1, 0, 1, 0)
            ' Output 1 is passed as 0 in the fourth argument, and the input number in the fifth
            ' matches the label. This entry therefore stores 0 and 2, and (1 - 1) * 10 + 2 gives
            ' slot 2, which is also the second argument.
            stTallyDataTBL(2).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 2 ", 2, 1, 0, 2, 0)
            ' The label number is a literal inside the string and is not built from the numeric
            ' fields. Changing the fifth argument here would not change the " 3 " shown for this
            ' slot, so text and fields have to be kept in step by hand.
            stTallyDataTBL(3).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 3 ", 3, 1, 0, 3, 0)
            stTallyDataTBL(4).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 4 ", 4, 1, 0, 4, 0)
            stTallyDataTBL(5).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 5 ", 5, 1, 0, 5, 0)
            ' Input 6 of output 1 lands in slot 6 because output 1 adds no tens. Each later output
            ' block shifts by ten slots per output.
            stTallyDataTBL(6).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 6 ", 6, 1, 0, 6, 0)
            stTallyDataTBL(7).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 7 ", 7, 1, 0, 7, 0)
            stTallyDataTBL(8).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 8 ", 8, 1, 0, 8, 0)
            ' Input 9 is the highest numbered input in this table. Slot 9 ends the numbered inputs
            ' of output 1, and the next slot holds the off entry rather than an input 10.
            stTallyDataTBL(9).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 9 ", 9, 1, 0, 9, 0)
            ' Input 0 is the off entry for this output. It takes the slot after input 9, so output
            ' 1 off is slot 10 and output 4 off is slot 40.
            stTallyDataTBL(10).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 10, 1, 0, 0, 0)

            ' The output 2 block starts here with 1 in the fourth argument. (2 - 1) * 10 + 1 gives
            ' slot 11, one past output 1's off entry at slot 10, so the blocks of ten sit end to
            ' end with no gap.
            stTallyDataTBL(11).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 1 ", 11, 1, 1, 1, 0)
            stTallyDataTBL(12).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 2 ", 12, 1, 1, 2, 0)
            stTallyDataTBL(13).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 3 ", 13, 1, 1, 3, 0)
            stTallyDataTBL(14).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 4 ", 14, 1, 1, 4, 0)
            ' Output 2 input 5 works out as 1 * 10 + 5 = 15, matching both the index and the
            ' second argument.
            stTallyDataTBL(15).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 5 ", 15, 1, 1, 5, 0)
            stTallyDataTBL(16).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 6 ", 16, 1, 1, 6, 0)
            stTallyDataTBL(17).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 7 ", 17, 1, 1, 7, 0)
            stTallyDataTBL(18).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 8 ", 18, 1, 1, 8, 0)
            stTallyDataTBL(19).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 9 ", 19, 1, 1, 9, 0)
            ' The off entry passes 0 as the input with output code 1, so it stores 1 and 0 for
            ' output 2. Its label puts two spaces between the input word and the off word, while
            ' the kind 3 off labels further down use one. Only the shown text differs, not the
            ' numeric fields.
            stTallyDataTBL(20).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 20, 1, 1, 0, 0)

            ' Output 3 uses 2 in the fourth argument. 2 * 10 + 1 = 21 gives this first slot, and
            ' the block runs through slot 30 for its off entry.
            stTallyDataTBL(21).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 1 ", 21, 1, 2, 1, 0)
            stTallyDataTBL(22).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 2 ", 22, 1, 2, 2, 0)
            stTallyDataTBL(23).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 3 ", 23, 1, 2, 3, 0)
            stTallyDataTBL(24).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 4 ", 24, 1, 2, 4, 0)
            ' Output 3 input 5 works out as 2 * 10 + 5 = 25.
            stTallyDataTBL(25).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 5 ", 25, 1, 2, 5, 0)
            stTallyDataTBL(26).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 6 ", 26, 1, 2, 6, 0)
            stTallyDataTBL(27).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 7 ", 27, 1, 2, 7, 0)
            stTallyDataTBL(28).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 8 ", 28, 1, 2, 8, 0)
            stTallyDataTBL(29).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 9 ", 29, 1, 2, 9, 0)
            stTallyDataTBL(30).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 30, 1, 2, 0, 0)

            ' Output 4 is passed as 3, the largest output code in the kind 1 block. 3 * 10 + 1 =
            ' 31 opens its ten slots, which end at 40.
            stTallyDataTBL(31).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 1 ", 31, 1, 3, 1, 0)
            stTallyDataTBL(32).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 2 ", 32, 1, 3, 2, 0)
            stTallyDataTBL(33).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 3 ", 33, 1, 3, 3, 0)
            stTallyDataTBL(34).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 4 ", 34, 1, 3, 4, 0)
            stTallyDataTBL(35).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 5 ", 35, 1, 3, 5, 0)
            stTallyDataTBL(36).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 6 ", 36, 1, 3, 6, 0)
            stTallyDataTBL(37).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 7 ", 37, 1, 3, 7, 0)
            stTallyDataTBL(38).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 8 ", 38, 1, 3, 8, 0)
            stTallyDataTBL(39).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 9 ", 39, 1, 3, 9, 0)
            ' Slot 40, on the next line, closes the kind 1 range of 1 to 40, four outputs of ten
            ' slots each. The switching mode entries begin right after it at 41.
            stTallyDataTBL(40).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & "  " & My.Resources.STR_OFF_LM, 40, 1, 3, 0, 0)

            ' Switching mode codes go in the fourth argument: 0 video and audio, 1 video, 2 audio.
            ' Kind 3 routing entries use the same codes in the same field, so the two sets must
            ' change together.
            stTallyDataTBL(41).SetData(My.Resources.STR_SWITCHING_MODE & ":" & My.Resources.STR_VIDEO_AUDIO, 41, 2, 0, 0, 0)
            ' Video only passes code 1, one more than video and audio at slot 41, so slot = 41 +
            ' code for these three entries. Audio, at code 2, lands in slot 43.
            stTallyDataTBL(42).SetData(My.Resources.STR_SWITCHING_MODE & ":" & My.Resources.STR_VIDEO, 42, 2, 1, 0, 0)
            ' Audio only is code 2, the highest switching mode code used. Kind 3 entries with a
            ' fourth argument of 2 are the audio routing entries further down.
            stTallyDataTBL(43).SetData(My.Resources.STR_SWITCHING_MODE & ":" & My.Resources.STR_AUDIO, 43, 2, 2, 0, 0)
            ' Slot 44 is kind 12, not a switching mode, though it sits between those slots. Kind
            ' 12 sub-codes used in this table are 0 front lock, 1 parallel lock, 2 unlock, 3 to 8
            ' the menu keys Set, Esc, Up, Down, Left and Right, and 9 the preset command. Each
            ' code appears once, so a new kind 12 entry needs an unused code.
            stTallyDataTBL(44).SetData(My.Resources.STR_CMD_UN_LOCK, 44, 12, 2, 0, 0)

            stTallyDataTBL(45).SetData(My.Resources.STR_CMD & " A ", 45, 6, 0, 0, 0)
            stTallyDataTBL(46).SetData(My.Resources.STR_CMD & " B ", 46, 6, 1, 0, 0)
            stTallyDataTBL(47).SetData(My.Resources.STR_CMD & " C ", 47, 6, 2, 0, 0)
            stTallyDataTBL(48).SetData(My.Resources.STR_CMD & " D ", 48, 6, 3, 0, 0)
            ' Command E is code 4, so its slot is 45 + 4 = 49.
            stTallyDataTBL(49).SetData(My.Resources.STR_CMD & " E ", 49, 6, 4, 0, 0)
            stTallyDataTBL(50).SetData(My.Resources.STR_CMD & " F ", 50, 6, 5, 0, 0)
            stTallyDataTBL(51).SetData(My.Resources.STR_CMD & " G ", 51, 6, 6, 0, 0)
            stTallyDataTBL(52).SetData(My.Resources.STR_CMD & " H ", 52, 6, 7, 0, 0)
            stTallyDataTBL(53).SetData(My.Resources.STR_CMD & " I ", 53, 6, 8, 0, 0)

            ' For kind 9, the fourth argument is the output counted from 0 and the fifth is the
            ' action: 1 up or max, 2 down or min, 3 mute. The slot is 54 + output * 3 + (action -
            ' 1). For example, output 3 mute is 54 + 2 * 3 + 2 = 62.
            stTallyDataTBL(54).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_UP_MAX, 54, 9, 0, 1, 0)
            ' Down or min is action 2 for output 1, so 54 + 0 * 3 + (2 - 1) gives slot 55.
            stTallyDataTBL(55).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_DOWN_MIN, 55, 9, 0, 2, 0)
            ' Mute is action 3, the last of the three actions, and output 1's group of three ends
            ' here at slot 56.
            stTallyDataTBL(56).SetData(My.Resources.STR_OUT & " 1 " & My.Resources.STR_MUTE, 56, 9, 0, 3, 0)

            ' Output 2 is passed as 1 in the fourth argument. 54 + 1 * 3 + 0 gives slot 57 for its
            ' up or max entry, so each output's three actions take consecutive slots.
            stTallyDataTBL(57).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_UP_MAX, 57, 9, 1, 1, 0)
            stTallyDataTBL(58).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_DOWN_MIN, 58, 9, 1, 2, 0)
            stTallyDataTBL(59).SetData(My.Resources.STR_OUT & " 2 " & My.Resources.STR_MUTE, 59, 9, 1, 3, 0)

            stTallyDataTBL(60).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_UP_MAX, 60, 9, 2, 1, 0)
            ' Output 3 down or min works out as 54 + 2 * 3 + 1 = 61.
            stTallyDataTBL(61).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_DOWN_MIN, 61, 9, 2, 2, 0)
            stTallyDataTBL(62).SetData(My.Resources.STR_OUT & " 3 " & My.Resources.STR_MUTE, 62, 9, 2, 3, 0)

            ' Output 4 uses code 3, so its up or max entry is at 54 + 3 * 3 + 0 = 63.
            stTallyDataTBL(63).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_UP_MAX, 63, 9, 3, 1, 0)
            stTallyDataTBL(64).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_DOWN_MIN, 64, 9, 3, 2, 0)
            ' Output 4 mute works out as 54 + 9 + 2 = 65, the last kind 9 slot. Kind 4 entries
            ' begin at 66.
            stTallyDataTBL(65).SetData(My.Resources.STR_OUT & " 4 " & My.Resources.STR_MUTE, 65, 9, 3, 3, 0)

            ' The code is zero-based while the label number is one-based, so crosspoint 1 is code
            ' 0. The slot is 66 + code.
            stTallyDataTBL(66).SetData(My.Resources.STR_CRS_PNT & " 1 ", 66, 4, 0, 0, 0)
            ' Crosspoint 2 carries code 1 and sits in slot 66 + 1 = 67.
            stTallyDataTBL(67).SetData(My.Resources.STR_CRS_PNT & " 2 ", 67, 4, 1, 0, 0)
            stTallyDataTBL(68).SetData(My.Resources.STR_CRS_PNT & " 3 ", 68, 4, 2, 0, 0)
            stTallyDataTBL(69).SetData(My.Resources.STR_CRS_PNT & " 4 ", 69, 4, 3, 0, 0)
            ' Crosspoint 5 is code 4 in slot 70.
            stTallyDataTBL(70).SetData(My.Resources.STR_CRS_PNT & " 5 ", 70, 4, 4, 0, 0)
            stTallyDataTBL(71).SetData(My.Resources.STR_CRS_PNT & " 6 ", 71, 4, 5, 0, 0)
            stTallyDataTBL(72).SetData(My.Resources.STR_CRS_PNT & " 7 ", 72, 4, 6, 0, 0)
            stTallyDataTBL(73).SetData(My.Resources.STR_CRS_PNT & " 8 ", 73, 4, 7, 0, 0)
            ' Crosspoint 9 is code 8 in slot 74. Nine crosspoints fill slots 66 to 74, and kind 5
            ' starts at 75.
            stTallyDataTBL(74).SetData(My.Resources.STR_CRS_PNT & " 9 ", 74, 4, 8, 0, 0)

            ' Same pattern with eight memories, using codes 0 to 7 in slots 75 to 82.
            stTallyDataTBL(75).SetData(My.Resources.STR_PRESET_MEMORY & " 1 ", 75, 5, 0, 0, 0)
            ' Memory 2 is code 1, so its slot is 75 + 1 = 76.
            stTallyDataTBL(76).SetData(My.Resources.STR_PRESET_MEMORY & " 2 ", 76, 5, 1, 0, 0)
            stTallyDataTBL(77).SetData(My.Resources.STR_PRESET_MEMORY & " 3 ", 77, 5, 2, 0, 0)
            stTallyDataTBL(78).SetData(My.Resources.STR_PRESET_MEMORY & " 4 ", 78, 5, 3, 0, 0)
            ' Memory 5 is code 4 in slot 79.
            stTallyDataTBL(79).SetData(My.Resources.STR_PRESET_MEMORY & " 5 ", 79, 5, 4, 0, 0)
            stTallyDataTBL(80).SetData(My.Resources.STR_PRESET_MEMORY & " 6 ", 80, 5, 5, 0, 0)
            stTallyDataTBL(81).SetData(My.Resources.STR_PRESET_MEMORY & " 7 ", 81, 5, 6, 0, 0)
            ' Memory 8 is code 7 in slot 82, the end of the run of slots given as literal numbers
            ' from 0. Later slots come from constants, apart from the literal 86 further down.
            stTallyDataTBL(82).SetData(My.Resources.STR_PRESET_MEMORY & " 8 ", 82, 5, 7, 0, 0)

            ' From here on, slots are chosen by named constants. The same constant is passed as
            ' the second argument, so the entry's stored number still equals its slot. The
            ' constant names say nothing about the entry; the label and the numeric fields define
            ' it.
            stTallyDataTBL(NAME_CMD19_UP).SetData(My.Resources.STR_PARALLEL & " " & My.Resources.STR_LOCK, NAME_CMD19_UP, 12, 1, 0, 0)
            ' Menu Set takes kind 12 code 3, the first of the six menu key codes. Parallel lock
            ' just above holds code 1, and code 2 went to the unlock entry at slot 44, so codes 1
            ' to 3 are spread across unrelated slots.
            stTallyDataTBL(NAME_CMD19_DOWN).SetData(My.Resources.STR_MENU & " Set", NAME_CMD19_DOWN, 12, 3, 0, 0)

            ' Menu keys continue the kind 12 sub-codes in order from 4, after Set at 3.
            stTallyDataTBL(NAME_SLAVE1_CH1_UP).SetData(My.Resources.STR_MENU & " Esc", NAME_SLAVE1_CH1_UP, 12, 4, 0, 0)
            ' The literal slot 86 sits among slots named by constants. Each call is a plain
            ' assignment, so if any constant used in this method has the value 86, whichever call
            ' comes later replaces the other entry. Literal and named slots must stay distinct.
            stTallyDataTBL(86).SetData(My.Resources.STR_MENU & " Up", 86, 12, 5, 0, 0)
            ' Menu Down is code 6, following Up at code 5 in the literal slot just above. The
            ' codes rise by one per key in the order Set, Esc, Up, Down, Left, Right.
            stTallyDataTBL(NAME_SLAVE1_CH2_UP).SetData(My.Resources.STR_MENU & " Down", NAME_SLAVE1_CH2_UP, 12, 6, 0, 0)
            ' Menu Left is code 7, one past Down.
            stTallyDataTBL(NAME_SLAVE1_CH2_DOWN).SetData(My.Resources.STR_MENU & " Left", NAME_SLAVE1_CH2_DOWN, 12, 7, 0, 0)
            ' Menu Right is code 8, the last menu key code. Code 9 goes to the preset command at
            ' the end of the method, after all the routing entries.
            stTallyDataTBL(NAME_SLAVE1_CH3_UP).SetData(My.Resources.STR_MENU & " Right", NAME_SLAVE1_CH3_UP, 12, 8, 0, 0)
            ' Front lock takes kind 12 code 0, although it is written after the menu keys.
            stTallyDataTBL(NAME_SLAVE1_CH3_DOWN).SetData(My.Resources.STR_FRONT & " " & My.Resources.STR_LOCK, NAME_SLAVE1_CH3_DOWN, 12, 0, 0, 0)

            ' Display numbers are passed one-based here, 1 to 4, matching the label. This differs
            ' from the zero-based output fields of kinds 1, 3 and 9.
            stTallyDataTBL(NAME_SLAVE1_CH4_UP).SetData(My.Resources.STR_DISPLAY & " 1 " & My.Resources.STR_POWER, NAME_SLAVE1_CH4_UP, 8, 1, 0, 0)
            ' Display 2 passes 2, the same number as its label. No display entry in this table
            ' passes 0, so the display codes run 1 to 4 with no zero entry.
            stTallyDataTBL(NAME_SLAVE1_CH4_DOWN).SetData(My.Resources.STR_DISPLAY & " 2 " & My.Resources.STR_POWER, NAME_SLAVE1_CH4_DOWN, 8, 2, 0, 0)
            stTallyDataTBL(NAME_SLAVE1_CH5_UP).SetData(My.Resources.STR_DISPLAY & " 3 " & My.Resources.STR_POWER, NAME_SLAVE1_CH5_UP, 8, 3, 0, 0)
            ' Display 4 passes 4 and is the last of the four display power entries.
            stTallyDataTBL(NAME_SLAVE1_CH5_DOWN).SetData(My.Resources.STR_DISPLAY & " 4 " & My.Resources.STR_POWER, NAME_SLAVE1_CH5_DOWN, 8, 4, 0, 0)

            ' For kind 3 entries, the fourth argument is the switching mode: 0 video and audio, 1
            ' video, 2 audio. These are the same codes as slots 41 to 43. The fifth argument is
            ' the output counted from 0, and the sixth is the input 1 to 9, with 0 for off. Unlike
            ' kind 1, the input is in the sixth field and the output is in the fifth. Entries run
            ' output by output with 3 modes times 10 inputs, giving 30 per output and 120 in all.
            stTallyDataTBL(NAME_SLAVE1_CH6_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE1_CH6_UP, 3, 0, 0, 1)
            ' Video and audio is mode 0, output 1 is passed as 0, and input 2 goes in the sixth
            ' argument, so the fields are 0, 0, 2. The mode word and the output and input numbers
            ' in the label are literals, so they do not follow the numeric fields on their own.
            stTallyDataTBL(NAME_SLAVE1_CH6_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE1_CH6_DOWN, 3, 0, 0, 2)
            stTallyDataTBL(NAME_SLAVE1_CH7_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE1_CH7_UP, 3, 0, 0, 3)
            stTallyDataTBL(NAME_SLAVE1_CH7_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE1_CH7_DOWN, 3, 0, 0, 4)
            ' In source order within the kind 3 run, an entry's position counted from 0 is output
            ' * 30 + mode * 10 + (input - 1), with off at offset 9 in its group of ten. This input
            ' 5 entry is at 0 + 0 + 4 = 4.
            stTallyDataTBL(NAME_SLAVE1_CH8_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE1_CH8_UP, 3, 0, 0, 5)
            stTallyDataTBL(NAME_SLAVE1_CH8_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE1_CH8_DOWN, 3, 0, 0, 6)
            stTallyDataTBL(NAME_SLAVE1_CH9_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE1_CH9_UP, 3, 0, 0, 7)
            stTallyDataTBL(NAME_SLAVE1_CH9_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE1_CH9_DOWN, 3, 0, 0, 8)
            ' Input 9 is the last numbered input of this mode group, and the off entry right after
            ' it completes the ten.
            stTallyDataTBL(NAME_SLAVE2_CH1_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE2_CH1_UP, 3, 0, 0, 9)
            ' Off uses input 0, as in the kind 1 block.
            stTallyDataTBL(NAME_SLAVE2_CH1_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE2_CH1_DOWN, 3, 0, 0, 0)

            ' Mode 1, video only, for output 1, with the same input order as the block above.
            stTallyDataTBL(NAME_SLAVE2_CH2_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE2_CH2_UP, 3, 1, 0, 1)
            ' Video only passes mode 1 with output 0 and input 2. Its position in the kind 3 run
            ' is 0 + 1 * 10 + 1 = 11.
            stTallyDataTBL(NAME_SLAVE2_CH2_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE2_CH2_DOWN, 3, 1, 0, 2)
            stTallyDataTBL(NAME_SLAVE2_CH3_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE2_CH3_UP, 3, 1, 0, 3)
            stTallyDataTBL(NAME_SLAVE2_CH3_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE2_CH3_DOWN, 3, 1, 0, 4)
            stTallyDataTBL(NAME_SLAVE2_CH4_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE2_CH4_UP, 3, 1, 0, 5)
            ' Video, output 1, input 6 stores the fields 1, 0, 6.
            stTallyDataTBL(NAME_SLAVE2_CH4_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE2_CH4_DOWN, 3, 1, 0, 6)
            stTallyDataTBL(NAME_SLAVE2_CH5_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE2_CH5_UP, 3, 1, 0, 7)
            stTallyDataTBL(NAME_SLAVE2_CH5_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE2_CH5_DOWN, 3, 1, 0, 8)
            stTallyDataTBL(NAME_SLAVE2_CH6_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE2_CH6_UP, 3, 1, 0, 9)
            ' The off entry stores mode 1, output 0, input 0. Its label uses one space before the
            ' off word, unlike the kind 1 off labels, which changes only the shown text.
            stTallyDataTBL(NAME_SLAVE2_CH6_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE2_CH6_DOWN, 3, 1, 0, 0)

            ' Mode 2, audio only, for output 1.
            stTallyDataTBL(NAME_SLAVE2_CH7_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE2_CH7_UP, 3, 2, 0, 1)
            ' Audio mode 2 for output 1 input 2 stores 2, 0, 2 and sits at position 0 + 20 + 1 =
            ' 21 in the kind 3 run.
            stTallyDataTBL(NAME_SLAVE2_CH7_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE2_CH7_DOWN, 3, 2, 0, 2)
            stTallyDataTBL(NAME_SLAVE2_CH8_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE2_CH8_UP, 3, 2, 0, 3)
            stTallyDataTBL(NAME_SLAVE2_CH8_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE2_CH8_DOWN, 3, 2, 0, 4)
            stTallyDataTBL(NAME_SLAVE2_CH9_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE2_CH9_UP, 3, 2, 0, 5)
            stTallyDataTBL(NAME_SLAVE2_CH9_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE2_CH9_DOWN, 3, 2, 0, 6)

            ' Inputs 7 to 9 continue the same audio group. The blank line above is only spacing,
            ' and the group still has ten entries up to its off entry.
            stTallyDataTBL(NAME_SLAVE3_CH1_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE3_CH1_UP, 3, 2, 0, 7)
            stTallyDataTBL(NAME_SLAVE3_CH1_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE3_CH1_DOWN, 3, 2, 0, 8)
            stTallyDataTBL(NAME_SLAVE3_CH2_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE3_CH2_UP, 3, 2, 0, 9)
            ' Audio off for output 1 stores 2, 0, 0 and ends the thirty entries for output 1:
            ' three modes, each with inputs 1 to 9 and off.
            stTallyDataTBL(NAME_SLAVE3_CH2_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 1 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE3_CH2_DOWN, 3, 2, 0, 0)

            ' A fifth argument of 1 selects output 2. The mode order 0, 1, 2 repeats for each
            ' output.
            stTallyDataTBL(NAME_SLAVE3_CH3_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE3_CH3_UP, 3, 0, 1, 1)
            ' Output 2 starts here with 1 in the fifth argument, while the mode goes back to 0.
            ' This input 2 entry is at position 1 * 30 + 0 + 1 = 31.
            stTallyDataTBL(NAME_SLAVE3_CH3_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE3_CH3_DOWN, 3, 0, 1, 2)
            stTallyDataTBL(NAME_SLAVE3_CH4_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE3_CH4_UP, 3, 0, 1, 3)
            stTallyDataTBL(NAME_SLAVE3_CH4_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE3_CH4_DOWN, 3, 0, 1, 4)
            stTallyDataTBL(NAME_SLAVE3_CH5_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE3_CH5_UP, 3, 0, 1, 5)
            ' Video and audio, output 2, input 6 stores the fields 0, 1, 6.
            stTallyDataTBL(NAME_SLAVE3_CH5_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE3_CH5_DOWN, 3, 0, 1, 6)
            stTallyDataTBL(NAME_SLAVE3_CH6_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE3_CH6_UP, 3, 0, 1, 7)
            stTallyDataTBL(NAME_SLAVE3_CH6_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE3_CH6_DOWN, 3, 0, 1, 8)
            stTallyDataTBL(NAME_SLAVE3_CH7_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE3_CH7_UP, 3, 0, 1, 9)
            ' Off for video and audio on output 2 stores 0, 1, 0.
            stTallyDataTBL(NAME_SLAVE3_CH7_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE3_CH7_DOWN, 3, 0, 1, 0)

            ' Video only for output 2 begins with mode 1 and output 1, at position 30 + 10 + 0 =
            ' 40.
            stTallyDataTBL(NAME_SLAVE3_CH8_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE3_CH8_UP, 3, 1, 1, 1)
            stTallyDataTBL(NAME_SLAVE3_CH8_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE3_CH8_DOWN, 3, 1, 1, 2)
            stTallyDataTBL(NAME_SLAVE3_CH9_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE3_CH9_UP, 3, 1, 1, 3)
            stTallyDataTBL(NAME_SLAVE3_CH9_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE3_CH9_DOWN, 3, 1, 1, 4)

            ' The video group for output 2 continues with inputs 5 to 9 after a blank line. The
            ' fields stay 1, 1, with the input in the sixth argument.
            stTallyDataTBL(NAME_SLAVE4_CH1_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE4_CH1_UP, 3, 1, 1, 5)
            stTallyDataTBL(NAME_SLAVE4_CH1_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE4_CH1_DOWN, 3, 1, 1, 6)
            stTallyDataTBL(NAME_SLAVE4_CH2_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE4_CH2_UP, 3, 1, 1, 7)
            stTallyDataTBL(NAME_SLAVE4_CH2_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE4_CH2_DOWN, 3, 1, 1, 8)
            stTallyDataTBL(NAME_SLAVE4_CH3_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE4_CH3_UP, 3, 1, 1, 9)
            ' Video off for output 2 stores 1, 1, 0.
            stTallyDataTBL(NAME_SLAVE4_CH3_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE4_CH3_DOWN, 3, 1, 1, 0)

            ' Audio for output 2 uses mode 2 and output 1, so input 1 is at position 30 + 20 + 0 =
            ' 50.
            stTallyDataTBL(NAME_SLAVE4_CH4_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE4_CH4_UP, 3, 2, 1, 1)
            stTallyDataTBL(NAME_SLAVE4_CH4_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE4_CH4_DOWN, 3, 2, 1, 2)
            stTallyDataTBL(NAME_SLAVE4_CH5_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE4_CH5_UP, 3, 2, 1, 3)
            stTallyDataTBL(NAME_SLAVE4_CH5_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE4_CH5_DOWN, 3, 2, 1, 4)
            stTallyDataTBL(NAME_SLAVE4_CH6_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE4_CH6_UP, 3, 2, 1, 5)
            stTallyDataTBL(NAME_SLAVE4_CH6_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE4_CH6_DOWN, 3, 2, 1, 6)

            ' Inputs 7 to 9 and off complete the audio group for output 2.
            stTallyDataTBL(NAME_SLAVE4_CH7_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE4_CH7_UP, 3, 2, 1, 7)
            stTallyDataTBL(NAME_SLAVE4_CH7_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE4_CH7_DOWN, 3, 2, 1, 8)
            stTallyDataTBL(NAME_SLAVE4_CH8_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE4_CH8_UP, 3, 2, 1, 9)
            ' Audio off for output 2 stores 2, 1, 0 and is at position 30 + 20 + 9 = 59, the end
            ' of the second output's thirty entries.
            stTallyDataTBL(NAME_SLAVE4_CH8_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 2 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE4_CH8_DOWN, 3, 2, 1, 0)

            ' A fifth argument of 2 selects output 3.
            stTallyDataTBL(NAME_SLAVE4_CH9_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE4_CH9_UP, 3, 0, 2, 1)
            ' Video and audio, output 3, input 2 stores 0, 2, 2 at position 2 * 30 + 1 = 61.
            stTallyDataTBL(NAME_SLAVE4_CH9_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE4_CH9_DOWN, 3, 0, 2, 2)
            stTallyDataTBL(NAME_SLAVE5_CH1_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE5_CH1_UP, 3, 0, 2, 3)
            stTallyDataTBL(NAME_SLAVE5_CH1_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE5_CH1_DOWN, 3, 0, 2, 4)
            stTallyDataTBL(NAME_SLAVE5_CH2_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE5_CH2_UP, 3, 0, 2, 5)
            ' Output 3 input 6 under mode 0 stores the fields 0, 2, 6.
            stTallyDataTBL(NAME_SLAVE5_CH2_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE5_CH2_DOWN, 3, 0, 2, 6)
            stTallyDataTBL(NAME_SLAVE5_CH3_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE5_CH3_UP, 3, 0, 2, 7)
            stTallyDataTBL(NAME_SLAVE5_CH3_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE5_CH3_DOWN, 3, 0, 2, 8)
            stTallyDataTBL(NAME_SLAVE5_CH4_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE5_CH4_UP, 3, 0, 2, 9)
            ' Off for video and audio on output 3 stores 0, 2, 0. The video group follows with no
            ' blank line between them.
            stTallyDataTBL(NAME_SLAVE5_CH4_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE5_CH4_DOWN, 3, 0, 2, 0)
            ' Video only for output 3 begins here with 1, 2, 1, at position 60 + 10 + 0 = 70.
            stTallyDataTBL(NAME_SLAVE5_CH5_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE5_CH5_UP, 3, 1, 2, 1)
            stTallyDataTBL(NAME_SLAVE5_CH5_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE5_CH5_DOWN, 3, 1, 2, 2)
            stTallyDataTBL(NAME_SLAVE5_CH6_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE5_CH6_UP, 3, 1, 2, 3)
            stTallyDataTBL(NAME_SLAVE5_CH6_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE5_CH6_DOWN, 3, 1, 2, 4)
            stTallyDataTBL(NAME_SLAVE5_CH7_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE5_CH7_UP, 3, 1, 2, 5)
            ' Video, output 3, input 6 stores the fields 1, 2, 6.
            stTallyDataTBL(NAME_SLAVE5_CH7_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE5_CH7_DOWN, 3, 1, 2, 6)
            stTallyDataTBL(NAME_SLAVE5_CH8_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE5_CH8_UP, 3, 1, 2, 7)
            stTallyDataTBL(NAME_SLAVE5_CH8_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE5_CH8_DOWN, 3, 1, 2, 8)
            ' Input 9 ends the numbered inputs of the video group for output 3.
            stTallyDataTBL(NAME_SLAVE5_CH9_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE5_CH9_UP, 3, 1, 2, 9)

            ' Video off for output 3 stores 1, 2, 0.
            stTallyDataTBL(NAME_SLAVE5_CH9_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE5_CH9_DOWN, 3, 1, 2, 0)

            ' Audio for output 3 starts here with 2, 2, 1 at position 60 + 20 + 0 = 80.
            stTallyDataTBL(NAME_SLAVE6_CH1_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE6_CH1_UP, 3, 2, 2, 1)
            stTallyDataTBL(NAME_SLAVE6_CH1_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE6_CH1_DOWN, 3, 2, 2, 2)
            stTallyDataTBL(NAME_SLAVE6_CH2_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE6_CH2_UP, 3, 2, 2, 3)
            stTallyDataTBL(NAME_SLAVE6_CH2_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE6_CH2_DOWN, 3, 2, 2, 4)
            ' Audio, output 3, input 5 stores 2, 2, 5 at position 60 + 20 + 4 = 84.
            stTallyDataTBL(NAME_SLAVE6_CH3_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE6_CH3_UP, 3, 2, 2, 5)
            stTallyDataTBL(NAME_SLAVE6_CH3_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE6_CH3_DOWN, 3, 2, 2, 6)
            stTallyDataTBL(NAME_SLAVE6_CH4_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE6_CH4_UP, 3, 2, 2, 7)
            stTallyDataTBL(NAME_SLAVE6_CH4_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE6_CH4_DOWN, 3, 2, 2, 8)
            stTallyDataTBL(NAME_SLAVE6_CH5_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE6_CH5_UP, 3, 2, 2, 9)
            ' Audio off for output 3 stores 2, 2, 0 at position 89 and closes the ninety entries
            ' for outputs 1 to 3.
            stTallyDataTBL(NAME_SLAVE6_CH5_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 3 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE6_CH5_DOWN, 3, 2, 2, 0)

            ' A fifth argument of 3 selects output 4, the last of the four outputs.
            stTallyDataTBL(NAME_SLAVE6_CH6_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE6_CH6_UP, 3, 0, 3, 1)
            ' Video and audio, output 4, input 2 stores 0, 3, 2 at position 3 * 30 + 1 = 91.
            stTallyDataTBL(NAME_SLAVE6_CH6_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE6_CH6_DOWN, 3, 0, 3, 2)
            stTallyDataTBL(NAME_SLAVE6_CH7_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE6_CH7_UP, 3, 0, 3, 3)
            stTallyDataTBL(NAME_SLAVE6_CH7_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE6_CH7_DOWN, 3, 0, 3, 4)
            stTallyDataTBL(NAME_SLAVE6_CH8_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE6_CH8_UP, 3, 0, 3, 5)
            ' Output 4 input 6 under mode 0 stores 0, 3, 6.
            stTallyDataTBL(NAME_SLAVE6_CH8_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE6_CH8_DOWN, 3, 0, 3, 6)
            stTallyDataTBL(NAME_SLAVE6_CH9_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE6_CH9_UP, 3, 0, 3, 7)
            stTallyDataTBL(NAME_SLAVE6_CH9_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE6_CH9_DOWN, 3, 0, 3, 8)
            stTallyDataTBL(NAME_SLAVE7_CH1_UP).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE7_CH1_UP, 3, 0, 3, 9)
            ' Off for mode 0 on output 4 stores 0, 3, 0.
            stTallyDataTBL(NAME_SLAVE7_CH1_DOWN).SetData(My.Resources.STR_VIDEO & "&" & My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE7_CH1_DOWN, 3, 0, 3, 0)

            ' Video only for output 4 starts here with 1, 3, 1 at position 90 + 10 = 100.
            stTallyDataTBL(NAME_SLAVE7_CH2_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE7_CH2_UP, 3, 1, 3, 1)
            stTallyDataTBL(NAME_SLAVE7_CH2_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE7_CH2_DOWN, 3, 1, 3, 2)
            stTallyDataTBL(NAME_SLAVE7_CH3_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE7_CH3_UP, 3, 1, 3, 3)
            stTallyDataTBL(NAME_SLAVE7_CH3_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE7_CH3_DOWN, 3, 1, 3, 4)
            stTallyDataTBL(NAME_SLAVE7_CH4_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE7_CH4_UP, 3, 1, 3, 5)
            ' Video, output 4, input 6 stores the fields 1, 3, 6.
            stTallyDataTBL(NAME_SLAVE7_CH4_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE7_CH4_DOWN, 3, 1, 3, 6)
            stTallyDataTBL(NAME_SLAVE7_CH5_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE7_CH5_UP, 3, 1, 3, 7)
            stTallyDataTBL(NAME_SLAVE7_CH5_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE7_CH5_DOWN, 3, 1, 3, 8)
            stTallyDataTBL(NAME_SLAVE7_CH6_UP).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE7_CH6_UP, 3, 1, 3, 9)
            ' Video off for output 4 stores 1, 3, 0.
            stTallyDataTBL(NAME_SLAVE7_CH6_DOWN).SetData(My.Resources.STR_VIDEO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE7_CH6_DOWN, 3, 1, 3, 0)

            ' Audio for output 4 starts with 2, 3, 1 at position 90 + 20 = 110.
            stTallyDataTBL(NAME_SLAVE7_CH7_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 1 ", NAME_SLAVE7_CH7_UP, 3, 2, 3, 1)
            stTallyDataTBL(NAME_SLAVE7_CH7_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 2 ", NAME_SLAVE7_CH7_DOWN, 3, 2, 3, 2)
            stTallyDataTBL(NAME_SLAVE7_CH8_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 3 ", NAME_SLAVE7_CH8_UP, 3, 2, 3, 3)
            stTallyDataTBL(NAME_SLAVE7_CH8_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 4 ", NAME_SLAVE7_CH8_DOWN, 3, 2, 3, 4)
            ' Audio, output 4, input 5 stores 2, 3, 5 at position 114.
            stTallyDataTBL(NAME_SLAVE7_CH9_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 5 ", NAME_SLAVE7_CH9_UP, 3, 2, 3, 5)
            stTallyDataTBL(NAME_SLAVE7_CH9_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 6 ", NAME_SLAVE7_CH9_DOWN, 3, 2, 3, 6)
            stTallyDataTBL(NAME_SLAVE8_CH1_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 7 ", NAME_SLAVE8_CH1_UP, 3, 2, 3, 7)
            stTallyDataTBL(NAME_SLAVE8_CH1_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 8 ", NAME_SLAVE8_CH1_DOWN, 3, 2, 3, 8)
            stTallyDataTBL(NAME_SLAVE8_CH2_UP).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " 9 ", NAME_SLAVE8_CH2_UP, 3, 2, 3, 9)
            ' Audio off for output 4 stores 2, 3, 0 at position 90 + 20 + 9 = 119, the last of the
            ' 120 kind 3 entries. The preset command after it is kind 12.
            stTallyDataTBL(NAME_SLAVE8_CH2_DOWN).SetData(My.Resources.STR_AUDIO & ":" & My.Resources.STR_OUT & " 4 " & My.Resources.STR_IN & " " & My.Resources.STR_OFF_LM, NAME_SLAVE8_CH2_DOWN, 3, 2, 3, 0)

            ' This is the last kind 12 entry. Code 9 is the highest sub-code used in that kind.
            stTallyDataTBL(NAME_SLAVE8_CH3_UP).SetData(My.Resources.STR_PRESET_CMD, NAME_SLAVE8_CH3_UP, 12, 9, 0, 0)

        Catch ex As Exception
            ' Any exception stops the remaining assignments. Slots set before the failing call
            ' keep their new data, and the later slots keep whatever they held before. The message
            ' goes only to the console, so a partly filled table is not reported to the user.
            Console.WriteLine("mSetTallyTBL " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
