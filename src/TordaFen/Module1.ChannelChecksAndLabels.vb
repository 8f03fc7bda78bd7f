' Shared helpers for a video switcher control program, kept in the Module1 partial module. They
' validate and tidy NumericUpDown input, turn status codes and channel routing into display text,
' and check per-board access flags in gStatus, where each board holds four channels.
' mGetOutputStatus sends one "@GSS" status request per output port. Demo loads a machine profile
' chosen by a keystroke and then fills the resolution tables that match that machine. Most of this
' code reads or writes the module's shared st* and g* state rather than passing values along.
Namespace TordaFen
Partial Module Module1

    '2017.7.18：追加=====================================================================================================================
    ''' <summary>入力端子数　＝　リアルソース数</summary>
    Public Property stWindowMax As Integer


    '=========================================================================================================================================

    '2017.7.24 出力端子情報

#Region "2015.1.29　チェック"


    ''' <summary>
    ''' Checks the Text of the four boxes in order, not their Value, so a non-numeric edit the
    ''' control has not committed yet is still caught. Only the first bad box gets focus, and the
    ''' result is False. True comes back only when all four pass.
    ''' </summary>
    Public Function mCheckGateway(ByVal pGwa1 As NumericUpDown, ByVal pGwa2 As NumericUpDown, ByVal pGwa3 As NumericUpDown,
                                  ByVal pGwa4 As NumericUpDown) As Boolean

        Dim a As Boolean = False

        If Not IsNumeric(pGwa1.Text) Then

            pGwa1.Select()

        ElseIf Not IsNumeric(pGwa2.Text) Then

            pGwa2.Select()

        ElseIf Not IsNumeric(pGwa3.Text) Then

            pGwa3.Select()

        ElseIf Not IsNumeric(pGwa4.Text) Then

            pGwa4.Select()

        Else

            a = True

        End If


        Return a

    End Function

#End Region

#Region "mLabelCopy:ラベルコピー"
    ''' <summary>mLabelCopy:ラベルコピー</summary>
    ''' <param name="pSrc"></param>
    ''' <param name="pDsc"></param>
    ''' <remarks></remarks>
    Public Sub mLabelCopy(pSrc As Label, pDsc As Label)
        ' AutoSize is copied before Size so the destination has the source's sizing mode when the
        ' size is applied.
        pDsc.AutoSize = pSrc.AutoSize
        pDsc.Size = pSrc.Size
        pDsc.Location = pSrc.Location
        pDsc.Text = pSrc.Text
    End Sub

    ''' <summary>mButtonCopy:ボタンコピー</summary>
    ''' <param name="pSrc"></param>
    ''' <param name="pDsc"></param>
    ''' <remarks></remarks>
    Public Sub mButtonCopy(pSrc As Button, pDsc As Button)
        ' Unlike mLabelCopy, this does not copy AutoSize: it copies only size, position and
        ' caption.
        pDsc.Size = pSrc.Size
        pDsc.Location = pSrc.Location
        pDsc.Text = pSrc.Text
    End Sub
#End Region

#Region "2017.05.26 追加"

    ''' <summary>
    ''' Meant as an Enter handler. It selects all the text in the box so typing replaces the value
    ''' instead of adding to it.
    ''' </summary>
    Public Sub mMyControlSelect_Enter(pNumericUpDown As NumericUpDown)

        Try

            ' Treats the second child control of the NumericUpDown as its edit box. Any exception,
            ' such as a failed cast or a missing child, is swallowed, so the worst case is that
            ' nothing gets selected.
            CType(pNumericUpDown.Controls(1), TextBox).SelectAll()

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "ビデオパラメータから、状態を文字列として取得：出力メニュー用"
    ''' <summary>
    ''' Turns an output video status code into display text. Codes C and O are handled only here,
    ''' not by the input version. Any unknown code, Nothing included, gives an empty string.
    ''' </summary>
    Public Function mGetVideoStatusStringOutput(pString As String) As String
        Dim mString As String

        mString = ""


        Select Case pString
            Case "H24"
                mString = My.Resources.STR094

            Case "H30"
                mString = My.Resources.STR095

            Case "D"
                mString = "DVI"


            Case "C"
                mString = My.Resources.STR099

            Case "O"
                mString = My.Resources.STR155

            Case "N"
                mString = My.Resources.STR100

        End Select


        Return mString

    End Function

    ''' <summary>
    ''' Input-side counterpart with no return type, so it returns Object. It adds R, Y, V and S but
    ''' has no C or O. An unmatched code returns the empty string it started with.
    ''' </summary>
    Public Function mGetVideostatusStringInput(pString As String)
        Dim mString As Object = ""
        Try
            Select Case pString
                Case "H24"
                    mString = My.Resources.STR094
                Case "H30"
                    mString = My.Resources.STR095
                Case "D"
                    mString = "DVI"
                Case "R"
                    mString = "RGB"
                Case "Y"
                    mString = "YPbPr"
                Case "V"
                    mString = My.Resources.STR096
                Case "S"
                    mString = My.Resources.STR097
                Case "N"
                    mString = My.Resources.STR098
            End Select
        Catch ex As Exception
            Console.WriteLine("mGetVideostatusStringInput Error !!! = " & ex.Message)

        End Try

        Return mString
    End Function

