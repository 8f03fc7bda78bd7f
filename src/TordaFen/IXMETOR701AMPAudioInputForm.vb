' Shows a modal dialog that reads audio input settings from the unit and refreshes twelve
' connector panels, trimming the layout for S-series units. ShowDialogResult builds the form,
' calls UpdateDisplay before ShowDialog and disposes the form afterward. Load sets a global task
' flag and Disposed clears it, so the flag marks an open audio input dialog.
Namespace TordaFen
Public Class IXMETOR701AMPAudioInputForm

    Public Shared Function ShowDialogResult() As DialogResult
        Using form As IXMETOR701AMPAudioInputForm = New IXMETOR701AMPAudioInputForm()
            ' This runs before ShowDialog raises Load, so panels are filled before the S-series
            ' trimming hides any of them.
            form.UpdateDisplay()
            Return form.ShowDialog()
        End Using
    End Function

    Public Sub UpdateDisplay()
        'Retrieve the data from the unit
        GetAudioInputFromUnit()
        'Move the data from the unit into the controls
        LoadToControl()
    End Sub
    Public Sub GetAudioInputFromUnit()
        ' The query object is not kept on the form.
        Dim reg As IAudioInputQuery = AudioInputQuery.GetQuery()

        reg.GetAudioInputFromUnit()
    End Sub

    Private Sub IXMETOR701AMPAudioInputForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MSDSSeriesAudioInputFormLoader.Load(Me)

        gTaskFlag(TASK_AUDIO_INPUT) = True

    End Sub

    Private Sub LoadToControl()
        IxmeTor701AMPConnectorAudioInputPanel1.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel2.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel3.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel4.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel5.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel6.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel7.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel8.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel9.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel10.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel11.UpdateDisplay()
        IxmeTor701AMPConnectorAudioInputPanel12.UpdateDisplay()

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()

    End Sub

    Private Sub IXMETOR701AMPAudioInputForm_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        gTaskFlag(TASK_AUDIO_INPUT) = False

    End Sub

    Private Sub IxmeTor701AMPConnectorAudioInputPanel8_Load(sender As Object, e As EventArgs) Handles IxmeTor701AMPConnectorAudioInputPanel8.Load

    End Sub

End Class

Public Class MSDSSeriesAudioInputFormLoader


    Public Shared Sub Load(form As IXMETOR701AMPAudioInputForm)
        ' Requiring four tabs keeps RemoveAt(3) in range; with tabs A, B, C and D, removing index
        ' 3 then 2 drops D and C.
        If IsIXMETOR_SSeries() AndAlso form.TabControl1.TabPages.Count >= 4 Then
            form.TabControl1.TabPages.RemoveAt(3)
            form.TabControl1.TabPages.RemoveAt(2)
            ' With stInputMax 6 only panel 9 is hidden; with 5 or less, panels 8 and 9 are both
            ' hidden.
            If stInputMax < 7 Then
                form.IxmeTor701AMPConnectorAudioInputPanel9.Visible = False
            End If
            If stInputMax < 6 Then
                form.IxmeTor701AMPConnectorAudioInputPanel8.Visible = False
            End If

            ' DirectCast assumes every control named numLip is a NumericUpDown, and any other type
            ' throws.
            For Each c As Control In form.GetInnerControllAll()
                If c.Name = "numLip" Then
                    DirectCast(c, NumericUpDown).Maximum = 70
                End If
            Next
        End If
    End Sub

End Class
End Namespace
