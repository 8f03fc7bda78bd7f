' Builds a grid of 32 save buttons numbered 1 to 32, each closing this form after a successful
' save.
Namespace TordaFen
Public Class frmCRSSaveEX32
    Const NUMBER_OF_ROW As Integer = 4
    Const NUMBER_OF_COLUMN As Integer = 8

    ''' <summary>
    ''' These bounds give 33 elements, but only indices 0 to 31 are filled and laid out.
    ''' </summary>
    Private SaveButton(32) As btnCRSSave

    Private Sub frmCRSSaveEX32_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetContorl()
    End Sub

    Private Sub SetContorl()
        SetLayOutCRSSave()
    End Sub

    Private Sub SetLayOutCRSSave()
        InitiarizeSaveButton()
        SetSaveButton()
    End Sub

    Private Sub InitiarizeSaveButton()
        Dim cnt As Integer = 0
        Dim slotNumber As Integer = 0

        While cnt <= 31
            slotNumber = cnt + 1
            SaveButton(cnt) = New btnCRSSave()
            SaveButton(cnt).Number = slotNumber
            SaveButton(cnt).CloseTarget = Me
            cnt = cnt + 1
        End While
    End Sub

    Private Sub SetSaveButton()
        Dim cntBTN As Integer = 0

        ' Columns are the outer loop and rows the inner, so buttons fill each column top to
        ' bottom: column 1, row 0 gets index 4, which is slot 5.
        For cntCLM = 0 To NUMBER_OF_COLUMN - 1
            For cntROW = 0 To NUMBER_OF_ROW - 1
                LayOutSave.Controls.Add(SaveButton(cntBTN), cntCLM, cntROW)
                cntBTN = cntBTN + 1
            Next
        Next
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