#End Region

#Region "全ての出力端子の状態を獲得する"
    ''' <summary>全ての出力端子の状態を獲得する</summary>
    ''' <remarks></remarks>
    Public Sub mGetOutputStatus()
        ' i is shared across the cases. In the 804FD branch it holds stOutputMax after the loop,
        ' and in the 701/501 and 702/502 branches it is still 0.
        Dim i As Integer
        Try
            Select Case stMachineType
                Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_5402, IXMETOR_5402SL, IXMETOR_5403, TELVATO
                    ' Each output index i is sent as port number i + 11. For example, stOutputMax
                    ' = 4 requests ports 11, 12, 13 and 14.
                    For i = 0 To stOutputMax - 1
                        mSendMessage("@GSS," & CStr(i + 1 + 10) & ",0", True, 5, False, True)
                    Next
                Case IXMETOR_804FD
                    For i = 0 To stOutputMax - 1
                        mSendMessage("@GSS," & CStr(i + 1 + 10) & ",0", True, 5, False, True)

                    Next

                    Select Case stIXMETOR804FDOpt
                        Case 0   '801
                        Case 1   'IXMETOR-G901(IXMETOR-G902のみ対象 )
                        Case 2  '802
                            ' The loop has finished, so i equals stOutputMax here. With
                            ' stOutputMax = 4, option 2 requests ports 19 and 20, and option 4
                            ' requests 19 through 22. Options 0 and 1 send nothing extra.
                            mSendMessage("@GSS," & CStr(i + 5 + 10) & ",0", True, 5, False, True)
                            mSendMessage("@GSS," & CStr(i + 6 + 10) & ",0", True, 5, False, True)
                        Case 4  '804
                            mSendMessage("@GSS," & CStr(i + 5 + 10) & ",0", True, 5, False, True)
                            mSendMessage("@GSS," & CStr(i + 6 + 10) & ",0", True, 5, False, True)
                            mSendMessage("@GSS," & CStr(i + 7 + 10) & ",0", True, 5, False, True)
                            mSendMessage("@GSS," & CStr(i + 8 + 10) & ",0", True, 5, False, True)
                    End Select
                Case IXMETOR_701, IXMETOR_501 '2系統
                    ' No loop runs in this case, so i is 0 and these two requests go to ports 11
                    ' and 12. The four-output case below likewise covers 11 through 14.
                    mSendMessage("@GSS," & CStr(i + 1 + 10) & ",0", True, 5, False, True)
                    mSendMessage("@GSS," & CStr(i + 2 + 10) & ",0", True, 5, False, True)
                Case IXMETOR_702, IXMETOR_502 '4系統   2018.5.5
                    mSendMessage("@GSS," & CStr(i + 1 + 10) & ",0", True, 5, False, True)
                    mSendMessage("@GSS," & CStr(i + 2 + 10) & ",0", True, 5, False, True)
                    mSendMessage("@GSS," & CStr(i + 3 + 10) & ",0", True, 5, False, True)
                    mSendMessage("@GSS," & CStr(i + 4 + 10) & ",0", True, 5, False, True)
            End Select
        Catch ex As Exception
            Console.WriteLine("mGetOutputStatus Error !!! = " & ex.Message)
        End Try

    End Sub
