Namespace TELVATO
Public Class frmCRSSave
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds 0 while the form is loading and 2 once Load has finished. Every click handler checks
    ''' for 2, so no click acts before setup is complete.
    ''' </summary>
    Private LoadFlag As Integer

#Region " FUNCTIONS"

    'SUB: btnStore_Click
    '====================================================================
    ' Purpose: abstraction of the details of storing the cross point setting
    '
    ' Inputs: pMemoryNo - number of the memory
    '         pLabel - text where values to be displayed
    ' Outputs: none
    '====================================================================
    Private Sub btnStore_Click(ByVal pMemoryNo As Integer, ByVal pLabel As Windows.Forms.Label)
        'The memory contents are stored without verifying whether the contents of the input
        'format are correct. This is the specification of this unit. 
        '
        'Issues a SCM command.
        '
        Dim ret As String
        ' The prompt names the slot, e.g. "(<caption> 5)" for slot 5. Cancel returns before
        ' anything is sent, so the device is left unchanged.
        If MsgBox("(" & My.Resources.STR_CRS_PNT & " " & pMemoryNo & ")" & vbCrLf & My.Resources.STR037, vbOKCancel + vbQuestion) = vbCancel Then
            'If [Cancel] is clicked,Nothing is processed, and returns. 
            Exit Sub
        End If
        '
        'The store command is sent to the machine. 
        '
        ret = mSendMessage("@SCM," & pMemoryNo, True, 3, True)
        ' An empty reply ends here with no success message, and the dialog stays open so the user
        ' can retry or pick another slot.
        If ret = "" Then Exit Sub
        'A storage end message is displayed when a store command succeeds. 
        MsgBox(My.Resources.STR038, vbInformation)
        ' Closing only after a successful store means each opening of the dialog stores into at
        ' most one slot.
        Me.Close()
    End Sub

#End Region

#Region " EVENT PROCESS"
    '====================================================================
    'sub: frmCrossPointSave_Disposed
    'purpose: disposal of the window object. 
    '====================================================================
    Private Sub frmCrossPointSave_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Pairs with the True set in Load, so index 33 stays True only while this form exists.
        gTaskFlag(33) = False
    End Sub

    ' sub: frmCrossPointSave_Load
    ' purpose: 初期化
    '====================================================================
    Private Sub frmCrossPointSave_Load(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles Me.Load
        ' Reset first, so clicks stay ignored until the end of Load sets 2.
        LoadFlag = 0
        ' Cleared again in the Disposed handler, whichever way the form is closed.
        gTaskFlag(33) = True

        'button name are overwritten by user settings
        btn1.Text = stName(39) & vbCrLf & stName(40)
        ' Slot n takes stName(37 + 2n) as its first line and stName(38 + 2n) as its second. For
        ' slot 3 that is 43 and 44. Keep the pairs in step if slots are added.
        btn2.Text = stName(41) & vbCrLf & stName(42)
        btn3.Text = stName(43) & vbCrLf & stName(44)
        btn4.Text = stName(45) & vbCrLf & stName(46)
        btn5.Text = stName(47) & vbCrLf & stName(48)
        btn6.Text = stName(49) & vbCrLf & stName(50)
        btn7.Text = stName(51) & vbCrLf & stName(52)
        btn8.Text = stName(53) & vbCrLf & stName(54)
        btn9.Text = stName(55) & vbCrLf & stName(56)

        ' Visibility is set in both branches, so the outcome depends only on the machine type and
        ' not on designer defaults.
        Select Case stMachineType
            Case 10
                ' A hidden button takes no clicks, so slot 9 cannot be stored on this machine type
                ' even though btn9_Click still exists.
                btn9.Visible = False
                lblMem9.Visible = False
            Case Else
                btn9.Visible = True
                lblMem9.Visible = True
        End Select

        ' Set last, after the captions and visibility are in place, so a button only acts once it
        ' shows its final state.
        LoadFlag = 2
    End Sub

    'private sub btn1_Click
    '============================================================
    'btn1: cross point 1 settings
    '
    'Button Click processing
    '============================================================
    Private Sub btn1_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn1.Click
        ' The number passed here is the slot sent to the device. btn1 to btn9 map to slots 1 to 9
        ' and must stay in step with the captions set in Load.
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(1, lblMem1)
    End Sub
    '============================================================
    'end of btn1_Click
    '============================================================

    '============================================================
    'btn2: cross point 2 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn2_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn2.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(2, lblMem2)
    End Sub
    '============================================================
    'end of btn2_Click
    '============================================================



    '============================================================
    'btn3:  cross point 3 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn3_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn3.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(3, lblMem3)
    End Sub
    '============================================================
    'end of btn3_Click
    '============================================================



    '============================================================
    'btn4: cross point 4 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn4_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn4.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(4, lblMem4)
    End Sub
    '============================================================
    'end of btn4_Click
    '============================================================



    '============================================================
    'btn5: cross point 5 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn5_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn5.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(5, lblMem5)
    End Sub
    '============================================================
    'end of btn5_Click
    '============================================================



    '============================================================
    'btn6: cross point 6 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn6_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn6.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(6, lblMem6)
    End Sub
    '============================================================
    'end of btn6_Click
    '============================================================



    '============================================================
    'btn7: cross point 7 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn7_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn7.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(7, lblMem7)
    End Sub
    '============================================================
    'end of btn7_Click
    '============================================================

    '============================================================
    'btn8: cross point 8 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn8_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn8.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(8, lblMem8)
    End Sub
    '============================================================
    'end of btn8_Click
    '============================================================

    '============================================================
    'btn9: cross point 9 settings
    '
    'Button Click processing
    'Various variables give the same value as btn1.
    '============================================================
    Private Sub btn9_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles btn9.Click
        If LoadFlag <> 2 Then Exit Sub
        btnStore_Click(9, lblMem9)
    End Sub
    '============================================================
    'end of btn9_Click
    '============================================================

    '============================================================
    'OK: disposal of the form
    '
    'Button Click processing
    '============================================================
    Private Sub OK_Button_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Closing takes the same guard as the store buttons, so it does nothing until Load has
        ' finished.
        If LoadFlag <> 2 Then Exit Sub
        Me.Close()
    End Sub
    '============================================================
    'end of OK_Button_Click
    '============================================================
#End Region

End Class
End Namespace
