Namespace TordaFen
''' <summary>
''' Sets or releases the local password (opened after frmPassward has accepted the current one).
''' The password is four digits; the settings keep it through mSaveMe.
''' </summary>
Public Class frmSetPassward

    Private Sub btnSet_Click(sender As Object, e As EventArgs) Handles btnSet.Click
        If Not txPasswardNew.Text Like "####" Then
            MsgBox(My.Resources.STR043, MsgBoxStyle.Critical)
            Me.txPasswardNew.Select()
            Exit Sub
        End If
        stPassWard = txPasswardNew.Text
        stPassWardFlag = True
        mSaveMe()
        Me.Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        stPassWard = PASSWARD_DEF
        stPassWardFlag = False
        mSaveMe()
        Me.Close()
    End Sub
End Class
End Namespace
