' Shows one channel's image adjustments from the connected unit and sends edits back to it:
' sharpness, brightness, red/green/blue contrast, hue, saturation and setup level. Loading first
' runs a chain of query commands through mSendMessage. It then detaches the box handlers, copies
' gVideoInput.VideoInput(ChannelIndex) into the numeric boxes and reattaches the handlers, so
' filling the boxes sends nothing. After that, each box's ValueChanged builds one set command from
' ChannelNumber and the current values, and a red status message appears when the reply lacks the
' command text. The default button asks for confirmation, sends a reset command for the channel
' and reloads.
Imports System.ComponentModel

Namespace TordaFen
Public Class PanelImageEffect
    ''' <summary>
    ''' One-based channel number; the default of 1 makes ChannelIndex 0.
    ''' </summary>
    Dim _ChannelNumber As Integer = 1
    ''' <summary>
    ''' Handlers are kept as fields so AddHandler and RemoveHandler get the same delegate instance;
    ''' writing a fresh lambda in RemoveHandler would create a different delegate and detach
    ''' nothing.
    ''' </summary>
    Dim LostFocusToNumericUpDownEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            LostFocusToNumericUpDown(CType(sender, NumericUpDown))
        End Sub
    Dim SendBRIVIRIOCommandSetInputSharpnessToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetInputSharpnessToUnit()
        End Sub
    Dim SendBRIVIRIOCommandSetInputBrightnessToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetInputBrightnessToUnit()
        End Sub
    Dim SelectAllToActiveControlEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SelectAllToActiveControl(sender)
        End Sub
    Dim SendBRIVIRIOCommandSetInputContrastToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetInputContrastToUnit()
        End Sub
    Dim SendBRIVIRIOCommandSetInputHueToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetInputHueToUnit()
        End Sub
    Dim SendBRIVIRIOCommandSetSaturationToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            SendBRIVIRIOCommandSetSaturationToUnit()
        End Sub
    ''' <summary>
    ''' The type check guards the casts, because only a NumericUpDown can be disabled and passed on
    ''' here. The box takes no input while mDecimal5 and the send run, and focus is restored because
    ''' disabling the box lets focus leave it.
    ''' </summary>
    Dim SendBRIVIRIOCommandSetSetupLevelToUnitEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            If TypeOf sender Is NumericUpDown Then
                With CType(sender, NumericUpDown)
                    .Enabled = False
                    Call mDecimal5(CType(sender, NumericUpDown))
                    Call SendBRIVIRIOCommandSetSetupLevelToUnit()
                    .Enabled = True
                    .Focus()
                End With
            End If
        End Sub
    Dim ApplyDefaultColorEvent As EventHandler =
        Sub(sender As Object, e As EventArgs)
            ApplyDefaultColor()
        End Sub

    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Property ChannelNumber() As Integer
        Get
            Return _ChannelNumber
        End Get
        Set(ByVal value As Integer)
            _ChannelNumber = value
        End Set
    End Property
    ''' <summary>
    ''' Zero-based index into gVideoInput.VideoInput; channel 3 gives index 2.
    ''' </summary>
    Private ReadOnly Property ChannelIndex() As Integer
        Get
            Return ChannelNumber - 1
        End Get
    End Property
    ''' <summary>
    ''' Switching channel always reloads, which queries the unit again before any box shows the new
    ''' channel.
    ''' </summary>
    Public Sub ChangeChannelNumber(ByVal targetChannelNumber As Integer)
        ChannelNumber = targetChannelNumber
        UpdateDisplay()
    End Sub
    ''' <summary>
    ''' UpdateDisplay and LoadDisplayData take the same path through LoadImageEffect.
    ''' </summary>
    Public Sub UpdateDisplay()
        LoadImageEffect()
    End Sub
    Public Sub LoadDisplayData()
        LoadImageEffect()
    End Sub
    Private Sub PanelImageEffect_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' The order matters: query, detach, fill, attach. If the boxes were filled with handlers
    ''' attached, each Value assignment would raise ValueChanged and send a set command back to the
    ''' unit.
    ''' </summary>
    Private Sub LoadImageEffect()
        GetVideoInputCommand()
        RemoveEventHandlerToImageEffectControls()
        LoadDisplayDataImageEffectControls()
        AddEventHandlerToImageEffectControls()
    End Sub
    ''' <summary>
    ''' Assigning a Value outside a box's Minimum..Maximum throws ArgumentOutOfRangeException, so
    ''' the stored values must fit the ranges set on the controls.
    ''' </summary>
    Private Sub LoadDisplayDataImageEffectControls()
        With gVideoInput.VideoInput(ChannelIndex)
            numSharpness1.Value = .Sharpness
            numBright1.Value = .Britness
            numContRed1.Value = .ContrastRed
            numContGreen1.Value = .ContrastGreen
            numContBlue1.Value = .ContrastBlue
            numHue1.Value = .Hue
            numSat1.Value = .Saturation
            ' SetupLevel is held at twice the shown value; SendBRIVIRIOCommandSetSetupLevelToUnit
            ' doubles it back. A stored 15 shows as 7.5 and is sent again as Fix(7.5 * 2) = 15.
            numSetup1.Value = .SetupLevel / 2
        End With
    End Sub
    Private Sub GetVideoInputCommand()

        If mSendMessage("@GIN", True, 3, False, True) <> "" Then
            With gVideoInput
                Dim count As Integer
                ' Brightness is queried once per input on 701AMP and S-series units, and with the
                ' single @GBR command on the others.
                Select Case stMachineType
                    Case IXMETOR_701AMP
                        For count = 0 To stInputMax - 1
                            ' Because & binds looser than +, count + 1 is added first, so inputs
                            ' are sent one-based: with stInputMax = 4 this sends @GIB,1 through
                            ' @GIB,4.
                            If mSendMessage("@GIB," & count + 1, True, 3, False, True) = "" Then Exit Sub
                        Next
                    Case Else
                        If IsIXMETOR_SSeries() Then
                            For count = 0 To stInputMax - 1
                                If mSendMessage("@GIB," & count + 1, True, 3, False, True) = "" Then Exit Sub
                            Next
                        Else
                            If mSendMessage("@GBR", True, 3, False, True) = "" Then Exit Sub
                        End If
                End Select
                ' Contrast is always queried per input; only the command name differs by unit
                ' type.
                Select Case stMachineType
                    Case IXMETOR_701AMP
                        For count = 0 To stInputMax - 1
                            If mSendMessage("@GIC," & count + 1, True, 3, False, True) = "" Then Exit Sub
                        Next
                    Case Else
                        If IsIXMETOR_SSeries() Then
                            For count = 0 To stInputMax - 1
                                If mSendMessage("@GIC," & count + 1, True, 3, False, True) = "" Then Exit Sub
                            Next
                        Else
                            For count = 0 To stInputMax - 1
                                If mSendMessage("@GCO," & count + 1, True, 3, False, True) = "" Then Exit Sub
                            Next
                        End If
                End Select
                If mSendMessage("@GHU", True, 3, False, True) = "" Then Exit Sub
                If mSendMessage("@GST", True, 3, False, True) = "" Then Exit Sub
                If mSendMessage("@GSU", True, 3, False, True) = "" Then Exit Sub
                ' @GFL pairs with the @SFL command used to set sharpness.
                If mSendMessage("@GFL", True, 3, False, True) = "" Then Exit Sub
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removing first keeps repeated loads from stacking duplicate handlers, since each AddHandler
    ''' adds another invocation. The three contrast boxes share one handler that sends all three
    ''' values together.
    ''' </summary>
    Private Sub AddEventHandlerToImageEffectControls()
        RemoveEventHandlerToImageEffectControls()
        AddHandler numSharpness1.ValueChanged, SendBRIVIRIOCommandSetInputSharpnessToUnitEvent
        AddHandler numSharpness1.Enter, SelectAllToActiveControlEvent
        AddHandler numSharpness1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numBright1.ValueChanged, SendBRIVIRIOCommandSetInputBrightnessToUnitEvent
        AddHandler numBright1.Enter, SelectAllToActiveControlEvent
        AddHandler numBright1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numContRed1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        AddHandler numContRed1.Enter, SelectAllToActiveControlEvent
        AddHandler numContRed1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numContGreen1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        AddHandler numContGreen1.Enter, SelectAllToActiveControlEvent
        AddHandler numContGreen1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numContBlue1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        AddHandler numContBlue1.Enter, SelectAllToActiveControlEvent
        AddHandler numContBlue1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numHue1.ValueChanged, SendBRIVIRIOCommandSetInputHueToUnitEvent
        AddHandler numHue1.Enter, SelectAllToActiveControlEvent
        AddHandler numHue1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numSat1.ValueChanged, SendBRIVIRIOCommandSetSaturationToUnitEvent
        AddHandler numSat1.Enter, SelectAllToActiveControlEvent
        AddHandler numSat1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler numSetup1.ValueChanged, SendBRIVIRIOCommandSetSetupLevelToUnitEvent
        AddHandler numSetup1.Enter, SelectAllToActiveControlEvent
        AddHandler numSetup1.LostFocus, LostFocusToNumericUpDownEvent
        AddHandler btn1.Click, ApplyDefaultColorEvent
    End Sub
    ''' <summary>
    ''' Removing a handler that is not attached has no effect, so this is harmless before the first
    ''' AddEventHandlerToImageEffectControls call.
    ''' </summary>
    Private Sub RemoveEventHandlerToImageEffectControls()

        RemoveHandler numSharpness1.ValueChanged, SendBRIVIRIOCommandSetInputSharpnessToUnitEvent
        RemoveHandler numSharpness1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numSharpness1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numBright1.ValueChanged, SendBRIVIRIOCommandSetInputBrightnessToUnitEvent
        RemoveHandler numBright1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numBright1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numContRed1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        RemoveHandler numContRed1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numContRed1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numContGreen1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        RemoveHandler numContGreen1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numContGreen1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numContBlue1.ValueChanged, SendBRIVIRIOCommandSetInputContrastToUnitEvent
        RemoveHandler numContBlue1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numContBlue1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numHue1.ValueChanged, SendBRIVIRIOCommandSetInputHueToUnitEvent
        RemoveHandler numHue1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numHue1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numSat1.ValueChanged, SendBRIVIRIOCommandSetSaturationToUnitEvent
        RemoveHandler numSat1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numSat1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler numSetup1.ValueChanged, SendBRIVIRIOCommandSetSetupLevelToUnitEvent
        RemoveHandler numSetup1.Enter, SelectAllToActiveControlEvent
        RemoveHandler numSetup1.LostFocus, LostFocusToNumericUpDownEvent

        RemoveHandler btn1.Click, ApplyDefaultColorEvent

    End Sub
    ''' <summary>
    ''' Relies on the second child of the entered control being a TextBox; the cast throws if it is
    ''' not.
    ''' </summary>
    Private Sub SelectAllToActiveControl(sender As Object)
        CType(CType(sender, Control).Controls(1), TextBox).SelectAll()
    End Sub
    Sub LostFocusToNumericUpDown(ByRef pNumericUpDown As NumericUpDown)
        If pNumericUpDown Is Nothing Then Exit Sub
        ' Text that cannot be read as a number is replaced by the last accepted Value, and the number
        ' shown is taken, as Mono's box may leave it uncommitted.
        mNumericUpDownLostFocus(pNumericUpDown)
    End Sub
    ''' <summary>
    ''' Returns the reply when it contains the sent command, and an empty string otherwise; the
    ''' ValueChanged handler ignores the result.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetInputSharpnessToUnit()
        Dim buffRet = String.Empty
        ' Channel 2 with sharpness 5 gives "@SFL,2,5".
        Dim pCommand = "@SFL," & ChannelNumber & "," & numSharpness1.Value
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)
        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If
        Return buffRet
    End Function

    Private Function SendBRIVIRIOCommandSetInputBrightnessToUnit()
        Dim buffRet = String.Empty
        Dim pCommand = String.Empty
        Dim mReturnValue As String

        ' Or evaluates both sides, so IsIXMETOR_SSeries runs even on a 701AMP unit.
        If stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
            pCommand = "@SIB," & ChannelNumber & "," & numBright1.Value
        Else
            pCommand = "@SBR," & ChannelNumber & "," & numBright1.Value
        End If
        mReturnValue = mSendMessage(pCommand, True, 3, False, True)

        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If

        Return buffRet
    End Function

    ''' <summary>
    ''' Red, green and blue always go out together, so changing any one box resends all three
    ''' current values.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetInputContrastToUnit() As String
        Dim buffRet = String.Empty
        Dim pCommand = String.Empty

        If stMachineType = IXMETOR_701AMP Or IsIXMETOR_SSeries() Then
            ' Channel 1 with 100/90/80 gives "@SIC,1,100,90,80".
            pCommand = "@SIC," & ChannelNumber & "," & numContRed1.Value & "," & numContGreen1.Value & "," & numContBlue1.Value
        Else
            pCommand = "@SCO," & ChannelNumber & "," & numContRed1.Value & "," & numContGreen1.Value & "," & numContBlue1.Value
        End If
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)

        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If

        Return buffRet
    End Function


    ''' <summary>
    ''' Hue follows the same send-and-check path as sharpness, with no per-unit variant.
    ''' </summary>
    Private Function SendBRIVIRIOCommandSetInputHueToUnit()
        Dim buffRet = String.Empty
        Dim pCommand = "@SHU," & ChannelNumber & "," & numHue1.Value
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)

        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If

        Return buffRet
    End Function

    Private Function SendBRIVIRIOCommandSetSaturationToUnit() As String
        Dim buffRet = String.Empty
        Dim pCommand = "@SST," & ChannelNumber & "," & numSat1.Value
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)

        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If

        Return buffRet
    End Function

    Private Function SendBRIVIRIOCommandSetSetupLevelToUnit()
        Dim buffRet = ""
        ' Fix truncates toward zero, so a shown value of 7.55 is sent as Fix(15.1) = 15.
        Dim pCommand = "@SSU," & ChannelNumber & "," & Fix(numSetup1.Value * 2)
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)

        'Return value check 
        'Add  for RS232 com support. RS232 do not return feedback string.
        If InStr(mReturnValue, pCommand) = 0 Then
            frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, cStatusStripWaitTime3000)
        Else
            buffRet = mReturnValue
        End If

        Return buffRet
    End Function

    ''' <summary>
    ''' Cancel leaves the unit untouched. Otherwise the reset is sent, the unit is queried and the
    ''' boxes are refilled, which keeps the boxes from showing values from before the reset.
    ''' </summary>
    Private Sub ApplyDefaultColor()
        If MsgBox(My.Resources.STR041,
                  vbQuestion + vbOKCancel) = vbCancel Then
            Exit Sub
        End If
        SendBRIVIRIOCommandApplyDefaultColorToUnit()
        GetVideoInputCommand()
        LoadImageEffect()
    End Sub
    ''' <summary>
    ''' The reply is returned unchecked, and ApplyDefaultColor does not use it.
    ''' </summary>
    Private Function SendBRIVIRIOCommandApplyDefaultColorToUnit() As String
        Dim buffRet As String
        Dim pCommand = "@IDC," & ChannelNumber
        Dim mReturnValue As String = mSendMessage(pCommand, True, 3, False, True)

        buffRet = mReturnValue

        Return buffRet
    End Function

End Class
End Namespace
