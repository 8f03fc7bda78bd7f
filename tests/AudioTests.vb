Imports TordaFen

' Audio › Output and Audio › Input against the stand-in device: each form reads the settings at load,
' a change is sent to the device, and a form opened afterwards shows what the device returns.
Public Class AudioTests

    Private Shared Function Connect(dev As StandInDevice, type As Integer, outputs As Integer, inputs As Integer) As Boolean
        stMachineType = type : stOutputMax = outputs : stInputMax = inputs
        gGIVFlag = True : stDemoFlag = False : gTimeOutFlag = False : gSendFlag = False
        Return mOpen()
    End Function

    <Fact>
    Public Sub AudioOutputSendsMultiAudioAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(9)
            Assert.True(Connect(dev, 9, 4, 9))
            Using f As New frmAudioOutput
                f.Show()
                f.cmbMultiAudio1.SelectedIndex = 5
            End Using
            Using f As New frmAudioOutput
                f.Show()
                Assert.Equal(5, f.cmbMultiAudio1.SelectedIndex)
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

End Class
