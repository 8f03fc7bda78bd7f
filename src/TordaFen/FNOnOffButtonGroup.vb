' Sets a label's text from shared state for one numbered FN function that has separate on and off
' buttons, without owning or laying out any of these controls. The constructor wires both buttons
' to one handler, which raises ClickButton with the group as sender and then refreshes the label
' through UpdateDisplay.
Namespace TordaFen
Class FNOnOffButtonGroup
    Public Label As Label
    Public Property OnButton As Button
    Public Property OffButton As Button
    Public Property ButtonTextIndexes As CommandExecutionButtonTextIndexes
    Public Property FNNumber As Integer
    Public Event ClickButton As EventHandler
    ''' <summary>
    ''' Setting this enables or disables both buttons together, but the getter reads only the on
    ''' button.
    ''' </summary>
    Public Property Enabled As Boolean
        Set(value As Boolean)
            OnButton.Enabled = value
            OffButton.Enabled = value
        End Set
        Get
            Return OnButton.Enabled
        End Get
    End Property
    Sub New(ByVal label As Label, ByVal onButton As Button, ByVal offButton As Button, ByVal buttonTextIndexes As CommandExecutionButtonTextIndexes, ByVal fNNumber As Integer)
        Me.Label = label
        Me.OnButton = onButton
        Me.OffButton = offButton
        Me.ButtonTextIndexes = buttonTextIndexes
        Me.FNNumber = fNNumber
        AddHandler onButton.Click, AddressOf ChangeToggleText
        AddHandler offButton.Click, AddressOf ChangeToggleText
    End Sub
    Private ReadOnly Property BaseText As String
        Get
            Return "FN" & FNNumber
        End Get
    End Property
    Public Sub UpdateDisplay()
        ' FNNumber starts at 1, so FN3 reads index 2 of gToggle and stDisplay.
        Dim fnButtonIndex = FNNumber - 1

        ' Plane A names are used when gToggle is 0 or stDisplay is 0, and plane B names otherwise.
        ' The up and down texts are joined with no separator. When the up text is empty, the label
        ' falls back to BaseText, such as FN3, and any down text is dropped.
        If gToggle(fnButtonIndex) = 0 Then
            Dim mainTxt = stName(ButtonTextIndexes.PlaneAUpTextIndex) & stName(ButtonTextIndexes.PlaneADownTextIndex)
            Label.Text = IIf(Not String.IsNullOrEmpty(stName(ButtonTextIndexes.PlaneAUpTextIndex)), mainTxt, BaseText)
            Exit Sub
        End If
        If stDisplay(fnButtonIndex) = 0 Then
            Dim mainTxt = stName(ButtonTextIndexes.PlaneAUpTextIndex) & stName(ButtonTextIndexes.PlaneADownTextIndex)
            Label.Text = IIf(Not String.IsNullOrEmpty(stName(ButtonTextIndexes.PlaneAUpTextIndex)), mainTxt, BaseText)
            Exit Sub
        End If
        Dim Txt = stName(ButtonTextIndexes.PlaneBUpTextIndex) & stName(ButtonTextIndexes.PlaneBDownTextIndex)
        Label.Text = IIf(Not String.IsNullOrEmpty(stName(ButtonTextIndexes.PlaneBUpTextIndex)), Txt, BaseText)
    End Sub
    Private Sub ChangeToggleText(sender As Object, e As EventArgs)
        RaiseEvent ClickButton(Me, e)
        UpdateDisplay()
    End Sub
End Class
End Namespace
