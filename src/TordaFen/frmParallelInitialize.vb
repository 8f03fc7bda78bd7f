Namespace TordaFen
Public Class frmParallelInitialize
    ''' <summary>
    ''' Only the Load handler sets this to 2, and every click handler checks for 2, so clicks that
    ''' arrive before the form has loaded do nothing.
    ''' </summary>
    Dim Loadflag As Integer = 0
    Public Function PDESend(pMode As Integer) As String
        Dim sReply As String

        PDESend = ""
        ' The command is "@PDE," followed by the mode, so mode 2 sends "@PDE,2". An empty reply
        ' leaves the result as "", which callers treat as no answer.
        sReply = mSendMessage("@PDE," & pMode, True, 3, True, True)
        If sReply <> "" Then
            PDESend = sReply
        End If

    End Function
    Public Function TDESend(pMode As Integer) As String
        Dim sReply As String

        TDESend = ""
        ' Built the same way as the PDE command, so mode 1 sends "@TDE,1". An empty reply again
        ' yields "".
        sReply = mSendMessage("@TDE," & pMode, True, 3, True, True)
        If sReply <> "" Then
            TDESend = sReply
        End If

    End Function

    Private Sub frmParallelInitialize_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loadflag = 2
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Loadflag = 2 Then
            Me.Close()
        End If

    End Sub

    Private Sub btnToggle_Click(sender As Object, e As EventArgs) Handles btnToggle.Click
        Dim pMode As Integer

        If Loadflag <> 2 Then
            Exit Sub
        End If

        ' While the shared timeout flag is set, the error is shown before asking for confirmation,
        ' and nothing is sent.
        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = vbCancel Then Exit Sub


        ' If no option is checked, pMode keeps its Integer default of 0, so mode 0 is sent.
        If optParallelMode0.Checked Then
            pMode = 0
        ElseIf optParallelMode1.Checked Then
            pMode = 1
        ElseIf optParallelMode2.Checked Then
            pMode = 2
        End If

        ' The success message appears only when the reply contains "@PDE". For an empty reply
        ' InStr returns 0, so no message appears.
        If InStr(PDESend(pMode), "@PDE") <> 0 Then
            MsgBox(My.Resources.STR002, vbInformation)
        End If


    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim pMode As Integer

        If Loadflag <> 2 Then
            Exit Sub
        End If

        If gTimeOutFlag = True Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(My.Resources.STR013, vbOKCancel + vbQuestion) = vbCancel Then Exit Sub


        ' This has the same fallback: with no tally option checked, mode 0 is sent.
        If optTallyMode0.Checked Then
            pMode = 0
        ElseIf optTallyMode1.Checked Then
            pMode = 1
        ElseIf optTallyMode2.Checked Then
            pMode = 2
        End If


        ' Only a reply containing "@TDE" shows the success message.
        If InStr(TDESend(pMode), "@TDE") <> 0 Then
            MsgBox(My.Resources.STR002, vbInformation)
        End If


    End Sub


End Class
End Namespace
