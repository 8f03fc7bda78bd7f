' Keeps a CombinationVideoGrid's color, attach width, attach default and horizontal and vertical
' grid counts in step with this panel's controls. Subscribe must run first: it stores the grid and
' then fills the controls, and before that the value-change handlers skip writing back.
Namespace TordaFen
Public Class CombinationVideoDeginerSettingsPanel
    Private Property CombinationVideoGrid As CombinationVideoGrid
    Public Sub Subscribe(initCombinationVideoGrid As CombinationVideoGrid)
        Me.CombinationVideoGrid = initCombinationVideoGrid

        ' The grid is stored before this call, so control changes made while filling the controls
        ' raise their handlers and write the same values back to the grid.
        UpdateDisplay()
    End Sub
    Private Sub CombinationVideoDeginerSettingsPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub UpdateDisplay()
        picBk.BackColor = Me.CombinationVideoGrid.GridColor
        numAtraction.Value = Me.CombinationVideoGrid.AttachWidth
        chkAttachi.Checked = Me.CombinationVideoGrid.IsAttachDefault

        ' The list index is the count minus one, so GridH 3 selects index 2, and the handler adds
        ' one back.
        CmbGridH.SelectedIndex = CombinationVideoGrid.GridH - 1
        cmbGridV.SelectedIndex = CombinationVideoGrid.GridV - 1
    End Sub
    Private Sub btnGBColor_Click(sender As Object, e As EventArgs) Handles btnGBColor.Click
        ' A cancelled dialog leaves both the swatch and the grid color unchanged.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        picBk.BackColor = ColorDialog1.Color
        Me.CombinationVideoGrid.GridColor = picBk.BackColor
    End Sub
    Private Sub numAtraction_ValueChanged(sender As Object, e As EventArgs) Handles numAtraction.ValueChanged
        If Me.CombinationVideoGrid IsNot Nothing Then
            Me.CombinationVideoGrid.AttachWidth = Convert.ToInt32(numAtraction.Value)
        End If
    End Sub

    Private Sub CmbGridH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGridH.SelectedIndexChanged
        If Me.CombinationVideoGrid IsNot Nothing Then
            Me.CombinationVideoGrid.GridH = CmbGridH.SelectedIndex + 1
        End If
    End Sub

    Private Sub cmbGridV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGridV.SelectedIndexChanged
        If Me.CombinationVideoGrid IsNot Nothing Then
            Me.CombinationVideoGrid.GridV = cmbGridV.SelectedIndex + 1
        End If
    End Sub

    Private Sub chkAttachi_CheckedChanged(sender As Object, e As EventArgs) Handles chkAttachi.CheckedChanged
        If Me.CombinationVideoGrid IsNot Nothing Then
            Me.CombinationVideoGrid.IsAttachDefault = chkAttachi.Checked
        End If
    End Sub
End Class
End Namespace
