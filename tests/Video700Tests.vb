Imports TordaFen

' Video › Input of types 14/15 (frmVideoInput500) and 12/13 (frmVideoInput700) against the stand-in: a value
' sent from the form comes back from the device when the form is opened again. (Their EDID dialogs are the
' generic frmVideoEdid, which VideoTests and FormsTests drive.)
Public Class Video700Tests

    <Fact>
    Public Sub VideoInput500SendsHueAndShowsItOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(14)
            FormsTests.Connect(14)
            Using f As New frmVideoInput500
                f.Show()
                ' entering the field, as a click into it does, selects its text
                GetType(Control).GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.numHue1, {EventArgs.Empty})
                f.numHue1.Value = 12
            End Using
            gVideoInput = New tagVideoInput
            Using f As New frmVideoInput500
                f.Show()
                mClose()
                Assert.Equal(12D, f.numHue1.Value)
                Assert.Equal(0D, f.numHue2.Value)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub VideoInput700SendsAnalogKindAndHueAndShowsThemOnTheNextRead()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(12)
            FormsTests.Connect(12)
            Using f As New frmVideoInput700
                f.Show()
                f.numHue6.Value = 15
                f.cmbKind6.SelectedIndex = 1
            End Using
            gVideoInput = New tagVideoInput
            Using f As New frmVideoInput700
                f.Show()
                mClose()
                Assert.Equal(15D, f.numHue6.Value)
                Assert.Equal(1, f.cmbKind6.SelectedIndex)
                Assert.Equal(0, f.cmbKind7.SelectedIndex)
            End Using
        End Using
    End Sub

End Class
