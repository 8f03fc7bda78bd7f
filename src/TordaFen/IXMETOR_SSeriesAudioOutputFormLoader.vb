' When IsIXMETOR_SSeries is true, Load reshapes the audio output form: it hides connector controls
' and turns the two digital output combos into output priority selectors. It also trims tabs and
' combo items to stOutputMax and adds an OutputSignalPanel. InitSamplingFrequencies rewrites the
' form's private wSamplingFreq array through reflection so its eight slots line up with the eight
' sampling items added during Load. ChangeOutputPriority sends an @SCH command, and
' ChangeOutputConnector sends @SUC and returns any non-empty reply as the error.
Namespace TordaFen
Public Class IXMETOR_SSeriesAudioOutputFormLoader

    '--For wSamplingFreq----------------------------------------------------------------------
    Private Shared Property SamplingFrequencies As Integer()

    '==============================================================
    '　初期処理
    '　引数  :frmAudioOutput form  -   対象のform
    '　戻り値:なし
    '　機能  :オブジェクトの配置
    '==============================================================
    Public Shared Sub Load(form As frmAudioOutput)

        '-- 対象「IXMETOR-S or S_SDI」か「IXMETOR-S or S_SDI以外」か -------------
        If IsIXMETOR_SSeries() Then

#Region "特徴的なボタンを非表示"

            '-- 非表示にするボタン ----------------------------------------
            form.lblSample.Visible = False
            form.cmbOutputConnector1.Visible = False
            form.Label11.Visible = False
            form.cmbOutputConnector2.Visible = False
            form.lblDigitalOutput1.AutoSize = False
            ' Moving up by half the height and then doubling it keeps the label's vertical centre
            ' while giving it room for two lines.
            form.lblDigitalOutput1.Top -= (form.lblDigitalOutput1.Height / 2)
            form.lblDigitalOutput1.Height *= 2
            form.lblDigitalOutput1.Text = My.Resources.OutputPriority
            form.cmbDigitalOutput1.Items.Clear()
            form.cmbDigitalOutput1.Items.Add("2CH")
            form.cmbDigitalOutput1.Items.Add("MULTI")
            ' The index is set before AddHandler, so loading the saved priority does not fire
            ' ChangeOutputPriority or send a command.
            form.cmbDigitalOutput1.SelectedIndex = gAudioOutput(0).OutAudioPriority
            AddHandler form.cmbDigitalOutput1.SelectedIndexChanged, AddressOf ChangeOutputPriority

            form.lblDigitalOutput2.AutoSize = False
            form.lblDigitalOutput2.Top -= (form.lblDigitalOutput2.Height / 2)
            form.lblDigitalOutput2.Height *= 2
            form.lblDigitalOutput2.Text = My.Resources.OutputPriority
            form.cmbDigitalOutput2.Items.Clear()
            form.cmbDigitalOutput2.Items.Add("2CH")
            form.cmbDigitalOutput2.Items.Add("MULTI")
            form.cmbDigitalOutput2.SelectedIndex = gAudioOutput(1).OutAudioPriority
            AddHandler form.cmbDigitalOutput2.SelectedIndexChanged, AddressOf ChangeOutputPriority

            '---------------------------------------------------------------------
            InitSamplingFrequencies()
            ' InitSamplingFrequencies runs first so the array already matches the item order that
            ' the loop gives cmbSamplingFreq.
            For Each c As Control In form.GetInnerControllAll()
                If c.Name = "TabControl1" Then
                    With DirectCast(c, TabControl)
                        ' Pages are removed from the highest index down so each removal leaves the
                        ' lower indices in place. The control needs at least twelve pages or
                        ' RemoveAt throws. Pages 0 to 3 remain, and then fewer: only page 0 when
                        ' stOutputMax is 1, and pages 0 and 1 when it is 2.
                        .TabPages.RemoveAt(11)
                        .TabPages.RemoveAt(10)
                        .TabPages.RemoveAt(9)
                        .TabPages.RemoveAt(8)
                        .TabPages.RemoveAt(7)
                        .TabPages.RemoveAt(6)
                        .TabPages.RemoveAt(5)
                        .TabPages.RemoveAt(4)
                        Select Case stOutputMax
                            Case 1
                                .TabPages.RemoveAt(3)
                                .TabPages.RemoveAt(2)
                                .TabPages.RemoveAt(1)
                            Case 2
                                .TabPages.RemoveAt(3)
                                .TabPages.RemoveAt(2)
                        End Select
                    End With
                ElseIf c.Name.Contains("cmbOutputConnector") Then
                    With DirectCast(c, ComboBox)
                        .Items.Clear()
                        ' With stOutputMax 2 the items are OUT1A, OUT1B, OUT2A, OUT2B, ANALOG1 and
                        ' ANALOG2 at indices 0 to 5. With 1 they are OUT1A, OUT1B and ANALOG1,
                        ' which puts the analog item at index 2.
                        For index As Integer = 1 To stOutputMax
                            .Items.Add(My.Resources.STR_OUT & index & "A")
                            .Items.Add(My.Resources.STR_OUT & index & "B")
                        Next

                        For index As Integer = 1 To stOutputMax
                            .Items.Add(My.Resources.STR_ANALOG & index)
                        Next
                    End With

                ElseIf c.Name.Contains("numLipSync") Then
                    With DirectCast(c, NumericUpDown)
                        .Maximum = 70
                    End With
                ElseIf c.Name.Contains("cmbSamplingFreq") Then

                    ' Item positions 0 to 7 match SamplingFrequencies indices 0 to 7 as set in
                    ' InitSamplingFrequencies.
                    With DirectCast(c, ComboBox)
                        .Items.Clear()

                        .Items.Add(My.Resources.STR123)
                        .Items.Add(My.Resources.STR124)
                        .Items.Add(My.Resources.STR_Freq1)
                        .Items.Add(My.Resources.STR_Freq2)
                        .Items.Add(My.Resources.STR_Freq3)
                        .Items.Add(My.Resources.STR_Freq4)
                        .Items.Add(My.Resources.STR_Freq5)
                        .Items.Add(My.Resources.STR_Freq7)

                    End With
                End If
            Next
