' Shows, for each video output or window, which of five bitmap slots (0 to 4) is selected, as a
' grid of picture boxes and buttons, and lets the user change it. On load the form queries the
' device with @GBD, @GBV and one @GBM per row. It then binds the designer controls into the
' wPicBox and wButton arrays, enables slot columns 1 to 4 only where GBVSecter marks them, paints
' the current selection from gBitmapConfig through DisplayMe, and trims the tab pages to the row
' count. Each slot button sends @SBM through SBMSend, which repaints its row only when the reply
' begins with @SBM. LoadFlag reaching 2 at the end of load gates both SBMSend and the OK button,
' and gTaskFlag(TASK_BMPDISP) is raised at the end of load and cleared when the form is disposed.
Namespace TordaFen
Public Class frmBmpOutput


    ''' <summary>
    ''' Holds the last reply from mSendMessage; Load, SBMSend and every click handler share it, and
    ''' the handlers overwrite it with SBMSend's return value.
    ''' </summary>
    Private rMsg As String
    Private wMsg As String
    ''' <summary>
    ''' 0 while loading or after Load exits early, 2 once Load has run to the end; SBMSend and
    ''' OK_Button_Click act only when it is 2.
    ''' </summary>
    Private LoadFlag As Integer
    ''' <summary>
    ''' Indexed (row, slot): row is the output or window number minus one, slot is 0 to 4. It is
    ''' declared for 32 rows, but Load binds rows 0 to 7 only, so every loop that indexes it must
    ''' stay within eight rows.
    ''' </summary>
    Private wPicBox(31, 4) As PictureBox
    ''' <summary>
    ''' Same layout as wPicBox; the column number is the slot number its click handler passes to
    ''' SBMSend.
    ''' </summary>
    Private wButton(31, 4) As Button
    Public Sub DisplayMe()
        Dim wRouter As Integer
        Dim wButtonCount As Integer
        Select Case (stMachineType)
            Case IXMETOR_6203, IXMETOR_6206
                ' IIf evaluates both branches and returns Object, hence the CInt; ModeSelect 1
                ' counts windows, and any other value counts outputs.
                For wRouter = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    '　全てのBitmapをFalse（一旦ＯＦＦにする）
                    For wButtonCount = 0 To 4
                        wPicBox(wRouter, wButtonCount).BackColor = System.Drawing.Color.Gray
                    Next wButtonCount
                Next wRouter
                ' The gray pass must finish for all rows before this blue pass, so that exactly
                ' one box per row ends up blue.
                For wRouter = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    wPicBox(wRouter, gBitmapConfig(wRouter, 0).Status).BackColor = System.Drawing.Color.Blue
                Next
            Case IXMETOR_701AMP
                ' This loop runs to stOutputMax inclusive, one row more than the other cases; with
                ' stOutputMax 1 that means rows 0 and 1, the two tabs Load keeps for this machine
                ' type.
                For wRouter = 0 To stOutputMax
                    '　全てのBitmapをFalse（一旦ＯＦＦにする）
                    For wButtonCount = 0 To 4
                        wPicBox(wRouter, wButtonCount).BackColor = System.Drawing.Color.Gray
                    Next wButtonCount
                Next wRouter
                For wRouter = 0 To stOutputMax
                    wPicBox(wRouter, gBitmapConfig(wRouter, 0).Status).BackColor = System.Drawing.Color.Blue
                Next
            Case Else
                For wRouter = 0 To stOutputMax - 1
                    '　全てのBitmapをFalse（一旦ＯＦＦにする）
                    For wButtonCount = 0 To 4
                        wPicBox(wRouter, wButtonCount).BackColor = System.Drawing.Color.Gray
                    Next wButtonCount
                Next wRouter
                For wRouter = 0 To stOutputMax - 1
                    wPicBox(wRouter, gBitmapConfig(wRouter, 0).Status).BackColor = System.Drawing.Color.Blue
                Next
        End Select
    End Sub
    Private Function SBMSend(ByVal pOutputNo As Integer, ByVal pNo As Integer) As String
        SBMSend = ""
        ' This check also ensures wPicBox is bound before it is indexed below, because Load binds
        ' the arrays before it sets LoadFlag to 2.
        If LoadFlag <> 2 Then Exit Function
        wMsg = "@SBM," & CStr(pOutputNo) & "," & CStr(pNo)
        rMsg = mSendMessage(wMsg, True, 3, False, True)
        ' Guards the Substring call on the next line, which throws on a reply under four
        ' characters.
        If Len(rMsg) < 4 Then Exit Function
        ' wMsg.Substring(0, 4) is always "@SBM" and both strings are four characters long, so
        ' InStr is nonzero only when the reply begins with @SBM.
        If InStr(rMsg.Substring(0, 4), wMsg.Substring(0, 4), CompareMethod.Binary) = 0 Then Exit Function  '受信したメッセージがコマンドを含まない場合異常終了
        SBMSend = rMsg
        If InStr(rMsg, "@SBM", CompareMethod.Binary) = 0 Then Exit Function    '受信したメッセージがコマンドを含まない場合異常終了！
        Dim wCont As Integer
        ' Repaints the row the same way DisplayMe does, gray first and then blue, so pNo must be 0
        ' to 4.
        For wCont = 0 To 4
            wPicBox(pOutputNo - 1, wCont).BackColor = System.Drawing.Color.Gray
        Next wCont
        wPicBox(pOutputNo - 1, pNo).BackColor = System.Drawing.Color.Blue
    End Function

    ''' <summary>
    ''' Clears the task flag whether or not Load reached the point of setting it.
    ''' </summary>
    Private Sub frmBmpOutput_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gTaskFlag(TASK_BMPDISP) = False
    End Sub
    ''' <summary>
    ''' Any empty reply below ends Load early. LoadFlag then stays 0, so the slot buttons send
    ''' nothing, OK does not close, and gTaskFlag(TASK_BMPDISP) is not set.
    ''' </summary>
    Private Sub frmBmpOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Cont1 As Integer
        Dim Cont2 As Integer
        ' Reset first, so the form stays gated until every step below succeeds.
        LoadFlag = 0

        ' MSDSBitmapOutputFormLoader handles S-series machines entirely; this method itself then
        ' binds no arrays and leaves LoadFlag at 0.
        If IsIXMETOR_SSeries() Then
            MSDSBitmapOutputFormLoader.Load(Me)
            Exit Sub
        End If

        ' The @GBD and @GBV replies are tested only for emptiness; this method reads no value from
        ' their text.
        wMsg = mSendMessage("@GBD", True, 3, True, True)
        If wMsg = "" Then Exit Sub

        wMsg = mSendMessage("@GBV", True, 3, True, True)
        If wMsg = "" Then Exit Sub

        Select Case (stMachineType)
            Case IXMETOR_6203, IXMETOR_6206
                ' Sends one @GBM per row, numbered from 1, over the same row count DisplayMe uses.
                ' A 6203 in ModeSelect 1 with stWindowMax 2 therefore sends @GBM,1 and @GBM,2.
                For Cont1 = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    rMsg = mSendMessage("@GBM," & CStr(Cont1 + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                Next
            Case IXMETOR_701AMP
                ' Inclusive upper bound, as in DisplayMe, which gives stOutputMax + 1 queries.
                For Cont1 = 0 To stOutputMax
                    rMsg = mSendMessage("@GBM," & CStr(Cont1 + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                Next
            Case Else
                For Cont1 = 0 To stOutputMax - 1
                    rMsg = mSendMessage("@GBM," & CStr(Cont1 + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                Next
        End Select

        ' BitmapConfig.の設定
        wButton(0, 0) = btn1On0
        wButton(0, 1) = btn1On1
        wButton(0, 2) = btn1On2
        wButton(0, 3) = btn1On3
        wButton(0, 4) = btn1On4
        wButton(1, 0) = btn2On0
        wButton(1, 1) = btn2On1
        wButton(1, 2) = btn2On2
        wButton(1, 3) = btn2On3
        wButton(1, 4) = btn2On4
        wButton(2, 0) = btn3On0
        wButton(2, 1) = btn3On1
        wButton(2, 2) = btn3On2
        wButton(2, 3) = btn3On3
        wButton(2, 4) = btn3On4
        wButton(3, 0) = btn4On0
        wButton(3, 1) = btn4On1
        wButton(3, 2) = btn4On2
        wButton(3, 3) = btn4On3
        wButton(3, 4) = btn4On4
        wButton(4, 0) = btn5On0
        wButton(4, 1) = btn5On1
        wButton(4, 2) = btn5On2
        wButton(4, 3) = btn5On3
        wButton(4, 4) = btn5On4
        wButton(5, 0) = btn6On0
        wButton(5, 1) = btn6On1
        wButton(5, 2) = btn6On2
        wButton(5, 3) = btn6On3
        wButton(5, 4) = btn6On4
        wButton(6, 0) = btn7On0
        wButton(6, 1) = btn7On1
        wButton(6, 2) = btn7On2
        wButton(6, 3) = btn7On3
        wButton(6, 4) = btn7On4
        wButton(7, 0) = btn8On0
        wButton(7, 1) = btn8On1
        wButton(7, 2) = btn8On2
        wButton(7, 3) = btn8On3
        wButton(7, 4) = btn8On4

        ' Rows 0 to 7 map to outputs 1 to 8 and columns to slots 0 to 4, the same pairs the click
        ' handlers pass to SBMSend. The binding happens only after all earlier queries succeed, so
        ' an early exit leaves both arrays empty.
        wPicBox(0, 0) = pic1Bmp0
        wPicBox(0, 1) = pic1Bmp1
        wPicBox(0, 2) = pic1Bmp2
        wPicBox(0, 3) = pic1Bmp3
        wPicBox(0, 4) = pic1Bmp4
        wPicBox(1, 0) = pic2Bmp0
        wPicBox(1, 1) = pic2Bmp1
        wPicBox(1, 2) = pic2Bmp2
        wPicBox(1, 3) = pic2Bmp3
        wPicBox(1, 4) = pic2Bmp4
        wPicBox(2, 0) = pic3Bmp0
        wPicBox(2, 1) = pic3Bmp1
        wPicBox(2, 2) = pic3Bmp2
        wPicBox(2, 3) = pic3Bmp3
        wPicBox(2, 4) = pic3Bmp4
        wPicBox(3, 0) = pic4Bmp0
        wPicBox(3, 1) = pic4Bmp1
        wPicBox(3, 2) = pic4Bmp2
        wPicBox(3, 3) = pic4Bmp3
        wPicBox(3, 4) = pic4Bmp4
        wPicBox(4, 0) = pic5Bmp0
        wPicBox(4, 1) = pic5Bmp1
        wPicBox(4, 2) = pic5Bmp2
        wPicBox(4, 3) = pic5Bmp3
        wPicBox(4, 4) = pic5Bmp4
        wPicBox(5, 0) = pic6Bmp0
        wPicBox(5, 1) = pic6Bmp1
        wPicBox(5, 2) = pic6Bmp2
        wPicBox(5, 3) = pic6Bmp3
        wPicBox(5, 4) = pic6Bmp4
        wPicBox(6, 0) = pic7Bmp0
        wPicBox(6, 1) = pic7Bmp1
        wPicBox(6, 2) = pic7Bmp2
        wPicBox(6, 3) = pic7Bmp3
        wPicBox(6, 4) = pic7Bmp4
        wPicBox(7, 0) = pic8Bmp0
        wPicBox(7, 1) = pic8Bmp1
        wPicBox(7, 2) = pic8Bmp2
        wPicBox(7, 3) = pic8Bmp3
        wPicBox(7, 4) = pic8Bmp4

        ' BitmapConfig.の設定
        If GIVFlag Then
            ' When GIVFlag is set, @GBV is sent again, and @GBM is sent for each of the first four
            ' GBVSecter entries that is nonzero. Each @GBM is numbered by entry index plus one,
            ' not by row.
            rMsg = mSendMessage("@GBV", True, 3, True, True)
            If rMsg = "" Then Exit Sub
            For Cont1 = 0 To 3     '.Modified 2008/06/02
                If GBVSecter(Cont1) <> 0 Then
                    rMsg = mSendMessage("@GBM," & CStr(Cont1 + 1), True, 3, False, True)
                    If rMsg = "" Then Exit Sub
                End If
            Next Cont1
        End If

        ' 最初は全て白
        Select Case (stMachineType)
            ' Columns 1 to 4 are disabled for every row, then column c + 1 is re-enabled wherever
            ' GBVSecter(c) is nonzero for c below GBDCount. Column 0 is never disabled, and
            ' GBDCount must not exceed 4, or c + 1 leaves the array. Example: GBDCount 3 with
            ' GBVSecter 1, 0, 2 enables columns 1 and 3 and leaves 2 and 4 disabled.
            Case IXMETOR_6203, IXMETOR_6206
                For Cont1 = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    For Cont2 = 1 To 4
                        wPicBox(Cont1, Cont2).Enabled = False
                        wButton(Cont1, Cont2).Enabled = False
                    Next Cont2
                Next
                For Cont1 = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    For Cont2 = 0 To GBDCount - 1
                        If GBVSecter(Cont2) <> 0 Then
                            wPicBox(Cont1, Cont2 + 1).Enabled = True
                            wButton(Cont1, Cont2 + 1).Enabled = True
                        End If
                    Next Cont2
                Next

            Case IXMETOR_701AMP
                ' Same enabling rule as above, over stOutputMax + 1 rows.
                For Cont1 = 0 To stOutputMax
                    For Cont2 = 1 To 4
                        wPicBox(Cont1, Cont2).Enabled = False
                        wButton(Cont1, Cont2).Enabled = False
                    Next Cont2
                Next
                For Cont1 = 0 To stOutputMax
                    For Cont2 = 0 To GBDCount - 1
                        If GBVSecter(Cont2) <> 0 Then
                            wPicBox(Cont1, Cont2 + 1).Enabled = True
                            wButton(Cont1, Cont2 + 1).Enabled = True
                        End If
                    Next Cont2
                Next

            Case Else
                ' Same enabling rule as above, over stOutputMax rows.
                For Cont1 = 0 To stOutputMax - 1
                    For Cont2 = 1 To 4
                        wPicBox(Cont1, Cont2).Enabled = False
                        wButton(Cont1, Cont2).Enabled = False
                    Next Cont2
                Next
                For Cont1 = 0 To stOutputMax - 1
                    For Cont2 = 0 To GBDCount - 1
                        If GBVSecter(Cont2) <> 0 Then
                            wPicBox(Cont1, Cont2 + 1).Enabled = True
                            wButton(Cont1, Cont2 + 1).Enabled = True
                        End If
                    Next Cont2
                Next

        End Select


        '画面の表示
        DisplayMe()

        ' ModeSelect = Audioの時、一部コントロール不可
        ChangeEnableControlsInModeSelect()

        '外部入力を隠す
        Select Case (stMachineType)
            ' Pages are removed from the highest index down, so each later RemoveAt index still
            ' names an original page; the form needs at least eight pages. The first N pages
            ' survive, where N is the row count: 3 removes pages 7 to 3 and keeps 0 to 2, while 5
            ' falls to Case Else and keeps all eight. ChangeEnableControlsInModeSelect has already
            ' run on the full page set.
            Case IXMETOR_6203, IXMETOR_6206
                Select Case (CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)))
                    Case 1
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)
                        TabControl1.TabPages.RemoveAt(1)

                    Case 2
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)
                    Case 3
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                    Case 4
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                    Case 6
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                    Case Else
                End Select

            ' Always keeps exactly two pages, renamed Main and PinP, whatever stOutputMax is.
            Case IXMETOR_701AMP
                TabControl1.TabPages.RemoveAt(7)
                TabControl1.TabPages.RemoveAt(6)
                TabControl1.TabPages.RemoveAt(5)
                TabControl1.TabPages.RemoveAt(4)
                TabControl1.TabPages.RemoveAt(3)
                TabControl1.TabPages.RemoveAt(2)
                TabControl1.TabPages(0).Text = "Main"
                TabControl1.TabPages(1).Text = "PinP"

            Case Else
                ' Counts 5, 7, 8 and any other value remove nothing.
                Select Case (stOutputMax)
                    Case 1
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)
                        TabControl1.TabPages.RemoveAt(1)

                    Case 2
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                        TabControl1.TabPages.RemoveAt(2)
                    Case 3
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                        TabControl1.TabPages.RemoveAt(3)
                    Case 4
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                        TabControl1.TabPages.RemoveAt(5)
                        TabControl1.TabPages.RemoveAt(4)
                    Case 5
                    Case 6
                        TabControl1.TabPages.RemoveAt(7)
                        TabControl1.TabPages.RemoveAt(6)
                    Case 7
                    Case 8
                    Case Else
                End Select

        End Select

        ' Set only after every step above succeeds; from here on SBMSend and the OK button act.
        LoadFlag = 2

        '　ＴＩＭＥＲタスクスタート
        gTaskFlag(TASK_BMPDISP) = True
    End Sub
    ''' <summary>
    ''' For a machine type whose value lies in the IXMETOR_6203 to IXMETOR_6208 range with
    ''' ModeSelect 2, disables pages 1, 3, 5 and 7. Load calls it before trimming tabs, so these
    ''' indices refer to the full eight-page set. After trimming, index 7 could be gone and
    ''' TabPages(7) would throw.
    ''' </summary>
    Private Sub ChangeEnableControlsInModeSelect()
        Select Case stMachineType
            Case IXMETOR_6203 To IXMETOR_6208
                If gVideoFunction.ModeSelect = 2 Then
                    TabControl1.TabPages(1).Enabled = False
                    TabControl1.TabPages(3).Enabled = False
                    TabControl1.TabPages(5).Enabled = False
                    TabControl1.TabPages(7).Enabled = False
                End If
        End Select
    End Sub
    '------------------------------------------------------
    '例　Video && Output ==1
    'Output 16x16 Main
    '
    'サブルーチン名　：　Private Sub btn1ON_Click
    '機能説明　：　出力１のビットマップ１ボタンを押したとき
    'パラメータ　：　なし
    '------------------------------------------------------
    Private Sub btn1ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On1.Click
        rMsg = SBMSend(1, 1)
    End Sub
    Private Sub btn2ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On2.Click
        rMsg = SBMSend(1, 2)
    End Sub
    '------------------------------------------------------
    'サブルーチン名　：　Private Sub btn3ON_Click
    '機能説明　：　出力１のビットマップ３ボタンを押したとき
    'パラメータ　：　なし
    '------------------------------------------------------
    Private Sub btn3ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On3.Click
        rMsg = SBMSend(1, 3)
    End Sub
    Private Sub btn4ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On4.Click
        rMsg = SBMSend(1, 4)
    End Sub
    ''' <summary>
    ''' Column 0, which Load never disables, sends slot 0 for output 1.
    ''' </summary>
    Private Sub btnOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On0.Click
        rMsg = SBMSend(1, 0)
    End Sub
    ''' <summary>
    ''' Gated on the same LoadFlag value as SBMSend.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub
    Private Sub btn2On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On1.Click
        rMsg = SBMSend(2, 1)
    End Sub
    Private Sub btn2On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On2.Click
        rMsg = SBMSend(2, 2)
    End Sub

    Private Sub btn2On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On3.Click
        rMsg = SBMSend(2, 3)
    End Sub

    Private Sub btn2On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On4.Click
        rMsg = SBMSend(2, 4)
    End Sub
    Private Sub btn2On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On0.Click
        rMsg = SBMSend(2, 0)
    End Sub
    ''' <summary>
    ''' Output 3 maps to row 2 of wPicBox and wButton.
    ''' </summary>
    Private Sub btn3On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On1.Click
        rMsg = SBMSend(3, 1)
    End Sub

    Private Sub btn3On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On2.Click
        rMsg = SBMSend(3, 2)
    End Sub

    Private Sub btn3On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On3.Click
        rMsg = SBMSend(3, 3)
    End Sub

    Private Sub btn3On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On4.Click
        rMsg = SBMSend(3, 4)
    End Sub

    Private Sub btn3On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On0.Click
        rMsg = SBMSend(3, 0)
    End Sub
    ''' <summary>
    ''' Output 4 maps to row 3.
    ''' </summary>
    Private Sub btn4On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On1.Click
        rMsg = SBMSend(4, 1)
    End Sub

    Private Sub btn4On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On2.Click
        rMsg = SBMSend(4, 2)
    End Sub

    Private Sub btn4On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On3.Click
        rMsg = SBMSend(4, 3)
    End Sub

    Private Sub btn4On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On4.Click
        rMsg = SBMSend(4, 4)
    End Sub

    Private Sub btn4On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On0.Click
        rMsg = SBMSend(4, 0)
    End Sub
    ''' <summary>
    ''' Output 5 maps to row 4; the click reaches the device only once LoadFlag is 2.
    ''' </summary>
    Private Sub btn5On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5On1.Click
        rMsg = SBMSend(5, 1)
    End Sub

    Private Sub btn5On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5On2.Click
        rMsg = SBMSend(5, 2)
    End Sub

    Private Sub btn5On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5On3.Click
        rMsg = SBMSend(5, 3)
    End Sub

    Private Sub btn5On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5On4.Click
        rMsg = SBMSend(5, 4)
    End Sub

    Private Sub btn5On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5On0.Click
        rMsg = SBMSend(5, 0)
    End Sub
    ''' <summary>
    ''' Output 6 maps to row 5.
    ''' </summary>
    Private Sub btn6On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6On1.Click
        rMsg = SBMSend(6, 1)
    End Sub

    Private Sub btn6On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6On2.Click
        rMsg = SBMSend(6, 2)
    End Sub

    Private Sub btn6On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6On3.Click
        rMsg = SBMSend(6, 3)
    End Sub

    Private Sub btn6On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6On4.Click
        rMsg = SBMSend(6, 4)
    End Sub

    Private Sub btn6On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6On0.Click
        rMsg = SBMSend(6, 0)
    End Sub
    ''' <summary>
    ''' Output 7 maps to row 6.
    ''' </summary>
    Private Sub btn7On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7On1.Click
        rMsg = SBMSend(7, 1)
    End Sub

    Private Sub btn7On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7On2.Click
        rMsg = SBMSend(7, 2)
    End Sub

    Private Sub btn7On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7On3.Click
        rMsg = SBMSend(7, 3)
    End Sub
    Private Sub btn7On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7On4.Click
        rMsg = SBMSend(7, 4)
    End Sub
    Private Sub btn7On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7On0.Click
        rMsg = SBMSend(7, 0)
    End Sub
    ''' <summary>
    ''' Output 8 maps to row 7, the last row Load binds.
    ''' </summary>
    Private Sub btn8On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8On1.Click
        rMsg = SBMSend(8, 1)
    End Sub

    Private Sub btn8On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8On2.Click
        rMsg = SBMSend(8, 2)
    End Sub

    Private Sub btn8On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8On3.Click
        rMsg = SBMSend(8, 3)
    End Sub
    Private Sub btn8On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8On4.Click
        rMsg = SBMSend(8, 4)
    End Sub
    ''' <summary>
    ''' Slot 0 for output 8; like every column 0 button, it stays enabled regardless of GBVSecter.
    ''' </summary>
    Private Sub btn8On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8On0.Click
        rMsg = SBMSend(8, 0)
    End Sub
End Class
End Namespace
