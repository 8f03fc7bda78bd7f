' Form that sends a parallel-mode command ("@PDE") or a tally-mode command ("@TDE") carrying the
' index of the checked option, and reports success when the reply contains that command. Each
' button handler acts only after Load has set Loadflag to 2. Both send buttons refuse to send
' while gTimeOutFlag is set, and they ask for OK/Cancel confirmation first.
Namespace TELVATO
Public Class frmParallelInitialize
    Private Loadflag As Integer = 0
    Public Function PDESend(ByVal pMode As Integer) As String
        Dim retData As String = ""
        Dim RecStr As String
        RecStr = mSendMessage("@PDE," & pMode, True, 3, True)
        ' Both branches leave retData equal to RecStr, so the caller gets "" when no reply came
        ' back.
        If RecStr = "" Then   '逾時
        Else
            retData = RecStr
        End If
        Return retData
    End Function
    Public Function TDESend(ByVal pMode As Integer) As String
        Dim retData As String = ""
        Dim RecStr As String
        RecStr = mSendMessage("@TDE," & pMode, True, 3, True)
        If RecStr = "" Then   '逾時
        Else
            retData = RecStr
        End If
        Return retData
    End Function
    Private Sub frmParallelInitialize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loadflag = 2
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes the form only once Load has run.
        If Loadflag = 2 Then Me.Close()

    End Sub

    Private Sub btnToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToggle.Click
        If Loadflag = 2 Then
            If gTimeOutFlag Then '逾時
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                Dim iMode As Integer
                ' If no option is checked, iMode keeps its default 0, so mode 0 is sent.
                If optParallelMode0.Checked = True Then
                    iMode = 0
                ElseIf optParallelMode1.Checked = True Then
                    iMode = 1
                ElseIf optParallelMode2.Checked = True Then
                    iMode = 2
                End If
                Dim sStr As String = PDESend(iMode)
                ' Success is shown only when the reply contains "@PDE". Any other reply, including
                ' "" after a timeout, shows no message.
                If InStr(sStr, "@PDE") <> 0 Then    '指令已反應帶回
                    MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                    Return
                End If


            End If
        End If

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Loadflag = 2 Then
            If gTimeOutFlag Then '逾時
                MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Else
                If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                Dim iTallyMode As Integer
                ' As with the parallel options, having none checked sends 0.
                If optTallyMode0.Checked = True Then
                    iTallyMode = 0
                ElseIf optTallyMode1.Checked = True Then
                    iTallyMode = 1
                ElseIf optTallyMode2.Checked = True Then
                    iTallyMode = 2
                End If

                Dim sStr As String = TDESend(iTallyMode)
                ' Only a reply containing "@TDE" counts as success.
                If InStr(sStr, "@TDE") <> 0 Then    '指令已反應帶回
                    MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
                    Return
                End If

            End If
        End If

    End Sub
End Class
End Namespace
