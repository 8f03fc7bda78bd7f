' Reads and sets the video settings shown on this form. GetEdidCommand sends a fixed series of
' read commands and stops at the first empty reply. Each combo handler sends one set command for
' channel 1, but only once LoadFlag is 2, so values placed in the combos during loading send
' nothing. SetSpeakerPosition copies one input's stored speaker positions into eleven check boxes.
Namespace TordaFen
Partial Public Class frmVideoEdid
    Inherits System.Windows.Forms.Form

    Private Function GetEdidCommand() As Boolean
        Dim reply As String
        Dim inputIndex As Integer
        Dim returnCode As Boolean = False

        reply = mSendMessage("@GED", True, 3, False, True)
        If reply = "" Then Return returnCode
        reply = mSendMessage("@GVF", True, 3, False, True)
        If reply = "" Then Return returnCode
        reply = mSendMessage("@GHF", True, 3, False, True)
        If reply = "" Then Return returnCode
        reply = mSendMessage("@GDI", True, 3, False, True)
        If reply = "" Then Return returnCode

        Dim lcVideoCount As Integer = 5
        If stMachineType = TELVATO Then lcVideoCount = 8

        For inputIndex = 0 To lcVideoCount - 1
            reply = mSendMessage("@GAF," & inputIndex + 1, True, 3, False, True)
            If reply = "" Then Return returnCode
        Next inputIndex

        For inputIndex = 0 To lcVideoCount - 1
            reply = mSendMessage("@GSP," & inputIndex + 1, True, 3, False, True)
            If reply = "" Then Return returnCode
        Next inputIndex

        Return True
    End Function

    ''' <summary>
    ''' OK does not close the dialog until LoadFlag reaches 2.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Function SEDSend(ByVal pCh As Integer, ByVal pValue As Integer)
        Dim returnValue, resultValue As String

        returnValue = ""
        resultValue = mSendMessage("@SED," & pCh & "," & wEdidNo(pValue), True, 3, False, True)
        If InStr(resultValue, "@SED") = 0 Then
            MsgBox(My.Resources.Resources.STR004, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        Else
            returnValue = resultValue
        End If
        Return returnValue
    End Function

    Private Sub cmbEDID1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEDID1.SelectedIndexChanged
        Dim resultValue As String

        ' LoadFlag must be 2 so that filling the combo during loading does not send @SED.
        If LoadFlag <> 2 Then Exit Sub

        With cmbEDID1
            ' The combo stays disabled for the whole send, so no further selection change can
            ' start another one; focus is then returned to it.
            .Enabled = False
            resultValue = Me.SEDSend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' Returns the reply, or an empty string when there was none. Unlike SEDSend, a failure shows
    ''' no message.
    ''' </summary>
    Function SVFSend(ByVal pCh As Integer, ByVal pValue As Integer)
        Dim returnValue, resultValue As String

        returnValue = ""
        resultValue = mSendMessage("@SVF," & pCh & "," & pValue, True, 3, False, True)
        If resultValue = "" Then Return returnValue
        returnValue = resultValue
        Return returnValue
    End Function

    Private Sub cmbPC1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPC1.SelectedIndexChanged
        Dim resultValue As String

        If LoadFlag <> 2 Then Exit Sub

        With cmbPC1
            .Enabled = False
            resultValue = SVFSend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Function SHFSend(ByVal pCh As Integer, ByVal pValue As Integer)
        Dim returnValue, resultValue As String

        returnValue = ""
        resultValue = mSendMessage("@SHF," & pCh & "," & pValue, True, 3, False, True)
        If resultValue = "" Then Return returnValue
        returnValue = resultValue
        Return returnValue
    End Function

    Private Sub cmbAV1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAV1.SelectedIndexChanged
        Dim resultValue As String

        If LoadFlag <> 2 Then Exit Sub

        With cmbAV1
            .Enabled = False
            resultValue = SHFSend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    Function SDISend(ByVal pCh As Integer, ByVal pValue As Integer)
        Dim returnValue, resultValue As String

        returnValue = ""
        resultValue = mSendMessage("@SDI," & pCh & "," & pValue, True, 3, False, True)
        If resultValue = "" Then Return returnValue
        returnValue = resultValue
        Return returnValue
    End Function

    Private Sub cmbDeepColor1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDeepColor1.SelectedIndexChanged
        Dim resultValue As String

        If LoadFlag <> 2 Then Exit Sub

        With cmbDeepColor1
            .Enabled = False
            resultValue = SDISend(1, .SelectedIndex)
            .Enabled = True
            .Select()
        End With
    End Sub

    ''' <summary>
    ''' pCh is 1-based, so input 1 reads VideoInput(0). All eleven boxes are cleared first, then the
    ''' box whose index equals each stored position is checked; for example, a count of 2 with
    ''' positions 0 and 3 checks pChk0 and pChk3. A stored position outside 0 to 10 raises an
    ''' index-out-of-range error.
    ''' </summary>
    Public Sub SetSpeakerPosition(ByVal pCh As Integer, ByVal pChk0 As System.Windows.Forms.CheckBox, ByVal pChk1 As System.Windows.Forms.CheckBox, ByVal pChk2 As System.Windows.Forms.CheckBox, ByVal pChk3 As System.Windows.Forms.CheckBox, ByVal pChk4 As System.Windows.Forms.CheckBox, ByVal pChk5 As System.Windows.Forms.CheckBox, ByVal pChk6 As System.Windows.Forms.CheckBox, ByVal pChk7 As System.Windows.Forms.CheckBox, ByVal pChk8 As System.Windows.Forms.CheckBox, ByVal pChk9 As System.Windows.Forms.CheckBox, ByVal pChk10 As System.Windows.Forms.CheckBox)
        Dim i As Integer
        Dim chk(10) As System.Windows.Forms.CheckBox

        chk(0) = pChk0
        chk(1) = pChk1
        chk(2) = pChk2
        chk(3) = pChk3
        chk(4) = pChk4
        chk(5) = pChk5
        chk(6) = pChk6
        chk(7) = pChk7
        chk(8) = pChk8
        chk(9) = pChk9
        chk(10) = pChk10

        For i = 0 To chk.Count - 1
            chk(i).Checked = False
        Next i

        For i = 0 To gVideoInput.VideoInput(pCh - 1).SpeakerPositionCount - 1
            chk(gVideoInput.VideoInput(pCh - 1).SpeakerPosition(i)).Checked = True
        Next i
    End Sub

End Class
End Namespace