#End Region

#Region "5の場合"

    ''' <summary>
    ''' Rounds the value toward zero to a multiple of 0.5 by working in tenths. For example, 2.7
    ''' becomes 27, then 5.4, truncates to 5, then 25, and ends as 2.5. For -2.7 the result is -2.5.
    ''' </summary>
    Public Sub mDecimal5(ByRef pNumericUpDown As NumericUpDown)
        Dim i As Decimal

        Try

            i = pNumericUpDown.Value * 10
            i = Fix(i / 5)
            i = i * 5
            i = i / 10

            ' If the rounded value falls outside the control's Minimum/Maximum, the assignment
            ' throws, and the catch below only logs the error.
            pNumericUpDown.Value = i
        Catch ex As Exception
            Console.WriteLine("mDecimal5 Error !!! = " & ex.Message)

        End Try
    End Sub

#End Region

#Region "文字列として、英数字のみ"
    ''' <summary>
    ''' Returns True for an empty or Nothing string, since Len gives 0. Otherwise True only when
    ''' every character is an ASCII letter or digit. If an exception is thrown, the function result
    ''' stays at its default of False.
    ''' </summary>
    Public Function mIsMatch(pString As String) As Boolean
        Try

            If Len(pString) <> 0 Then
                Dim r As New System.Text.RegularExpressions.Regex(
                    "^[a-zA-Z0-9]+$")
                mIsMatch = r.IsMatch(pString)
            Else
                mIsMatch = True
            End If


        Catch ex As Exception
            Console.WriteLine("mIsMatch Error !!! = " & ex.Message)
        End Try

    End Function

    'メモリーメモ用の文字チェック：2024.3.29


    Public Function mIsMatchMemoryMemo(pString As String) As Boolean
        Try

            If Len(pString) <> 0 Then
                ' The class [0-z] is a code-point range from '0' to 'z', so besides digits and
                ' letters it also accepts : ; < = > ? @ [ \ ] ^ _ and the backtick.
                Dim r As New System.Text.RegularExpressions.Regex(
                    "^[0-z]+$")
                mIsMatchMemoryMemo = r.IsMatch(pString)
            Else
                mIsMatchMemoryMemo = True
            End If


        Catch ex As Exception
            Console.WriteLine("mIsMatch Error !!! = " & ex.Message)
        End Try

    End Function


#End Region

#Region "1-4で1ボード　folw 目"
    ''' <summary>
    ''' Channels are 1-based, and four share one board slot: channels 1–4 map to OutWearing(0), and
    ''' 5–8 map to OutWearing(1). For example, pNo = 6 gives Fix(5/4) = 1. Any nonzero value counts
    ''' as a board being present.
    ''' </summary>
    Public Function BoardSetFlag(pNo As Integer) As Boolean
        Dim a As Boolean = False
        If gStatus.OutWearing(Fix((pNo - 1) / 4)) <> 0 Then
            a = True
        End If

        Return a


    End Function
#End Region

#Region "入力端子許可がある？"
    Public Function mChkInCh(pCh As Integer) As Boolean
        Dim i As Boolean = False

        ' Same four-channels-per-slot grouping as BoardSetFlag, but here the flag must be 1 or
        ' more. A negative slot value counts as no permission.
        If gStatus.InWearing(Fix((pCh - 1) / 4)) >= 1 Then '2013.4.5 Change  2019.1.21
            i = True
        End If

        Return i

    End Function
#End Region

#Region "出力端子許可フラグがある？"

    Public Function mChkOutCh(pCh As Integer) As Boolean
        Dim i As Boolean = False
        '* 1セット分のデータの書き込み*/
        If gStatus.OutWearing(((pCh - 1) \ 4)) >= 1 Then  '2013.4.5 Change 2019.1.21
            i = True
        End If

        Return i
    End Function
#End Region

#Region "入力での端子許可？"

    ''' <summary>
    ''' True only when both the input channel and the output channel pass their board-slot
    ''' permission checks. The output check is skipped if the input check fails.
    ''' </summary>
    Public Function mChkInOutCh(pInCh As Integer, pOutCh As Integer) As Boolean
        Dim i As Boolean = False

        '入力、出力許可フラグがある

        If mChkInCh(pInCh) Then
            If mChkOutCh(pOutCh) Then
                i = True
            Else
                i = False
            End If
        Else
            i = False
        End If

        Return i
    End Function
