' Handles the bitmap-memory screen of a device that is driven by text commands. GetBitmapCommand
' queries the device, and the code then reads the shared arrays GBDSecter and GBVSecter, which
' hold per-bitmap sector counts, and gBitmapConfig, which holds per-output, per-bitmap colors.
' SetCmbBitmap and SetCmbBitmap2 fill combo boxes and record in wBitmapNo and wBitmapNo2 which
' bitmap number each combo index stands for. SetTrkbarLable and SBBSend look up gBitmapConfig
' through wBitmapNo2, so SetCmbBitmap2 must run before them. DrawMem and DisplaySecter show the
' sector data, and the Enter key moves focus as Tab does.
Imports System.Security.Permissions

Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' bRtn stays False if an exception is swallowed below, so the key is then reported as
        ' unhandled.
        Dim bRtn As Boolean
        Dim activeCtrl As Control = Me.ActiveControl

        Try
            If activeCtrl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", activeCtrl.Name)
                ' The comparison is on the exact type, so Enter on a plain Button still clicks it,
                ' but a control derived from Button gets the Tab-like move.
                If activeCtrl.GetType Is GetType(Button) Then
                    bRtn = MyBase.ProcessDialogKey(keyData)
                    Return bRtn
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If

            'EnterキーでTabと同じ動き
            If (keyData And Keys.KeyCode) = Keys.Enter Then
                ' Ctrl+Enter and Alt+Enter skip the focus move and fall through to the base
                ' handling.
                If (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                    'Shiftキーが押されていたら逆順、そうでなければ順にフォーカスを移動
                    Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)

                    Return True
                End If
            End If
            bRtn = MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception

        End Try

        Return bRtn
    End Function

    ''' <summary>
    ''' The combo gets an OFF entry at index 0, then one "BMP n" entry for each bitmap whose
    ''' GBVSecter is nonzero; wBitmapNo maps combo index to bitmap number, with 0 meaning OFF.
    ''' Example: GBVSecter = {5,0,3,0} gives items OFF, BMP 1, BMP 3 and wBitmapNo = {0,1,3}.
    ''' </summary>
    Private Sub SetCmbBitmap(ByVal pCombobox As ComboBox)

        pCombobox.Items.Clear()

        pCombobox.Items.Add(My.Resources.STR_OFF_LM)
        wBitmapNo(0) = 0

        Dim wChannelCount As Integer = 0
        Dim i As Integer
        ' Starting at 1 keeps index 0 reserved for the OFF entry.
        wChannelCount += 1
        For i = 0 To GBDCount - 1
            If GBVSecter(i) <> 0 Then
                pCombobox.Items.Add(My.Resources.STR_BMP + " " & (i + 1).ToString)
                wBitmapNo(wChannelCount) = (i + 1)
                wChannelCount = wChannelCount + 1
            End If
        Next


    End Sub
    ''' <summary>
    ''' Draws on a fresh bitmap the left half of picBlockImage as a stacked bar: each bitmap with
    ''' nonzero GBDSecter gets a band GBDSecter(i) rows tall, in bitmap order from the top, with a
    ''' separator line at its bottom and a centred "n(GBD/GBV)" label.
    ''' </summary>
    Private Sub DrawMem()
        Dim usedSectors As Integer = 0
        Dim wHeight As Integer = 0

        Dim wX1 As Integer
        Dim wX2 As Integer

        Dim wY1 As Integer
        Dim wY2 As Integer

        Dim wWidth As Integer
        Dim wHeight1 As Integer

        Dim Bmp As Bitmap = New Bitmap(picBlockImage.Width, picBlockImage.Height)
        Dim Gra As Graphics = Graphics.FromImage(Bmp)
        'Pen作成
        Dim bPen As Pen = New Pen(Color.Black, 1)
        wX1 = 2
        wY1 = 2


        wX2 = wX1
        wY2 = wY1

        ' wWidth is later used as the right-hand x coordinate, not as a length. Example: a width
        ' of 400 gives 200 - 4 = 196.
        wWidth = Fix(picBlockImage.Width / 2) - Fix(wX1 * 2)
        wHeight1 = picBlockImage.Height - Fix(wY1 * 2)
        ' The row height uses integer division, so with a height of 320 the usable 316 pixels give
        ' 2 pixels per row, and a small box gives 0.
        wHeight = wHeight1 \ 158

        ' Stores the computed row height in sectorRowHeight.
        sectorRowHeight = wHeight


        usedSectors = 0

        Dim f1Y As Integer
        Dim fX As Integer
        Dim fY As Integer
        Dim fSizeF As System.Drawing.SizeF
        Dim sMsg1 As String
        Dim fnt As New Font("MS Gothic", 9)
        Dim sf As New StringFormat()
        For i = 0 To GBDCount - 1
            If GBDSecter(i) <> 0 Then
                ' f1Y is the bottom edge of band i: the rows used by earlier bands plus this
                ' band's rows, times the row height.
                f1Y = wY2 + (usedSectors + GBDSecter(i)) * wHeight
                Gra.DrawLine(bPen, wX2, f1Y, wWidth, f1Y)
                '文字列を表示する長方形の領域
                sMsg1 = (i + 1).ToString + "(" + GBDSecter(i).ToString + "/" + GBVSecter(i).ToString + ")"
                fSizeF = Gra.MeasureString(sMsg1, fnt, 1000, sf)
                ' The Single result is converted implicitly to Integer, so the centred position is
                ' rounded.
                fX = wX2 + (wWidth - fSizeF.Width) / 2
                fY = wY2 + usedSectors * wHeight + (GBDSecter(i) * wHeight - fSizeF.Height) / 2
                ' The label is drawn only when the band is taller than the measured text, so thin
                ' bands get a line but no text.
                If GBDSecter(i) * wHeight > fSizeF.Height Then
                    Gra.DrawString(sMsg1, fnt, Brushes.Black, fX, fY)
                End If
                usedSectors = usedSectors + GBDSecter(i)
            End If
        Next

        ' f1Y keeps its default 0 when no bitmap has nonzero GBDSecter, and then no outline is
        ' drawn.
        If f1Y > 0 Then

            ' After the loop, f1Y is the bottom of the last band, so the outline encloses exactly
            ' the drawn bands.
            wHeight = f1Y

            Gra.DrawLine(bPen, wX2, wY2, wWidth, wY2)
            Gra.DrawLine(bPen, wWidth, wY2, wWidth, wHeight)
            Gra.DrawLine(bPen, wX2, wHeight, wWidth, wHeight)
            Gra.DrawLine(bPen, wX2, wY2, wX2, wHeight)
        End If

        fnt.Dispose()
        sf.Dispose()
        bPen.Dispose()
        Gra.Dispose()
        ' The new image is assigned before the old one is disposed, so the PictureBox never holds
        ' a disposed image.
        Dim oldImage As Image = picBlockImage.Image
        picBlockImage.Image = Bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()


    End Sub
    ''' <summary>
    ''' Like SetCmbBitmap, but with no OFF entry and with bare numbers as items, so wBitmapNo2 is
    ''' indexed from 0. wBitmapCount ends equal to the item count, and stays 0 when every GBVSecter
    ''' is zero.
    ''' </summary>
    Private Sub SetCmbBitmap2(ByVal pCombobox As ComboBox)
        wBitmapCount = 0


        pCombobox.Items.Clear()
        Dim i As Integer
        Dim wChannelCount As Integer = 0
        For i = 0 To GBDCount - 1
            If GBVSecter(i) <> 0 Then
                pCombobox.Items.Add(i + 1)
                wBitmapNo2(wChannelCount) = i + 1
                wChannelCount = wChannelCount + 1
                wBitmapCount = wChannelCount
            End If
        Next
    End Sub
    Private Function GetBitmapCommand() As Boolean
        GetBitmapCommand = False
        If IsIXMETOR_SSeries() Then
            GetBitmapCommand = MSDSBitmapSettingsFormLoader.GetBitmapCommand()
        Else
            rMsg = mSendMessage("@GBD", True, 3, True, True)
            If rMsg <> "" Then
                rMsg = mSendMessage("@GBV", True, 3, True, True)
                If rMsg <> "" Then
                    ' Only the first four GBVSecter entries are checked. If all four are zero, the
                    ' per-output queries are skipped, yet the result is still True.
                    If GBVSecter(0) <> 0 Or GBVSecter(1) <> 0 Or GBVSecter(2) <> 0 Or GBVSecter(3) <> 0 Then
                        rMsg = mSendMessage("@GPB", True, 3, True, True)
                        If rMsg = "" Then
                            Exit Function
                        End If
                        Dim i As Integer
                        Select Case stMachineType
                            Case IXMETOR_6203, IXMETOR_6206
                                ' For these models the loop count is stWindowMax when ModeSelect
                                ' is 1, otherwise stOutputMax. IIf evaluates both values either
                                ' way.
                                For i = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                                    rMsg = mSendMessage("@GBM," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBB," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GZP," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBT," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBA," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                Next
                            ' Each pass sends @GBT and @GBA for both output i+1 and i+2, so passes
                            ' overlap. For example, stOutputMax = 2 sends @GBT for 1, 2, 2 and 3.
                            Case IXMETOR_701AMP
                                For i = 0 To stOutputMax - 1
                                    rMsg = mSendMessage("@GBM," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBB," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GZP," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBT," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBT," + (i + 2).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBA," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBA," + (i + 2).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                Next
                            Case Else
                                For i = 0 To stOutputMax - 1
                                    rMsg = mSendMessage("@GBM," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBB," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GZP," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBT," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                    rMsg = mSendMessage("@GBA," + (i + 1).ToString, True, 3, False, True)
                                    If rMsg = "" Then
                                        Exit Function
                                    End If
                                Next
                        End Select
                    End If
                    GetBitmapCommand = True
                End If
            End If
        End If
    End Function

    Private Sub frmBmp_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the TASK_BITMAP entry of gTaskFlag whenever the form is disposed, however it was
        ' closed.
        gTaskFlag(TASK_BITMAP) = False
    End Sub

    ''' <summary>
    ''' Copies pnl0's back color into the gBitmapConfig entry for the current output and selected
    ''' bitmap, then mirrors the color onto the trackbars and labels. Both indexes are 1-based
    ''' values minus 1, so numBitmapNo1 must have a selection, or the index becomes invalid.
    ''' </summary>
    Private Sub SetTrkbarLable()

        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Red = pnl0.BackColor.R
        trkbarRed.Value = pnl0.BackColor.R
        lblRed.Text = trkbarRed.Value

        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Green = pnl0.BackColor.G
        trkbarGreen.Value = pnl0.BackColor.G
        lblGreen.Text = trkbarGreen.Value

        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Blue = pnl0.BackColor.B
        trkbarBlue.Value = pnl0.BackColor.B
        lblBlue.Text = trkbarBlue.Value

    End Sub
    Private Function SBBSend() As String
        SBBSend = ""
        wMsg = "@SBB," + numOutCh.Value.ToString + "," + wBitmapNo2(numBitmapNo1.SelectedIndex).ToString + "," + gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Red.ToString + "," + gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Green.ToString + "," + gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(numBitmapNo1.SelectedIndex) - 1).Blue.ToString

        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' Success is judged by the reply containing the sent command text. Only then is @GBB sent
        ' to read the output's settings back, and that reply is returned; otherwise the result is
        ' "".
        If InStr(rMsg, wMsg) <> 0 Then
            rMsg = mSendMessage("@GBB," + numOutCh.Value.ToString, True, 3, True, True)
            SBBSend = rMsg
        End If

    End Function

    ''' <summary>
    ''' Shows the count and the four GBDSecter values in the numeric boxes, and the four GBVSecter
    ''' values in labels, regardless of GBDCount. The values must lie within each box's Minimum and
    ''' Maximum, because NumericUpDown throws otherwise.
    ''' </summary>
    Public Sub DisplaySecter()

        numSecter.Value = GBDCount
        numSecterSize1.Value = GBDSecter(0)
        numSecterSize2.Value = GBDSecter(1)
        numSecterSize3.Value = GBDSecter(2)
        numSecterSize4.Value = GBDSecter(3)

        ' Returns all four labels to black before new values are shown.
        lblSecterSize1.ForeColor = Color.Black
        lblSecterSize2.ForeColor = Color.Black
        lblSecterSize3.ForeColor = Color.Black
        lblSecterSize4.ForeColor = Color.Black

        lblSecterSize1.Text = GBVSecter(0)
        lblSecterSize2.Text = GBVSecter(1)
        lblSecterSize3.Text = GBVSecter(2)
        lblSecterSize4.Text = GBVSecter(3)

        ' Byte figure = sector count × 65536 / 1000, truncated. Example: 10 gives Fix(655.36) =
        ' 655.
        lblbyteUsedSecterSize1.Text = Fix(Val(lblSecterSize1.Text) * 65536 / 1000)
        lblbyteUsedSecterSize2.Text = Fix(Val(lblSecterSize2.Text) * 65536 / 1000)
        lblbyteUsedSecterSize3.Text = Fix(Val(lblSecterSize3.Text) * 65536 / 1000)
        lblbyteUsedSecterSize4.Text = Fix(Val(lblSecterSize4.Text) * 65536 / 1000)

    End Sub
End Class
End Namespace
