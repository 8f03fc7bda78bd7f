' Edits one entry of the shared gToggleBlink list, chosen by SwitchNumber, through three radio
' buttons and a number box. An entry of -1 maps to optBlink and 0 maps to optNone. Any other value
' maps to optBlinkTime, with that value shown in numTime. GetFlashTime turns the controls back
' into the same encoding. Control changes raise PropertyChangedEventHandler, including those made
' while LoadDisplayData fills the controls.
Namespace TordaFen
Public Class PanelFlashTime
    Dim _SwitchNumber As Integer = 1
    Dim _FlashTime As Integer = 0

    Public Property SwitchNumber As Integer
        Get
            Return _SwitchNumber
        End Get
        Set(value As Integer)
            ' There is no range check here. A number outside the list is stopped by the index
            ' guard in LoadDisplayData, and the controls then stay unchanged.
            _SwitchNumber = value
            LoadDisplayData()
        End Set
    End Property

    Function GetFlashTime() As Integer

        ' Nothing is 0 for Integer, so with no option checked the result equals the optNone code.
        GetFlashTime = Nothing
        If optBlink.Checked Then
            GetFlashTime = -1
        ElseIf optNone.Checked Then
            GetFlashTime = 0
        ElseIf optBlinkTime.Checked Then
            GetFlashTime = Convert.ToInt32(numTime.Value)
        End If
    End Function

    Public Sub LoadDisplayData()

        If SwitchIndex < 0 Or SwitchIndex > gToggleBlink.Count - 1 Then Exit Sub
        Select Case gToggleBlink(SwitchIndex)
            Case -1
                optBlink.Checked = True
                numTime.Enabled = False : Exit Sub
            Case 0
                optNone.Checked = True
                numTime.Enabled = False : Exit Sub
            ' Example: an entry of 250 checks optBlinkTime and puts 250 in numTime. The entry must
            ' lie within numTime's Minimum and Maximum, because NumericUpDown rejects values
            ' outside them.
            Case Else : optBlinkTime.Checked = True
                numTime.Enabled = True
                numTime.Value = gToggleBlink(SwitchIndex) : Exit Sub
        End Select
    End Sub

    Private ReadOnly Property SwitchIndex
        Get
            Return SwitchNumber - 1
        End Get
    End Property

    Private Sub optBlink_CheckedChanged(sender As Object, e As EventArgs) Handles optBlink.CheckedChanged
        If optBlink.Checked = True Then
            numTime.Enabled = False
            RaiseEvent PropertyChangedEventHandler()
        End If
    End Sub

    Private Sub optNone_CheckedChanged(sender As Object, e As EventArgs) Handles optNone.CheckedChanged
        If optNone.Checked = True Then
            numTime.Enabled = False
            RaiseEvent PropertyChangedEventHandler()
        End If
    End Sub

    Private Sub optBlinkTime_CheckedChanged(sender As Object, e As EventArgs) Handles optBlinkTime.CheckedChanged
        If optBlinkTime.Checked = True Then
            numTime.Enabled = True
            RaiseEvent PropertyChangedEventHandler()
        End If
    End Sub

    Private Sub PanelTenKeyFlash_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub numTime_ValueChanged(sender As Object, e As EventArgs) Handles numTime.ValueChanged
        ' The number only affects GetFlashTime while optBlinkTime is checked, so edits under the
        ' other options raise nothing.
        If optBlinkTime.Checked Then RaiseEvent PropertyChangedEventHandler()
    End Sub

    Private Sub PanelFlashTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Event PropertyChangedEventHandler()
End Class
End Namespace