#End Region

#Region "入力端子の名前の獲得"

    ''' <summary>入力端子のラベルの文字列を返す。入力ラベルがない場合には、入力番号を返す。</summary>
    Public Function mDisplayInputLabel(ch As Integer) As String
        ' The label is stored in two halves, upper and lower, which are joined here.
        Dim cInputLabel As String

        cInputLabel = InputTable.GetNameUp(ch) + InputTable.GetNameDown(ch)

        If Len(cInputLabel) <> 0 Then
            Return cInputLabel
        Else
            ' With no label text, the channel number is returned and implicitly converted to a
            ' string, so channel 3 gives "3".
            Return ch
        End If

    End Function
#End Region

#Region "出力付与ラベルの文字列を返す。出力ラベルがない場合には、出力番号を返す"
    ''' <summary>
    ''' Output-side twin of mDisplayInputLabel, reading VideoOutputTable instead of InputTable.
    ''' </summary>
    Public Function mDisplayOutputLabel(ch As Integer) As String
        Dim cOutputLabel As String

        cOutputLabel = VideoOutputTable.GetNameUp(ch) + VideoOutputTable.GetNameDown(ch)

        If Len(cOutputLabel) <> 0 Then
            Return cOutputLabel
        Else
            Return ch
        End If
    End Function
#End Region

#Region "接続チャンネルの文字列を返す"
    ''' <summary>接続チャンネルの文字列を返す</summary>
    ''' <param name="pVideoAudioFlag"></param>
    ''' <param name="pNo"></param>
    ''' <param name="pMemoryNo"></param>
    ''' <param name="pNoControl"></param>
    ''' <returns></returns>
    Public Function mDisplayOutput(pVideoAudioFlag As Integer, pNo As Integer, pMemoryNo As Integer, pNoControl As Boolean) As String
        Dim mOutput As String
        Dim cCh As Integer
        Dim cInputLabel, cOutputLabel As String

        ' "---" is the fallback for every path that sets nothing else: no output permission, no
        ' board, an input without permission, or a negative route value.
        mOutput = "---" '当該メモリーで出力接続がなかった場合 2014.2.12

        cInputLabel = ""

        ' Both checks take the 1-based output number pNo. The routing arrays below are indexed
        ' with pNo - 1.
        If mChkOutCh(pNo) Then '出力端子にアクセス権がない場合を省く

            'また、ボードが存在？
            If BoardSetFlag(pNo) Then
                '0ならば、VideoCh
                If pVideoAudioFlag = 0 Then
                    ' The value read is the 1-based input routed to this output. A value of 0
                    ' means the output is cut off, and a negative value falls through to "---".
                    cCh = stVideoCh(pNo - 1)
                Else
                    'オーディオの場合
                    cCh = stAudioCh(pNo - 1)
                End If

                ' A routed input with no access permission leaves the result at "---" rather than
                ' showing its label or number.
                If cCh > 0 Then
                    '出力端子に接続された入力端子

                    If mChkInCh(cCh) Then
                        '入力にアクセス権がある
                        cInputLabel = InputTable.GetNameUp(cCh) + InputTable.GetNameDown(cCh)

                        If Len(cInputLabel) <> 0 Then
                            '前面ラベルあり
                            mOutput = cInputLabel
                        Else
                            ' If the input has no front label, the text is the input prefix
                            ' resource plus the number, for example the prefix followed by "5" for
                            ' input 5.
                            mOutput = My.Resources.STR_IN + CStr(cCh)

                        End If

                    End If

                ElseIf cCh = 0 Then '※ NG =-1
                    '出力断
                    mOutput = My.Resources.STR_OFF

                Else
                    '----
                End If

            Else

                '出力ボードが存在しない
            End If
        Else

            '出力アクセス権がない

        End If


        Return mOutput

    End Function

#End Region

