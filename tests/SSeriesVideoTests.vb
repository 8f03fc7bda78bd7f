Imports TordaFen

' S-series Video › Output: the PinP window's switching speed goes out as window 201 and is read back
' into that window (at 0 the output setting panel threw on its 100 minimum).
Public Class SSeriesVideoTests

    <Fact>
    Public Sub PinPSwitchingSpeedIsReadBackForItsWindow()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(28)
            FormsTests.Connect(28)
            mSendMessage("@SFT,2,500", True, 3, True, True)
            Output(1).SwitchingSpeed = 0
            mSendMessage("@GFT", True, 3, True, True)
            mClose()
            Assert.Equal(500, Output(1).SwitchingSpeed)
        End Using
    End Sub
End Class
