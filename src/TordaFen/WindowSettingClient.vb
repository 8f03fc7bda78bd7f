Namespace TordaFen
    ''' <summary>
    ''' Builds comma-separated text commands that set or query a window's position, size,
    ''' visibility, horizontal flip, stacking priority, input channel, aspect and video output, and
    ''' passes each one to mSendMessage with the same fixed arguments. After sending, each method
    ''' except the priority query checks that the reply echoes the command before returning it. The
    ''' position, size, visibility and flip-setting methods only compare the first four characters
    ''' of the reply with the four-character command code. The remaining checked methods look for
    ''' the whole command text anywhere in the reply. When the check fails, the method shows
    ''' resource STR081 in red on the main panel's status strip and returns an empty string, so
    ''' callers can treat "" as failure.
    ''' </summary>
    Public Class WindowSettingClient

        ''' <summary>
        ''' CInt rounds any fractional part rather than truncating it.
        ''' </summary>
        Public Function SendOutputPosition(windowNumber As Integer, position As XYValueObject) As String
            Return SendOutputPosition(windowNumber, CInt(position.X), CInt(position.Y))
        End Function

        Public Function SendOutputPosition(windowNumber As Integer, positionX As Integer, positionY As Integer) As String
            Dim result As String = ""
            ' Builds a command such as "@SOP,2,100,50" (window, X, Y).
            Dim cmd = "@SOP," & CType(windowNumber, String) & "," & positionX & "," & positionY
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(Strings.Left(receivedMessage, 4), cmd.Substring(0, 4)) = 0 Then
                ' This runs when the reply does not begin with "@SOP". A reply shorter than four
                ' characters, including an empty one, cannot contain the code, so it always lands
                ' here.
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                ' The partial or wrong reply is dropped so that callers see only "" on failure.
                Return result
            End If
            ' Only the prefix is checked, so everything after "@SOP" is passed back unchanged,
            ' whatever values the unit put there.
            result = receivedMessage
            Return result
        End Function

        Public Function SendOutputSize(windowNumber As Integer, size As XYValueObject) As String
            ' CInt rounds halves to the nearest even number, so a size of 2.5 is sent as 2 and 3.5
            ' is sent as 4.
            Return SendOutputSize(windowNumber, CInt(size.X), CInt(size.Y))
        End Function

        Public Function SendOutputSize(windowNumber As Integer, sizeX As Integer, sizeY As Integer) As String
            Dim result As String = ""
            ' For example, window 1 at 1920 by 1080 gives "@SOS,1,1920,1080", and the reply only
            ' has to start with "@SOS".
            Dim cmd = "@SOS," & CType(windowNumber, String) & "," & sizeX & "," & sizeY
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(Strings.Left(receivedMessage, 4), cmd.Substring(0, 4)) = 0 Then
                ' The failure path is the same as in the position command: a status message and an
                ' empty result.
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendVisibleWindow(windowNumber As Integer, isVisibled As Boolean) As String
            Dim result As String = ""
            ' The flag is inverted on the wire: visible sends 0 and hidden sends 1. The flip
            ' command below uses 1 for on.
            Dim vivible As Integer = CType(IIf(isVisibled, 0, 1), Integer)
            ' Hiding window 3 sends "@SWV,3,1", and the reply passes if its first four characters
            ' are "@SWV".
            Dim cmd = "@SWV," & CType(windowNumber, String) & "," & vivible
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(Strings.Left(receivedMessage, 4), cmd.Substring(0, 4)) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function RequestVisibleWindowToUnit() As String
            Dim result As String = ""
            Dim cmd = "@GWV"
            ' The query sends only the code with no window number, and the caller receives the
            ' unit's full reply text to parse.
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(Strings.Left(receivedMessage, 4), cmd.Substring(0, 4)) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendFlipHWindow(windowNumber As Integer, isFliped As Boolean) As String
            Dim result As String = ""
            ' IIf evaluates both branches and returns Object, so CType turns the chosen value back
            ' into an Integer. Flipping window 2 gives "@SOI,2,1".
            Dim flipH As Integer = CType(IIf(isFliped, 1, 0), Integer)
            Dim cmd = "@SOI," & CType(windowNumber, String) & "," & CType(flipH, String)
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(Strings.Left(receivedMessage, 4), cmd.Substring(0, 4)) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function RequestFlipHWindowToUnit() As String
            Dim result As String = ""
            Dim cmd = "@GOI"
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                ' Unlike the setters above, this query passes when "@GOI" appears anywhere in the
                ' reply, not only at its start.
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendWindowPriority(ParamArray windowPriority() As Integer) As String
            Dim result As String = ""
            ' For example, (3, 1, 2) gives "@SPR,3,1,2". An empty call sends "@SPR," with no
            ' values.
            Dim cmd = "@SPR," & String.Join(",", windowPriority.Select(Function(s) s.ToString).ToArray)
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)

            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                ' Here the whole command, values included, must appear in the reply. An echo such
                ' as "@SPR,1,3,2" for a sent "@SPR,3,1,2" is treated as a failure.
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function RequestWindowPriorityToUnit() As String
            Dim result As String = ""
            Dim cmd = "@GPR"
            ' This reply is returned as received, with no echo check and no status message.
            result = mSendMessage(cmd, True, 3, False, True)
            Return result
        End Function

        ''' <summary>
        ''' There is no declared return type, so callers receive the string as Object.
        ''' </summary>
        Public Function SendVideoChannelSelect(windowNumber As Integer, inputVideoChannel As Integer)
            Dim result As String = ""
            ' The order here is channel first, then window, which is the reverse of the other
            ' window commands. For example, channel 2 on window 1 gives "@SSV,2,1".
            Dim cmd As String = "@SSV," & CType(inputVideoChannel, String) & "," & CType(windowNumber, String)
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)
            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                ' With the channel-first order, selecting channel 2 for window 1 succeeds only if
                ' the reply contains "@SSV,2,1" exactly.
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendAudioChannelSelect(windowNumber As Integer, inputAudioChannel As Integer)
            Dim result As String = ""
            ' As with video, the audio channel comes before the window number.
            Dim cmd As String = "@SSA," & CType(inputAudioChannel, String) & "," & CType(windowNumber, String)
            ' The exact command text, for example "@SSA,4,1" for channel 4 on window 1, must
            ' appear in the reply to pass.
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)
            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendOutputAspect(windowNumber As Integer, outputAspect As Integer)
            Dim result As String = ""
            ' Window 1 with aspect value 2 gives "@SUM,1,2". Only a reply containing that exact
            ' text is accepted.
            Dim cmd As String = "@SUM," & CType(windowNumber, String) & "," & CType(outputAspect, String)
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)
            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function SendVideoOutput(windowNumber As Integer, videoOutput As Integer)
            Dim result As String = ""
            ' Window and output value follow the usual window-first order, so window 2 with value
            ' 1 gives "@SBO,2,1".
            Dim cmd As String = "@SBO," & CType(windowNumber, String) & "," & CType(videoOutput, String)
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)
            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            result = receivedMessage
            Return result
        End Function

        Public Function RequestVideoOutputToUnit()
            Dim result As String = ""
            Dim cmd As String = "@GBO"
            ' The query is checked for "@GBO" anywhere in the reply, in the same way as the flip
            ' query.
            Dim receivedMessage As String = mSendMessage(cmd, True, 3, False, True)
            'NULL出力対応
            If InStr(receivedMessage, cmd) = 0 Then
                frmMainPanel.ToolStripStatusMsg(Color.Red, My.Resources.STR081, 3000)
                Return result
            End If
            ' On success the full reply is returned unsplit, so reading the individual output
            ' settings out of it is left to the caller.
            result = receivedMessage
            Return result
        End Function


    End Class
End Namespace