#Region "このチャンネルに入力があるか？"
    ''' <summary>
    ''' Looks only at column 0 of gGSS for 1-based channel ch. Both "N" and an empty entry count as
    ''' no signal, and any other code counts as a signal.
    ''' </summary>
    Public Function ExistInputSingnal(ch As Integer) As Boolean
        If gGSS(ch - 1, 0) = "N" Then
            ' ビデオタイプ・データ　 - 信号なし
            ' （1系統目の映像のチェック）
            Return False
        ElseIf gGSS(ch - 1, 0) = "" Then
            Return False
        Else

            ' 信号あり
            Return True
        End If
    End Function
#End Region

#Region "ボード存在「入力」"

    ''' <summary>
    ''' ch runs 0–31, so Int(ch / 4) visits board slots 0 through 7, four times each. The loop exits
    ''' at the first slot whose value equals the requested board type.
    ''' </summary>
    Public Function ExistInputBoard(bord As InputBoard) As Boolean
        Dim ch As Integer
        Dim flag As Boolean = False

        For ch = 0 To 31
            ' ボードからの状態信号を受け取る
            If gStatus.InWearing(Int(ch / 4)) = bord Then
                flag = True
                Exit For
            End If
        Next

        Return flag
    End Function

#End Region

#Region "出力：ボード存在"
    ''' <summary>
    ''' Same scan as ExistInputBoard, applied to the output slots in gStatus.OutWearing.
    ''' </summary>
    Public Function ExistOutputBoard(bord As OutputBoard) As Boolean
        Dim ch As Integer
        Dim flag As Boolean = False


        For ch = 0 To 31
            If gStatus.OutWearing(Int(ch / 4)) = bord Then
                flag = True
                Exit For
            End If

        Next
        Return flag
    End Function
#End Region

#Region "解像度状態についてのデータの初期化"

    ''' <summary>
    ''' Fills width and height per resolution index. The indices must match stAspectString, which is
    ''' filled by InitstAspectStringInIXMETOR801UHDSeries. Slots 32–37 are left untouched. Pairs
    ''' such as 19/20 share a size because they differ only in scan type or rate.
    ''' </summary>
    Private Sub InitstAspectInIXMETOR801UHDSeries()  '2017.8.2 追加
        stAspect(0).pSet(640, 480)
        stAspect(1).pSet(800, 600)
        stAspect(2).pSet(1024, 768)
        stAspect(3).pSet(1280, 768)
        stAspect(4).pSet(1280, 800)
        stAspect(5).pSet(1280, 960)
        stAspect(6).pSet(1280, 1024)
        stAspect(7).pSet(1360, 768)
        stAspect(8).pSet(1366, 768)
        stAspect(9).pSet(1400, 1050)
        stAspect(10).pSet(1440, 900)
        stAspect(11).pSet(1600, 900)
        stAspect(12).pSet(1600, 1200)
        stAspect(13).pSet(1680, 1050)
        stAspect(14).pSet(1920, 1080)
        stAspect(15).pSet(1920, 1200)
        stAspect(16).pSet(2048, 1152)
        stAspect(17).pSet(2560, 1440)
        stAspect(18).pSet(2560, 1600)
        stAspect(19).pSet(720, 480)
        stAspect(20).pSet(720, 480)
        stAspect(21).pSet(720, 576)
        stAspect(22).pSet(720, 576)
        stAspect(23).pSet(1280, 720)
        stAspect(24).pSet(1280, 720)
        stAspect(25).pSet(1280, 720)
        stAspect(26).pSet(1920, 1080)
        stAspect(27).pSet(1920, 1080)
        stAspect(28).pSet(1920, 1080)
        stAspect(29).pSet(1920, 1080)
        stAspect(30).pSet(1920, 1080)
        stAspect(31).pSet(1920, 1080)
        stAspect(38).pSet(3840, 2160)
        stAspect(39).pSet(3840, 2160)
        stAspect(40).pSet(3840, 2160)
        stAspect(41).pSet(3840, 2160)
        stAspect(42).pSet(3840, 2160)
        stAspect(43).pSet(4096, 2160)
        stAspect(44).pSet(4096, 2160)
        stAspect(45).pSet(4096, 2160)
        stAspect(46).pSet(4096, 2160)
        stAspect(47).pSet(4096, 2160)
    End Sub

    ''' <summary>
    ''' Uses a subset of the 801UHD table. Indices 0, 1, 38, 42, 43 and 47 are not written here, so
    ''' they keep whatever values they already hold.
    ''' </summary>
    Private Sub InitstAspectInIXMETOR6203UHDSeries() '2017.8.2 追加
        stAspect(2).pSet(1024, 768)
        stAspect(3).pSet(1280, 768)
        stAspect(4).pSet(1280, 800)
        stAspect(5).pSet(1280, 960)
        stAspect(6).pSet(1280, 1024)
        stAspect(7).pSet(1360, 768)
        stAspect(8).pSet(1366, 768)
        stAspect(9).pSet(1400, 1050)
        stAspect(10).pSet(1440, 900)
        stAspect(11).pSet(1600, 900)
        stAspect(12).pSet(1600, 1200)
        stAspect(13).pSet(1680, 1050)
        stAspect(14).pSet(1920, 1080)
        stAspect(15).pSet(1920, 1200)
        stAspect(16).pSet(2048, 1152)
        stAspect(17).pSet(2560, 1440)
        stAspect(18).pSet(2560, 1600)
        stAspect(19).pSet(720, 480)
        stAspect(20).pSet(720, 480)
        stAspect(21).pSet(720, 576)
        stAspect(22).pSet(720, 576)
        stAspect(23).pSet(1280, 720)
        stAspect(24).pSet(1280, 720)
        stAspect(25).pSet(1280, 720)
        stAspect(26).pSet(1920, 1080)
        stAspect(27).pSet(1920, 1080)
        stAspect(28).pSet(1920, 1080)
        stAspect(29).pSet(1920, 1080)
        stAspect(30).pSet(1920, 1080)
        stAspect(31).pSet(1920, 1080)
        stAspect(39).pSet(3840, 2160)
        stAspect(40).pSet(3840, 2160)
        stAspect(41).pSet(3840, 2160)
        stAspect(44).pSet(4096, 2160)
        stAspect(45).pSet(4096, 2160)
        stAspect(46).pSet(4096, 2160)
    End Sub
