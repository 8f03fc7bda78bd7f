' Lets the user view and change one audio output channel's settings: lip sync, sampling frequency,
' multi-audio and test tone with speaker. Construction queries the unit through mSendMessage, then
' fills the controls from gStatus and gAudioOutput for the current Channel. Each control change
' sends a matching "@S.." command string with the 1-based channel number. The flag mLoadingTone is
' set while the test tone value is being restored, so that restoring it sends nothing.
Namespace TordaFen
Public Class PanelAudioOutputMenu
    Dim wSamplingFreq(7) As Integer
    Private _Channel As Integer = 1
    Dim TestToneItemString As List(Of String)
    Private mLoadingTone As Boolean = False
    ''' <summary>
    ''' The channel number is 1-based. Setting it reloads the controls from data already held,
    ''' without querying the unit again.
    ''' </summary>
    Property Channel () As Integer
        Get
            Return _Channel
        End Get
        Set(ByVal value As Integer)
            _Channel = value
            Me.SetControl()
        End Set
    End Property
    Private Sub Initiarize()
        ' If any query fails, SetControl is skipped and the controls keep their designer state.
        If Me.GetUnitData() = True Then
            Me.SetControl()
        End If
    End Sub
    Private Sub SetControl()
        FormExtension.RunActionInInvaliding(Me, AddressOf LoadControl)
    End Sub
    Private Function GetUnitData() As Boolean
        GetUnitData = False
        If mSendMessage("@GAT", True, 3, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GLO", True, 3, False, True) = "" Then
            Exit Function
        End If
        If ExistOutputBoard(OutputBoard.Degital) = True Then
            If mSendMessage("@GSF", True, 3, False, True) = "" Then
                Exit Function
            End If
        End If
        If mSendMessage("@GMD", True, 3, False, True) = "" Then
            Exit Function
        End If
        If mSendMessage("@GFD", True, 3, False, True) = "" Then
            Exit Function
        End If
        GetUnitData = True
    End Function
    Public Sub New()

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        ' Must follow InitializeComponent, because loading writes to the controls it creates.
        Initiarize()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub LoadControl()
        ' Converts the 1-based Channel to the 0-based index that gAudioOutput and BoardMode use.
        Call BoardMode(Channel - 1)
    End Sub

    Private Sub BoardMode(ByVal index As Integer)
        Try


            ' Four channels share one board slot. For example, Channel 6 gives index 5, and 5 \ 4
            ' = 1, so the board type is read from OutWearing(1).
            Select Case gStatus.OutWearing(index \ 4)
                Case OutputBoard.Degital
                    grpAudioOutputMenu.Visible = True
                    numLipSync.Visible = True
                    LabelSampling.Visible = True
                    lblSampling1.Visible = True
                    cmbSamplingFreq.Visible = True
                    cmbMultiAudio.Visible = True
                    cmdTestTone.Visible = True
                    numLipSync.Value = gAudioOutput(index).LipSync
                    LoadcmbSamplingFreq(cmbSamplingFreq)

                    ' Turns the stored frequency value back into a combo position through the
                    ' wSamplingFreq table.
                    cmbSamplingFreq.SelectedIndex = chkcmbSamplingFreq(gAudioOutput(index).SamplingFreq)
                    ' Passes False, so the status label is drawn from cached data without sending
                    ' @GFD.
                    Call SetGFDSamplingFreq(Channel, cmbSamplingFreq, lblSampling1, False)

                    cmbMultiAudio.SelectedIndex = gAudioOutput(index).MultiAudio
                    ' Setting SelectedIndex raises cmdTestTone_SelectedIndexChanged. The flag
                    ' stops that handler from sending @SAT while the stored value is restored.
                    mLoadingTone = True
                    cmdTestTone.SelectedIndex = gAudioOutput(index).TestTone
                    mLoadingTone = False
                    ' The speaker choice is enabled only when a tone other than index 0 is
                    ' selected. The same rule is applied in the tone handler.
                    If cmdTestTone.SelectedIndex = 0 Then
                        cmbSpeeker.Enabled = False
                    Else
                        cmbSpeeker.Enabled = True
                    End If
                    cmbSpeeker.SelectedIndex = gAudioOutput(index).Speeker
                ' Analog boards show the same controls as digital ones, except the sampling
                ' frequency controls, which are hidden.
                Case OutputBoard.Analog
                    grpAudioOutputMenu.Visible = True
                    numLipSync.Visible = True
                    LabelSampling.Visible = False
                    cmbSamplingFreq.Visible = False
                    lblSampling1.Visible = False

                    cmbMultiAudio.Visible = True
                    cmdTestTone.Visible = True
                    numLipSync.Value = gAudioOutput(index).LipSync
                    cmbMultiAudio.SelectedIndex = gAudioOutput(index).MultiAudio
                    mLoadingTone = True
                    cmdTestTone.SelectedIndex = gAudioOutput(index).TestTone
                    mLoadingTone = False
                    If cmdTestTone.SelectedIndex = 0 Then
                        cmbSpeeker.Enabled = False
                    Else
                        cmbSpeeker.Enabled = True
                    End If
                    cmbSpeeker.SelectedIndex = gAudioOutput(index).Speeker
                Case Else
                    grpAudioOutputMenu.Visible = False
                    numLipSync.Visible = False
                    cmbSamplingFreq.Visible = False
                    lblSampling1.Visible = False
                    cmbMultiAudio.Visible = False
                    cmdTestTone.Visible = False
            End Select
        Catch ex As Exception

        Finally
            ' Clears the flag even after an exception, so later tone changes are still sent.
            mLoadingTone = False
        End Try
    End Sub
    Private Sub LoadcmbSpeeker()
        ' Keeps the current speaker item texts as strings, in list order.
        TestToneItemString = New List(Of String)
        For i = 0 To cmbSpeeker.Items.Count - 1
            TestToneItemString.Add(cmbSpeeker.Items(i).ToString)
        Next
    End Sub

    Private Sub numLipSync_ValueChanged(sender As Object, e As EventArgs) Handles numLipSync.ValueChanged
        Dim wName As Object = Me.numLipSync
        Dim ret As String = SLOSend(Channel, numLipSync)
    End Sub

    Private Sub cmbSamplingFreq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSamplingFreq.SelectedIndexChanged
        ' Sends the table value for the chosen position. For example, "48kHz" at index 3 on
        ' Channel 2 sends "@SSF,2,3". Passing True then refreshes the status with @GFD before the
        ' label is redrawn.
        Dim ret As String = SSFSend(Channel, wSamplingFreq(cmbSamplingFreq.SelectedIndex))
        Call SetGFDSamplingFreq(Channel, cmbSamplingFreq, lblSampling1, True)
    End Sub

    Private Sub cmbMultiAudio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMultiAudio.SelectedIndexChanged
        With Me.cmbMultiAudio
            ' The combo is disabled while the command is sent, then re-enabled and given focus
            ' again.
            .Enabled = False
            Dim ret As String = SMDSend(Channel, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmdTestTone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdTestTone.SelectedIndexChanged

        With Me.cmdTestTone
            .Enabled = False

            If .SelectedIndex = 0 Then
                cmbSpeeker.Enabled = False
            Else
                cmbSpeeker.Enabled = True
            End If
            ' The speaker enable state is updated even while loading. Only the send is skipped.
            If Not mLoadingTone Then
                Dim ret As String = SATSend(Channel, .SelectedIndex, cmbSpeeker.SelectedIndex)
            End If
            .Enabled = True
            .Select()
        End With
    End Sub

    Private Sub cmbSpeeker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSpeeker.SelectedIndexChanged
        With Me.cmbSpeeker
            .Enabled = False
            ' Sends the current tone index together with the new speaker index, so the unit always
            ' receives both values.
            Dim ret As String = SATSend(Channel, cmdTestTone.SelectedIndex, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Function SMDSend(ByVal pCh As Integer, pValue As Integer)
        SMDSend = ""
        Dim ret As String = mSendMessage("@SMD," & pCh & "," & pValue, True, 3, False, True)

        If ret <> "" Then
            SMDSend = ret
        End If

    End Function
    Function SATSend(ByVal pCh As Integer, pValue As Integer, pSpeeker As Integer)
        SATSend = ""
        Dim ret As String = mSendMessage("@SAT," & pCh & "," & pValue & "," & pSpeeker, True, 3, False, True)

        If ret <> "" Then
            SATSend = ret
        End If

    End Function
    ''' <summary>
    ''' Sends the combo's SelectedIndex, not its text.
    ''' </summary>
    Function SDOSend(ByVal pCh As Integer, pValue As ComboBox)
        SDOSend = ""
        Dim ret As String = mSendMessage("@SDO," & pCh & "," & pValue.SelectedIndex, True, 3, False, True)

        If ret <> "" Then
            SDOSend = ret
        End If

    End Function
    Function SLOSend(ByVal pCh As Integer, pValue As NumericUpDown)
        SLOSend = ""
        ' Sends the NumericUpDown value as it converts to a string.
        Dim ret As String = mSendMessage("@SLO," & pCh & "," & pValue.Value, True, 3, False, True)

        If ret <> "" Then
            SLOSend = ret
        End If

    End Function

    Function SSFSend(ByVal pCh As Integer, pValue As Integer)
        SSFSend = ""

        Dim ret As String = mSendMessage("@SSF," & pCh & "," & pValue, True, 3, False, True)

        If ret <> "" Then
            SSFSend = ret
        End If

    End Function

    Function SetGFDSamplingFreq(ByVal pNo As Integer, ByVal pCombobox As ComboBox, ByVal pLabel As Label, ByVal pFlag As Boolean) As Boolean
        SetGFDSamplingFreq = False
        If pCombobox.SelectedIndex = 0 Or pCombobox.SelectedIndex = 1 Then
            If pFlag = True Then
                If mSendMessage("@GFD", True, 3, False, True) = "" Then
                    Exit Function
                End If

            End If
            ' Status codes 1 to 6 show a rate marked with an asterisk. Any other code leaves the
            ' label empty.
            Select Case gAudioOutput(pNo - 1).SamplingFreqStatus
                Case 1
                    pLabel.Text = "*32kHz"
                Case 2
                    pLabel.Text = "*44.1kHz"
                Case 3
                    pLabel.Text = "*48kHz"
                Case 4
                    pLabel.Text = "*88.2kHz"
                Case 5
                    pLabel.Text = "*96kHz"
                Case 6
                    pLabel.Text = "*192kHz"
                Case Else
                    pLabel.Text = ""
            End Select

        Else
            pLabel.Text = ""

        End If
        SetGFDSamplingFreq = True
    End Function
    ''' <summary>
    ''' Rebuilds the items each time it is called. Index 0 is a resource string, followed by five
    ''' rates, and each entry stores its own position in wSamplingFreq.
    ''' </summary>
    Private Sub LoadcmbSamplingFreq(ByVal pCmbobox As ComboBox)
        Dim i As Integer = 0
        With pCmbobox
            .Items.Clear()

            .Items.Add(My.Resources.STR122)
            wSamplingFreq(i) = 0
            i += 1
            .Items.Add("32kHz")
            wSamplingFreq(i) = 1
            i += 1
            .Items.Add("44.1kHz")
            wSamplingFreq(i) = 2
            i += 1
            .Items.Add("48kHz")
            wSamplingFreq(i) = 3
            i += 1
            .Items.Add("88.2kHz")
            wSamplingFreq(i) = 4
            i += 1
            .Items.Add("96kHz")
            wSamplingFreq(i) = 5

        End With

    End Sub

    ''' <summary>
    ''' Returns the first position whose table value equals pNo, or 0 when none matches. For
    ''' example, pNo 4 returns 4, the "88.2kHz" entry.
    ''' </summary>
    Private Function chkcmbSamplingFreq(ByVal pNo As Integer)
        chkcmbSamplingFreq = 0
        For i = 0 To 7
            If wSamplingFreq(i) = pNo Then
                chkcmbSamplingFreq = i
                Exit Function
            End If
        Next


    End Function

    Private Sub grpAudioOutputMenu_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpAudioOutputMenu.Enter
    End Sub

    Private Sub PanelAudioOutputMenu_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
End Class
End Namespace
