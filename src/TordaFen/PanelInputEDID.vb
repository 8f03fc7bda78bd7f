' Edits the video and audio settings of one input channel and sends each change to the device as
' an @-prefixed command string passed to mSendMessage. The Channel property drives everything.
' Setting it reloads the controls from gVideoInput through BoardMode, with the change handlers
' detached so those programmatic selections send nothing. User edits then fire handlers that build
' @SED, @SVF, @SHF, @SAF or @SSP messages, and for EDID, audio and speakers they check the reply.
' Mode switches between a list view hosted in a PanelDataGridEDID and the single-input editor.
' Initiarize must run once after InitializeComponent, because it fills the EDID list and creates
' the grid panel that later calls depend on.
Namespace TordaFen
Public Class PanelInputEDID
    ''' <summary>
    ''' Saved, set to 1 and restored by SetTagCount around its recount; the restore happens on both
    ''' the normal and the exception path.
    ''' </summary>
    Private LoadFlag As Integer
    Private DiffFlag As Boolean
    Private rMsg As String
    Private wMsg As String
    Private stCounter As Integer = 1
    Private stBox(10) As CheckBox
    Private stSpeekers As NumericUpDown
    Private wEdidNo(65) As Integer
    ''' <summary>
    ''' Default speaker positions 0 to 10, which SetDefSpeaker copies into the channel's position
    ''' list.
    ''' </summary>
    Private stDefSpeakers(11) As Boolean
    ''' <summary>
    ''' The last cmbEDID index the device confirmed. SEDSend restores it after a timeout, an empty
    ''' reply or a rejected reply.
    ''' </summary>
    Private previousValue As Integer

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initiarize()

    End Sub

    Dim _Channel As Integer = 1
    ''' <summary>
    ''' One-based input number; gVideoInput and gStatus are indexed with Channel - 1. Values below 1
    ''' are ignored and do not trigger a reload.
    ''' </summary>
    Public Property Channel As Integer
        Get
            Return _Channel
        End Get
        Set(value As Integer)
            If value >= 1 Then
                _Channel = value
                ReLoad()
            End If
        End Set
    End Property

    Dim _Mode As Integer

    Private Const DATA_LIST_MODE As Integer = 0
    Private Const DATA_EDIT_MODE As Integer = 1

    ''' <summary>
    ''' Setting the mode immediately shows or hides the list panel or the editor through ChangeMode.
    ''' </summary>
    Public Property Mode As Integer
        Get
            Return _Mode
        End Get
        Set(value As Integer)
            _Mode = value
            ChangeMode()
        End Set
    End Property

    Private Sub Initiarize()
        ' Handlers stay detached for the whole setup so that filling and selecting the controls
        ' sends no commands. SetEDID must run before SetControl because BoardMode looks up the
        ' EDID index in wEdidNo. InitializeDataGridInput must run before Mode is set because
        ' ChangeMode touches PanelInput.
        RemoveEventHandle()
        ' stBox(n) is speaker box chkSpNN and stSpeekers the speaker count, which SetTagCount weighs.
        stBox = {chkSp00, chkSp01, chkSp02, chkSp03, chkSp04, chkSp05, chkSp06, chkSp07, chkSp08, chkSp09, chkSp10}
        stSpeekers = numSpeekers

        SetEDID(cmbEDID)

        InitializeDataGridInput()
        SetControl()
        SetLabelIn(numIN.Value)
        Mode = DATA_LIST_MODE
        SetEventHandle()

    End Sub

    ''' <summary>
    ''' Detaching the handlers first keeps the selections made in BoardMode from firing the send
    ''' handlers for the newly chosen channel.
    ''' </summary>
    Private Sub ReLoad()

        RemoveEventHandle()

        Me.RunActionInInvaliding(AddressOf SetControl)
        SetEventHandle()
    End Sub

    Private Sub SetControl()
        If Channel >= 0 Then
            BoardMode()
        End If
    End Sub

    ''' <summary>
    ''' Shows the controls that suit the board type of the current channel and loads their values.
    ''' The board type is read per group of four channels, so channel 6 gives lCh 5 and board index
    ''' 5 \ 4 = 1. Digital boards show everything; analog boards show only the PC resolution; any
    ''' other type hides all the settings.
    ''' </summary>
    Private Sub BoardMode()
        Dim lCh As Integer = Channel - 1
        Dim lEdidname As Integer
        Select Case gStatus.InWearing(lCh \ 4)
            Case INPUT_DIGITAL
                LabelEDIDData.Visible = True
                LabelPCResolution.Visible = True
                LabelAVResolution.Visible = True
                cmbEDID.Visible = True
                cmbPC.Visible = True
                cmbAV.Visible = True
                grpAudioFormat.Visible = True
                grpSpeaker.Visible = True
                ' The stored value is an EDID number, not a list position, so GetEDID converts it
                ' back to an index. For example, 102 becomes the index holding copy data 2.
                lEdidname = gVideoInput.VideoInput(lCh).EDID
                cmbEDID.SelectedIndex = GetEDID(lEdidname)
                cmbPC.SelectedIndex = gVideoInput.VideoInput(lCh).PC
                cmbAV.SelectedIndex = gVideoInput.VideoInput(lCh).AV
                ' Format 0 is the LPCM table in GetAudio; only that format's frequency is shown.
                GetAudio(Channel, 0, cmbFreq11)

                mSetValue(numSpeekers, gVideoInput.VideoInput(lCh).SpeakerCount)

                SetSpeakerPosition(Channel, chkSp00, chkSp01, chkSp02, chkSp03, chkSp04, chkSp05, chkSp06, chkSp07, chkSp08, chkSp09, chkSp10)
                SetTagCount(Channel)

            Case INPUT_ANALOG
                LabelEDIDData.Visible = False
                LabelPCResolution.Visible = True
                LabelAVResolution.Visible = False
                cmbEDID.Visible = False
                cmbPC.Visible = True
                cmbAV.Visible = False
                grpAudioFormat.Visible = False
                grpSpeaker.Visible = False


                cmbPC.SelectedIndex = gVideoInput.VideoInput(lCh).PC


            Case Else
                LabelEDIDData.Visible = False
                LabelPCResolution.Visible = False
                LabelAVResolution.Visible = False
                cmbEDID.Visible = False
                cmbPC.Visible = False
                cmbAV.Visible = False
                grpAudioFormat.Visible = False

                grpSpeaker.Visible = False

        End Select
    End Sub
    ''' <summary>
    ''' Always pair this with RemoveEventHandle. Attaching twice would run each handler twice per
    ''' event.
    ''' </summary>
    Private Sub SetEventHandle()
        AddHandler numIN.ValueChanged, AddressOf numIN_ValueChanged
        AddHandler cmbEDID.SelectedIndexChanged, AddressOf cmbEDID_SelectedIndexChanged
        AddHandler cmbPC.SelectedIndexChanged, AddressOf cmbPC_SelectedIndexChanged
        AddHandler cmbAV.SelectedIndexChanged, AddressOf cmbAV_SelectedIndexChanged
        AddHandler btnRegAudio.Click, AddressOf btnRegAudio_Click
        AddHandler numSpeekers.ValueChanged, AddressOf numSpeekers_ValueChanged
        AddHandler btnReg.Click, AddressOf btnReg_Click
    End Sub

    Private Sub RemoveEventHandle()
        RemoveHandler numIN.ValueChanged, AddressOf numIN_ValueChanged
        RemoveHandler cmbEDID.SelectedIndexChanged, AddressOf cmbEDID_SelectedIndexChanged
        RemoveHandler cmbPC.SelectedIndexChanged, AddressOf cmbPC_SelectedIndexChanged
        RemoveHandler cmbAV.SelectedIndexChanged, AddressOf cmbAV_SelectedIndexChanged
        RemoveHandler btnRegAudio.Click, AddressOf btnRegAudio_Click
        RemoveHandler numSpeekers.ValueChanged, AddressOf numSpeekers_ValueChanged
        RemoveHandler btnReg.Click, AddressOf btnReg_Click
    End Sub

    Private PanelInput As PanelDataGridEDID
    Private Sub InitializeDataGridInput()
        PanelInput = New PanelDataGridEDID
        PanelInput.Location = New Point(4, 4)
        grpInputEDID.Controls.Add(PanelInput)
    End Sub

    ''' <summary>
    ''' Any Mode value other than the two constants leaves the visibility unchanged.
    ''' </summary>
    Private Sub ChangeMode()
        Select Case Mode
            Case DATA_LIST_MODE
                PanelInput.Visible = True
                LabelIN.Visible = False
                numIN.Visible = False
                lblIN.Visible = False
                grpEDID.Visible = False
            Case DATA_EDIT_MODE
                PanelInput.Visible = False
                LabelIN.Visible = True
                numIN.Visible = True
                lblIN.Visible = True
                grpEDID.Visible = True
        End Select
    End Sub
    Private Sub numIN_ValueChanged(sender As Object, e As EventArgs)
        Try
            ' The control is disabled while the Channel setter reloads every control for the new
            ' input, and re-enabled afterwards. The Catch block re-enables it too, so a failed
            ' reload does not leave it locked.
            numIN.Enabled = False
            Channel = numIN.Value
            SetLabelIn(numIN.Value)
            numIN.Enabled = True
            numIN.Focus()
        Catch ex As Exception
            numIN.Enabled = True
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub cmbEDID_SelectedIndexChanged(sender As Object, e As EventArgs)
        With cmbEDID
            .Enabled = False
            ' SEDSend may put SelectedIndex back to previousValue on failure. Detaching first
            ' stops that reset from re-entering this handler and sending again.
            RemoveEventHandle()
            SEDSend(Channel, cmbEDID)
            SetEventHandle()
            .Enabled = True
            .Select()
        End With
    End Sub


    Private Sub cmbPC_SelectedIndexChanged(sender As Object, e As EventArgs)

        With cmbPC
            .Enabled = False
            ' The list index itself is sent as the value, so the cmbPC item order must match the
            ' device's numbering. The same holds for cmbAV in SHFSend.
            SVFSend(Channel, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbAV_SelectedIndexChanged(sender As Object, e As EventArgs)

        With cmbAV
            .Enabled = False
            SHFSend(Channel, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub btnRegAudio_Click(sender As Object, e As EventArgs)

        Dim rMsgAudio As String
        Dim wMsg As String
        Dim wData(7) As String

        ' The timeout flag blocks sending and shows STR003 instead, the same message SEDSend uses
        ' for an empty reply.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim Answer As MsgBoxResult
        Answer = MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)

        If Answer = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ' Only the LPCM frequency is registered. For example, channel 2 with index 3 sends
        ' "@SAF,2,0,4", because SAFSetString maps LPCM index 3 to code 4.
        wData(0) = SAFSetString(0, cmbFreq11.SelectedIndex)

        wMsg = "@SAF," & Channel & "," & wData(0)
        rMsgAudio = mSendMessage(wMsg, True, 3, True, True)
        ' Success means the reply contains the exact command text that was sent.
        If InStr(rMsgAudio, wMsg) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub numSpeekers_ValueChanged(sender As Object, e As EventArgs)
        numSpeekers.Enabled = False
        ' Resets the channel's positions to the defaults, redraws the checkboxes from them, then
        ' recomputes which boxes may still be checked.
        SetDefSpeaker(Channel, numSpeekers.Value)
        SetSpeakerPosition(Channel, chkSp00, chkSp01, chkSp02, chkSp03, chkSp04, chkSp05, chkSp06, chkSp07, chkSp08, chkSp09, chkSp10)
        SetTagCount(Channel)
        numSpeekers.Enabled = True
        numSpeekers.Focus()

    End Sub

    Private Sub btnReg_Click(sender As Object, e As EventArgs)
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The reply is kept in rMsg. SSPSend returns an empty string if the user cancels or the
        ' count is not positive.
        rMsg = SSPSend(Channel, numSpeekers, chkSp00, chkSp01, chkSp02, chkSp03, chkSp04, chkSp05, chkSp06, chkSp07, chkSp08, chkSp09, chkSp10)
    End Sub

    Public Function SEDSend(ByVal ch As Integer, ByVal pCombobox As ComboBox) As Object

        Dim sMsg As String
        Dim intSt As DateTime
        intSt = Date.Now
        SEDSend = ""
        While gSendFlag = True
            If intSt.AddSeconds(3) < Date.Now Then
                pCombobox.SelectedIndex = previousValue
                Exit Function
            End If
        End While

        ' Sends the mapped EDID number, not the index. With stOutputMax = 4, index 6 sends
        ' wEdidNo(6) = 102, copy data for output 2.
        sMsg = mSendMessage("@SED," & ch & "," & wEdidNo(pCombobox.SelectedIndex), True, 3, False, True)
        If InStr(sMsg, "@SED") <> 0 Then
            SEDSend = sMsg
            previousValue = pCombobox.SelectedIndex
        ElseIf sMsg = "" Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR003, 3000)
            pCombobox.SelectedIndex = previousValue
        Else
            MsgBox(My.Resources.STR192, MsgBoxStyle.Critical)
            pCombobox.SelectedIndex = previousValue
        End If

    End Function

    ''' <summary>
    ''' Returns the reply, or an empty string when no reply arrives. SHFSend and SDISend follow the
    ''' same pattern with their own command names.
    ''' </summary>
    Public Function SVFSend(ByVal ch As Integer, ByVal value As Integer) As Object
        Dim sMsg As String

        SVFSend = ""
        sMsg = mSendMessage("@SVF," & ch & "," & value, True, 3, False, True)
        If sMsg <> "" Then

            SVFSend = sMsg
        End If
    End Function

    Public Function SHFSend(ByVal ch As Integer, ByVal value As Integer) As Object
        Dim sMsg As String
        SHFSend = ""
        sMsg = mSendMessage("@SHF," & ch & "," & value, True, 3, False, True)
        If sMsg <> "" Then

            SHFSend = sMsg
        End If
    End Function

    Public Function SDISend(ByVal ch As Integer, ByVal value As Integer) As Object
        Dim sMsg As String
        SDISend = ""
        sMsg = mSendMessage("@SDI," & ch & "," & value, True, 3, False, True)
        If sMsg <> "" Then

            SDISend = sMsg
        End If
    End Function

    Private Function SSPSend(ByVal ch As Integer, pCount As NumericUpDown, Channelk1 As CheckBox, Channelk2 As CheckBox, Channelk3 As CheckBox, Channelk4 As CheckBox, Channelk5 As CheckBox, Channelk6 As CheckBox, Channelk7 As CheckBox, Channelk8 As CheckBox, Channelk9 As CheckBox, Channelk10 As CheckBox, Channelk11 As CheckBox) As String
        Dim rMsgST As String = ""

        Dim wMsg As String = ""
        SSPSend = ""

        Dim Answer As MsgBoxResult
        Answer = MsgBox(My.Resources.STR013, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)

        If Answer = MsgBoxResult.Cancel Then
            Exit Function
        End If

        If pCount.Value <= 0 Then
            MsgBox(My.Resources.STR194, MsgBoxStyle.Critical)
            pCount.Select()
            Exit Function
        End If

        wMsg = "@SSP," & ch & "," & pCount.Value


        If Channelk1.Checked Then
            wMsg += ",0"
        End If
        If Channelk2.Checked Then
            wMsg += ",1"
        End If
        If Channelk3.Checked Then
            wMsg += ",2"
        End If
        If Channelk4.Checked Then
            wMsg += ",3"
        End If
        If Channelk5.Checked Then
            wMsg += ",4"
        End If
        If Channelk6.Checked Then
            wMsg += ",5"
        End If
        If Channelk7.Checked Then
            wMsg += ",6"
        End If
        If Channelk8.Checked Then
            wMsg += ",7"
        End If
        If Channelk9.Checked Then
            wMsg += ",8"
        End If
        If Channelk10.Checked Then
            wMsg += ",9"
        End If
        If Channelk11.Checked Then
            wMsg += ",10"
        End If
        rMsgST = mSendMessage(wMsg, True, 3, False, True)
        If InStr(rMsgST, wMsg) Then
            MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
        Else
            MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
        End If
        Return rMsgST
    End Function

    ''' <summary>
    ''' Clears all 11 boxes, then checks the first SpeakerPositionCount stored positions. Each
    ''' stored position must lie between 0 and 10, because it is used as an index into the local
    ''' array.
    ''' </summary>
    Public Sub SetSpeakerPosition(ByVal ch As Integer, Channelk0 As CheckBox, Channelk1 As CheckBox, Channelk2 As CheckBox, Channelk3 As CheckBox, Channelk4 As CheckBox, Channelk5 As CheckBox, Channelk6 As CheckBox, Channelk7 As CheckBox, Channelk8 As CheckBox, Channelk9 As CheckBox, Channelk10 As CheckBox)
        Dim Channel(10) As CheckBox
        Dim i As Integer

        Channel(0) = Channelk0
        Channel(1) = Channelk1
        Channel(2) = Channelk2
        Channel(3) = Channelk3
        Channel(4) = Channelk4
        Channel(5) = Channelk5
        Channel(6) = Channelk6
        Channel(7) = Channelk7
        Channel(8) = Channelk8
        Channel(9) = Channelk9
        Channel(10) = Channelk10

        For i = 0 To Channel.Count - 1
            Channel(i).Checked = False
        Next

        For i = 0 To gVideoInput.VideoInput(ch - 1).SpeakerPositionCount - 1
            Channel(gVideoInput.VideoInput(ch - 1).SpeakerPosition(i)).Checked = True
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds the channel's position list from stDefSpeakers in ascending order. A count of 0 or
    ''' below adds no positions, so the stored count becomes 0 and every box is cleared on the next
    ''' redraw.
    ''' </summary>
    Private Sub SetDefSpeaker(ByVal ch As Integer, ByVal count As Integer)
        Dim i As Integer
        Dim j As Integer

        Dim gCh As Integer = ch
        gCh -= 1
        If gCh >= 0 Then
            j = 0

            For i = 0 To 10
                If count > 0 Then
                    If stDefSpeakers(i) Then
                        gVideoInput.VideoInput(gCh).SpeakerPosition(j) = i
                        j += 1
                    End If
                End If

            Next
            gVideoInput.VideoInput(gCh).SpeakerPositionCount = j

        End If
    End Sub


    ''' <summary>
    ''' Resets the combo to index 0, then takes the first of the 7 audio slots whose format equals
    ''' pFormat and maps its frequency code to a combo index. LPCM codes 1 to 8 shift down by one,
    ''' so code 1 becomes index 0. Formats 5 and 6 skip code 1, so code 2 becomes index 1. A code
    ''' with no matching case leaves j at 0, or at the value it held before.
    ''' </summary>
    Private Sub GetAudio(ch As Integer, pFormat As Integer, ByVal pCombobox As ComboBox)
        Dim i As Integer
        Dim j As Integer
        Dim gCh As Integer = ch
        gCh -= 1
        If gCh >= 0 Then
            pCombobox.SelectedIndex = 0
            For i = 0 To 6
                If gVideoInput.VideoInput(gCh).Audio(i) = pFormat Then
                    Select Case pFormat
                        Case 0
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 1
                                    j = 0
                                Case 2
                                    j = 1
                                Case 3
                                    j = 2
                                Case 4
                                    j = 3
                                Case 5
                                    j = 4
                                Case 6
                                    j = 5
                                Case 7
                                    j = 6
                                Case 8
                                    j = 7

                            End Select

                        Case 1
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 1
                                    j = 1
                                Case 2
                                    j = 2
                                Case 3
                                    j = 3
                            End Select
                        Case 2
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 1
                                    j = 1
                                Case 2
                                    j = 2
                                Case 3
                                    j = 3
                                Case 4
                                    j = 4
                                Case 5
                                    j = 5
                            End Select
                        Case 3
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 1
                                    j = 1
                                Case 2
                                    j = 2
                                Case 3
                                    j = 3
                            End Select
                        Case 4
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 1
                                    j = 1
                                Case 2
                                    j = 2
                                Case 3
                                    j = 3
                                Case 5
                                    j = 4
                            End Select
                        Case 5
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 2
                                    j = 1
                                Case 3
                                    j = 2
                                Case 4
                                    j = 3
                                Case 5
                                    j = 4
                                Case 6
                                    j = 5
                                Case 7
                                    j = 6
                                Case 8
                                    j = 7
                            End Select

                        Case 6
                            Select Case gVideoInput.VideoInput(gCh).Freq(i)
                                Case 0
                                    j = 0
                                Case 2
                                    j = 1
                                Case 3
                                    j = 2
                                Case 4
                                    j = 3
                                Case 5
                                    j = 4
                                Case 6
                                    j = 5
                                Case 7
                                    j = 6
                                Case 8
                                    j = 7
                            End Select


                    End Select

                    pCombobox.SelectedIndex = j
                    Exit For
                End If
            Next i
        End If
    End Sub



    ''' <summary>
    ''' Returns the first index whose EDID number matches. An unknown number falls back to index 0,
    ''' the STR156 entry.
    ''' </summary>
    Private Function GetEDID(value As Integer) As Integer
        Dim i As Integer = 0

        For j As Integer = 0 To wEdidNo.Count - 1
            If wEdidNo(j) = value Then
                i = j
                Exit For
            End If
        Next

        Return i
    End Function

    ''' <summary>
    ''' Builds the list in three blocks: the STR156 entry with number 0, one monitor entry per
    ''' output numbered 1 to stOutputMax, then one copy-data entry per output numbered 100 + output.
    ''' With stOutputMax = 2 the numbers are 0, 1, 2, 101, 102.
    ''' </summary>
    Private Sub SetEDID(ByVal pCombobox As ComboBox)
        Dim intIndex As Integer = 0

        pCombobox.Items.Clear()

        pCombobox.Items.Add(My.Resources.STR156)
        wEdidNo(intIndex) = 0
        intIndex += 1

        For i As Integer = 0 To stOutputMax - 1
            Dim stoi As Integer = i + 1

            pCombobox.Items.Add(My.Resources.STR_OUT & stoi & Space(1) + My.Resources.STR_MOINTOR)
            wEdidNo(intIndex) = stoi
            intIndex += 1
        Next

        For i As Integer = 0 To stOutputMax - 1
            Dim stoi As Integer = i + 1
            pCombobox.Items.Add(My.Resources.STR_COPY_DATA & stoi)
            wEdidNo(intIndex) = 100 + stoi
            intIndex += 1
        Next

    End Sub

    ''' <summary>
    ''' Speakers share a budget of 8 weight units, and each box's Tag is its weight. A box stays
    ''' enabled if its weight fits in what is left. A box that is already checked stays enabled even
    ''' when its weight does not fit, so it can still be unchecked. For example, checked weights
    ''' summing to 6 leave 2, so an unchecked box with Tag 3 is disabled.
    ''' </summary>
    Private Sub SetTagCount(ByVal ch As Integer)
        Dim pTagcount As Integer
        Dim pTagMaxCount As Integer
        Dim k As Integer

        Dim stLoadFlagsreg As Integer

        stLoadFlagsreg = LoadFlag
        Try

            LoadFlag = 1 'LOADFLAG

            pTagcount = TagCount(ch)
            pTagMaxCount = 8 - pTagcount

            For k = 0 To 10
                If pTagMaxCount >= stBox(k).Tag Then
                    stBox(k).Enabled = True
                Else
                    If stBox(k).Checked = True Then
                        stBox(k).Enabled = True
                    Else
                        stBox(k).Enabled = False
                    End If
                End If
            Next

            LoadFlag = stLoadFlagsreg
        Catch ex As Exception
            LoadFlag = stLoadFlagsreg

        End Try
    End Sub
    ''' <summary>
    ''' The reverse of GetAudio's mapping. It returns "format,code"; for example, format 5 with
    ''' index 1 gives "5,2". An index with no matching case gives code 0.
    ''' </summary>
    Private Function SAFSetString(pFormat As Integer, pValue As Integer) As String
        Dim k As Integer
        Select Case pFormat
            Case 0  '----LPCM
                Select Case pValue
                    Case 0
                        k = 1
                    Case 1
                        k = 2
                    Case 2
                        k = 3
                    Case 3
                        k = 4
                    Case 4
                        k = 5
                    Case 5
                        k = 6
                    Case 6
                        k = 7
                    Case 7
                        k = 8
                End Select
            Case 1  '----DSD
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 1
                    Case 2
                        k = 2
                    Case 3
                        k = 3
                End Select
            Case 2  '-----dts
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 1
                    Case 2
                        k = 2
                    Case 3
                        k = 3
                    Case 4
                        k = 4
                    Case 5
                        k = 5
                End Select
            Case 3  '-----bitstream
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 1
                    Case 2
                        k = 2
                    Case 3
                        k = 3
                End Select
            Case 4  '----dolby tv
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 1
                    Case 2
                        k = 2
                    Case 3
                        k = 3
                    Case 4
                        k = 5
                End Select
            Case 5  '-----dd+
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 2
                    Case 2
                        k = 3
                    Case 3
                        k = 4
                    Case 4
                        k = 5
                    Case 5
                        k = 6
                    Case 6
                        k = 7
                    Case 7
                        k = 8
                End Select
            Case 6  '------TRUE HD
                Select Case pValue
                    Case 0
                        k = 0
                    Case 1
                        k = 2
                    Case 2
                        k = 3
                    Case 3
                        k = 4
                    Case 4
                        k = 5
                    Case 5
                        k = 6
                    Case 6
                        k = 7
                    Case 7
                        k = 8
                End Select
        End Select

        Return pFormat & "," & k
    End Function

    ''' <summary>
    ''' Sums the weights of the checked boxes and also writes that sum into stSpeekers. With
    ''' nothing checked the sum is 0, and the speaker count keeps its value.
    ''' </summary>
    Private Function TagCount(ByVal ch As Integer) As Integer
        Dim pTagcount As Integer = 0
        Dim i As Integer

        For i = 0 To 10
            If stBox(i).Checked Then
                pTagcount += stBox(i).Tag
            End If
        Next
        If pTagcount > 0 Then
            stSpeekers.Value = pTagcount
        End If

        Return pTagcount

    End Function
    ''' <summary>
    ''' The text colour comes from numIN.Value, while the label text comes from pValue. A pValue of
    ''' 0 leaves the text unchanged. Errors are only written to the console.
    ''' </summary>
    Private Sub SetLabelIn(pValue As Integer)
        Dim sName As String = ""
        Try

            If Not mChkInCh(numIN.Value) Then
                lblIN.ForeColor = Color.Red
            Else
                lblIN.ForeColor = Color.Black
            End If

            If pValue <> 0 Then
                ' Joins the upper and lower name parts. If both are empty, the label falls back to
                ' STR_IN followed by the number.
                sName = InputTable.GetNameUp(pValue) & InputTable.GetNameDown(pValue)
                If Len(sName) <> 0 Then
                    lblIN.Text = sName
                Else
                    lblIN.Text = My.Resources.STR_IN & pValue
                End If
            End If
        Catch ex As Exception
            Console.WriteLine("SetLabelIn Error = " & ex.Message & " pValue=" & pValue)
        End Try
    End Sub

End Class
End Namespace