#End Region

    ''' <summary>
    ''' Display text for each resolution index, kept in step with InitstAspectInIXMETOR801UHDSeries.
    ''' Each string repeats the size stored at the same stAspect index.
    ''' </summary>
    Private Sub InitstAspectStringInIXMETOR801UHDSeries()
        stAspectString(0) = "VGA @60 (640x480)"
        stAspectString(1) = "SVGA @60 (800x600)"
        stAspectString(2) = "XGA @60 (1024x768)"
        stAspectString(3) = "WXGA @60 (1280x768)"
        stAspectString(4) = "WXGA @60 (1280x800)"
        stAspectString(5) = "Quad-VGA @60 (1280x960)"
        stAspectString(6) = "SXGA @60 (1280x1024)"
        stAspectString(7) = "WXGA @60 (1360x768)"
        stAspectString(8) = "WXGA @60 (1366x768)"
        stAspectString(9) = "SXGA+ @60 (1400x1050)"
        stAspectString(10) = "WXGA+ @60 (1440x900)"
        stAspectString(11) = "WXGA++ @60 (1600x900)"
        stAspectString(12) = "UXGA @60 (1600x1200)"
        stAspectString(13) = "WSXGA+ @60 (1680x1050)"
        stAspectString(14) = "VESAHD @60 (1920x1080)"
        stAspectString(15) = "WUXGA @60 (1920x1200)"
        stAspectString(16) = "QWXGA @60 (2048x1152)"
        stAspectString(17) = "WQHD@60 (2560x1440)"
        stAspectString(18) = "WQXGA@60 (2560x1600)"
        stAspectString(19) = "480i @59.94 (720x480)"
        stAspectString(20) = "480p @59.94 (720x480)"
        stAspectString(21) = "576i @50 (720x576)"
        stAspectString(22) = "576p @50 (720x576)"
        stAspectString(23) = "720p @50 (1280x720)"
        stAspectString(24) = "720p @59.94 (1280x720)"
        stAspectString(25) = "720p @60 (1280x720)"
        stAspectString(26) = "1080i @50 (1920x1080)"
        stAspectString(27) = "1080i @59.94 (1920x1080)"
        stAspectString(28) = "1080i @60 (1920x1080)"
        stAspectString(29) = "1080p @50 (1920x1080)"
        stAspectString(30) = "1080p @59.94 (1920x1080)"
        stAspectString(31) = "1080p @60 (1920x1080)"
        stAspectString(38) = "2160p@24 (3840x2160)"
        stAspectString(39) = "2160p@25 (3840x2160)"
        stAspectString(40) = "2160p@30 (3840x2160)"
        stAspectString(41) = "2160p@50 (3840x2160)"
        stAspectString(42) = "2160p@60 (3840x2160)"
        stAspectString(43) = "2160p@24 (4096x2160)"
        stAspectString(44) = "2160p@25 (4096x2160)"
        stAspectString(45) = "2160p@30 (4096x2160)"
        stAspectString(46) = "2160p@50 (4096x2160)"
        stAspectString(47) = "2160p@60 (4096x2160)"
    End Sub

    ''' <summary>
    ''' Writes the same index set as InitstAspectInIXMETOR6203UHDSeries, so each index it fills has
    ''' both a size and a name.
    ''' </summary>
    Private Sub InitstAspectStringInIXMETOR6203Series()
        stAspectString(2) = "XGA @60 (1024x768)"
        stAspectString(3) = "WXGA @60 (1280x768)"
        stAspectString(4) = "WXGA @60 (1280x800)"
        stAspectString(5) = "Quad-VGA @60 (1280x960)"
        stAspectString(6) = "SXGA @60 (1280x1024)"
        stAspectString(7) = "WXGA @60 (1360x768)"
        stAspectString(8) = "WXGA @60 (1366x768)"
        stAspectString(9) = "SXGA+ @60 (1400x1050)"
        stAspectString(10) = "WXGA+ @60 (1440x900)"
        stAspectString(11) = "WXGA++ @60 (1600x900)"
        stAspectString(12) = "UXGA @60 (1600x1200)"
        stAspectString(13) = "WSXGA+ @60 (1680x1050)"
        stAspectString(14) = "VESAHD @60 (1920x1080)"
        stAspectString(15) = "WUXGA @60 (1920x1200)"
        stAspectString(16) = "QWXGA @60 (2048x1152)"
        stAspectString(17) = "WQHD@60 (2560x1440)"
        stAspectString(18) = "WQXGA@60 (2560x1600)"

        stAspectString(19) = "480i @59.94 (720x480)"
        stAspectString(20) = "480p @59.94 (720x480)"
        stAspectString(21) = "576i @50 (720x576)"
        stAspectString(22) = "576p @50 (720x576)"
        stAspectString(23) = "720p @50 (1280x720)"
        stAspectString(24) = "720p @59.94 (1280x720)"
        stAspectString(25) = "720p @60 (1280x720)"
        stAspectString(26) = "1080i @50 (1920x1080)"
        stAspectString(27) = "1080i @59.94 (1920x1080)"
        stAspectString(28) = "1080i @60 (1920x1080)"
        stAspectString(29) = "1080p @50 (1920x1080)"
        stAspectString(30) = "1080p @59.94 (1920x1080)"
        stAspectString(31) = "1080p @60 (1920x1080)"

        stAspectString(39) = "2160p@24 (3840x2160)"
        stAspectString(40) = "2160p@25 (3840x2160)"
        stAspectString(41) = "2160p@30 (3840x2160)"

        stAspectString(44) = "2160p@24 (4096x2160)" '4K Cinema Format
        stAspectString(45) = "2160p@25 (4096x2160)" '4k @25
        stAspectString(46) = "2160p@30 (4096x2160)" '4K Cinema Format

    End Sub

    ''' <summary>
    ''' Takes the first three characters of stMachineVersion, for example "2.1" from "2.10a". A
    ''' string shorter than three characters makes Substring throw. An empty or Nothing string
    ''' returns 1.
    ''' </summary>
    Public Function GetMacineVersion() As Double
        Dim version As String
        Dim number As Integer

        If String.IsNullOrEmpty(stMachineVersion) Then
            Return 1 'error
        Else
            version = stMachineVersion.Substring(0, 3)

            ' If the three characters do not parse as a number, an InvalidCastException is thrown.
            ' Otherwise the string itself is returned and converted to Double on return.
            If Not Double.TryParse(version, number) Then
                Throw New InvalidCastException
            Else
                Return version
            End If
        End If

    End Function

    ''' <summary>
    ''' True only for the four S-series machine types listed. Every other type returns False.
    ''' </summary>
    Function IsIXMETOR_SSeries() As Boolean
        Select Case Module1.stMachineType
            Case IXMETOR_S72, IXMETOR_S71, IXMETOR_S52, IXMETOR_S51
                Return True
            Case Else
                Return False
        End Select
    End Function


    ''' <summary>
    ''' Calls to this method take place only in builds that define DEBUG. It forces the current
    ''' thread's culture and UI culture to Japanese, which affects formatting and which My.Resources
    ''' strings are loaded.
    ''' </summary>
    <System.Diagnostics.Conditional("DEBUG")>
    Public Sub ChangeResources()
        Dim Lang As String = "ja"

        Dim CultureString As String = IIf(String.IsNullOrEmpty(Lang), "", Lang)

        System.Threading.Thread.CurrentThread.CurrentCulture =
                System.Globalization.CultureInfo.CreateSpecificCulture(CultureString)
        System.Threading.Thread.CurrentThread.CurrentUICulture =
                System.Globalization.CultureInfo.CreateSpecificCulture(CultureString)
    End Sub

    Public Sub Demo(e As KeyEventArgs)
        If (e.KeyData = Keys.A) Then
            'SW5=ON
            stMachineType = IXMETOR_6203
            stOutputMax = 3
            stInputMax = 8
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 4
            stParallelFlag = False

            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.B) Then
            'SW5=ON
            stMachineType = IXMETOR_6204
            stOutputMax = 4
            stInputMax = 8
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 4
            stParallelFlag = False

            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.C) Then
            'SW5=ON
            stMachineType = IXMETOR_6206
            stOutputMax = 6
            stInputMax = 8
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.D) Then
            'SW5=ON
            stMachineType = IXMETOR_6208
            stOutputMax = 8
            stInputMax = 8
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.E) Then
            'SW5=ON
            stMachineType = IXMETOR_701UHD
            stOutputMax = 1
            stInputMax = 7
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.F) Then
            'SW5=ON
            stMachineType = IXMETOR_701
            stOutputMax = 1
            stInputMax = 7
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.G) Then
            'SW5=ON
            stMachineType = IXMETOR_701UHD '2019.3.6
            stOutputMax = 1
            stInputMax = 7
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.H) Then
            'SW5=ON
            stMachineType = IXMETOR_801UHD
            stOutputMax = 1
            stInputMax = 8
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        ElseIf (e.KeyData = Keys.I) Then
            'SW5=ON
            stMachineType = IXMETOR_702UHD
            stOutputMax = 2
            stInputMax = 7
            stCrossPointMax = 9
            stPresetMax = 8
            stWindowMax = 8
            stParallelFlag = False
            stCommandFlag = True
            gGIVFlag = True
            stIXMETOR804FDOpt = 0
        End If
        ' This runs for every key, including unmatched ones, so the tables are rebuilt for
        ' whatever machine type is current. Types outside the two lists get no table setup.
        Select Case Module1.stMachineType
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                Call InitstAspectInIXMETOR801UHDSeries() 'added 2017.8.2
                Call InitstAspectStringInIXMETOR801UHDSeries()
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                Call InitstAspectInIXMETOR6203UHDSeries() 'added 2017.8.2
                Call InitstAspectStringInIXMETOR6203Series()
                ' Sets all 32 Output entries to resolution index 26 and recalculates each one.
                ' This happens only for the 6203-family types.
                For mw As Integer = 0 To 31
                    Output(mw).ResolutionStatus = 26
                    Output(mw).Calculation()
                Next
        End Select
    End Sub

    Public Sub InitializeCombinationVideoGrid()
        ' Sets the grid's user-setting defaults in memory. Nothing here calls My.Settings.Save.
        My.Settings.BorderColor = Color.Red
        My.Settings.AttachWidth = 5
        My.Settings.DefaultIsAttach = True
        My.Settings.DivisionHorizontalCount = 2
        My.Settings.DivisionVerticalCount = 2
    End Sub

End Module
End Namespace
