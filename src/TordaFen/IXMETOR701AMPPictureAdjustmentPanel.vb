Namespace TordaFen
''' <summary>
''' Picture settings panel with one tab per picture-in-picture window; each control's Tag holds its
''' window number, 1 for Main and 2 for Sub.
''' </summary>
Public Class IXMETOR701AMPPictureAdjustmentPanel

    ''' <summary>
    ''' Initialize must run after InitializeComponent because it sets Tags and handlers on controls
    ''' that InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナでの作業に必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Initialize()

    End Sub

#Region "Initialize process"

    '--------------------------------------------------------------------------
    'Update Display
    '
    'Args   : None
    '
    'Return : None
    '--------------------------------------------------------------------------
    Public Sub UpdateDisplay()
        ' Handlers are detached first so that writing device values into the controls does not
        ' raise ValueChanged and send each value straight back to the device as a command.
        RemoveEventHandler()
        'Load Effect value
        LoadEffect()
        SetEventHandler()
    End Sub

    '--------------------------------------------------------------------------
    'Initialization process
    '
    'Args   : None
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub Initialize()
        '################################
        '#Setting Tag number for control
        '################################
        '***** Main P in P window *****'
        numBrightness1.Tag = 1
        numContrastR1.Tag = 1
        numConrastG.Tag = 1
        numConrastB.Tag = 1
        numOutputGamma1.Tag = 1
        btnEffect1.Tag = 1
        '***** Sub P in P window *****'
        numBrightness2.Tag = 2
        numContrastR2.Tag = 2
        numContrastG2.Tag = 2
        numContrastB2.Tag = 2
        numOutputGamma2.Tag = 2
        btnEffect2.Tag = 2

        ' Runs last so every Tag is already set before any handler can read it.
        UpdateDisplay()
    End Sub


#End Region

#Region "Load Effect"
    '--------------------------------------------------------------------------
    'Effect Load Process
    '
    'Args   : None
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub LoadEffect()
        ' Brightness is limited to 80-120, contrast to 0-200 and gamma to 0.1-3.0. A device value
        ' outside these ranges throws and is ignored here, so the remaining controls in this block
        ' keep their old values. Nothing is loaded while gGIVFlag is False.
        Try

            '******* Check GIV flag *******
            If gGIVFlag Then
                '******* Brightness Value *******
                numBrightness1.Value = Output(0).Brightness
                '******* Contrast Red Value *******
                numContrastR1.Value = Output(0).ContrastR
                '******* Contrast Green Value *******
                numConrastG.Value = Output(0).ContrastG
                '******* Contrast Blue Value *******
                numConrastB.Value = Output(0).ContrastB
                '******* Output Gamma *******
                numOutputGamma1.Value = Output(0).Gamma / 10

                '******* Brightness Value *******
                numBrightness2.Value = Output(1).Brightness
                '******* Contrast Red Value *******
                numContrastR2.Value = Output(1).ContrastR
                '******* Contrast Green Value *******
                numContrastG2.Value = Output(1).ContrastG
                '******* Contrast Blue Value *******
                numContrastB2.Value = Output(1).ContrastB
                '******* Output Gamma *******
                numOutputGamma2.Value = Output(1).Gamma / 10
            End If
        Catch ex As Exception
            'Ignore
        End Try
    End Sub
#End Region

#Region "Event Handler process"
    '--------------------------------------------------------------------------
    'Remove eventhandler
    '
    'Args   : None
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub RemoveEventHandler()
        '***** Main P in P window *****'
        RemoveHandler numBrightness1.ValueChanged, AddressOf numBri_ValueChanged
        RemoveHandler numContrastR1.ValueChanged, AddressOf numConR_ValueChanged
        RemoveHandler numConrastG.ValueChanged, AddressOf numConG_ValueChanged
        RemoveHandler numConrastB.ValueChanged, AddressOf numConB_ValueChanged
        RemoveHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        RemoveHandler btnEffect1.Click, AddressOf btnEffect_Click
        '***** Sub P in P window *****'
        RemoveHandler numBrightness2.ValueChanged, AddressOf numBri_ValueChanged
        RemoveHandler numContrastR2.ValueChanged, AddressOf numConR_ValueChanged
        RemoveHandler numContrastG2.ValueChanged, AddressOf numConG_ValueChanged
        RemoveHandler numContrastB2.ValueChanged, AddressOf numConB_ValueChanged
        RemoveHandler numOutputGamma2.ValueChanged, AddressOf numOutputGamma_ValueChanged
        RemoveHandler btnEffect2.Click, AddressOf btnEffect_Click
    End Sub

    '--------------------------------------------------------------------------
    'Set EventHandler
    '
    'Args   : None
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub SetEventHandler()
        ' Detaching first keeps this call from subscribing a second handler when it runs more than
        ' once, since RemoveHandler on an unsubscribed handler does nothing.
        RemoveEventHandler()
        '***** Main P in P window *****'
        AddHandler numBrightness1.ValueChanged, AddressOf numBri_ValueChanged
        AddHandler numContrastR1.ValueChanged, AddressOf numConR_ValueChanged
        AddHandler numConrastG.ValueChanged, AddressOf numConG_ValueChanged
        AddHandler numConrastB.ValueChanged, AddressOf numConB_ValueChanged
        AddHandler numOutputGamma1.ValueChanged, AddressOf numOutputGamma_ValueChanged
        AddHandler btnEffect1.Click, AddressOf btnEffect_Click
        '***** Sub P in P window *****'
        AddHandler numBrightness2.ValueChanged, AddressOf numBri_ValueChanged
        AddHandler numContrastR2.ValueChanged, AddressOf numConR_ValueChanged
        AddHandler numContrastG2.ValueChanged, AddressOf numConG_ValueChanged
        AddHandler numContrastB2.ValueChanged, AddressOf numConB_ValueChanged
        AddHandler numOutputGamma2.ValueChanged, AddressOf numOutputGamma_ValueChanged
        AddHandler btnEffect2.Click, AddressOf btnEffect_Click
    End Sub

    '--------------------------------------------------------------------------
    'Set Brightness
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub numBri_ValueChanged(sender As Object, e As EventArgs)
        Try
            '------found where the numeric included------'
            Dim numCurrent As NumericUpDown = DirectCast(sender, NumericUpDown)
            ' The Tag is both the channel sent in the command and the window used to pick related
            ' controls; it must be 1 or 2.
            Dim Ch As Integer = numCurrent.Tag
            '------send message------'
            numCurrent.Enabled = False
            ' The control stays disabled while the command is sent, so the operator cannot change
            ' it again before the reply arrives.
            SOBSend(Ch, numCurrent)
            numCurrent.Enabled = True
            ' Focus is returned here because disabling the control moves focus away from it.
            numCurrent.Focus()
        Catch ex As Exception

        End Try
    End Sub
    '--------------------------------------------------------------------------
    'Set Contrast R
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub numConR_ValueChanged(sender As Object, e As EventArgs)
        Try
            '------found where the numeric included------'
            Dim numCurrent As NumericUpDown = DirectCast(sender, NumericUpDown)
            Dim Ch As Integer = numCurrent.Tag
            '------send message------'
            numCurrent.Enabled = False
            '######Set related contrast control######'
            Dim numConG As NumericUpDown
            Dim numConB As NumericUpDown
            ' SOC always carries all three contrast values, so the other two are taken from the
            ' same window as the changed control.
            numConG = IIf(Ch = 1, numConrastG, numContrastG2)
            numConB = IIf(Ch = 1, numConrastB, numContrastB2)
            SOCSend(Ch, numCurrent, numConG, numConB)
            numCurrent.Enabled = True
            numCurrent.Focus()
        Catch ex As Exception
            'Ignore
        End Try
    End Sub

    '--------------------------------------------------------------------------
    'Set Contrast G
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub numConG_ValueChanged(sender As Object, e As EventArgs)
        Try
            '------found where the numeric included------'
            Dim numCurrent As NumericUpDown = DirectCast(sender, NumericUpDown)
            Dim Ch As Integer = numCurrent.Tag
            '------send message------'
            numCurrent.Enabled = False
            '######Set related contrast control######'
            Dim numConR As NumericUpDown
            Dim numConB As NumericUpDown
            ' Red and blue come from the same window, so the command also resends their current
            ' values along with the new green.
            numConR = IIf(Ch = 1, numContrastR1, numContrastR2)
            numConB = IIf(Ch = 1, numConrastB, numContrastB2)
            SOCSend(Ch, numConR, numCurrent, numConB)
            numCurrent.Enabled = True
            numCurrent.Focus()
        Catch ex As Exception
            'Ignore
        End Try
    End Sub

    '--------------------------------------------------------------------------
    'Set Contrast B
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub numConB_ValueChanged(sender As Object, e As EventArgs)
        Try
            '------found where the numeric included------'
            Dim numCurrent As NumericUpDown = DirectCast(sender, NumericUpDown)
            Dim Ch As Integer = numCurrent.Tag
            '------send message------'
            numCurrent.Enabled = False
            '######Set related contrast control######'
            Dim numConR As NumericUpDown
            Dim numConG As NumericUpDown
            ' Red and green come from the same window, so the command also resends their current
            ' values along with the new blue.
            numConR = IIf(Ch = 1, numContrastR1, numContrastR2)
            numConG = IIf(Ch = 1, numConrastG, numContrastG2)
            SOCSend(Ch, numConR, numConG, numCurrent)
            numCurrent.Enabled = True
            numCurrent.Focus()
        Catch ex As Exception
            'Ignore
        End Try
    End Sub

    '--------------------------------------------------------------------------
    'Set output gamma
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub numOutputGamma_ValueChanged(sender As Object, e As EventArgs)
        Try
            '------found where the numeric included------'
            Dim numCurrent As NumericUpDown = DirectCast(sender, NumericUpDown)
            Dim Ch As Integer = numCurrent.Tag
            '------send message------'
            numCurrent.Enabled = False
            ' SGMSend converts the one-decimal value to tenths, so 2.2 is sent as 22.
            SGMSend(Ch, numCurrent)
            numCurrent.Enabled = True
            numCurrent.Focus()
        Catch ex As Exception

        End Try
    End Sub

    '--------------------------------------------------------------------------
    'Set Effect
    '
    'Args   :   sender  -   An object that raised the event.
    '           e       -   A EventArgs that contains the event data.
    '
    'Return : None
    '--------------------------------------------------------------------------
    Private Sub btnEffect_Click(sender As Object, e As EventArgs)
        '#############################
        '#Message confirm to overwrite
        '#############################
        Select Case MsgBox(My.Resources.STR041, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
            ' Cancel leaves the device and the controls unchanged. Any other answer runs the
            ' reset.
            Case = MsgBoxResult.Cancel
                Exit Sub
            Case Else
                'Do Nothing
        End Select

        '#############################
        '#Init Variable
        '#############################
        Dim btnEffect As Button = DirectCast(sender, Button)
        Dim Ch As Integer = btnEffect.Tag
        '######Set related brightness control######'
        Dim numBri As NumericUpDown
        Dim numConR As NumericUpDown
        Dim numConG As NumericUpDown
        Dim numConB As NumericUpDown
        Dim numGamma As NumericUpDown
        ' IIf evaluates both branches and returns Object; both are existing fields, and the result
        ' is narrowed to NumericUpDown by assignment.
        numBri = IIf(Ch = 1, numBrightness1, numBrightness2)
        numConR = IIf(Ch = 1, numContrastR1, numContrastR2)
        numConG = IIf(Ch = 1, numConrastG, numContrastG2)
        numConB = IIf(Ch = 1, numConrastB, numContrastB2)
        numGamma = IIf(Ch = 1, numOutputGamma1, numOutputGamma2)

        btnEffect.Enabled = False
        ' ODCSend returns an empty string when the device reports an error, so no success message
        ' is shown in that case.
        Dim recvData As String = ODCSend(Ch, numBri, numConR, numConG, numConB, numGamma)
        ' Success is shown only when the reply contains the ODC command name.
        If InStr(recvData, "@ODC") <> 0 Then
            MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
        End If
        btnEffect.Enabled = True
        ' The button is re-enabled before Select, because a disabled button cannot take focus.
        btnEffect.Select()

    End Sub
#End Region

#Region "SOB/SOC/SGM mute Sender"
    '--------------------------------------------------------------------------
    'SET OVER DRIVE BRIGHTNESS (SOB) Sender
    '
    'Args   :   pCh         -   1-2
    '           pnumBri     -   "000"-"120"
    'Ret    :   String      -   command data
    '--------------------------------------------------------------------------
    Private Function SOBSend(ByVal pCh As Integer, ByVal pnumBri As NumericUpDown) As String
        '#############################
        '#Init Variable
        '#############################
        Dim strRtn As String = ""
        '#############################
        '#Send Command
        '#############################
        '@SOB,1,80
        Dim recvData As String = mSendMessage("@SOB," & pCh & "," & pnumBri.Value, True, 3, True, True)
        '#############################
        '# ERR Msg
        '#############################
        If InStr(recvData, "@ERR,1") Then
            ' InStr returns the match position, so any nonzero position counts as an error. The
            ' status message is shown in red for 3000 ms and an empty string is returned.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Return strRtn
        End If

        '#############################
        '# Set return data
        '#############################
        strRtn = recvData

        'Function End
        Return strRtn
    End Function

    '--------------------------------------------------------------------------
    'SET OVER DRIVE CONTRAST (SOC) Sender
    '
    'Args   :   pCh      -   1~2
    '           pnumConR  -   "000"-"200"
    '           pnumConG    -   "000"-"200"
    '           pnumConB    -   "000"-"200"
    'Ret    :   String   -   command data
    '--------------------------------------------------------------------------
    Private Function SOCSend(ByVal pCh As Integer, ByVal pnumConR As NumericUpDown, ByVal pnumConG As NumericUpDown, ByVal pnumConB As NumericUpDown) As String
        '#############################
        '#Init Variable
        '#############################
        Dim strRtn As String = ""
        '#############################
        '#Send Command
        '#############################
        Dim recvData As String = mSendMessage("@SOC," & pCh & "," & pnumConR.Value & "," & pnumConG.Value & "," & pnumConB.Value, True, 3, True, True)
        '#############################
        '# ERR Msg
        '#############################
        If InStr(recvData, "@ERR,1") Then
            ' On an error reply the empty string is returned and the controls keep the values the
            ' operator entered.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Return strRtn
        End If

        '#############################
        '# Set return data
        '#############################
        strRtn = recvData

        'Function End
        Return strRtn
    End Function
    '--------------------------------------------------------------------------
    'SET outPut Gamma
    '
    'Args   :    Ch         -      1~2
    '           numGamma    -      "005"-"100"
    'Ret    :   String      -   command data
    '--------------------------------------------------------------------------
    Private Function SGMSend(ByVal pCh As Integer, ByVal pnumGamma As NumericUpDown) As String
        '#############################
        '#Init Variable
        '#############################
        Dim strRtn As String = ""
        '#############################
        '#Send Command
        '#############################
        Dim recvData As String = mSendMessage("@SGM," & pCh & "," & Convert.ToInt32(pnumGamma.Value * 10), True, 3, True, True)
        '#############################
        '# ERR Msg
        '#############################
        If InStr(recvData, "@ERR,1") Then
            ' On an error reply the empty string is returned and the controls keep the values the
            ' operator entered.
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Return strRtn
        End If

        '#############################
        '# Set return data
        '#############################
        strRtn = recvData

        'Function End
        Return strRtn
    End Function
#End Region

#Region "btn Effect sender/receive"
    '--------------------------------------------------------------------------
    'ODC sender
    '
    'Args   :       pCh     -   1~2Display number(1=P in P Main 2=P in P Sub)
    '               pBri    -   "000"-"120"
    '               pCon_R  -   "000"-"200"
    '               pCon_G  -   "000"-"200"
    '               pCon_B  -   "000"-"200"
    '               pGamma  -   "005"-"100"
    'Ret    :   String       -   command data
    '--------------------------------------------------------------------------
    Private Function ODCSend(ByVal pCh As Integer, pBri As NumericUpDown, ByVal pConR As NumericUpDown, _
                             ByVal pConG As NumericUpDown, ByVal pConB As NumericUpDown, ByVal pGamma As NumericUpDown) As String
        '#############################
        '#Init Variable
        '#############################
        Dim strRtn As String = ""
        ' *** ODC ***
        Dim recvData As String = mSendMessage("@ODC," & pCh, True, 3, True, True)
        ' After an ODC error nothing is reloaded and the handlers stay attached.
        If InStr(recvData, "@ERR,1") Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR076, 3000)
            Return strRtn
        Else
            ' The ODC reply is returned even if a later query fails.
            strRtn = recvData
            ' Handlers stay detached while the reloaded values are written, so they are not resent
            ' as SOB, SOC or SGM commands.
            RemoveEventHandler()
            Try
            '########################
            '#Search and set brightness
            '########################
            '-------send GOB-------'
            recvData = mSendMessage("@GOB", True, 3, True, True)
            ' An empty reply ends the reload at this step, and the controls not yet set keep their
            ' previous values.
            If recvData <> "" Then
                '-------set cur setting value to control-------'
                pBri.Value = Output(pCh - 1).Brightness
                '-------send GOC-------'
                recvData = mSendMessage("@GOC," & pCh, True, 3, True, True)
                If recvData <> "" Then
                    '-------send GGM-------'
                    recvData = mSendMessage("@GGM", True, 3, True, True)
                    If recvData <> "" Then
                        '-------set cur setting value to control-------'
                        pConR.Value = Output(pCh - 1).ContrastR
                        pConG.Value = Output(pCh - 1).ContrastG
                        pConB.Value = Output(pCh - 1).ContrastB
                        ' Gamma is held as an integer in tenths and shown with one decimal, so 22
                        ' becomes 2.2; the control accepts 0.1 to 3.0.
                        pGamma.Value = Output(pCh - 1).Gamma / 10
                    End If
                End If
            End If
            Catch ex As Exception
                'Ignore
            Finally
                ' Handlers are re-attached whether or not the reload completes.
                SetEventHandler()
            End Try
        End If

        'Function End
        Return strRtn
    End Function

#End Region

    Private Sub IXMETOR701AMPPictureAdjustmentPanel_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
End Namespace
