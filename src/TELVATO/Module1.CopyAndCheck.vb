' Helpers for the module's command tables, input checks and settings reset. They copy one entry of
' gCmdTBL or gRecvCmdTBL onto another index field by field, validate IPv4 octets and two-digit hex
' text boxes, trim trailing spaces from memos, draw a four-digit random number, find the first
' single-byte or double-byte character under Shift_JIS, and restore default settings before saving
' them. Every routine catches its own exceptions and writes the routine name and message to the
' console. It then returns whatever its result held at that moment: False, 0 or an empty string.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic.FileIO
Imports System.IO.Ports
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports System.Text
Namespace TELVATO
Partial Module Module1


    ''' <summary>
    ''' Copies entry pSrc over entry pDec one field at a time. Arrays are copied element by element
    ''' because assigning the array field itself would leave both entries pointing at one shared
    ''' array. If an index is out of range, the catch leaves pDec partly overwritten.
    ''' </summary>
    Public Sub mCopyCommand(ByVal pSrc As Integer, ByVal pDec As Integer)
        Try
            Dim i As Integer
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
            ' The loop bounds are fixed, so both entries need at least 30 dt, 9 cc and palse, and
            ' 32 recvcmd elements. A shorter array throws here, and the fields after it stay
            ' uncopied.
            For i = 0 To 29
                gCmdTBL(pDec).dt(i) = gCmdTBL(pSrc).dt(i)
            Next i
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
        Catch ex As System.Exception
            Console.WriteLine("mCopyCommand " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way for receive-command entries. dt and mask are copied in pairs over the
    ''' same 30 indexes.
    ''' </summary>
    Public Sub mCopyRecvCommand(ByVal pSrc As Integer, ByVal pDec As Integer)
        Try
            Dim i As Integer
            gRecvCmdTBL(pDec).memo = gRecvCmdTBL(pSrc).memo
            gRecvCmdTBL(pDec).size = gRecvCmdTBL(pSrc).size
            gRecvCmdTBL(pDec).judeg = gRecvCmdTBL(pSrc).judeg
            gRecvCmdTBL(pDec).PJLink = gRecvCmdTBL(pSrc).PJLink
            For i = 0 To 29
                gRecvCmdTBL(pDec).dt(i) = gRecvCmdTBL(pSrc).dt(i)
                gRecvCmdTBL(pDec).mask(i) = gRecvCmdTBL(pSrc).mask(i)
            Next i
        Catch ex As System.Exception
            Console.WriteLine("mCopyRecvCommand " + ex.Message)
        End Try
    End Sub

    ' IPアドレスチェック

    Public Function mCheckIP(ByVal pTxIP1 As Integer, ByVal pTxIP2 As Integer, ByVal pTxIP3 As Integer, ByVal pTxIP4 As Integer) As Boolean
        mCheckIP = False
        Try
            If pTxIP1 = 255 And pTxIP2 = 255 And pTxIP3 = 255 And pTxIP4 = 255 Then
                Exit Function
            End If
            If pTxIP1 = 0 And pTxIP2 = 0 And pTxIP3 = 0 And pTxIP4 = 0 Then
                Exit Function
            End If
            mCheckIP = True

        Catch ex As System.Exception
            Console.WriteLine("mCheckIP " + ex.Message)
        End Try
    End Function
    ' 2桁の16進数をチェックする関数


    Public Function mCheckHEX2(ByVal pTextBox As System.Windows.Forms.TextBox) As Boolean
        Dim i As Integer
        Dim strTemp As String = ""
        mCheckHEX2 = False

        Try
            ' Empty input is not an error. The box is filled with "00" and reported valid.
            If Len(pTextBox.Text) = 0 Then
                pTextBox.Text = "00"
                mCheckHEX2 = True
                Exit Function
            End If
            ' Each character must be a hex digit in either case. On the first other character,
            ' focus moves to the box and the function returns False, leaving the text as typed.
            For i = 0 To Len(pTextBox.Text) - 1 '一文字ずつチェックする
                strTemp = Mid(pTextBox.Text, i + 1, 1)
                Select Case strTemp
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", "a", "b", "c", "d", "e", "f"
                    Case Else
                        pTextBox.Select()
                        Exit Function
                End Select
            Next i
            ' When the loop ran once, strTemp holds that single character, so "7" is padded to
            ' "07". Longer text is left unchanged.
            If Len(pTextBox.Text) = 1 Then pTextBox.Text = "0" & strTemp
            mCheckHEX2 = True

        Catch ex As System.Exception
            Console.WriteLine("mCheckHEX2 " + ex.Message)
        End Try
    End Function
    ' 2桁の16進数をチェックする関数

    Public Function mCheckMask2(ByVal pTextBox As System.Windows.Forms.TextBox) As Boolean

        Dim i As Integer
        Dim strTemp As String = ""
        mCheckMask2 = False

        Try
            ' Differs from mCheckHEX2 only here: empty text becomes "FF" instead of "00".
            If Len(pTextBox.Text) = 0 Then
                pTextBox.Text = "FF"
                mCheckMask2 = True
                Exit Function
            End If
            For i = 0 To Len(pTextBox.Text) - 1 '一文字ずつチェックする
                strTemp = Mid(pTextBox.Text, i + 1, 1)
                Select Case strTemp
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", "a", "b", "c", "d", "e", "f"
                    Case Else
                        pTextBox.Select()
                        Exit Function
                End Select
            Next i
            If Len(pTextBox.Text) = 1 Then pTextBox.Text = "0" & strTemp
            mCheckMask2 = True

        Catch ex As System.Exception
            Console.WriteLine("mCheckMask2 " + ex.Message)
        End Try
    End Function
    ' MEMO用末尾のスペースをとる

    Public Function mMemoSpaceCute(ByVal pMemo As String) As String
        Dim i As Integer
        Dim k As Integer
        Dim strTemp As String = ""

        Try
            ' Scans backwards for the last character that is not a space and remembers its 1-based
            ' position in k. For example, "AB  " gives k = 2 and returns "AB". Only trailing
            ' spaces are removed; leading spaces and other whitespace stay.
            For i = Len(pMemo) To 1 Step -1
                If Mid(pMemo, i, 1) <> " " Then
                    k = i
                    Exit For
                End If
            Next
            ' k keeps its initial 0 when the memo is empty or made only of spaces, so the result
            ' is an empty string.
            If k = 0 Then
                strTemp = "" 'すべてスペース
            Else
                strTemp = Mid(pMemo, 1, k)
            End If

        Catch ex As System.Exception
            Console.WriteLine("mMemoSpaceCute " + ex.Message)
        End Try
        Return strTemp
    End Function

    ''' <summary>
    ''' One shared instance serves every call, so calls made in quick succession do not get the same
    ''' seed.
    ''' </summary>
    Private ReadOnly sRandom As New Random()

    Public Function GetRandom() As Integer
        'Randomオブジェクトの取得
        Dim r As Random = sRandom
        Try

            '1000から9999の範囲で、ランダムな数値を取得する
            'Next(1000, 9999)では9999は範囲に含まれないことに注意
            Dim n As Integer
            ' Random is not thread-safe, so draws from the shared instance are serialized.
            SyncLock r
                n = r.Next(1000, 9999)
            End SyncLock
            ' If an exception is caught, the function ends without a Return and yields the Integer
            ' default, 0.
            Return n
        Catch ex As System.Exception
            Console.WriteLine("GetRandom " + ex.Message)
        End Try
    End Function
    ' 文字列中で最初の半角文字(PIintChktype=0)または全角文字(PIintChktype=1)の位置を返す("Shift_JIS"で計算)
    ' 返り値:該当なし、またはエラーで0。

    Public Function Chk_HanZenString(ByVal PIstrChkstr As String, ByVal PIintChktype As Integer) As Long
        Dim L_intCnt As Long, L_intWork As Long, L_intCode As Long
        Dim L_strWork As String
        ' The encoding is obtained before the Try block, so a failure to obtain it goes to the
        ' caller instead of the console.
        Dim encoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")   ' 文字コード変換
        ' 初期化
        Chk_HanZenString = 0
        Try

            ' Calling Length on a Nothing string throws. The catch then leaves the result at 0.
            L_intCode = PIstrChkstr.Length
            ' 文字列 の先頭からEndOfStingまで、ループ処理
            For L_intCnt = 1 To L_intCode
                ' 文字列 から１文字を取得
                L_strWork = Mid(PIstrChkstr, L_intCnt, 1)
                ' 半角文字 の場合は PIintChktype=0 を設定して Chk_HanZenString関数 を実行
                If encoding.GetByteCount(L_strWork) = 1 Then
                    If PIintChktype = 0 Then
                        Chk_HanZenString = L_intCnt
                        Exit Function
                    End If
                    ' ２バイト文字 の場合は PIintChktype=1 を設定して Chk_HanZenString関数 を実行
                Else
                    If PIintChktype = 1 Then
                        Chk_HanZenString = L_intCnt
                        Exit Function
                    End If
                End If
            Next L_intCnt

        Catch ex As System.Exception
            Console.WriteLine("Chk_HanZenString " + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets the saved settings to their defaults and saves them. It clears every name up to
    ''' NAME_MEM8_DOWN, sets 82 check flags and 4 master-control flags to True, clears the
    ''' common-setting, folder and password values, and restores name 0 from resources.
    ''' </summary>
    Public Sub mFormatMe()
        Dim i As Integer
        Try
            For i = 0 To NAME_MEM8_DOWN
                stName(i) = ""
            Next
            For i = 0 To 81
                stCheck(i) = True
            Next
            For i = 0 To 3
                gMasterControl(i) = True
            Next

            stCommonSettingFlag = False
            stCommonAppDataFolder = ""
            stPassWardFlag = False

            ' This runs after the clearing loop so the main-panel name is not wiped again. mSaveMe
            ' comes last so it stores the fully reset state.
            stName(0) = My.Resources.STR_MAIN_PANEL
            mSaveMe()
        Catch ex As System.Exception
            Console.WriteLine("mFormatMe " + ex.Message)
        End Try

    End Sub


End Module
End Namespace
