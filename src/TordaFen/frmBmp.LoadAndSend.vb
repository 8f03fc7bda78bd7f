' Fills the bitmap settings page from the device's stored state and sends each user change back as
' an "@S..." command, often followed by a matching "@G..." read-back. LoadFlag gates every
' handler: 0 while lists are refilled, 1 while controls are set without sending, and 2 when idle,
' the only state in which user changes are sent. frmBmp_Load builds the combo grid, shows the
' output groups for the model and then calls LoadBmpCount. LoadBmpCount saves and restores
' LoadFlag, so handlers can call it again after an upload or a sector change. wBitmapNo maps a
' list index to a bitmap number, and GetBitmapIndex maps it back.
Imports System.IO
Namespace TordaFen
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

#Region "   Load"
    Private Sub frmBmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Taken once at load and handed to every BitmapAspectControlGroup this form builds.
        wpicSize = pic2.Size()
        LoadFlag = 0
        ' When gGIVFlag is False the tab is disabled and nothing is read. The task flag is still
        ' set and LoadFlag still ends at 2.
        If gGIVFlag = True Then
            Me.TabControl1.Enabled = True
            Me.Label31.Text = My.Resources.STR001
            Call GetBitmapCommand()
            Call frmBitmapCh_Load()
            MSDSBitmapSettingsFormLoader.frmBitmapCh_Load(Me)
            ChangeVisibleOutputChannelSwitchingButton()
            ChangeVisiblePinPAspectControls()
            Me.txFileName.Text = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            MyFileName = Me.txFileName.Text
            ' LoadFlag is 1 here, so setting numOutCh.Value below does not reach the body of
            ' numOutCh_ValueChanged, which runs only at 2.
            LoadFlag = 1
            numOutCh.Maximum = stOutputMax
            numOutCh.Value = 1
            DisplaySecter()
            cmbSecterMode.SelectedIndex = 0
            Call LoadBmpCount()
        Else
            TabControl1.Enabled = False
        End If
        ' Set on both branches.
        gTaskFlag(TASK_BITMAP) = True
        LoadFlag = 2
    End Sub

    Private Sub frmBitmapCh_Load()
        ' One row per output group and one column per input. wCombobox(I, J) is then the combo for
        ' group I+1 and input J+1.
        Dim rows()() As ComboBox = {
            New ComboBox() {cmbO1I1, cmbO1I2, cmbO1I3, cmbO1I4, cmbO1I5, cmbO1I6, cmbO1I7, cmbO1I8, cmbO1I9},
            New ComboBox() {cmbO2I1, cmbO2I2, cmbO2I3, cmbO2I4, cmbO2I5, cmbO2I6, cmbO2I7, cmbO2I8, cmbO2I9},
            New ComboBox() {cmbO3I1, cmbO3I2, cmbO3I3, cmbO3I4, cmbO3I5, cmbO3I6, cmbO3I7, cmbO3I8, cmbO3I9},
            New ComboBox() {cmbO4I1, cmbO4I2, cmbO4I3, cmbO4I4, cmbO4I5, cmbO4I6, cmbO4I7, cmbO4I8, cmbO4I9}}
        For I = 0 To 3
            For J = 0 To 8
                wCombobox(I, J) = rows(I)(J)
            Next
        Next

        ' The input 9 column is shown by default, and only IXMETOR_804FD hides it.
        lblIn9.Visible = True
        cmbO1I9.Visible = True
        cmbO2I9.Visible = True
        cmbO3I9.Visible = True
        cmbO4I9.Visible = True
        ' Sets how many output groups show: one for 5401/5401SL, two for 5402/5402SL, three for
        ' 5403, and all four for TELVATO and 804FD. Any other model keeps the groups' current
        ' visibility.
        Select Case stMachineType
            Case IXMETOR_5401, IXMETOR_5401SL
                grpOut1.Visible = True
                grpOut2.Visible = False
                grpOut3.Visible = False
                grpOut4.Visible = False
            Case IXMETOR_5402, IXMETOR_5402SL
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = False
                grpOut4.Visible = False
            Case IXMETOR_5403
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = False
            Case TELVATO
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = True
            Case IXMETOR_804FD
                grpOut1.Visible = True
                grpOut2.Visible = True
                grpOut3.Visible = True
                grpOut4.Visible = True
                lblIn9.Visible = False
                cmbO1I9.Visible = False
                cmbO2I9.Visible = False
                cmbO3I9.Visible = False
                cmbO4I9.Visible = False
        End Select
    End Sub

    Private Sub LoadBmpCount()
        ' The S series fills its own controls (grouped by Main/PinP channel).
        If IsIXMETOR_SSeries() Then
            MSDSBitmapSettingsFormLoader.LoadBmpCount(Me)
            Exit Sub
        End If
        Dim savedLoadFlag As Integer
        Dim I, J As Integer
        savedLoadFlag = LoadFlag
        LoadFlag = 0
        GetBitmapCommand()
        numBitmapNo0.Maximum = GBDCount
        numBitmapNo0.Enabled = True

        Call SetCmbBitmap2(Me.numBitmapNo1)

        If Me.numBitmapNo1.Items.Count <> 0 Then
            Me.grpBackColor.Enabled = True
            Me.numBitmapNo1.SelectedIndex = 0
        Else
            Me.grpBackColor.Enabled = False
        End If

        'power on bitmap: one combo per output, shown only for the outputs the model has
        Dim powerCombos() As ComboBox = {cmbPowerOnBitmap1, cmbPowerOnBitmap2, cmbPowerOnBitmap3, cmbPowerOnBitmap4,
                                         cmbPowerOnBitmap5, cmbPowerOnBitmap6, cmbPowerOnBitmap7, cmbPowerOnBitmap8}
        Dim powerLabels() As Label = {lblPowerOnBitmap1, lblPowerOnBitmap2, lblPowerOnBitmap3, lblPowerOnBitmap4,
                                      lblPowerOnBitmap5, lblPowerOnBitmap6, lblPowerOnBitmap7, lblPowerOnBitmap8}
        ' All eight combos are put into wCmboboxPower, but only the ones below stOutputMax are
        ' shown and filled. For example, with stOutputMax 4, combos 5-8 stay hidden and unfilled.
        ' SetPowerOnBitmap takes a 1-based channel.
        For I = 0 To 7
            wCmboboxPower(I) = powerCombos(I)
            powerCombos(I).Visible = (I < stOutputMax)
            powerLabels(I).Visible = (I < stOutputMax)
            If I < stOutputMax Then
                SetCmbBitmap(wCmboboxPower(I))
                SetPowerOnBitmap(I + 1)
            End If
        Next

        ' The four output groups hold outputs 1-4 (or 5-8 after switching); their lists are alike.
        For I = 0 To Math.Min(stOutputMax, 4) - 1
            ' Math.Min caps the rows at the four groups. For example, stOutputMax 2 fills only
            ' rows 0 and 1.
            For J = 0 To stInputMax - 1
                SetCmbBitmap(wCombobox(I, J))
            Next
        Next
        '--------Bitmap No 
        SetChannelAssign()
        ' No bitmaps on the device disables the colour, power-on and channel panels.
        If wBitmapCount = 0 Then
            Me.grpBackColor.Enabled = False
            Me.pnlPower.Enabled = False
            Me.pnlChannel.Enabled = False
        Else
            Me.grpBackColor.Enabled = True
            Me.pnlPower.Enabled = True
            Me.pnlChannel.Enabled = True
            If Me.numBitmapNo1.SelectedIndex <> -1 Then
                Call LoadBackColor(wBitmapNo2(Me.numBitmapNo1.SelectedIndex), numOutCh.Value, Me.trkbarRed, Me.trkbarGreen, Me.trkbarBlue, Me.lblRed, Me.lblGreen, Me.lblBlue, Me.pnl0)
                Call LoadAspect(wBitmapNo2(Me.numBitmapNo1.SelectedIndex), numOutCh.Value, Me.cmbPosition, Me.cmbAspect)
            End If
        End If
        Call DrawMem()
        LoadFlag = savedLoadFlag
    End Sub

    ''' <summary>
    ''' Returns the first index from 0 to 4 whose wBitmapNo entry equals pNo. It returns 0 when none
    ''' matches, so an unknown number shows the first entry. Only five entries are searched.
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
    'Set bitmap no for each channel and input. The four groups show outputs 5-8 while
    'OutputChannelSwitchingStatus is 1.
    Private Sub SetChannelAssign()
        Dim I, J As Integer
        Try
            For I = 0 To Math.Min(stOutputMax, 4) - 1
                For J = 0 To stInputMax - 1
                    ' The row offset is the page. With OutputChannelSwitchingStatus 1, group I=0
                    ' reads row 4, which is output 5. An exception stops the loop, leaves the
                    ' remaining combos unchanged and only writes to the console.
                    wCombobox(I, J).SelectedIndex = GetBitmapIndex(gBitmapInputNo5403(I + OutputChannelSwitchingStatus * 4, J))
                Next
            Next
        Catch ex As Exception
            Console.Write("SetChannelAssign Error !!! = " + ex.Message)
        End Try
    End Sub

    'Set Image of power on bitmap by bitmap no for each channel. The power-on bitmap of each
    'channel is read from bitmap slot 0 of that channel.
    Private Sub SetPowerOnBitmap(ByVal pCh As Integer)
        Try
            ' Channel pCh reads row pCh-1. Any exception is swallowed, and the combo keeps its
            ' selection.
            wCmboboxPower(pCh - 1).SelectedIndex = GetBitmapIndex(gBitmapConfig(pCh - 1, 0).PowerOnBitmap)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Shows the stored background colour of bitmap pBitmapNo on output pOutCh.</summary>
    Private Sub LoadBackColor(pBitmapNo As Integer, pOutCh As Integer, pRed As TrackBar, pGreen As TrackBar, pBlue As TrackBar,
                              plblRed As Label, plblGreen As Label, plblBlue As Label, pImage As Panel)
        ' A new group object is built on each call, so this form keeps no state between calls.
        Call New BitmapBackColorControlGroup(plblRed, plblGreen, plblBlue, pRed, pGreen, pBlue, pImage).LoadBackColor(pBitmapNo, pOutCh)
    End Sub

    ''' <summary>Shows the stored position and aspect of bitmap pBitmapNo on output pOutCh.</summary>
    Private Sub LoadAspect(pBitmapNo As Integer, pOutCh As Integer, pPosition As ComboBox, pAspect As ComboBox)
        Call New BitmapAspectControlGroup(pPosition, pAspect, cmbPinPAspect, pic2, pnl0, wpicSize).LoadAspect(pOutCh, pBitmapNo)
    End Sub
