' Copies command-table entries between slots, checks and normalizes values typed into numeric and
' hex input controls, and resets the module's names and settings to defaults. The copy routines
' and mFormatMe read and write the module-level tables and flags (gCmdTBL, gRecvCmdTBL, stName,
' stCheck, gMasterControl) that other code shares. The check functions return False and move focus
' to the failing control, so a caller can stop and let the user correct it. Every routine except
' mSetFormatName catches its own exceptions and only writes them to the console, so a failure
' partway leaves earlier changes in place.
Namespace TordaFen
Partial Module Module1


    ''' <summary>
    ''' Copies slot pSrc of gCmdTBL onto slot pDec, field by field. The dt, cc, palse and recvcmd
    ''' values are written into the arrays the destination entry already holds, not by assigning
    ''' array references, so those arrays must exist with at least 30, 9, 9 and 32 elements. If one
    ''' is missing or too short, the exception is logged and the destination keeps whatever fields
    ''' were already overwritten. An index out of range fails on the first line, before anything is
    ''' written.
    ''' </summary>
    Public Sub mCopyCommand(ByVal pSrc As Integer, ByVal pDec As Integer)
        Try
            gCmdTBL(pDec).port = gCmdTBL(pSrc).port
            gCmdTBL(pDec).portNone = gCmdTBL(pSrc).portNone
            gCmdTBL(pDec).portRS1 = gCmdTBL(pSrc).portRS1
            gCmdTBL(pDec).portRS2 = gCmdTBL(pSrc).portRS2
            gCmdTBL(pDec).portRS3 = gCmdTBL(pSrc).portRS3
            gCmdTBL(pDec).portRS4 = gCmdTBL(pSrc).portRS4
            gCmdTBL(pDec).portRS5 = gCmdTBL(pSrc).portRS5
            gCmdTBL(pDec).portRS6 = gCmdTBL(pSrc).portRS6
            gCmdTBL(pDec).portLAN1 = gCmdTBL(pSrc).portLAN1
            gCmdTBL(pDec).portLAN2 = gCmdTBL(pSrc).portLAN2
            gCmdTBL(pDec).portLAN3 = gCmdTBL(pSrc).portLAN3
            gCmdTBL(pDec).portLAN4 = gCmdTBL(pSrc).portLAN4
            gCmdTBL(pDec).portLAN5 = gCmdTBL(pSrc).portLAN5
            gCmdTBL(pDec).portLAN6 = gCmdTBL(pSrc).portLAN6
            gCmdTBL(pDec).portLAN7 = gCmdTBL(pSrc).portLAN7
            gCmdTBL(pDec).portLAN8 = gCmdTBL(pSrc).portLAN8
            gCmdTBL(pDec).portLAN9 = gCmdTBL(pSrc).portLAN9
            gCmdTBL(pDec).portLAN10 = gCmdTBL(pSrc).portLAN10
            gCmdTBL(pDec).portLAN11 = gCmdTBL(pSrc).portLAN11
            gCmdTBL(pDec).portLAN12 = gCmdTBL(pSrc).portLAN12
            gCmdTBL(pDec).portLoopBack = gCmdTBL(pSrc).portLoopBack
            gCmdTBL(pDec).portCC = gCmdTBL(pSrc).portCC
            gCmdTBL(pDec).portCEC = gCmdTBL(pSrc).portCEC
            gCmdTBL(pDec).CECStop = gCmdTBL(pSrc).CECStop
            gCmdTBL(pDec).CECCommand1 = gCmdTBL(pSrc).CECCommand1
            gCmdTBL(pDec).CECCommand2 = gCmdTBL(pSrc).CECCommand2
            gCmdTBL(pDec).CECCommand3 = gCmdTBL(pSrc).CECCommand3
            gCmdTBL(pDec).CECCommand4 = gCmdTBL(pSrc).CECCommand4
            gCmdTBL(pDec).CECCommand5 = gCmdTBL(pSrc).CECCommand5
            gCmdTBL(pDec).CECCommand6 = gCmdTBL(pSrc).CECCommand6
            gCmdTBL(pDec).CECCommand7 = gCmdTBL(pSrc).CECCommand7
            gCmdTBL(pDec).CECCommand8 = gCmdTBL(pSrc).CECCommand8
            gCmdTBL(pDec).portString = gCmdTBL(pSrc).portString
            gCmdTBL(pDec).dray = gCmdTBL(pSrc).dray
            gCmdTBL(pDec).drayString = gCmdTBL(pSrc).drayString
            gCmdTBL(pDec).timeout = gCmdTBL(pSrc).timeout
            gCmdTBL(pDec).retrycount = gCmdTBL(pSrc).retrycount
            gCmdTBL(pDec).interval = gCmdTBL(pSrc).interval
            gCmdTBL(pDec).over = gCmdTBL(pSrc).over
            gCmdTBL(pDec).memo = gCmdTBL(pSrc).memo
            gCmdTBL(pDec).size = gCmdTBL(pSrc).size
            Dim i As Integer
            For i = 0 To 29
                gCmdTBL(pDec).dt(i) = gCmdTBL(pSrc).dt(i)
            Next
            For i = 0 To 8
                gCmdTBL(pDec).cc(i) = gCmdTBL(pSrc).cc(i)
                gCmdTBL(pDec).palse(i) = gCmdTBL(pSrc).palse(i)
            Next
            For i = 0 To 31
                gCmdTBL(pDec).recvcmd(i) = gCmdTBL(pSrc).recvcmd(i)
            Next
            gCmdTBL(pDec).Delimiter = gCmdTBL(pSrc).Delimiter
            gCmdTBL(pDec).DelimiterFlag = gCmdTBL(pSrc).DelimiterFlag
            gCmdTBL(pDec).DisplayFlag = gCmdTBL(pSrc).DisplayFlag
        Catch ex As Exception
            Console.WriteLine("mCopyCommand " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same for gRecvCmdTBL: it copies the scalar fields, then copies dt and mask together
    ''' for the first 30 positions into the destination's existing arrays.
    ''' </summary>
    Public Sub mCopyRecvCommand(ByVal pSrc As Integer, ByVal pDec As Integer)
        Try
            gRecvCmdTBL(pDec).memo = gRecvCmdTBL(pSrc).memo
            gRecvCmdTBL(pDec).size = gRecvCmdTBL(pSrc).size
            gRecvCmdTBL(pDec).judeg = gRecvCmdTBL(pSrc).judeg
            gRecvCmdTBL(pDec).PJLink = gRecvCmdTBL(pSrc).PJLink
            Dim i As Integer
            For i = 0 To 29
                gRecvCmdTBL(pDec).dt(i) = gRecvCmdTBL(pSrc).dt(i)
                gRecvCmdTBL(pDec).mask(i) = gRecvCmdTBL(pSrc).mask(i)
            Next
        Catch ex As Exception
            Console.WriteLine("mCopyRecvCommand " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when a NumericUpDown loses focus and settles on one of three outcomes. Text that is not
    ''' numeric or lies outside Minimum..Maximum is replaced by the current Value. Str puts a
    ''' leading space before non-negative numbers, so with Min 0, Max 255 and Value 12, typing "300"
    ''' leaves the text " 12". A valid text that differs from Value is handled below. A text equal
    ''' to Value is left alone.
    ''' </summary>
    Public Sub mNumericUpDownLostFocus(ByRef pNumericUpDown As NumericUpDown)
        Try
            If Not IsNumeric(pNumericUpDown.Text) Then
                pNumericUpDown.Text = Str(pNumericUpDown.Value)
            ElseIf CDec(pNumericUpDown.Text) < pNumericUpDown.Minimum Or pNumericUpDown.Maximum < CDec(pNumericUpDown.Text) Then
                pNumericUpDown.Text = Str(pNumericUpDown.Value)
            ElseIf CDec(pNumericUpDown.Text) <> pNumericUpDown.Value Then
                ' Mono's box does not commit a first edit after it set its own text (the edit is not
                ' marked as the user's), and it commits only after this handler: a typed value is
                ' taken here, so ValueChanged sends it. A text the user did not type is one Mono left
                ' behind after an arrow step (the box was disabled while it sent), so it shows the Value.
                Dim box As TextBox = DirectCast(pNumericUpDown.Controls(1), TextBox)
                If box.Modified Then
                    box.Modified = False
                    pNumericUpDown.Value = CDec(pNumericUpDown.Text)
                Else
                    pNumericUpDown.Text = Str(pNumericUpDown.Value)
                End If
            End If
        Catch ex As Exception
            Console.WriteLine("mNumericUpDownLostFocus Error !!! " & ex.Message)
        End Try
    End Sub
    Public Function mCheckIP(ByVal pTxIP1 As NumericUpDown, ByVal pTxIP2 As NumericUpDown, ByVal pTxIP3 As NumericUpDown, ByVal pTxIP4 As NumericUpDown) As Boolean
        mCheckIP = False
        Try
            If Not IsNumeric(pTxIP1.Text) Then
                pTxIP1.Select()
                Exit Function
            End If
            If Not IsNumeric(pTxIP2.Text) Then
                pTxIP2.Select()
                Exit Function
            End If
            If Not IsNumeric(pTxIP3.Text) Then
                pTxIP3.Select()
                Exit Function
            End If
            If Not IsNumeric(pTxIP4.Text) Then
                pTxIP4.Select()
                Exit Function
            End If
            ' These comparisons use Value, not Text, so they see the last committed number, which
            ' may differ from text that is typed but not yet committed.
            If pTxIP1.Value = CDec(255) And pTxIP2.Value = CDec(255) And pTxIP3.Value = CDec(255) And pTxIP4.Value = CDec(255) Then Exit Function
            If pTxIP1.Value = CDec(0) And pTxIP2.Value = CDec(0) And pTxIP3.Value = CDec(0) And pTxIP4.Value = CDec(0) Then Exit Function

            mCheckIP = True
        Catch ex As Exception
            Console.WriteLine("mCheckIP " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Accepts one or more hexadecimal digits in either case. An empty box becomes "00" and is
    ''' accepted. Any other character selects the box and returns False. A single digit is padded,
    ''' so "a" becomes "0a". Longer text is not shortened: "ABC" passes unchanged.
    ''' </summary>
    Public Function mCheckHEX2(ByVal pTextBox As TextBox) As Boolean
        Dim tempChar As String = ""
        mCheckHEX2 = False
        Try
            If Len(pTextBox.Text) = 0 Then
                pTextBox.Text = "00"
                mCheckHEX2 = True
                Exit Function
            Else
                For i As Integer = 0 To Len(pTextBox.Text) - 1
                    tempChar = Mid(pTextBox.Text, i + 1, 1)
                    Select Case tempChar
                        Case "0" To "9"
                        Case "A" To "F"
                        Case "a" To "f"
                        Case Else
                            pTextBox.Select()
                            Exit Function
                    End Select
                Next
            End If
            If Len(pTextBox.Text) = 1 Then
                ' tempChar still holds the last character the loop read, and for one-character
                ' text that is the whole text.
                pTextBox.Text = "0" & tempChar
            End If
            mCheckHEX2 = True
        Catch ex As Exception
            Console.WriteLine("mCheckHEX2 " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same check as mCheckHEX2, except that an empty box is filled with "FF" instead of "00".
    ''' </summary>
    Public Function mCheckMask2(ByVal pTextBox As TextBox) As Boolean
        Dim tempChar As String = ""
        mCheckMask2 = False
        Try
            If Len(pTextBox.Text) = 0 Then
                pTextBox.Text = "FF"
                mCheckMask2 = True
                Exit Function
            Else
                For i As Integer = 0 To Len(pTextBox.Text) - 1
                    tempChar = Mid(pTextBox.Text, i + 1, 1)
                    Select Case tempChar
                        Case "0" To "9"
                        Case "A" To "F"
                        Case "a" To "f"
                        Case Else
                            pTextBox.Select()
                            Exit Function
                    End Select
                Next
            End If
            If Len(pTextBox.Text) = 1 Then
                pTextBox.Text = "0" & tempChar
            End If
            mCheckMask2 = True
        Catch ex As Exception
            Console.WriteLine("mCheckMask2 " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes trailing spaces only. Tabs and leading spaces are kept. The loop scans from the end
    ''' for the last non-space character, so "AB  " gives j = 2 and returns "AB". Empty text,
    ''' Nothing and all-space text leave j at 0 and return "".
    ''' </summary>
    Public Function mMemoSpaceCute(ByVal pMemo As String) As String
        mMemoSpaceCute = ""
        Try
            Dim i As Integer
            Dim j As Integer
            For i = Len(pMemo) To 1 Step -1
                If Mid(pMemo, i, 1) <> " " Then
                    j = i
                    Exit For

                End If
            Next
            If j = 0 Then Return ""
            mMemoSpaceCute = Mid(pMemo, 1, j)
        Catch ex As Exception
            Console.WriteLine("mMemoSpaceCute " & ex.Message)
        End Try
    End Function
    Private ReadOnly sRandom As New Random()
    Public Function GetRandom() As Integer
        GetRandom = 0
        Try
            ' The upper bound is exclusive, so results run from 1000 to 9998. One Random, seeded
            ' once, serves every call, so calls close together no longer share a clock seed.
            GetRandom = sRandom.Next(1000, 9999)
        Catch ex As Exception
            Console.WriteLine("GetRandom " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the first character of the requested kind. Type 0 looks for
    ''' a character that takes one Shift_JIS byte, and any other count counts as the other kind for
    ''' type 1. For "あA", type 0 returns 2 and type 1 returns 1. It returns 0 when no character
    ''' matches or the type is neither 0 nor 1. Nothing input throws on Length, is logged and
    ''' returns 0.
    ''' </summary>
    Public Function Chk_HanZenString(ByVal PIstrChkstr As String, ByVal PIintChktype As Integer) As Long
        Dim lngStrCount As Long         '文字数カウンタ
        Dim lngLoopCount As Long        'ループカウンタ
        Dim strString As String         '１文字分文字列設定用
        Dim CodeEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        'Chk_HanZenStringに初期値入れる
        Chk_HanZenString = 0
        Try
            lngStrCount = PIstrChkstr.Length             '渡された文字列の文字数をカウント
            For lngLoopCount = 1 To lngStrCount    'ループ
                ' Each UTF-16 unit is measured on its own, so the two halves of a surrogate pair
                ' are checked separately.
                strString = Mid(PIstrChkstr, lngLoopCount, 1)  '１文字設定
                If CodeEncode.GetByteCount(strString) = 1 Then '半角の場合
                    '半角文字列をチェックの場合、
                    If PIintChktype = 0 Then
                        Chk_HanZenString = lngLoopCount
                        Exit For
                    End If
                    '全角文字列をチェックの場合、
                ElseIf PIintChktype = 1 Then
                    Chk_HanZenString = lngLoopCount
                    Exit For
                End If
            Next
        Catch ex As Exception
            Console.WriteLine("Chk_HanZenString " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes default display names: the main panel name, 32 numbered output names for the video
    ''' and audio tables, and eight numbered display-power names whose lower lines are empty. For
    ''' example, i = 0 gives j = 1 and the name STR_OUT &amp; "1". It has no Try of its own, so an
    ''' exception goes to the caller.
    ''' </summary>
    Public Sub mSetFormatName()
        stName(0) = My.Resources.STR_MAIN_PANEL
        For i As Integer = 0 To 31
            Dim j As Integer = i + 1
            ModuleName.VideoOutputTable.SetNameUp(My.Resources.STR_OUT & j, j)
            ModuleName.VideoOutputTable.SetNameDown("", j)
            ModuleName.AudioOutputTable.SetNameUp(My.Resources.STR_OUT & j, j)
            ModuleName.AudioOutputTable.SetNameDown(My.Resources.STR_LEVEL, j)
        Next
        ' The entry just before NAME_DISPLAY_DOWN gets the unnumbered display-power name.
        stName(NAME_DISPLAY_DOWN - 1) = My.Resources.STR_DISPLAYPOWER
        stName(NAME_DISPLAY_DOWN) = ""

        stName(NAME_DISPLAY1_UP) = My.Resources.STR_DISPLAYPOWER & "1"
        stName(NAME_DISPLAY1_DOWN) = ""
        stName(NAME_DISPLAY2_UP) = My.Resources.STR_DISPLAYPOWER & "2"
        stName(NAME_DISPLAY2_DOWN) = ""
        stName(NAME_DISPLAY3_UP) = My.Resources.STR_DISPLAYPOWER & "3"
        stName(NAME_DISPLAY3_DOWN) = ""
        stName(NAME_DISPLAY4_UP) = My.Resources.STR_DISPLAYPOWER & "4"
        stName(NAME_DISPLAY4_DOWN) = ""

        stName(NAME_DISPLAY5_UP) = My.Resources.STR_DISPLAYPOWER & "5"
        stName(NAME_DISPLAY5_DOWN) = ""
        stName(NAME_DISPLAY6_UP) = My.Resources.STR_DISPLAYPOWER & "6"
        stName(NAME_DISPLAY6_DOWN) = ""
        stName(NAME_DISPLAY7_UP) = My.Resources.STR_DISPLAYPOWER & "7"
        stName(NAME_DISPLAY7_DOWN) = ""
        stName(NAME_DISPLAY8_UP) = My.Resources.STR_DISPLAYPOWER & "8"
        stName(NAME_DISPLAY8_DOWN) = ""

        stInitFlag = False
    End Sub
    ''' <summary>
    ''' Resets settings to defaults and saves them. It blanks stName up to NAME_FN2_B_UP, sets 233
    ''' stCheck flags and 32 master-control flags to True, clears the common-folder and password
    ''' settings, and restores the switching mode and grid.
    ''' </summary>
    Public Sub mFormatMe()
        Try
            For i As Integer = 0 To NAME_FN2_B_UP
                stName(i) = ""
            Next
            For i As Integer = 0 To 232
                stCheck(i) = True
            Next
            For i As Integer = 0 To 31
                gMasterControl(i) = True
            Next

            stCommonSettingFlag = False
            stCommonAppDataFolder = ""
            stPassWardFlag = False
            ' Must come after the blanking loop, which would otherwise erase the default names
            ' written here.
            mSetFormatName()
            stSwitchingMode = SWITCHING_MODE_VA
            InitializeCombinationVideoGrid()
            ' Saving comes last so the reset state is what gets written. If an earlier step
            ' throws, the save is skipped.
            mSaveMe()
        Catch ex As Exception
            Console.WriteLine("mFormatMe " & ex.Message)
        End Try
    End Sub

End Module
End Namespace
