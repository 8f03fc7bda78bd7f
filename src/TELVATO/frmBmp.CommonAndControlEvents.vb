' Uploads a bitmap file to a device and edits how each output shows its bitmaps: background
' colour, position, aspect, power-on bitmap and per-input assignment. Edits first go into
' gBitmapConfig. The row is the output channel minus one, and the column is the wBitmapNo2 number
' of the selected numBitmapNo1 entry minus one. Each edit then sends an "@S.." command through
' mSendMessage and re-reads the result with the matching "@G.." query. Handlers act only while
' LoadFlag is 2, which frmBitmap_Load sets at its end; LoadBmpCount holds it at 0 while it fills
' controls and then restores it.
Imports System.IO
Namespace TELVATO
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

#Region "   Common Routine"
    ''' <summary>
    ''' Copies pnl0's colour into gBitmapConfig, the trackbars and their labels, so a preset button
    ''' leaves all three in step before SBBSend reads gBitmapConfig. For example, output 1 with a
    ''' selected entry mapping to bitmap 3 writes element (0, 2).
    ''' </summary>
    Private Sub SetTrkbarLable()
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Red = pnl0.BackColor.R
        trkbarRed.Value = pnl0.BackColor.R
        lblRed.Text = trkbarRed.Value
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Green = pnl0.BackColor.G
        trkbarGreen.Value = pnl0.BackColor.G
        lblGreen.Text = trkbarGreen.Value
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Blue = pnl0.BackColor.B
        trkbarBlue.Value = pnl0.BackColor.B
        lblBlue.Text = trkbarBlue.Value
    End Sub
    Private Function SBBSend() As String
        SBBSend = ""
        wMsg = "@SBB," & numOutCh.Value & "," & _
                            wBitmapNo2(Me.numBitmapNo1.SelectedIndex) & "," & _
                            gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Red & "," & _
                            gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Green & "," & _
                            gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Blue
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' The reply must echo the command; otherwise the result stays "" and no "@GBB" query is
        ' sent.
        If InStr(rMsg, wMsg) = 0 Then Exit Function
        'change setting for bitmap
        rMsg = mSendMessage("@GBB," & numOutCh.Value, True, 3, True)
        SBBSend = rMsg
    End Function

#End Region

    ''' <summary>
    ''' Shows the sector count and sizes from GBDCount, GBDSecter and GBVSecter, which must hold at
    ''' least four entries.
    ''' </summary>
    Public Sub DisplaySecter()
        numSecter.Value = GBDCount
        numSecterSize1.Value = GBDSecter(0)
        numSecterSize2.Value = GBDSecter(1)
        numSecterSize3.Value = GBDSecter(2)
        numSecterSize4.Value = GBDSecter(3)
        lblSecterSize1.Text = GBVSecter(0)
        lblSecterSize2.Text = GBVSecter(1)
        lblSecterSize3.Text = GBVSecter(2)
        lblSecterSize4.Text = GBVSecter(3)
        ' The used value times 65536, divided by 1000 and truncated by Fix: 3 gives 196.608, shown
        ' as 196. Val gives 0 for non-numeric text.
        lblbyteUsedSecterSize1.Text = Fix(Val(lblSecterSize1.Text) * 256 * 256 / 1000)
        lblbyteUsedSecterSize2.Text = Fix(Val(lblSecterSize2.Text) * 256 * 256 / 1000)
        lblbyteUsedSecterSize3.Text = Fix(Val(lblSecterSize3.Text) * 256 * 256 / 1000)
        lblbyteUsedSecterSize4.Text = Fix(Val(lblSecterSize4.Text) * 256 * 256 / 1000)
    End Sub
    Private Sub LoadBmpCount()
        Dim lFlag As Integer
        Dim I, J As Integer
        ' LoadFlag is held at 0 so SelectedIndex changes below make no handler send commands; it
        ' is restored at the end.
        lFlag = LoadFlag
        LoadFlag = 0
        GetBitmapCommand()
        ' GBDCount is read after GetBitmapCommand, so the maximum follows the latest device state.
        numBitmapNo0.Maximum = GBDCount
        numBitmapNo0.Enabled = True

        Call SetCmbBitmap2(Me.numBitmapNo1)

        ' Selecting entry 0 gives later code a valid index into wBitmapNo2.
        If Me.numBitmapNo1.Items.Count <> 0 Then
            Me.grpBackColor.Enabled = True
            Me.numBitmapNo1.SelectedIndex = 0
        Else
            Me.grpBackColor.Enabled = False
        End If

        'power on bitmap
        '-----combobox に index　設定 
        wCmboboxPower(0) = cmbPowerOnBitmap1
        wCmboboxPower(1) = cmbPowerOnBitmap2
        wCmboboxPower(2) = cmbPowerOnBitmap3
        wCmboboxPower(3) = cmbPowerOnBitmap4
        ' Shows one power-on combo and label per output; any stOutputMax outside 1 to 4 leaves
        ' visibility as it was.
        Select Case stOutputMax
            Case 1
                Me.cmbPowerOnBitmap1.Visible = True
                Me.lblPowerOnBitmap1.Visible = True
                Me.cmbPowerOnBitmap2.Visible = False
                Me.lblPowerOnBitmap2.Visible = False
                Me.cmbPowerOnBitmap3.Visible = False
                Me.lblPowerOnBitmap3.Visible = False
                Me.cmbPowerOnBitmap4.Visible = False
                Me.lblPowerOnBitmap4.Visible = False
            Case 2
                Me.cmbPowerOnBitmap1.Visible = True
                Me.lblPowerOnBitmap1.Visible = True
                Me.cmbPowerOnBitmap2.Visible = True
                Me.lblPowerOnBitmap2.Visible = True
                Me.cmbPowerOnBitmap3.Visible = False
                Me.lblPowerOnBitmap3.Visible = False
                Me.cmbPowerOnBitmap4.Visible = False
                Me.lblPowerOnBitmap4.Visible = False
            Case 3
                Me.cmbPowerOnBitmap1.Visible = True
                Me.lblPowerOnBitmap1.Visible = True
                Me.cmbPowerOnBitmap2.Visible = True
                Me.lblPowerOnBitmap2.Visible = True
                Me.cmbPowerOnBitmap3.Visible = True
                Me.lblPowerOnBitmap3.Visible = True
                Me.cmbPowerOnBitmap4.Visible = False
                Me.lblPowerOnBitmap4.Visible = False
            Case 4
                Me.cmbPowerOnBitmap1.Visible = True
                Me.lblPowerOnBitmap1.Visible = True
                Me.cmbPowerOnBitmap2.Visible = True
                Me.lblPowerOnBitmap2.Visible = True
                Me.cmbPowerOnBitmap3.Visible = True
                Me.lblPowerOnBitmap3.Visible = True
                Me.cmbPowerOnBitmap4.Visible = True
                Me.lblPowerOnBitmap4.Visible = True
        End Select
        ' Only the combos for existing outputs are filled, yet all four SetPowerOnBitmap calls
        ' run; errors inside them are swallowed.
        For I = 0 To stOutputMax - 1
            SetCmbBitmap(wCmboboxPower(I))
        Next
        SetPowerOnBitmap(1)
        SetPowerOnBitmap(2)
        SetPowerOnBitmap(3)
        SetPowerOnBitmap(4)

        ' Fills the output-by-input combo grid before SetChannelAssign selects each entry from
        ' gBitmapInputNo5403.
        For I = 0 To stOutputMax - 1
            For J = 0 To stInputMax - 1
                SetCmbBitmap(wCombobox(I, J))
            Next
        Next
        '--------Bitmap No 
        SetChannelAssign()
        ' With no bitmaps stored, the colour, power-on and channel panels are disabled.
        If wBitmapCount = 0 Then
            Me.grpBackColor.Enabled = False
            Me.pnlPower.Enabled = False
            Me.pnlChannel.Enabled = False
        Else
            Me.grpBackColor.Enabled = True
            Me.pnlPower.Enabled = True
            Me.pnlChannel.Enabled = True
            ' The -1 guard is needed because the selected index is used to index wBitmapNo2.
            If Me.numBitmapNo1.SelectedIndex <> -1 Then
                Call LoadBackColor(wBitmapNo2(Me.numBitmapNo1.SelectedIndex), numOutCh.Value, Me.trkbarRed, Me.trkbarGreen, Me.trkbarBlue, Me.lblRed, Me.lblGreen, Me.lblBlue, Me.pnl0)
                Call LoadAspect(wBitmapNo2(Me.numBitmapNo1.SelectedIndex), numOutCh.Value, Me.cmbPosition, Me.cmbAspect)
            End If
        End If
        Call DrawMem()
        LoadFlag = lFlag
    End Sub
    ''' <summary>
    ''' Searches positions 0 to 4 of wBitmapNo for pNo and returns the first match. It returns 0
    ''' when there is no match, so an unknown number selects the first combo entry. With no As
    ''' clause the result is Object.
    ''' </summary>
    Private Function GetBitmapIndex(ByVal pNo As Integer)
        Dim rCnt As Integer = 0
        GetBitmapIndex = 0
        For rCnt = 0 To 4
            If wBitmapNo(rCnt) = pNo Then
                GetBitmapIndex = rCnt
                Exit For
            End If
        Next
    End Function
    '------------set Opeimage
    'Set bitmap no for each channel and input
    Private Sub SetChannelAssign()
        Dim I, J As Integer
        Try

            For I = 0 To stOutputMax - 1
                For J = 0 To stInputMax - 1
                    ' An out-of-range index throws, and the Catch below ends every remaining
                    ' assignment, not just the failing one.
                    wCombobox(I, J).SelectedIndex = GetBitmapIndex(gBitmapInputNo5403(I, J))
                Next
            Next
        Catch ex As Exception
            Console.Write("SetChannelAssign Error !!! = " + ex.Message)
        End Try
    End Sub
    '------------set Opeimage
    'Set Image of power on bitmap by bitmap no for each channel
    Private Sub SetPowerOnBitmap(ByVal pCh As Integer)
        Try
            ' Channels 1 to 4 read row pCh-1, column 0 of gBitmapConfig, so each output's power-on
            ' bitmap is kept in its first bitmap slot. Exceptions are ignored.
            Select Case pCh
                Case 1
                    cmbPowerOnBitmap1.SelectedIndex = GetBitmapIndex(gBitmapConfig(0, 0).PowerOnBitmap)
                Case 2
                    cmbPowerOnBitmap2.SelectedIndex = GetBitmapIndex(gBitmapConfig(1, 0).PowerOnBitmap)
                Case 3
                    cmbPowerOnBitmap3.SelectedIndex = GetBitmapIndex(gBitmapConfig(2, 0).PowerOnBitmap)
                Case 4
                    cmbPowerOnBitmap4.SelectedIndex = GetBitmapIndex(gBitmapConfig(3, 0).PowerOnBitmap)
            End Select
        Catch ex As Exception
        End Try
    End Sub

