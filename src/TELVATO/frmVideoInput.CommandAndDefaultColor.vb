' Queries the device for its video input settings and refreshes one channel's on-screen color
' controls from values already stored in gVideoInput. GetVideoInputCommand sends a fixed series of
' query commands through mSendMessage, each with the same arguments, and stops at the first empty
' reply, so a later query is sent only if every earlier one answered. LoadDefaultColor does not
' contact the device; it turns a 1-based channel number into a 0-based slot of
' gVideoInput.VideoInput and copies that slot's brightness, contrast, hue, saturation and setup
' values into the matching numbered controls.
Namespace TELVATO
Partial Public Class frmVideoInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Get VideoInput setting
    ''' </summary>
    Private Sub GetVideoInputCommand()
        Dim stTemp As String
        Dim i As Integer

        ' Only whether each reply is empty is tested here, and stTemp is overwritten by the next
        ' query. An empty reply ends the whole method at once and leaves every remaining query
        ' unsent.
        stTemp = mSendMessage("@GTD", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If

        stTemp = mSendMessage("@GBR", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If
        ' One @GCO query per input, numbered from 1: with stInputMax = 4 the commands are @GCO,1
        ' through @GCO,4. If stInputMax is 0 or less, the loop runs zero times and the method goes
        ' straight to @GHU. An empty reply for any input also skips the later inputs and all
        ' queries after the loop.
        For i = 0 To stInputMax - 1
            stTemp = mSendMessage("@GCO," & CStr(i + 1), True, 3, True)
            If stTemp = "" Then
                Exit Sub
            End If
        Next
        stTemp = mSendMessage("@GHU", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If

        stTemp = mSendMessage("@GST", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If

        stTemp = mSendMessage("@GSU", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If

        stTemp = mSendMessage("@GDT", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If
        stTemp = mSendMessage("@GHE", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If
        stTemp = mSendMessage("@GIQ", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If

        ' The @GAI query is left out for the device5404 machine type. For every other type, an
        ' empty @GAI reply ends the method like the other queries.
        If stMachineType <> enuDevice.device5404 Then
            stTemp = mSendMessage("@GAI", True, 3, True)
            If stTemp = "" Then
                Exit Sub
            End If
        End If

        ' @GID is the last query, so reaching the end means every query that was sent got a
        ' non-empty reply.
        stTemp = mSendMessage("@GID", True, 3, True)
        If stTemp = "" Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' pCh is 1-based: channel 3 reads gVideoInput.VideoInput(2) and writes the controls whose
    ''' names end in 3. Any pCh outside 1 to 9 matches no Case and changes nothing.
    ''' </summary>
    Private Sub LoadDefaultColor(ByVal pCh As Integer)
        Select Case pCh
            Case 1
                numBright1.Value = gVideoInput.VideoInput(0).Britness
                numContRed1.Value = gVideoInput.VideoInput(0).ContrastRed
                numContGreen1.Value = gVideoInput.VideoInput(0).ContrastGreen
                numContBlue1.Value = gVideoInput.VideoInput(0).ContrastBlue
                numHue1.Value = gVideoInput.VideoInput(0).Hue
                numSat1.Value = gVideoInput.VideoInput(0).Saturation
                ' The setup control shows half the stored level. VB's / operator divides as
                ' floating point, so a stored SetupLevel of 15 gives 7.5, not 7, before it is
                ' assigned to the control.
                numSetup1.Value = gVideoInput.VideoInput(0).SetupLevel / 2
            Case 2
                numBright2.Value = gVideoInput.VideoInput(1).Britness
                numContRed2.Value = gVideoInput.VideoInput(1).ContrastRed
                numContGreen2.Value = gVideoInput.VideoInput(1).ContrastGreen
                numContBlue2.Value = gVideoInput.VideoInput(1).ContrastBlue
                numHue2.Value = gVideoInput.VideoInput(1).Hue
                numSat2.Value = gVideoInput.VideoInput(1).Saturation
                numSetup2.Value = gVideoInput.VideoInput(1).SetupLevel / 2
            Case 3
                numBright3.Value = gVideoInput.VideoInput(2).Britness
                ' Visual Basic ignores identifier case, so these capital-N names bind to the
                ' channel 3 controls just as lower-case names would.
                NumContRed3.Value = gVideoInput.VideoInput(2).ContrastRed
                NumContGreen3.Value = gVideoInput.VideoInput(2).ContrastGreen
                NumContBlue3.Value = gVideoInput.VideoInput(2).ContrastBlue
                NumHue3.Value = gVideoInput.VideoInput(2).Hue
                NumSat3.Value = gVideoInput.VideoInput(2).Saturation
                NumSetup3.Value = gVideoInput.VideoInput(2).SetupLevel / 2
            Case 4
                numBright4.Value = gVideoInput.VideoInput(3).Britness
                numContRed4.Value = gVideoInput.VideoInput(3).ContrastRed
                numContGreen4.Value = gVideoInput.VideoInput(3).ContrastGreen
                numContBlue4.Value = gVideoInput.VideoInput(3).ContrastBlue
                numHue4.Value = gVideoInput.VideoInput(3).Hue
                numSat4.Value = gVideoInput.VideoInput(3).Saturation
                numSetup4.Value = gVideoInput.VideoInput(3).SetupLevel / 2
            Case 5
                numBright5.Value = gVideoInput.VideoInput(4).Britness
                numContRed5.Value = gVideoInput.VideoInput(4).ContrastRed
                numContGreen5.Value = gVideoInput.VideoInput(4).ContrastGreen
                numContBlue5.Value = gVideoInput.VideoInput(4).ContrastBlue
                numHue5.Value = gVideoInput.VideoInput(4).Hue
                numSat5.Value = gVideoInput.VideoInput(4).Saturation
                numSetup5.Value = gVideoInput.VideoInput(4).SetupLevel / 2
            Case 6
                numBright6.Value = gVideoInput.VideoInput(5).Britness
                numContRed6.Value = gVideoInput.VideoInput(5).ContrastRed
                numContGreen6.Value = gVideoInput.VideoInput(5).ContrastGreen
                numContBlue6.Value = gVideoInput.VideoInput(5).ContrastBlue
                numHue6.Value = gVideoInput.VideoInput(5).Hue
                numSat6.Value = gVideoInput.VideoInput(5).Saturation
                numSetup6.Value = gVideoInput.VideoInput(5).SetupLevel / 2
            Case 7
                numBright7.Value = gVideoInput.VideoInput(6).Britness
                numContRed7.Value = gVideoInput.VideoInput(6).ContrastRed
                numContGreen7.Value = gVideoInput.VideoInput(6).ContrastGreen
                numContBlue7.Value = gVideoInput.VideoInput(6).ContrastBlue
                numHue7.Value = gVideoInput.VideoInput(6).Hue
                numSat7.Value = gVideoInput.VideoInput(6).Saturation
                numSetup7.Value = gVideoInput.VideoInput(6).SetupLevel / 2
            Case 8
                numBright8.Value = gVideoInput.VideoInput(7).Britness
                numContRed8.Value = gVideoInput.VideoInput(7).ContrastRed
                numContGreen8.Value = gVideoInput.VideoInput(7).ContrastGreen
                numContBlue8.Value = gVideoInput.VideoInput(7).ContrastBlue
                numHue8.Value = gVideoInput.VideoInput(7).Hue
                numSat8.Value = gVideoInput.VideoInput(7).Saturation
                numSetup8.Value = gVideoInput.VideoInput(7).SetupLevel / 2
            Case 9
                numBright9.Value = gVideoInput.VideoInput(8).Britness
                numContRed9.Value = gVideoInput.VideoInput(8).ContrastRed
                numContGreen9.Value = gVideoInput.VideoInput(8).ContrastGreen
                numContBlue9.Value = gVideoInput.VideoInput(8).ContrastBlue
                numHue9.Value = gVideoInput.VideoInput(8).Hue
                numSat9.Value = gVideoInput.VideoInput(8).Saturation
                ' Channel 9 is the highest channel handled here. Each channel's controls are
                ' separate named fields rather than an array, so supporting another input needs
                ' another Case with its own controls.
                numSetup9.Value = gVideoInput.VideoInput(8).SetupLevel / 2
        End Select
    End Sub

End Class
End Namespace