#End Region

#Region "Combo 再描画"
            Dim tPanel As OutputSignalPanel = New OutputSignalPanel()
            tPanel.Location = form.PanelAnalogOutput.Location
            Dim ds As List(Of KeyValuePair(Of String, Integer)) = New List(Of KeyValuePair(Of String, Integer))
            ' Values are numbered by slot whether or not the slot is shown, giving OUT1A=1,
            ' OUT1B=2, OUT2A=3, OUT2B=4, ANALOG1=5 and ANALOG2=6. With stOutputMax 1 the list is
            ' OUT1A 1, OUT1B 2 and ANALOG1 5.
            Dim tValue As Integer = 1
            For ch = 1 To 2
                If ch <= stOutputMax Then
                    ds.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_OUT & ch & "A", tValue))
                End If
                ' The counter advances even when the entry is skipped, so each entry keeps its
                ' fixed value.
                tValue += 1
                If ch <= stOutputMax Then
                    ds.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_OUT & ch & "B", tValue))
                End If
                tValue += 1
            Next
            For ch = 1 To 2
                If ch <= stOutputMax Then
                    ds.Add(New KeyValuePair(Of String, Integer)(My.Resources.STR_ANALOG & ch, tValue))
                End If
                tValue += 1
            Next
            tPanel.DataSource = ds
            tPanel.DisplayMember = "Key"
            tPanel.ValueMember = "Value"
            form.Controls.Add(tPanel)
#End Region
        End If
    End Sub

    Public Shared Sub InitSamplingFrequencies()
        ' An array is a reference type, so the writes below change the field on the default
        ' frmAudioOutput instance that GetPrivateField reads, not a copy.
        SamplingFrequencies = DirectCast(GetPrivateField("wSamplingFreq"), Integer())
        SamplingFrequencies(0) = enumSamplingFreq.ASREF
        SamplingFrequencies(1) = enumSamplingFreq.SDI
        SamplingFrequencies(2) = enumSamplingFreq.f32k
        SamplingFrequencies(3) = enumSamplingFreq.f44p1k
        SamplingFrequencies(4) = enumSamplingFreq.f48k
        SamplingFrequencies(5) = enumSamplingFreq.f88p2k
        SamplingFrequencies(6) = enumSamplingFreq.f96k
        SamplingFrequencies(7) = enumSamplingFreq.f19k
    End Sub

    Public Shared Function ChangeOutputConnector(pCh As Integer, pValue As ComboBox) As Object

        Dim tErr As Object = ""

        ' This mapping matches the connector combos filled in Load. With one output, ANALOG1 sits
        ' at index 2, and the result 4 is its position in the two-output layout.
        Dim tIndex As Integer
        ' With a single output, an index of 2 or more is sent two higher, e.g. 2 becomes 4.
        ' Otherwise the index is sent unchanged.
        tIndex = IIf(
            stOutputMax = 1 And 2 <= pValue.SelectedIndex,
            pValue.SelectedIndex + 2,
            pValue.SelectedIndex
        )

        Dim tAudioConnectorText As String
        tAudioConnectorText = mSendMessage(
            "@SUC," & pCh & "," & tIndex, True, 3, False, True
        )

        ' An empty reply leaves tErr as an empty string, so callers get either "" or the reply
        ' text.
        If tAudioConnectorText <> "" Then
            tErr = tAudioConnectorText
        End If

        Return tErr
    End Function


    Public Shared Sub ChangeOutputPriority(sender As Object, e As EventArgs)
        '-- kokobi -> 2CH / soto -> MULTI
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        ' The channel is the first run of digits in the control name, so cmbDigitalOutput2 gives
        ' 2. A name with no digits makes CInt throw.
        Dim ch As Integer = CInt(Text.RegularExpressions.Regex.Match(cb.Name, "[0-9]+").Value)
        ' The selected index is sent as is: 0 for 2CH and 1 for MULTI.
        mSendMessage("@SCH," & ch & "," & cb.SelectedIndex, True, 3, False, True)
    End Sub

    Private Shared Function GetPrivateField(name As String) As Object
        Dim c As Type = GetType(frmAudioOutput)
        ' Every non-public instance field name is written to the console before the lookup.
        Dim fields As Reflection.FieldInfo() = c.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each f In fields

            '-- Outputしてみる -------------------------------------
            Console.WriteLine(f.Name)
        Next
        ' GetField returns Nothing for an unknown name, and GetValue on Nothing then throws a
        ' NullReferenceException.
        Dim field As Reflection.FieldInfo = c.GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return field.GetValue(My.Forms.frmAudioOutput)
    End Function
End Class
End Namespace