#End Region

#Region "   Send"
    Private Function SPBSend(ByVal pOutCh As Integer,
                             ByVal pValue As Integer) As String
        Dim rMsg As String
        SPBSend = ""

        ' Sends "@SPB,<output>,<value>". For example, output 2 with value 3 gives "@SPB,2,3". An
        ' empty reply returns "".
        rMsg = mSendMessage("@SPB," & pOutCh & "," & pValue, True, 3, True, True)
        If rMsg = "" Then
            Exit Function
        Else
            SPBSend = rMsg
        End If
    End Function

    ''' <summary>pOutCh is the group (1-4) on the page shown; page 5-8 adds 4.</summary>
    Private Function SBASend(ByVal pOutCh As Integer,
                             ByVal pInCh As Integer,
                             ByVal pValue As Integer) As String
        ' "+" binds tighter than "&", so the offset is added before concatenation. For example,
        ' group 1, input 3, on the 5-8 page gives "@SBA,5,3,<value>".
        wMsg = "@SBA," & pOutCh + OutputChannelSwitchingStatus * 4 & "," & pInCh & "," & pValue
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' InStr gives a position above zero when "@ERR" is in the reply. The command text is
        ' returned even then.
        If InStr(rMsg, "@ERR") Then
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
        Return wMsg
    End Function

    Private Function SZPSend() As String
        SZPSend = ""
        ' Sends nothing, and returns "", unless the form is idle.
        If LoadFlag <> 2 Then Exit Function
        wMsg = "@SZP," & numOutCh.Value & "," &
                            wBitmapNo2(Me.numBitmapNo1.SelectedIndex) & "," &
                            cmbPosition.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        ' The position is read back with @GZP only when the reply contains the sent command.
        ' Otherwise the function returns "".
        If InStr(rMsg, wMsg) = 0 Then Exit Function
        rMsg = mSendMessage("@GZP," & numOutCh.Value, True, 3, True, True)
        SZPSend = wMsg
    End Function

    Private Function SBTSend() As String
        ' The S series numbers Main and PinP channels itself.
        If IsIXMETOR_SSeries() Then
            Return MSDSBitmapSettingsFormLoader.SendPinPAspect(Me, False)
        End If
        ' Unlike SZPSend, this path has no LoadFlag check. The command is returned whatever the
        ' reply.
        wMsg = "@SBT," & numOutCh.Value & "," &
                            wBitmapNo2(Me.numBitmapNo1.SelectedIndex) & "," &
                            cmbAspect.SelectedIndex
        rMsg = mSendMessage(wMsg, True, 3, True, True)
        SBTSend = wMsg
        rMsg = mSendMessage("@GBT," & numOutCh.Value, True, 3, True, True)
    End Function

    Private Function SetSecter() As Boolean
        Dim SMsg As String
        Dim rMsg As String
        Dim sizeTotal As Integer

        ' SetSecter returns True only after @SBD, @GBD and @GBV all got non-empty replies.
        SetSecter = False

        ' Stops before asking the user when an earlier exchange has set gTimeOutFlag.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Function
        End If

        If MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Function
        End If

        ' Only mode 3 carries explicit sizes. Only enabled size fields count toward the total.
        sizeTotal = 0
        ' In modes 0-2 the total stays 0, so the 128 limit never applies to them. In mode 3, sizes
        ' 64, 32 and 40 would total 136 and be rejected.
        If cmbSecterMode.SelectedIndex = 3 Then
            If numSecterSize1.Enabled Then sizeTotal = sizeTotal + numSecterSize1.Value
            If numSecterSize2.Enabled Then sizeTotal = sizeTotal + numSecterSize2.Value
            If numSecterSize3.Enabled Then sizeTotal = sizeTotal + numSecterSize3.Value
            If numSecterSize4.Enabled Then sizeTotal = sizeTotal + numSecterSize4.Value
        End If

        ' Limit on the summed sector sizes.
        If sizeTotal > 128 Then
            MsgBox(My.Resources.STR020, MsgBoxStyle.Critical)
            numSecterSize1.Focus()
            Exit Function
        End If

        ' The command is "@SBD,<sector count>,<mode index>", and mode 3 adds one size per sector,
        ' for example 2 sectors with sizes 64 and 32 give "@SBD,2,3,64,32". A count other than 1,
        ' 2 or 3 sends all four sizes.
        Select Case cmbSecterMode.SelectedIndex
            Case 0, 1, 2
                SMsg = "@SBD," & numSecter.Value & "," & cmbSecterMode.SelectedIndex
            Case 3
                SMsg = "@SBD," & numSecter.Value & "," & cmbSecterMode.SelectedIndex & "," & numSecterSize1.Value
                If numSecter.Value <> 1 Then SMsg = SMsg & "," & numSecterSize2.Value
                If numSecter.Value <> 1 And numSecter.Value <> 2 Then SMsg = SMsg & "," & numSecterSize3.Value
                If numSecter.Value <> 1 And numSecter.Value <> 2 And numSecter.Value <> 3 Then SMsg = SMsg & "," & numSecterSize4.Value
            ' Covers index -1, when no mode is selected, and any index above 3. Both return False
            ' without sending.
            Case Else
                Exit Function
        End Select

        rMsg = mSendMessage(SMsg, True, 3, True, True)
        If rMsg = "" Then Exit Function

        ' The count and contents are read back after the change. An empty reply at any step
        ' returns False.
        rMsg = mSendMessage("@GBD", True, 3, True, True)
        If rMsg = "" Then Exit Function

        rMsg = mSendMessage("@GBV", True, 3, True, True)
        If rMsg = "" Then Exit Function

        MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        ' The sector display is refreshed only after success.
        DisplaySecter()
        SetSecter = True
    End Function
#End Region

#Region "   Control event"
    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        Dim fileName As New OpenFileDialog()
        With Me
            If LoadFlag <> 2 Then Exit Sub
            fileName.Filter = "All files (*.*)|*.*|bmp files (*.bmp)|*.bmp"
            ' FilterIndex is 1-based, so 2 preselects the bmp filter.
            fileName.FilterIndex = 2
            fileName.RestoreDirectory = True
            fileName.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            If fileName.ShowDialog() = Windows.Forms.DialogResult.OK Then
                .txFileName.Text = fileName.FileName()
                ' Shows the chosen file as a preview.
                .picImage.ImageLocation = .txFileName.Text()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Uploads the file named in txFileName to bitmap slot numBitmapNo0: "@SBN,n", then the raw
    ''' bytes; the device's text result is shown by CheckMsgBitmap.
    ''' </summary>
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
        ' Dir returns "" when the path names no existing file.
        If Dir(Me.txFileName.Text()) <> "" Then
            Dim fileStream As New FileStream(Me.txFileName.Text(), FileMode.Open, FileAccess.Read)
            ' The upper bound is Length-1, so the buffer holds exactly Length bytes.
            Dim byteBuffer As Byte() = New Byte((fileStream.Length()) - 1) {}
            fileStream.Read(byteBuffer, 0, byteBuffer.Length())
            fileStream.Close()

            Dim rResult As Integer = 0
            ' The form stays disabled through the @SBN exchange and the upload. It is re-enabled
            ' on both the early exit and the normal path.
            Me.Enabled = False
            '--------------Bitmap No
            Dim rMsg2 As String
            rMsg2 = mSendMessage("@SBN," + CStr(numBitmapNo0.Value), True, 3, False, True)

            If rMsg2 = "" Then
                Me.Enabled = True
                Exit Sub
            End If
            rResult = mSendMessageBitmap(byteBuffer, byteBuffer.Length)
            Me.Enabled = True
            ' A non-zero upload result counts as success. The device's bitmap data is then
            ' re-read, and the sectors and lists are refreshed.
            If rResult <> 0 Then
                '*** Get Bitmap count & Contents
                rMsg2 = mSendMessage("@GBD", True, 3, True, True)
                If rMsg2 = "" Then Exit Sub
                rMsg2 = mSendMessage("@GBV", True, 3, True, True)
                If rMsg2 = "" Then Exit Sub
                Call DisplaySecter()
                Call LoadBmpCount()
            End If
        Else
            MsgBox(My.Resources.STR019, MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' The nine colour buttons btnColor0 to btnColor8 set black, red, orange, yellow, green, cyan,
    ''' blue, magenta and white. LoadFlag is 1 while the bars follow the panel, so their
    ''' ValueChanged handlers do not send one component at a time.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor0.Click, btnColor1.Click,
            btnColor2.Click, btnColor3.Click, btnColor4.Click, btnColor5.Click, btnColor6.Click, btnColor7.Click, btnColor8.Click
        If LoadFlag <> 2 Then Exit Sub
        Dim colors() As Color = {Color.Black, Color.Red, Color.Orange, Color.Yellow, Color.Green, Color.Cyan, Color.Blue, Color.Magenta, Color.White}
        ' Characters from index 8 on are the digit after "btnColor". For example, "btnColor4"
        ' gives 4, which is Color.Green.
        pnl0.BackColor = colors(CInt(CType(sender, Button).Name.Substring(8)))
        LoadFlag = 1
        Call SetTrkbarLable()
        LoadFlag = 2
        ' One send carries the whole colour after the bars have been set.
        rMsg = SBBSend()
    End Sub

    Private Sub cmbPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPosition.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The preview is updated before the position is sent.
        Call New BitmapAspectControlGroup(cmbPosition, cmbAspect, cmbPinPAspect, pic2, pnl0, wpicSize).SetEfect(cmbPosition.SelectedIndex)
        rMsg = SZPSend()
    End Sub

    Private Sub cmbAspect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAspect.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        Call New BitmapAspectControlGroup(cmbPosition, cmbAspect, cmbPinPAspect, pic2, pnl0, wpicSize).SetZoom(cmbAspect.SelectedIndex)
        rMsg = SBTSend()
    End Sub

    Private Sub btnSetSecter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetSecter.Click
        If LoadFlag <> 2 Then Exit Sub
        ' Any False result, including the user cancelling the confirmation, shows STR003 and skips
        ' the reload.
        If SetSecter() = False Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Rebuilds the lists, since the sector layout changed the stored bitmaps.
        LoadBmpCount()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the power-on image of output 1 to 4 to the bitmap that wBitmapNo maps from the selected
    ''' index (outputs 5 to 8 have their own handlers).
    ''' </summary>
    Private Sub cmbPowerOnBitmap1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPowerOnBitmap1.SelectedIndexChanged,
            cmbPowerOnBitmap2.SelectedIndexChanged, cmbPowerOnBitmap3.SelectedIndexChanged, cmbPowerOnBitmap4.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With CType(sender, ComboBox)
            ' Disabling a focused control moves focus away. Select gives it back after the send.
            .Enabled = False
            ' Characters from index 16 on are the digit after "cmbPowerOnBitmap". For example,
            ' "cmbPowerOnBitmap3" gives output 3.
            SPBSend(CInt(.Name.Substring(16)), wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub numOutCh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOutCh.ValueChanged
        If LoadFlag <> 2 Then Exit Sub
        ' The enabled state is set from IsCanOutput for the new output before its values are
        ' loaded.
        ChangeEnabledBackgroundColorAndPositionAndAspectControls(IsCanOutput(numOutCh.Value))
        ' LoadFlag is 1 while the controls take the stored values of the new output, so their
        ' handlers do not send.
        LoadFlag = 1
        If IsIXMETOR_SSeries() Then
            MSDSBitmapSettingsFormLoader.numOutCh_ValueChanged(Me)
        Else
            LoadBackColor(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, trkbarRed, trkbarGreen, trkbarBlue, lblRed, lblGreen, lblBlue, pnl0)
            LoadAspect(wBitmapNo2(numBitmapNo1.SelectedIndex), numOutCh.Value, cmbPosition, cmbAspect)
        End If
        LoadFlag = 2
    End Sub

    Private Sub numOutCh_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOutCh.Enter
        If LoadFlag <> 2 Then Exit Sub

        'これでテキストボックスを全選択状態にできます
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub

    Private Sub numOutCh_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles numOutCh.LostFocus
        ' Runs whatever the LoadFlag value.
        mNumericUpDownLostFocus(numOutCh)
    End Sub

    ''' <summary>
    ''' cmbO1I1 and cmbO1I2 send the bitmap chosen for input 1 or 2 of output 1, as the other
    ''' cmbO&lt;x&gt;I&lt;y&gt; handlers do.
    ''' </summary>
    Private Sub cmbO1I1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbO1I1.SelectedIndexChanged, cmbO1I2.SelectedIndexChanged
        If LoadFlag <> 2 Then Exit Sub
        With CType(sender, ComboBox)
            .Enabled = False
            ' Characters from index 6 on are the input number. For example, "cmbO1I2" gives 2.
            ' Output 1 is passed, and SBASend adds the page offset.
            SBASend(1, CInt(.Name.Substring(6)), wBitmapNo(.SelectedIndex))
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Once loaded, arrow keys are marked handled so they cannot step a selection and send it.
    ''' </summary>
    Private Sub cmbO1I1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbO1I1.KeyDown, cmbO1I2.KeyDown, cmbO1I3.KeyDown,
            cmbAspect.KeyDown, cmbPosition.KeyDown, cmbPowerOnBitmap1.KeyDown, cmbPowerOnBitmap2.KeyDown, cmbPowerOnBitmap3.KeyDown, cmbPowerOnBitmap4.KeyDown
        ' While loading, the arrow keys pass through unchanged.
        If LoadFlag <> 2 Then Exit Sub
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or
                            e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>The wheel never steps these drop-downs (each step would send).</summary>
    Private Sub cmbO1I1_MouseWheel(sender As Object, e As MouseEventArgs) Handles cmbO1I1.MouseWheel, cmbO1I2.MouseWheel, cmbO1I3.MouseWheel,
            cmbAspect.MouseWheel, cmbPosition.MouseWheel, cmbPowerOnBitmap1.MouseWheel, cmbPowerOnBitmap2.MouseWheel, cmbPowerOnBitmap3.MouseWheel, cmbPowerOnBitmap4.MouseWheel
        Try
            ' The cast throws when the event args are not HandledMouseEventArgs. The catch then
            ' leaves the wheel step unhandled.
            CType(e, Windows.Forms.HandledMouseEventArgs).Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>Up and Down are swallowed; each other step still sends through ValueChanged.</summary>
    Private Sub trkbarRed_KeyDown(sender As Object, e As KeyEventArgs) Handles trkbarRed.KeyDown, trkbarGreen.KeyDown, trkbarBlue.KeyDown
        ' Left and Right still move the bar.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        End If
    End Sub
#End Region
End Class
End Namespace
