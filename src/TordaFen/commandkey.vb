' A user control with one command button and a status indicator. When the button is clicked and
' neither the demo flag nor the timeout flag is set, it sends a command message and reads the
' reply. DisplayCommandStatus shows or hides the indicator and then calls LoadNameCommand. That
' call rebuilds the button caption from the global toggle state, so a status update also brings
' the caption up to date.
Namespace TordaFen
Public Class CommandKey
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnCmd1_Click(sender As Object, e As EventArgs) Handles btnCmd1.Click
        Dim stMsg As String

        ' In demo mode or during a timeout, a click does nothing.
        If stDemoFlag Then Exit Sub
        If gTimeOutFlag Then Exit Sub
        ' When toggle 0 is in mode 1, its status chooses between two resource strings. Any other
        ' mode gives an empty string, which the length check below leaves unwrapped.
        Select Case gToggle(0)
            Case 1
                If gToggleStatus(0) = 0 Then
                    stMsg = My.Resources.STR_PLANE_A
                Else
                    stMsg = My.Resources.STR_PLANE_B
                End If
            Case Else
                stMsg = ""
        End Select
        If Len(stMsg) Then stMsg = "(" + stMsg + ")"
        ' The reply is read straight after the message is sent.
        mSendMessage("@EXC,A", False, 3, False, True)
        mRecvMessage()
    End Sub

    Public Sub DisplayCommandStatus(pCommandNo As Integer, pStatus As Integer)
        Dim pict As PictureBox
        Dim param As Integer
        pict = Nothing
        ' Only command number 0 is mapped to an indicator picture.
        Select Case pCommandNo
            Case 0
                pict = picCmd1
                param = gToggle(0)
        End Select


        ' A status of 1 shows the indicator, and any other value hides it.
        If pStatus = 1 Then
            pict.Visible = True
        Else
            pict.Visible = False
        End If
        pict.Refresh()
        Call LoadNameCommand()
    End Sub

    Public Sub LoadNameCommand()
        ' Mode 1 with status 0, and every other mode, use name entries 21 and 22. Mode 1 with a
        ' nonzero status uses entries 67 and 68. Each caption puts its two entries on separate
        ' lines.
        Select Case gToggle(0)
            Case 1
                If gToggleStatus(0) = 0 Then
                    btnCmd1.Text = stName(21) + vbCrLf + stName(22)
                Else
                    btnCmd1.Text = stName(67) + vbCrLf + stName(68)
                End If
            Case Else
                btnCmd1.Text = stName(21) + vbCrLf + stName(22)
        End Select
    End Sub


End Class

End Namespace