#Region "   Control event"
    Private Sub frmBitmap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wpicSize = pic2.Size()
        ' LoadFlag stays 0 during setup, becomes 1 after the file path is set, and reaches 2 only
        ' at the end, so change events raised here send nothing.
        LoadFlag = 0
        ' Without gGIVFlag the tab control is disabled and no device queries are made.
        If gGIVFlag = True Then
            Me.TabControl1.Enabled = True
            Me.Label31.Text = My.Resources.STR001
            Call GetBitmapCommand()
            Call frmBitmapCh_Load()
            Me.txFileName.Text = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            MyFileName = Me.txFileName.Text
            LoadFlag = 1
            numOutCh.Maximum = stOutputMax
            numOutCh.Value = 1
            DisplaySecter()
            cmbSecterMode.SelectedIndex = 0
            Call LoadBmpCount()
        Else
            TabControl1.Enabled = False
        End If
        ' gTaskFlag(14) is set on both branches.
        gTaskFlag(14) = True
        LoadFlag = 2
    End Sub

    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        Dim fileName As New OpenFileDialog()
        With Me
            If LoadFlag <> 2 Then Exit Sub
            fileName.Filter = "All files (*.*)|*.*|bmp files (*.bmp)|*.bmp"
            ' FilterIndex is one-based, so 2 selects the bmp filter.
            fileName.FilterIndex = 2
            fileName.RestoreDirectory = True
            fileName.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            If fileName.ShowDialog() = Windows.Forms.DialogResult.OK Then
                .txFileName.Text = fileName.FileName()
                .picImage.ImageLocation = .txFileName.Text()
            End If
        End With
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If LoadFlag <> 2 Then Exit Sub
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        Else
            If MsgBox(My.Resources.STR018, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' Dir returns "" when the path does not exist; otherwise the whole file is read into
        ' memory.
        If Dir(Me.txFileName.Text()) <> "" Then
            Dim fileStream As New FileStream(Me.txFileName.Text(), FileMode.Open, FileAccess.Read)
            ' The upper bound is Length-1, so the array holds exactly Length bytes.
            Dim byteBuffer As Byte() = New Byte((fileStream.Length()) - 1) {}
            fileStream.Read(byteBuffer, 0, byteBuffer.Length())
            fileStream.Close()

            Dim rResult As Integer = 0
            ' The form stays disabled during the transfer and is re-enabled on each path out of
            ' this block.
            Me.Enabled = False
            '--------------Bitmap No
            Dim rMsg2 As String
            ' "@SBN" sets the target bitmap number before the data is sent; an empty reply stops
            ' the upload.
            rMsg2 = mSendMessage("@SBN," + CStr(numBitmapNo0.Value), True, 3, False)

            If rMsg2 = "" Then
                Me.Enabled = True
                Exit Sub
            End If
            rResult = mSendMessageBitmap(byteBuffer, byteBuffer.Length)
            Me.Enabled = True
            ' The sector data and combos are refreshed only when mSendMessageBitmap returns a
            ' nonzero result, and both "@GBD" and "@GBV" must get non-empty replies first.
            If rResult <> 0 Then
                '*** Get Bitmap count & Contents
                rMsg2 = mSendMessage("@GBD", True, 3, True)
                If rMsg2 = "" Then Exit Sub
                rMsg2 = mSendMessage("@GBV", True, 3, True)
                If rMsg2 = "" Then Exit Sub
                Call DisplaySecter()
                Call LoadBmpCount()
            End If
        Else
            MsgBox(My.Resources.STR019, MsgBoxStyle.Critical)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Each preset button sets pnl0, syncs the trackbars and config through SetTrkbarLable, then
    ''' sends with SBBSend.
    ''' </summary>
    Private Sub btnColor0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor0.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Black
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor1.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Red
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor2.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Orange
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor3.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Yellow
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor4.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Green
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor5.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Cyan
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor6.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Blue
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor7.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.Magenta
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    Private Sub btnColor8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor8.Click
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.White
        Call SetTrkbarLable()
        rMsg = SBBSend()
    End Sub
    ''' <summary>
    ''' The colour is built from all three trackbars, but only this channel's component is written
    ''' to gBitmapConfig before SBBSend.
    ''' </summary>
    Private Sub trkbarRed_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkbarRed.Scroll
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblRed.Text = trkbarRed.Value
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Red = pnl0.BackColor.R
        rMsg = SBBSend()
    End Sub
    Private Sub trkbarGreen_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkbarGreen.Scroll
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblGreen.Text = trkbarGreen.Value
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Green = pnl0.BackColor.G
        rMsg = SBBSend()

    End Sub
    Private Sub trkbarBlue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkbarBlue.Scroll
        If LoadFlag <> 2 Then Exit Sub
        pnl0.BackColor = Color.FromArgb(trkbarRed.Value, trkbarGreen.Value, trkbarBlue.Value)
        lblBlue.Text = trkbarBlue.Value
        gBitmapConfig(numOutCh.Value - 1, wBitmapNo2(Me.numBitmapNo1.SelectedIndex) - 1).Blue = pnl0.BackColor.B
        rMsg = SBBSend()
    End Sub
    '--------------pop up bitmap position set
    Private Sub SetEfect(ByVal pMode As Integer)
        ' Places pic2 inside pnl0 for positions 0 to 4. For centre, with pnl0 200 high and pic2
        ' 100, Top is 50. When pic2 is larger than pnl0, the offsets go negative.
        Select Case pMode
            Case 0 'Center
                pic2.Top = CInt((pnl0.Height - pic2.Height) / 2)
                pic2.Left = CInt((pnl0.Width - pic2.Width) / 2)
            Case 1 'Left-Top
                pic2.Top = 0
                pic2.Left = 0
            Case 2 'Left-Bottom
                pic2.Top = pnl0.Height - pic2.Height
                pic2.Left = 0
            Case 3 'Right-Top
                pic2.Top = 0
                pic2.Left = pnl0.Width - pic2.Width
            Case 4 'right-bottom
                pic2.Top = pnl0.Height - pic2.Height
                pic2.Left = pnl0.Width - pic2.Width
        End Select
    End Sub
    Private Function SZPSend() As String
        SZPSend = ""
        If LoadFlag <> 2 Then Exit Function
        wMsg = "@SZP," & numOutCh.Value & "," & _
                            wBitmapNo2(Me.numBitmapNo1.SelectedIndex) & "," & _
                            cmbPosition.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True)
        If InStr(rMsg, wMsg) = 0 Then Exit Function
        rMsg = mSendMessage("@GZP," & numOutCh.Value, True, 3, True)
        SZPSend = wMsg
    End Function
    Private Sub cmbPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPosition.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The preview moves before the command is sent, so it changes even if the device does not
        ' confirm.
        Call SetEfect(cmbPosition.SelectedIndex)
        rMsg = SZPSend()
    End Sub
    ''' <summary>
    ''' Modes 0 and 2 restore the size saved in wpicSize at load, and mode 1 fills pnl0. Position is
    ''' applied again afterwards because the offsets depend on the new size.
    ''' </summary>
    Private Sub SetZoom(ByVal pMode As Integer)
        Select Case pMode
            Case 0 'Zoom in
                pic2.Size = wpicSize
            Case 1 'Zoom out
                pic2.Size = pnl0.Size
            Case 2 'fit to screen
                pic2.Size = wpicSize
        End Select
        Call SetEfect(cmbPosition.SelectedIndex)
    End Sub
    Private Function SBTSend() As String
        wMsg = "@SBT," & numOutCh.Value & "," & _
                            wBitmapNo2(Me.numBitmapNo1.SelectedIndex) & "," & _
                            cmbAspect.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True)
        SBTSend = wMsg
        rMsg = mSendMessage("@GBT," & numOutCh.Value, True, 3, True)
    End Function
    Private Sub cmbAspect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAspect.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call SetZoom(cmbAspect.SelectedIndex)
        ' This local rMsg receives the command string returned by SBTSend, while the rMsg assigned
        ' inside SBTSend gets the device replies.
        Dim rMsg As String
        rMsg = SBTSend()

    End Sub
End Class
End Namespace
