' Edits two shared name strings: load shows stNameTitle as caption and fills the boxes; OK writes
' them back, sets stNameSetFlag and closes.
Namespace TordaFen
Public Class frmSetName

  Private Sub frmSetName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Closing any other way leaves the flag False.
    stNameSetFlag = False
    Me.Text = stNameTitle

    txCh1Up.Text = stNameString1
    txCh1Down.Text = stNameString2

  End Sub

  Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
  End Sub


  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
    stNameString1 = txCh1Up.Text
    stNameString2 = txCh1Down.Text
    stNameSetFlag = True
    Me.Close()
  End Sub
End Class
End Namespace
