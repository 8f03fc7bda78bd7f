' Resizes the output-timing tabs for one machine series, fills an output-mode combo box, and opens
' a new copy of this form with one output tab preselected. ShowDialog stores a flag and a
' one-based output number on the new form, and SelectOutputTiming reads them back to pick a tab,
' so both must be set before it runs.
Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Private Sub InitOutputModeComboBoxInIXMETOR801UHD(ByVal outputModeComboBox As ComboBox, ByVal isHDMIChannel As Boolean)
        outputModeComboBox.Items.Clear()
        outputModeComboBox.Items.Add("DVI")
        outputModeComboBox.Items.Add("HDMI RGB")
        outputModeComboBox.Items.Add("HDMI YCbCr 4:2:2")
        outputModeComboBox.Items.Add("HDMI YCbCr 4:4:4")
        ' The 4:2:0 mode is offered only on HDMI channels; other channels get four modes.
        If isHDMIChannel = True Then
            outputModeComboBox.Items.Add("HDMI YCbCr 4:2:0")
        End If
    End Sub

    Private Sub cmbHDBaseTLongReachMode1B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHDBaseTLongReachMode1B.SelectedIndexChanged

    End Sub

    Private Sub SizingContorls()
        Select Case stMachineType
            ' Machine types outside this range keep their designed layout.
            Case IXMETOR_6203 To IXMETOR_6208
                SizingContorlsInIXMETOR6208Series()
        End Select
    End Sub

    Private Sub SizingContorlsInIXMETOR6208Series()
        ' The second timing tab moves down by the same 10 the first grows, keeping their spacing,
        ' and the outer tab grows by 20 to hold both.
        tabOutputTiming1.Height += 10
        tabOutputTiming2.Top += 10
        TabOutputSetting.Height += 20
    End Sub

    Public Overloads Function ShowDialog(ByVal index As Integer) As DialogResult
        Using dlg As New frmVideoOutput
            dlg.IsInitSelect = True
            ' An index of 0 becomes output 1.
            dlg.InitOutput = index + 1
            Return dlg.ShowDialog()
        End Using
    End Function

    Public Sub SelectOutputTiming()
        If IsInitSelect = True Then
            Dim index As Integer = InitOutput - 1
            ' An out-of-range output leaves the current tab selected.
            If tabOutputTiming1.TabPages.Count > index Then
                tabOutputTiming1.SelectedIndex = index
            End If
        End If
    End Sub

End Class

End Namespace
