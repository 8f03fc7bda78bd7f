' Lets the user pick a button in a list and choose the function assigned to it in a combo box. On
' load, the form loader fills both controls, the unit is queried, and the first button is selected
' and shown. Changing the combo sends the button and function pair to the unit through the command
' object. Handlers are removed while the combo is set from gFunctionAssign, so a display refresh
' does not send a command.
Namespace TordaFen
Public Class FunctionAssignForm
    Private Property Query As MSDSSeriesFunctionAssignQuery = New MSDSSeriesFunctionAssignQuery
    Private Property Command As MSDSSeriesFunctionAssignCommand = New MSDSSeriesFunctionAssignCommand

    ''' <summary>
    ''' Returns -1 for no usable selection: the list is empty, nothing is selected, or SelectedValue
    ''' is not an Integer. Otherwise it returns the bound button number.
    ''' </summary>
    Public ReadOnly Property SelectButtonValue As Object
        Get
            If listButton.Items.Count = 0 Then
                Return -1
            End If

            If listButton.SelectedItem Is Nothing Then
                Return -1
            End If

            If TypeOf listButton.SelectedValue IsNot Integer Then
                Return -1
            End If

            Return CInt(listButton.SelectedValue)
        End Get
    End Property

    Private Sub FunctionAssignForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call MSDSSeriesFunctionAssignFormLoader.Load(Me)
        Call Query.GetDataFromUnit()

        ' No handlers are attached yet, so this selection change does not call SelectButton, and
        ' LoadToControls is called explicitly.
        listButton.SelectedIndex = 0
        Call LoadToControls()
    End Sub

    Public Sub LoadToControls()
        If SelectButtonValue = -1 Then Return

        Call RemoveEventHandler()

        ' Button values are 1-based and gFunctionAssign is indexed from 0, so button 1 reads
        ' element 0.
        cmbFunction.SelectedValue = gFunctionAssign(SelectButtonValue - 1)

        Call SetEventHandler()
    End Sub

    Private Sub SelectButton(ByVal sender As Object, ByVal e As EventArgs)
        Call LoadToControls()
    End Sub

    Private Sub ChangeAssignFunction(ByVal sender As Object, ByVal e As EventArgs)
        Dim valueFunction As Integer = DirectCast(sender, ComboBox).SelectedValue
        Call Command.UpdateAssigFunctionToUnit(SelectButtonValue, valueFunction)
    End Sub

    Private Sub SetEventHandler()
        ' Removing first keeps each handler attached once, even when this runs again after every
        ' reload.
        Call RemoveEventHandler()

        AddHandler listButton.SelectedIndexChanged, AddressOf SelectButton
        AddHandler cmbFunction.SelectedIndexChanged, AddressOf ChangeAssignFunction
    End Sub

    Private Sub RemoveEventHandler()
        RemoveHandler listButton.SelectedIndexChanged, AddressOf SelectButton
        RemoveHandler cmbFunction.SelectedIndexChanged, AddressOf ChangeAssignFunction
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
End Namespace
