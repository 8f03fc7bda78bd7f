Imports TordaFen

' Audio › Output and Audio › Input against the stand-in device: each form reads the settings at load,
' a change is sent to the device, and a form opened afterwards shows what the device returns.
Public Class AudioTests

    Private Shared Function Connect(dev As StandInDevice, type As Integer, outputs As Integer, inputs As Integer) As Boolean
        stMachineType = type : stOutputMax = outputs : stInputMax = inputs
        ' These shared flags are set on every connect, so flags left by an earlier test do not
        ' carry into this one.
        gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        Return mOpen()
    End Function

    <Fact>
    Public Sub AudioOutputSendsMultiAudioAndShowsItOnTheNextRead()
        ' Without STANDIN_EXE set, the test returns at once and passes without touching a device.
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(9)
            Assert.True(Connect(dev, 9, 4, 9))
            Using f As New frmAudioOutput
                f.Show()
                ' Choosing index 5 is the change sent to the device. The form is disposed at End
                ' Using, before the second one opens.
                f.cmbMultiAudio1.SelectedIndex = 5
            End Using
            Using f As New frmAudioOutput
                f.Show()
                ' The second form can show index 5 only from what the device returns at its load,
                ' so this checks the round trip.
                Assert.Equal(5, f.cmbMultiAudio1.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub Output700SendsMultiAudioAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(13)
            ' Type 13 takes one output and seven inputs. The 700 form works on the A combo of
            ' output 1.
            Assert.True(Connect(dev, 13, 1, 7))
            Using f As New frmAudioOutput700
                f.Show()
                f.cmbMultiAudio1A.SelectedIndex = 3
            End Using
            Using f As New frmAudioOutput700
                f.Show()
                Assert.Equal(3, f.cmbMultiAudio1A.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    ' A unit that does not answer while the form loads leaves its tabs disabled, so the designer's
    ' values shown there cannot be sent as settings.
    <Fact>
    Public Sub Output700WithoutRepliesKeepsItsTabsDisabled()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(13)
            Assert.True(Connect(dev, 13, 1, 7))
            dev.Dispose()
            Using f As New frmAudioOutput700
                f.Show()
                Assert.False(f.TabControl1.Enabled)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub AudioInputSendsSourceAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(9)
            Assert.True(Connect(dev, 9, 4, 9))
            Using f As New frmAudioInput
                f.Show()
                f.cmbSource1.SelectedIndex = 2
            End Using
            Using f As New frmAudioInput
                f.Show()
                Assert.Equal(2, f.cmbSource1.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub EX32AudioOutputSendsMultiAudioAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(16)
            Assert.True(Connect(dev, 16, 32, 32))
            ' The EX32 forms are opened only after an @GIV exchange on the fresh connection.
            mSendMessage("@GIV", True, 10, True, False)
            Using f As New frmAudioOutputEX32
                f.Show()
                ' The menu panel sits inside the form's nested controls, so GetInnerControllAll is
                ' searched and the first PanelAudioOutputMenu is taken.
                f.GetInnerControllAll().OfType(Of PanelAudioOutputMenu)().First().cmbMultiAudio.SelectedIndex = 3
            End Using
            Using f As New frmAudioOutputEX32
                f.Show()
                Assert.Equal(3, f.GetInnerControllAll().OfType(Of PanelAudioOutputMenu)().First().cmbMultiAudio.SelectedIndex)
            End Using
            ' gStatus is replaced with a new tagStatus so that the EX32 status filled here is not
            ' seen by later tests.
            gStatus = New tagStatus
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub EX32AudioInputSendsLevelAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(16)
            Assert.True(Connect(dev, 16, 32, 32))
            mSendMessage("@GIV", True, 10, True, False)
            Using f As New frmAudioInputEX32
                f.Show()
                ' Panels are picked by Channel rather than by order, so the read-back checks the
                ' same input. -10 is a value below zero on the level track bar.
                f.GetInnerControllAll().OfType(Of PanelAudioInput)().First(Function(p) p.Channel = 1).trkAudioLevel.Value = -10
            End Using
            Using f As New frmAudioInputEX32
                f.Show()
                Assert.Equal(-10, f.GetInnerControllAll().OfType(Of PanelAudioInput)().First(Function(p) p.Channel = 1).trkAudioLevel.Value)
            End Using
            gStatus = New tagStatus
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub AMPAudioOutputSendsDownMixAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(26)
            Assert.True(Connect(dev, 26, 1, 7))
            Using f As New IXMETOR701AMPAudioOutputForm
                ' UpdateDisplay is called before Show for this form, while the second output form
                ' relies on Show alone.
                f.UpdateDisplay()
                f.Show()
                f.IxmeTor701AMPAudioOutputPanelvb1.cmbDownMix.SelectedIndex = 4
            End Using
            Using f As New IXMETOR701AMPAudioOutputForm
                f.Show()
                Assert.Equal(4, f.IxmeTor701AMPAudioOutputPanelvb1.cmbDownMix.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    <Fact>
    Public Sub AMPAudioInputSendsSourceAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(26)
            Assert.True(Connect(dev, 26, 1, 7))
            Using f As New IXMETOR701AMPAudioInputForm
                f.UpdateDisplay()
                f.Show()
                f.IxmeTor701AMPConnectorAudioInputPanel1.cmbSource.SelectedIndex = 2
            End Using
            Using f As New IXMETOR701AMPAudioInputForm
                ' Unlike the output form, the input form calls UpdateDisplay before Show on both
                ' opens.
                f.UpdateDisplay()
                f.Show()
                Assert.Equal(2, f.IxmeTor701AMPConnectorAudioInputPanel1.cmbSource.SelectedIndex)
            End Using
            mClose()
        End Using
    End Sub

    ' One-output S-series: the connector list is OUT1A, OUT1B, ANALOG1 (values 1, 2, 5); ANALOG1's
    ' output signal is read at its value, the one @SUC sends, not at its place in the list.
    <Fact>
    Public Sub SSeriesOutputSignalIsReadAtItsConnector()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(28)
            ' Type 28 with one output gives the connector list OUT1A, OUT1B, ANALOG1.
            Assert.True(Connect(dev, 28, 1, 7))
            ' Sets the output signal of connector value 5 (ANALOG1) to 1 before the form opens.
            mSendMessage("@SUC,5,1", True, 3, False, True)
            Using f As New frmAudioOutput
                f.Show()
                ' Single requires exactly one OutputSignalPanel directly in the form's Controls.
                Dim p = f.Controls.OfType(Of OutputSignalPanel)().Single()
                ' Index 2 is ANALOG1's place in the list. For Audio to come back as 1, the panel
                ' must map place 2 to value 5, the connector that @SUC,5,1 set.
                p.Connector = 2
                Assert.Equal(1, p.Audio)
            End Using
            mClose()
        End Using
    End Sub

End Class
