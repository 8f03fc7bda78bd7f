Namespace TELVATO
Public Class frmBmpOutput
    ''' <summary>
    ''' rMsg and wMsg hold the latest reply and request strings, shared by the load routine and
    ''' SBMSend. The click handlers also overwrite rMsg with SBMSend's result.
    ''' </summary>
    Dim rMsg As String
    Dim wMsg As String
    ''' <summary>
    ''' LoadFlag is 0 while loading and becomes 2 only after Load finishes every step. SBMSend and
    ''' OK_Button_Click do nothing until it is 2.
    ''' </summary>
    Dim LoadFlag As Integer

    ''' <summary>
    ''' Both grids are indexed (output - 1, selection): 4 outputs by selections 0 to 4. Load fills
    ''' them from the form's controls, and that must happen before DisplayMe or SBMSend touches
    ''' them.
    ''' </summary>
    Dim wPicBox(3, 4) As PictureBox
    Dim wButton(3, 4) As Button

    ''' <summary>
    ''' Repaints the indicator grid. Every box of each active output goes gray, then the box at
    ''' column gBitmapConfig(i, 0).Status goes blue. Example: output 2 with Status 3 lights
    ''' wPicBox(1, 3). Status must lie in 0 to 4 or the index falls outside the grid.
    ''' </summary>
    Public Sub DisplayMe()
        Dim i As Integer
        Dim j As Integer

        ' Only rows below stOutputMax are touched, so the boxes of unused outputs keep their
        ' colors.
        For i = 0 To stOutputMax - 1
            For j = 0 To 4
                wPicBox(i, j).BackColor = Color.Gray
            Next j
        Next i

        For i = 0 To stOutputMax - 1
            wPicBox(i, gBitmapConfig(i, 0).Status).BackColor = Color.Blue
        Next i

    End Sub

    Private Function SBMSend(ByVal pOutputNo As Integer, ByVal pNo As Integer) As String
        Dim i As Integer

        SBMSend = ""
        If LoadFlag <> 2 Then Exit Function

        wMsg = "@SBM," & pOutputNo & "," & pNo
        rMsg = mSendMessage(wMsg, True, 3, True)
        ' The reply must contain the exact request text; otherwise the indicators stay unchanged
        ' and the result is "".
        If InStr(rMsg, wMsg) = 0 Then Exit Function
        SBMSend = rMsg

        If InStr(rMsg, "@SBM") = 0 Then Exit Function

        ' Updates one row the way DisplayMe does, but takes the selection from the request instead
        ' of rereading gBitmapConfig.
        For i = 0 To 4
            wPicBox(pOutputNo - 1, i).BackColor = Color.Gray
        Next i
        wPicBox(pOutputNo - 1, pNo).BackColor = Color.Blue

    End Function

    ''' <summary>
    ''' Clears slot 15 of gTaskFlag, which Load sets once the form is ready, so the flag follows
    ''' whether this form is up.
    ''' </summary>
    Private Sub frmBmpDisp_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gTaskFlag(15) = False

    End Sub

    Private Sub frmBmpDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer

        ' Any early Exit Sub below leaves LoadFlag at 0, so the buttons stay inert and OK cannot
        ' close the form.
        LoadFlag = 0

        ' Each query must return a non-empty reply; otherwise loading stops before the control
        ' grids are filled.
        wMsg = mSendMessage("@GBD", True, 3, True)
        If wMsg = "" Then Exit Sub

        wMsg = mSendMessage("@GBV", True, 3, True)
        If wMsg = "" Then Exit Sub

        wButton(0, 0) = btn1On0
        wButton(0, 1) = btn1On1
        wButton(0, 2) = btn1On2
        wButton(0, 3) = btn1On3
        wButton(0, 4) = btn1On4

        wButton(1, 0) = btn2On0
        wButton(1, 1) = btn2On1
        wButton(1, 2) = btn2On2
        wButton(1, 3) = btn2On3
        wButton(1, 4) = btn2On4

        wButton(2, 0) = btn3On0
        wButton(2, 1) = btn3On1
        wButton(2, 2) = btn3On2
        wButton(2, 3) = btn3On3
        wButton(2, 4) = btn3On4

        wButton(3, 0) = btn4On0
        wButton(3, 1) = btn4On1
        wButton(3, 2) = btn4On2
        wButton(3, 3) = btn4On3
        wButton(3, 4) = btn4On4

        wPicBox(0, 0) = pic1Bmp0
        wPicBox(0, 1) = pic1Bmp1
        wPicBox(0, 2) = pic1Bmp2
        wPicBox(0, 3) = pic1Bmp3
        wPicBox(0, 4) = pic1Bmp4

        wPicBox(1, 0) = pic2Bmp0
        wPicBox(1, 1) = pic2Bmp1
        wPicBox(1, 2) = pic2Bmp2
        wPicBox(1, 3) = pic2Bmp3
        wPicBox(1, 4) = pic2Bmp4

        wPicBox(2, 0) = pic3Bmp0
        wPicBox(2, 1) = pic3Bmp1
        wPicBox(2, 2) = pic3Bmp2
        wPicBox(2, 3) = pic3Bmp3
        wPicBox(2, 4) = pic3Bmp4

        wPicBox(3, 0) = pic4Bmp0
        wPicBox(3, 1) = pic4Bmp1
        wPicBox(3, 2) = pic4Bmp2
        wPicBox(3, 3) = pic4Bmp3
        wPicBox(3, 4) = pic4Bmp4

        ' With GIVFlag set, @GBV is sent again, then "@GBM,n" for each n from 1 to 4 whose
        ' GBVSecter(n-1) is nonzero. Any empty reply stops loading.
        If GIVFlag = True Then
            rMsg = mSendMessage("@GBV", True, 3, True)

            If rMsg = "" Then Exit Sub



            For i = 0 To 3
                If GBVSecter(i) <> 0 Then
                    rMsg = mSendMessage("@GBM," & i + 1, True, 3, True)
                    If rMsg = "" Then Exit Sub

                End If

            Next i


        End If

        ' Columns 1 to 4 start disabled; column 0 is never disabled here.
        For i = 0 To stOutputMax - 1
            For j = 1 To 4
                wPicBox(i, j).Enabled = False
                wButton(i, j).Enabled = False

            Next j
        Next i

        ' Column n+1 is enabled on every active output when GBVSecter(n) is nonzero, for each n
        ' below GBDCount. Example: GBDCount 2 with GBVSecter(0)=0 and GBVSecter(1)=5 enables only
        ' column 2.
        For i = 0 To stOutputMax - 1
            For n = 0 To GBDCount - 1
                If GBVSecter(n) <> 0 Then
                    wPicBox(i, n + 1).Enabled = True
                    wButton(i, n + 1).Enabled = True
                End If

            Next n
        Next i

        DisplayMe()

        ' Tabs are removed from the highest index down so the remaining indexes stay valid. With
        ' stOutputMax 2, pages 3 and 2 go, leaving pages 0 and 1. Values outside 1 to 3 keep all
        ' four tabs.
        Select Case stOutputMax
            Case 1
                TabControl1.TabPages.RemoveAt(3)
                TabControl1.TabPages.RemoveAt(2)
                TabControl1.TabPages.RemoveAt(1)

            Case 2
                TabControl1.TabPages.RemoveAt(3)
                TabControl1.TabPages.RemoveAt(2)

            Case 3
                TabControl1.TabPages.RemoveAt(3)

        End Select

        ' Set last, only after the grids, colors and tabs are ready.
        LoadFlag = 2
        gTaskFlag(15) = True
    End Sub

    ''' <summary>
    ''' Each handler passes one fixed (output, selection) pair to SBMSend. The Handles clause, not
    ''' the method name, decides which button it serves.
    ''' </summary>
    Private Sub btn1ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On1.Click
        rMsg = SBMSend(1, 1)
    End Sub

    Private Sub btn2ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On2.Click
        rMsg = SBMSend(1, 2)
    End Sub

    Private Sub btn3ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On3.Click
        rMsg = SBMSend(1, 3)
    End Sub

    Private Sub btn4ON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On4.Click
        rMsg = SBMSend(1, 4)

    End Sub


    ''' <summary>
    ''' Selection 0 for output 1 is the leftmost column, which Load never disables.
    ''' </summary>
    Private Sub btnOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1On0.Click
        rMsg = SBMSend(1, 0)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Closing is refused until load has completed.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btn2On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On1.Click
        rMsg = SBMSend(2, 1)

    End Sub

    Private Sub btn2On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On2.Click
        rMsg = SBMSend(2, 2)

    End Sub

    Private Sub btn2On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On3.Click
        rMsg = SBMSend(2, 3)

    End Sub

    Private Sub btn2On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On4.Click

        rMsg = SBMSend(2, 4)
    End Sub

    Private Sub btn2On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2On0.Click
        rMsg = SBMSend(2, 0)

    End Sub

    Private Sub btn3On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On1.Click
        rMsg = SBMSend(3, 1)

    End Sub

    Private Sub btn3On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On2.Click
        rMsg = SBMSend(3, 2)

    End Sub

    Private Sub btn3On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On3.Click
        rMsg = SBMSend(3, 3)

    End Sub

    Private Sub btn3On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On4.Click
        rMsg = SBMSend(3, 4)

    End Sub

    Private Sub btn3On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3On0.Click
        rMsg = SBMSend(3, 0)

    End Sub

    Private Sub btn4On1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On1.Click
        rMsg = SBMSend(4, 1)

    End Sub

    Private Sub btn4On2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On2.Click
        rMsg = SBMSend(4, 2)

    End Sub

    Private Sub btn4On3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On3.Click
        rMsg = SBMSend(4, 3)

    End Sub

    Private Sub btn4On4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On4.Click

        rMsg = SBMSend(4, 4)
    End Sub

    ''' <summary>
    ''' Output 4 is only reachable when stOutputMax is 4, since Load removes its tab otherwise.
    ''' </summary>
    Private Sub btn4On0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4On0.Click

        rMsg = SBMSend(4, 0)
    End Sub
End Class
End Namespace
