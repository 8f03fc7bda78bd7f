' Shows and edits seven audio frequency settings for one channel, held in gVideoInput and written
' to the unit through Command. Each cmbFreqN combobox index maps through the parallel FreqNs list
' to a code. LoadToControl resets every combo to index 0, then selects the entry matching
' VideoInput(Channel - 1).Freq(N - 1). BtnRegAudio1_Click maps the selections back through the
' same lists into an AudioFormat. Channel must be set before UpdateDisplay is called.
Namespace TordaFen
Public Class AudioFormatPanel
    Private Property Command As IEDIDCommand = EDIDCommand.GetCommand()
    ''' <summary>
    ''' One-based channel number; GetIndex subtracts 1 to index gVideoInput.VideoInput, so 0 or a
    ''' value past the input count fails there.
    ''' </summary>
    Public Property Channel As Integer = 1

    Public Sub UpdateDisplay()
        LoadToControl()
    End Sub

    ''' <summary>
    ''' Combobox index i stands for element i of the matching list, so item order and list order
    ''' must agree for display and register to round-trip.
    ''' </summary>
    Private Property Freq1s As List(Of Integer) = New List(Of Integer) From {1, 2, 3, 4, 5, 6, 7}
    Private Property Freq2s As List(Of Integer) = New List(Of Integer) From {0, 1, 2, 3}
    Private Property Freq3s As List(Of Integer) = New List(Of Integer) From {0, 1, 2, 3, 4, 5}
    Private Property Freq4s As List(Of Integer) = New List(Of Integer) From {0, 1, 2, 3}
    ''' <summary>
    ''' Code 4 is absent here. A stored 5 selects index 4, while a stored 4 matches nothing and
    ''' leaves the combo at index 0, so registering then sends 0.
    ''' </summary>
    Private Property Freq5s As List(Of Integer) = New List(Of Integer) From {0, 1, 2, 3, 5}
    Private Property Freq6s As List(Of Integer) = New List(Of Integer) From {0, 2, 3, 4, 5, 6, 7}
    Private Property Freq7s As List(Of Integer) = New List(Of Integer) From {0, 2, 3, 4, 5, 6, 7}

    Private Sub AudioFormatPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub LoadToControl()
        ' Resets every cmbFreq combo first, so a stored code absent from its list still shows a
        ' defined choice (index 0) instead of the previous channel's.
        For Each ctr In Me.GetInnerControllAll()
            If ctr.Name.Contains("cmbFreq") Then
                DirectCast(ctr, ComboBox).SelectedIndex = 0
            End If
        Next

        GetIndex()
        SetFrequency1Combobox()
        SetFrequency2Combobox()
        SetFrequency3Combobox()
        SetFrequency4Combobox()
        SetFrequency5Combobox()
        SetFrequency6Combobox()
        SetFrequency7Combobox()
    End Sub

    Private Function GetIndex() As Integer
        Return Me.Channel - 1
    End Function


    Private Sub BtnRegAudio1_Click(sender As Object, e As EventArgs) Handles btnRegAudio1.Click
        ' Refuses to send while the global timeout flag is set.
        If gTimeOutFlag Then
            MsgBox(My.Resources.STR003, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Only Cancel aborts; any other result of the confirmation proceeds.
        If MsgBox(My.Resources.STR013, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) <> MsgBoxResult.Cancel Then
            ' A SelectedIndex of -1 would throw here; LoadToControl sets each combo to a valid
            ' index.
            Dim param1 = Freq1s(cmbFreq1.SelectedIndex)
            Dim param2 = Freq2s(cmbFreq2.SelectedIndex)
            Dim param3 = Freq3s(cmbFreq3.SelectedIndex)
            Dim param4 = Freq4s(cmbFreq4.SelectedIndex)
            Dim param5 = Freq5s(cmbFreq5.SelectedIndex)
            Dim param6 = Freq6s(cmbFreq6.SelectedIndex)
            Dim param7 = Freq7s(cmbFreq7.SelectedIndex)

            Dim audioFormat = New AudioFormat(param1, param2, param3, param4, param5, param6, param7)

            ' The outcome is reported only through a message box. gVideoInput is not updated here,
            ' so a redisplay shows the stored values until they are reloaded elsewhere.
            If Command.UpdateAudioFormatToUnit(Me.Channel, audioFormat) Then
                MsgBox(My.Resources.STR002, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.STR004, MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub SetFrequency1Combobox()
        Dim idx = GetIndex()

        ' Each list holds distinct codes, so at most one index matches. With no match, the reset
        ' to index 0 stands.
        For i = 0 To Freq1s.Count - 1
            If Freq1s(i) = gVideoInput.VideoInput(idx).Freq(0) Then
                cmbFreq1.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency2Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq2s.Count - 1
            If Freq2s(i) = gVideoInput.VideoInput(idx).Freq(1) Then
                cmbFreq2.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency3Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq3s.Count - 1
            If Freq3s(i) = gVideoInput.VideoInput(idx).Freq(2) Then
                cmbFreq3.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency4Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq4s.Count - 1
            If Freq4s(i) = gVideoInput.VideoInput(idx).Freq(3) Then
                cmbFreq4.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency5Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq5s.Count - 1
            If Freq5s(i) = gVideoInput.VideoInput(idx).Freq(4) Then
                cmbFreq5.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency6Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq6s.Count - 1
            If Freq6s(i) = gVideoInput.VideoInput(idx).Freq(5) Then
                cmbFreq6.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SetFrequency7Combobox()
        Dim idx = GetIndex()

        For i = 0 To Freq7s.Count - 1
            If Freq7s(i) = gVideoInput.VideoInput(idx).Freq(6) Then
                cmbFreq7.SelectedIndex = i
            End If
        Next
    End Sub
End Class
End Namespace
