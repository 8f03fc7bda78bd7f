' Drives nine command slots, numbered 0 to 8, on the main panel. Each slot has an indicator
' picture box and a button. DisplayCommand shows or hides a slot's indicator from the shared
' gToggle and stCheck arrays. DisplayCommandStatus swaps that indicator between stImageA and
' stImageB, then calls LoadNameCommand, which rebuilds every button caption from stName using
' gToggle and gToggleStatus. A slot number outside 0 to 8 selects no control, so these calls
' change nothing.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The indicator for a slot shows only when its gToggle entry is 1 and its stCheck flag is
    ''' True. The stCheck index is the slot plus 19, so slot 3 reads gToggle(3) and stCheck(22).
    ''' </summary>
    Sub DisplayCommand(pCommandNo As Integer, pStatus As Integer)
        Dim stPictureBox As PictureBox = Nothing
        Dim iToggle As Integer
        Dim bVisible As Boolean
        ' A pCommandNo outside 0 to 8 matches no case, so stPictureBox stays Nothing and the block
        ' below is skipped.
        Select Case pCommandNo
            Case 0
                stPictureBox = picCmd1
                iToggle = gToggle(0)
                bVisible = stCheck(19)
            Case 1
                stPictureBox = picCmd2
                iToggle = gToggle(1)
                bVisible = stCheck(20)
            Case 2
                stPictureBox = picCmd3
                iToggle = gToggle(2)
                bVisible = stCheck(21)
            Case 3
                stPictureBox = picCmd4
                iToggle = gToggle(3)
                bVisible = stCheck(22)
            Case 4
                stPictureBox = picCmd5
                iToggle = gToggle(4)
                bVisible = stCheck(23)
            Case 5
                stPictureBox = picCmd6
                iToggle = gToggle(5)
                bVisible = stCheck(24)
            Case 6
                stPictureBox = picCmd7
                iToggle = gToggle(6)
                bVisible = stCheck(25)
            Case 7
                stPictureBox = picCmd8
                iToggle = gToggle(7)
                bVisible = stCheck(26)
            Case 8
                stPictureBox = picCmd9
                iToggle = gToggle(8)
                bVisible = stCheck(27)


        End Select

        If stPictureBox IsNot Nothing Then
            ' And evaluates both comparisons. Any gToggle value other than 1, or a False check
            ' flag, hides the box.
            If (iToggle = 1 And bVisible = True) Then
                stPictureBox.Visible = True
            Else
                stPictureBox.Visible = False
            End If
            ' Refresh repaints the box at once instead of waiting for the next paint message, so
            ' the change is visible while this handler is still running.
            stPictureBox.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Selects the same picture box per slot as DisplayCommand. A status of 1 shows stImageB, and
    ''' any other value, including 0 or a negative, shows stImageA.
    ''' </summary>
    Sub DisplayCommandStatus(pCommandNo As Integer, pStatus As Integer)
        Dim stPictureBox As PictureBox = Nothing
        Dim iToggle As Integer

        Select Case pCommandNo
            Case 0
                stPictureBox = picCmd1
                iToggle = gToggle(0)
            Case 1
                stPictureBox = picCmd2
                iToggle = gToggle(1)
            Case 2
                stPictureBox = picCmd3
                iToggle = gToggle(2)
            Case 3
                stPictureBox = picCmd4
                iToggle = gToggle(3)
            Case 4
                stPictureBox = picCmd5
                iToggle = gToggle(4)
            Case 5
                stPictureBox = picCmd6
                iToggle = gToggle(5)
            Case 6
                stPictureBox = picCmd7
                iToggle = gToggle(6)
            Case 7
                stPictureBox = picCmd8
                iToggle = gToggle(7)
            Case 8
                stPictureBox = picCmd9
                iToggle = gToggle(8)
        End Select

        If stPictureBox IsNot Nothing Then
            If (pStatus = 1) Then '--- ON
                ' The image is set to Nothing first, so the box never holds the old image when the
                ' new one is assigned.
                stPictureBox.Image = Nothing
                stPictureBox.Image = stImageB
            Else '--- OFF
                stPictureBox.Image = Nothing
                stPictureBox.Image = stImageA
            End If
            stPictureBox.Refresh()
            ' This runs only after a valid slot was updated, and it rewrites the captions of all
            ' nine buttons, not just this one.
            LoadNameCommand()
        End If
    End Sub

    ''' <summary>
    ''' Each caption joins two stName entries with a line break. Slot n normally uses stName(21+2n)
    ''' and stName(22+2n). It switches to stName(67+2n) and stName(68+2n) only when gToggle(n) is 1
    ''' and gToggleStatus(n) is nonzero. For example, slot 4 uses entries 29 and 30 normally and 75
    ''' and 76 when toggled on.
    ''' </summary>
    Sub LoadNameCommand()
        ' A slot whose gToggle is not 1 keeps its default caption, whatever its gToggleStatus
        ' holds.
        If gToggle(0) <> 1 Then
            btnCmd1.Text = stName(21) & vbCrLf & stName(22)
        Else
            ' A toggle slot with status 0 shows the same default text as a non-toggle slot.
            If gToggleStatus(0) = 0 Then
                btnCmd1.Text = stName(21) & vbCrLf & stName(22)
            Else
                btnCmd1.Text = stName(67) & vbCrLf & stName(68)
            End If
        End If


        If gToggle(1) <> 1 Then
            btnCmd2.Text = stName(23) & vbCrLf & stName(24)
        Else
            If gToggleStatus(1) = 0 Then
                btnCmd2.Text = stName(23) & vbCrLf & stName(24)
            Else
                btnCmd2.Text = stName(69) & vbCrLf & stName(70)
            End If
        End If


        If gToggle(2) <> 1 Then
            btnCmd3.Text = stName(25) & vbCrLf & stName(26)
        Else
            If gToggleStatus(2) = 0 Then
                btnCmd3.Text = stName(25) & vbCrLf & stName(26)
            Else
                btnCmd3.Text = stName(71) & vbCrLf & stName(72)
            End If
        End If

        If gToggle(3) <> 1 Then
            btnCmd4.Text = stName(27) & vbCrLf & stName(28)
        Else
            If gToggleStatus(3) = 0 Then
                btnCmd4.Text = stName(27) & vbCrLf & stName(28)
            Else
                btnCmd4.Text = stName(73) & vbCrLf & stName(74)
            End If
        End If

        If gToggle(4) <> 1 Then
            btnCmd5.Text = stName(29) & vbCrLf & stName(30)
        Else
            If gToggleStatus(4) = 0 Then
                btnCmd5.Text = stName(29) & vbCrLf & stName(30)
            Else
                btnCmd5.Text = stName(75) & vbCrLf & stName(76)
            End If
        End If

        If gToggle(5) <> 1 Then
            btnCmd6.Text = stName(31) & vbCrLf & stName(32)
        Else
            If gToggleStatus(5) = 0 Then
                btnCmd6.Text = stName(31) & vbCrLf & stName(32)
            Else
                btnCmd6.Text = stName(77) & vbCrLf & stName(78)
            End If
        End If

        If gToggle(6) <> 1 Then
            btnCmd7.Text = stName(33) & vbCrLf & stName(34)
        Else
            If gToggleStatus(6) = 0 Then
                btnCmd7.Text = stName(33) & vbCrLf & stName(34)
            Else
                btnCmd7.Text = stName(79) & vbCrLf & stName(80)
            End If
        End If

        If gToggle(7) <> 1 Then
            btnCmd8.Text = stName(35) & vbCrLf & stName(36)
        Else
            If gToggleStatus(7) = 0 Then
                btnCmd8.Text = stName(35) & vbCrLf & stName(36)
            Else
                btnCmd8.Text = stName(81) & vbCrLf & stName(82)
            End If
        End If

        ' Slot 8 is the last one: entries 37 and 38 by default, and 83 and 84 when its toggle
        ' status is on.
        If gToggle(8) <> 1 Then
            btnCmd9.Text = stName(37) & vbCrLf & stName(38)
        Else
            If gToggleStatus(8) = 0 Then
                btnCmd9.Text = stName(37) & vbCrLf & stName(38)
            Else
                btnCmd9.Text = stName(83) & vbCrLf & stName(84)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Joins two name halves. If pVideoAudio is 0, they run together on one line, so "A" and "B"
    ''' give "AB". Any other value puts pDown on a second line after vbCrLf. pCh does not affect the
    ''' result.
    ''' </summary>
    Function VideoAudioSetName(pUp As String, pDown As String, pVideoAudio As Integer, pCh As Integer) As String
        If pVideoAudio = 0 Then
            ' Assigning to the function name sets the value returned when the function ends.
            VideoAudioSetName = pUp & pDown
        Else
            VideoAudioSetName = pUp & vbCrLf & pDown
        End If
    End Function

End Class
End Namespace
