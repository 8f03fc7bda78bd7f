' When the device check passes, narrows the audio level slider's range, replaces the source
' choices with one digital and three analog entries, and caps the lip value at 70.
Namespace TordaFen
Public Class IXMETOR_SSeriesAudioInputFormLoader
    ''' <summary>
    '''     IXMETOR-Sシリーズ用オーディオ入力フォームを読み込む
    ''' </summary>
    Public Shared Sub Load(form As frmAudioInput)
        ' Otherwise the form is left as it is.
        If IsIXMETOR_SSeries() Then
            For Each c In form.GetInnerControllAll()
                ' Names are matched by substring, so every control whose name contains the text is
                ' adjusted.
                If c.Name.Contains("trkAudioLevel1") Then
                    ' CType throws if a matched control is not a TrackBar.
                    Dim sld = CType(c, TrackBar)
                    sld.Maximum = 10
                    sld.Minimum = -100
                ElseIf c.Name.Contains("cmbSource") Then
                    Dim src = CType(c, ComboBox)
                    ' Clearing first keeps earlier entries from remaining alongside the new four.
                    src.Items.Clear()
                    src.Items.Add(My.Resources.STR_DIGITAL)
                    src.Items.Add(My.Resources.STR_ANALOG & "1")
                    src.Items.Add(My.Resources.STR_ANALOG & "2")
                    src.Items.Add(My.Resources.STR_ANALOG & "3")
                ElseIf c.Name.Contains("numLip") Then
                    Dim o = CType(c, NumericUpDown)
                    ' Only the upper limit changes; the minimum stays as the form set it.
                    o.Maximum = 70
                End If
            Next
        End If
    End Sub
End Class

End Namespace
