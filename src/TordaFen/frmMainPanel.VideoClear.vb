' Helpers on the main panel form. One finds a tab page by its numbered name, and the other resets
' the video channel indicators for outputs 1 to 4 to gray. The two methods share no state and need
' no call order.
Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans every tab page for the one whose Name is "Tab" followed by pNo; for example, pNo 3
    ''' matches "Tab3". Returns -1 when no page matches. The loop never exits early, so if names
    ''' repeat, the last match wins.
    ''' </summary>
    Private Function GetTabIndex(ByVal pNo As Integer) As Integer
        GetTabIndex = -1
        For i = 0 To TabControl1.TabCount - 1
            If TabControl1.TabPages(i).Name = "Tab" & pNo Then
                GetTabIndex = i
            End If
        Next
    End Function
    ''' <summary>
    ''' Paints gray the boxes for channels 11 to 19 of outputs 1 to 4, along with the OFF boxes for
    ''' outputs 1 to 4.
    ''' </summary>
    Public Sub DisplayVideoClear()
        picVChOFFOut1.BackColor = Color.Gray
        picVCh11Out1.BackColor = Color.Gray
        picVCh12Out1.BackColor = Color.Gray
        picVCh13Out1.BackColor = Color.Gray
        picVCh14Out1.BackColor = Color.Gray
        picVCh15Out1.BackColor = Color.Gray
        picVCh16Out1.BackColor = Color.Gray
        picVCh17Out1.BackColor = Color.Gray
        picVCh18Out1.BackColor = Color.Gray
        picVCh19Out1.BackColor = Color.Gray

        picVChOFFOut1.BackColor = Color.Gray
        ' Each later block repeats the same channel range for the next output.
        picVCh11Out2.BackColor = Color.Gray
        picVCh12Out2.BackColor = Color.Gray
        picVCh13Out2.BackColor = Color.Gray
        picVCh14Out2.BackColor = Color.Gray
        picVCh15Out2.BackColor = Color.Gray
        picVCh16Out2.BackColor = Color.Gray
        picVCh17Out2.BackColor = Color.Gray
        picVCh18Out2.BackColor = Color.Gray
        picVCh19Out2.BackColor = Color.Gray

        picVChOFFOut2.BackColor = Color.Gray
        picVCh11Out3.BackColor = Color.Gray
        picVCh12Out3.BackColor = Color.Gray
        picVCh13Out3.BackColor = Color.Gray
        picVCh14Out3.BackColor = Color.Gray
        picVCh15Out3.BackColor = Color.Gray
        picVCh16Out3.BackColor = Color.Gray
        picVCh17Out3.BackColor = Color.Gray
        picVCh18Out3.BackColor = Color.Gray
        picVCh19Out3.BackColor = Color.Gray

        picVChOFFOut3.BackColor = Color.Gray
        picVCh11Out4.BackColor = Color.Gray
        picVCh12Out4.BackColor = Color.Gray
        picVCh13Out4.BackColor = Color.Gray
        picVCh14Out4.BackColor = Color.Gray
        picVCh15Out4.BackColor = Color.Gray
        picVCh16Out4.BackColor = Color.Gray
        picVCh17Out4.BackColor = Color.Gray
        picVCh18Out4.BackColor = Color.Gray
        picVCh19Out4.BackColor = Color.Gray

        picVChOFFOut4.BackColor = Color.Gray
    End Sub

End Class
End Namespace
