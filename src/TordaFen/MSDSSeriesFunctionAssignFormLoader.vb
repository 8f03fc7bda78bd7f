' For S-series units, finds listButton and cmbFunction by name on the form and binds each to a
' list of key/value pairs. The Key is shown to the user, and the integer Value becomes
' SelectedValue.
Namespace TordaFen
Friend Class MSDSSeriesFunctionAssignFormLoader

    Public Shared Sub Load(ByVal form As FunctionAssignForm)
        If IsIXMETOR_SSeries() = True Then
            For Each c As Control In form.GetInnerControllAll
                If c.Name = "listButton" Then
                    ' The matched Control is passed where a UserListBox is expected, relying on
                    ' implicit conversion. A control of another type with this name would fail
                    ' here.
                    Call InitButtonListbox(c)
                ElseIf c.Name = "cmbFunction" Then
                    Call InitFunctionCombobox(c)
                End If
            Next
        End If
    End Sub

    Public Shared Sub InitButtonListbox(listbox As UserListBox)
        Dim records As List(Of KeyValuePair(Of String, Integer)) = MSDSSeriesFunctionAssign.GetButtonPairList

        listbox.Items.Clear()
        listbox.DataSource = records
        listbox.DisplayMember = "Key"
        ' With ValueMember "Value", SelectedValue is the integer that SelectButtonValue in the
        ' form checks and returns.
        listbox.ValueMember = "Value"
    End Sub

    Public Shared Sub InitFunctionCombobox(targetCombobox As ComboBox)
        Dim records As List(Of KeyValuePair(Of String, Integer)) = MSDSSeriesFunctionAssign.GetPairFunctionList

        targetCombobox.Items.Clear()
        targetCombobox.DataSource = records
        targetCombobox.DisplayMember = "Key"
        targetCombobox.ValueMember = "Value"
    End Sub

End Class
End Namespace
