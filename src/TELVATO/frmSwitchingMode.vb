' Lets the user pick one of three switching modes: loading mirrors stSwitchingMode in the radio
' buttons, and OK writes the choice back as 1, 2 or 3, sets stSetFlagSwitchingMode and closes.
Option Explicit On
Namespace TELVATO
Public Class frmSwitchingMode
    ''' <summary>
    ''' Set to 0 while the load handler fills in the buttons and to 2 once it ends; both click
    ''' handlers do nothing until it reads 2.
    ''' </summary>
    Dim LoadFlag As Integer
    Private Sub frmSwitching_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LoadFlag = 0

        Select Case stSwitchingMode
            Case 1
                optVA.Checked = True
                optVideo.Checked = False
                optAudio.Checked = False
            Case 2
                optVA.Checked = False
                optVideo.Checked = True
                optAudio.Checked = False
            Case 3
                optVA.Checked = False
                optVideo.Checked = False
                optAudio.Checked = True
            ' A value outside 1 to 3 leaves all three options cleared.
            Case Else
                optVA.Checked = False
                optVideo.Checked = False
                optAudio.Checked = False
        End Select

        LoadFlag = 2


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LoadFlag <> 2 Then
            Exit Sub
        End If

        If optVA.Checked Then
            stSwitchingMode = 1
        ElseIf optVideo.Checked Then
            stSwitchingMode = 2
        ElseIf optAudio.Checked Then
            stSwitchingMode = 3
        End If

        ' Set even if no option is checked, in which case stSwitchingMode keeps its previous
        ' value.
        stSetFlagSwitchingMode = True

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        If LoadFlag <> 2 Then
            Exit Sub
        End If
        Me.Close()

    End Sub
End Class
End Namespace
