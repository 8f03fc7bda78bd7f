' Shows one entry of the shared gToggleLight list as two radio buttons, with optSet for 0 and
' optExe for 1. TallyNumber picks the entry. Setting it reloads the buttons. When a button becomes
' checked, PropertyChangedEventHandler is raised, so loading an entry that differs from the
' display also notifies listeners.
Namespace TordaFen
Public Class PanelCommandTally

    Private Property _TallyNumber As Integer = 1
    Private Property _CommndTally As Integer = 0

    Public Property TallyNumber As Integer
        Get
            Return _TallyNumber
        End Get
        Set(value As Integer)
            ' Values outside 0 to 9 are ignored and the previous number is kept. 0 is accepted but
            ' maps to index -1, which LoadDisplayData skips.
            If 0 <= value And value <= 9 Then
                _TallyNumber = value
                LoadDisplayData()
            End If
        End Set
    End Property

    Public Property CommandTally As Integer
        Get
            ' Derived from the buttons rather than a field, so anything other than optExe checked
            ' reads as 0, including neither button being checked.
            If optExe.Checked = False Then
                CommandTally = 0
            Else
                CommandTally = 1
            End If
        End Get
        Private Set(value As Integer)
            Select Case value
                Case 0 : optSet.Checked = True
                Case 1 : optExe.Checked = True
            End Select
        End Set
    End Property

    Public Sub LoadDisplayData()

        ' Example: TallyNumber 3 reads gToggleLight(2). An entry other than 0 or 1 leaves the
        ' buttons as they were.
        If (TallyIndex < 0) Or (TallyIndex > gToggleLight.Count - 1) Then Exit Sub
        Select Case gToggleLight(TallyIndex)
            Case 0
                optSet.Checked = True
            Case 1
                optExe.Checked = True

        End Select
    End Sub

    Private ReadOnly Property TallyIndex
        Get
            Return TallyNumber - 1
        End Get
    End Property

    Private Sub PanelCommandTally_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Public Event PropertyChangedEventHandler()


    Private Sub optSet_CheckedChanged(sender As Object, e As EventArgs) Handles optSet.CheckedChanged
        If optSet.Checked Then
            CommandTally = 0
            RaiseEvent PropertyChangedEventHandler()
        End If
    End Sub

    Private Sub optExe_CheckedChanged(sender As Object, e As EventArgs) Handles optExe.CheckedChanged
        If optExe.Checked Then
            CommandTally = 1
            RaiseEvent PropertyChangedEventHandler()
        End If
    End Sub

    Private Sub grpCommandtally_Enter(sender As Object, e As EventArgs) Handles grpCommandtally.Enter

    End Sub
End Class
End Namespace
