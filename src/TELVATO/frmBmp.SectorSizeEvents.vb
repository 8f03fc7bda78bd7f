' Keeps the sector-size controls of frmBmp in step. The mode combo enables grpBmp only for its
' fourth entry. Each of the four numeric sizes, and each of the four size labels, is scaled into a
' matching lblbyte label. The four handler sets are identical apart from which numbered controls
' they touch, and they keep no state beyond the controls themselves.
Namespace TELVATO
Partial Public Class frmBmp
    Inherits System.Windows.Forms.Form

    Private Sub cmbSecterMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSecterMode.SelectedIndexChanged
        ' Index 3 is the fourth item, and every other index disables grpBmp, including -1 when
        ' nothing is selected.
        Select Case cmbSecterMode.SelectedIndex
            Case 3
                grpBmp.Enabled = True
            Case Else
                grpBmp.Enabled = False
        End Select
    End Sub

    Private Sub numSecterSize1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize1.ValueChanged
        ' Scales by 65536/1000 and truncates with Fix, so 10 gives 655360/1000 = 655.36 and is
        ' shown as 655. The number is implicitly converted to text for the label.
        lblbyteSecterSize1.Text = Fix(numSecterSize1.Value * 65536 / 1000)
    End Sub

    Private Sub numSecterSize2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize2.ValueChanged
        ' Same scaling as the first size, applied to the second set of controls.
        lblbyteSecterSize2.Text = Fix(numSecterSize2.Value * 65536 / 1000)
    End Sub

    Private Sub numSecterSize3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize3.ValueChanged
        lblbyteSecterSize3.Text = Fix(numSecterSize3.Value * 65536 / 1000)
    End Sub

    Private Sub numSecterSize4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecterSize4.ValueChanged
        lblbyteSecterSize4.Text = Fix(numSecterSize4.Value * 65536 / 1000)
    End Sub

    Private Sub lblSecterSize1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSecterSize1.Click
        ' Reads the label's own text with Val, so text not starting with a number gives 0. The
        ' result is recomputed only when the label is clicked, not when its text changes.
        lblbyteUsedSecterSize1.Text = Fix(Val(lblSecterSize1.Text) * 65536 / 1000)
    End Sub

    Private Sub lblSecterSize2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSecterSize2.Click
        lblbyteUsedSecterSize2.Text = Fix(Val(lblSecterSize2.Text) * 65536 / 1000)
    End Sub

    Private Sub lblSecterSize3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSecterSize3.Click
        lblbyteUsedSecterSize3.Text = Fix(Val(lblSecterSize3.Text) * 65536 / 1000)
    End Sub

    Private Sub lblSecterSize4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSecterSize4.Click
        lblbyteUsedSecterSize4.Text = Fix(Val(lblSecterSize4.Text) * 65536 / 1000)
    End Sub
End Class
End Namespace
