Imports System.Reflection
Imports TordaFen

' Number boxes under Mono, against the stand-in device: entering a box selects its text from the box that
' raised Enter (the form's ActiveControl is not yet that box), and a number typed into a box is the one
' sent when the box is left.
Public Class MonoInputTests

    Private Shared Sub Raise(box As Control, name As String)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ' Video › Input of type 9: clicking into IN2's Hue box selects its text instead of ending the program.
    <Fact>
    Public Sub EnteringANumberBoxSelectsItsText()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(9)
            FormsTests.Connect(9)
            Using f As New frmVideoInput
                f.Show()
                Raise(f.numHue2, "OnEnter")
                Dim edit = CType(f.numHue2.Controls(1), TextBox)
                Assert.Equal(edit.Text.Length, edit.SelectionLength)
            End Using
            mClose()
        End Using
    End Sub

    ' Video › Input of type 12: a digit typed into a box that is then left is sent and read back.
    <Fact>
    Public Sub ATypedNumberIsSentWhenTheBoxIsLeft()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(12)
            FormsTests.Connect(12)
            Using f As New frmVideoInput700
                f.Show()
                f.numHue1.Controls(1).Text = "5"
                DirectCast(f.numHue1.Controls(1), TextBox).Modified = True
                Raise(f.numHue1, "OnLostFocus")
            End Using
            gVideoInput = New tagVideoInput
            Using f As New frmVideoInput700
                f.Show()
                mClose()
                Assert.Equal(5D, f.numHue1.Value)
            End Using
        End Using
    End Sub

    ' Audio › Input of type 26: a Lip Sync value typed into the box and left is sent and read back.
    <Fact>
    Public Sub ATypedLipSyncIsSentWhenTheBoxIsLeft()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(26)
            FormsTests.Connect(26)
            Using f As New IXMETOR701AMPAudioInputForm
                f.UpdateDisplay()
                f.Show()
                f.IxmeTor701AMPConnectorAudioInputPanel1.numLip.Controls(1).Text = "5"
                DirectCast(f.IxmeTor701AMPConnectorAudioInputPanel1.numLip.Controls(1), TextBox).Modified = True
                Raise(f.IxmeTor701AMPConnectorAudioInputPanel1.numLip, "OnLostFocus")
            End Using
            Using f As New IXMETOR701AMPAudioInputForm
                f.UpdateDisplay()
                f.Show()
                mClose()
                Assert.Equal(5D, f.IxmeTor701AMPConnectorAudioInputPanel1.numLip.Value)
            End Using
        End Using
    End Sub

    ' Video › Output of type 12: after an arrow step Mono can leave the old number in the box (its
    ' handler disables the box while it sends); leaving the box keeps the stepped value.
    <Fact>
    Public Sub AnArrowStepIsKeptWhenTheBoxIsLeft()
        If Environment.GetEnvironmentVariable("STANDIN_EXE") Is Nothing Then Return
        Using dev As New StandInDevice(12)
            FormsTests.Connect(12)
            Using f As New frmVideoOutput
                f.Show()
                f.numConR1.UpButton()
                ' the old number shown as Mono leaves it: text the box set itself, not the user's edit
                GetType(UpDownBase).GetProperty("ChangingText", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f.numConR1, True)
                f.numConR1.Controls(1).Text = "0"
                Raise(f.numConR1, "OnLostFocus")
                Assert.Equal({"1", "1"}, {CStr(f.numConR1.Value), f.numConR1.Text.Trim()})
            End Using
            mClose()
        End Using
    End Sub

End Class
