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

    ' Type 12: switching input 5 to digital and back sends @SIN,1 then @SIN,0, nothing for the button unchecked.
    <Fact>
    Public Sub VideoInput700SendsOnlyTheDigitalOrAnalogChoiceMade()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Dim log As New IO.StringWriter, out = Console.Out
        Using dev As New StandInDevice(12)
            FormsTests.Connect(12)
            Using f As New frmVideoInput700
                f.Show()
                Assert.True(f.optAnalog.Checked)
                Console.SetOut(log)
                Try
                    f.optDigital.Checked = True
                    f.optAnalog.Checked = True
                Finally
                    Console.SetOut(out)
                End Try
            End Using
            mClose()
        End Using
        Dim sent = log.ToString().Split({vbLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("mSendMessage Start pMsg=@SIN")).Select(Function(l) l.Split(" "c)(2))
        Assert.Equal({"pMsg=@SIN,1", "pMsg=@SIN,0"}, sent)
    End Sub

End Class
