' Builds the bitmap selection lists, draws a sector-usage diagram and queries the device for
' bitmap data, all through shared arrays: GBDCount gives the slot count, GBVSecter decides which
' slots are listed or queried, and GBDSecter sizes the drawn bands. GetBitmapCommand sends @GBD
' and @GBV first and only then reads GBVSecter, so the two list builders and DrawMem show whatever
' those arrays hold at the time they are called.
Imports System
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports System.IO.Ports
Namespace TELVATO
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Item 0 is always the "off" entry, and wBitmapNo maps each combo index to a 1-based bitmap
    ''' number, with 0 meaning off. Example: GBVSecter = {0,5,3} gives the items off, "BMP 2" and
    ''' "BMP 3", and wBitmapNo = {0,2,3}.
    ''' </summary>
    Private Sub SetCmbBitmap(ByVal pCombobox As ComboBox)
        Dim iCnt As Integer
        Dim wseq As Integer
        pCombobox.Items.Clear()
        pCombobox.Items.Add(My.Resources.STR_OFF_LM)
        wBitmapNo(0) = 0
        ' iCnt starts at 0, so after this step the first listed bitmap lands at index 1, matching
        ' its combo item.
        iCnt = iCnt + 1
        For wseq = 0 To GBDCount - 1
            If GBVSecter(wseq) <> 0 Then
                pCombobox.Items.Add(My.Resources.STR_BMP & " " & wseq + 1)
                wBitmapNo(iCnt) = wseq + 1
                iCnt = iCnt + 1
            End If
        Next wseq
    End Sub

    ''' <summary>
    ''' Stacks one band per slot with nonzero GBDSecter from the top down; each sector is SecterMaxY
    ''' pixels tall, and Topmargin totals the sectors already drawn.
    ''' </summary>
    Public Sub DrawMem()
        Dim SplitY1 As Integer
        Dim X1, Y1, MaxY As Integer
        Dim pX, pY1, pY2, SecterMaxY As Integer
        Dim TextX, TextY As Integer
        Dim PenBlack As Pen
        Dim Rsize As SizeF
        Dim bmpTemp As Bitmap
        Dim Gr As Graphics
        Dim RFont As Font
        Dim RStringFormat As StringFormat
        Dim wStr0 As String
        Dim Topmargin As Integer = 0
        X1 = 0
        bmpTemp = New Bitmap(picBlockImage.Width + 2, picBlockImage.Height + 2)
        Gr = Graphics.FromImage(bmpTemp)
        PenBlack = New Pen(Color.Black, 1)
        pX = 2
        pY1 = 2
        X1 = pX
        Y1 = pY1
        ' Despite its name, MaxY is the right x edge: half the width minus 4, so a width of 200
        ' gives 96.
        MaxY = picBlockImage.Width / 2 - (pX * 2)
        pY2 = picBlockImage.Height - (pY1 * 2)
        ' Assigning "/" to an Integer rounds; a height of 260 gives pY2 = 256 and SecterMaxY = 2.
        SecterMaxY = pY2 / 128
        Topmargin = 0
        RFont = New Font("MS Gothic", 9)
        RStringFormat = New StringFormat
        For wseq = 0 To GBDCount - 1
            If GBDSecter(wseq) <> 0 Then
                ' Example: Y1 2, Topmargin 0, GBDSecter 10 and SecterMaxY 2 put the divider at y =
                ' 22.
                SplitY1 = Y1 + ((Topmargin + GBDSecter(wseq)) * SecterMaxY)
                Gr.DrawLine(PenBlack, X1, SplitY1, MaxY, SplitY1)
                wStr0 = (wseq + 1 & "(") + (CStr(GBDSecter(wseq)) & "/" & CStr(GBVSecter(wseq)) & ")")
                Rsize = Gr.MeasureString(wStr0, RFont, 1000, RStringFormat)
                TextX = CInt(X1 + ((MaxY - Rsize.Width) / 2))
                TextY = CInt(Y1 + (((Topmargin * SecterMaxY) + ((GBDSecter(wseq) * SecterMaxY) - Rsize.Height) / 2)))
                ' The label is left out when the band is no taller than the text.
                If CInt(GBDSecter(wseq) * SecterMaxY) > Rsize.Height Then
                    Gr.DrawString(wStr0, RFont, Brushes.Black, TextX, TextY)
                End If
                Topmargin = Topmargin + GBDSecter(wseq)
            End If
        Next wseq
        ' The border is drawn only if at least one band was drawn, and its bottom edge is the last
        ' divider.
        If SplitY1 > 0 Then
            pY2 = SplitY1
            Gr.DrawLine(PenBlack, pX, pY1, MaxY, pY1)
            Gr.DrawLine(PenBlack, MaxY, pY1, MaxY, pY2)
            Gr.DrawLine(PenBlack, pX, pY2, MaxY, pY2)
            Gr.DrawLine(PenBlack, pX, pY1, pX, pY2)
        End If
        RFont.Dispose()
        RStringFormat.Dispose()
        PenBlack.Dispose()
        Gr.Dispose()
        ' The old image is disposed only after the new one is assigned, so the picture box never
        ' holds a disposed bitmap.
        Dim oldImage As Image = picBlockImage.Image
        picBlockImage.Image = bmpTemp
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' This list has no "off" entry; wBitmapNo2 lines up with the combo indices, and wBitmapCount
    ''' ends at the number added, 0 if none.
    ''' </summary>
    Private Sub SetCmbBitmap2(ByVal pCombobox As ComboBox)
        Dim Cnt As Integer

        wBitmapCount = 0
        pCombobox.Items.Clear()
        Dim wseq As Integer
        Cnt = 0
        For wseq = 0 To GBDCount - 1
            If GBVSecter(wseq) <> 0 Then
                pCombobox.Items.Add(wseq + 1)
                wBitmapNo2(Cnt) = wseq + 1
                Cnt = Cnt + 1
                wBitmapCount = Cnt
            End If
        Next wseq
    End Sub

    ''' <summary>
    ''' Any empty reply counts as a timeout and returns False at once, so slots after it are never
    ''' queried.
    ''' </summary>
    Private Function GetBitmapCommand() As Boolean
        GetBitmapCommand = False
        rMsg = mSendMessage("@GBD", True, 3, True)
        If rMsg = "" Then  ' time over
            Exit Function
        End If
        rMsg = mSendMessage("@GBV", True, 3, True)
        If rMsg = "" Then  ' time over
            Exit Function
        End If
        ' If the first four GBVSecter entries are zero, the call returns True without sending any
        ' further commands.
        If GBVSecter(0) = 0 And GBVSecter(1) = 0 And GBVSecter(2) = 0 And GBVSecter(3) = 0 Then
            GetBitmapCommand = True
            Exit Function
        End If


        rMsg = mSendMessage("@GPB", True, 3, True)
        If rMsg = "" Then  ' time over
            Exit Function
        End If

        For i = 0 To stOutputMax - 1
            If GBVSecter(i) <> 0 Then
                ' Each listed slot gets five queries in a fixed order, all using the 1-based slot
                ' number.
                rMsg = mSendMessage("@GBM," & i + 1, True, 3, True)
                If rMsg = "" Then  ' time over
                    Exit Function
                End If

                rMsg = mSendMessage("@GBB," & i + 1, True, 3, True)
                If rMsg = "" Then  ' time over
                    Exit Function
                End If

                rMsg = mSendMessage("@GZP," & i + 1, True, 3, True)
                If rMsg = "" Then  ' time over
                    Exit Function
                End If

                rMsg = mSendMessage("@GBT," & i + 1, True, 3, True)
                If rMsg = "" Then  ' time over
                    Exit Function
                End If

                rMsg = mSendMessage("@GBA," & i + 1, True, 3, True)
                If rMsg = "" Then  ' time over
                    Exit Function
                End If
            End If
        Next
        GetBitmapCommand = True
    End Function
    Private Sub frmBitmap_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears this form's entry in gTaskFlag when the form is disposed.
        gTaskFlag(14) = False
    End Sub

End Class
End Namespace
