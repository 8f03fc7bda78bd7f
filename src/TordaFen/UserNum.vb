' Wraps NumericUpDown1 in a user control, exposes its range, step, size and value, and relays its
' ValueChanged event. LoadFlag, set through pLoadFlag, controls input behaviour. With 2, entering
' selects all text and the mouse wheel works; any other value blocks the wheel, and 1 also cancels
' validation. Each handler swallows its exceptions.
Imports System.ComponentModel

Namespace TordaFen
Public Class UserNum

    Private LoadFlag As Integer

    Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub NumericUpDown1_Enter(sender As Object, e As EventArgs) Handles NumericUpDown1.Enter
        Try
            If LoadFlag <> 2 Then Exit Sub
            ' Controls(1) of the focused NumericUpDown is taken to be its edit box; a failed cast
            ' or index is swallowed by the Catch.
            DirectCast(Me.ActiveControl.Controls(1), TextBox).SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumericUpDown1_LostFocus(sender As Object, e As EventArgs) Handles NumericUpDown1.LostFocus
        Try
            If IsNumeric(Me.NumericUpDown1.Text) = False Then
                ' Restores the last accepted value when the typed text is not numeric; Str puts a
                ' leading space before non-negative numbers.
                Me.NumericUpDown1.Text = Str(Me.NumericUpDown1.Value)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumericUpDown1_MouseWheel(sender As Object, e As MouseEventArgs) Handles NumericUpDown1.MouseWheel
        Try
            If LoadFlag <> 2 Then
                ' Marking the wheel event handled stops it from stepping the value unless LoadFlag
                ' is 2.
                CType(e, HandledMouseEventArgs).Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumericUpDown1_Validating(sender As Object, e As CancelEventArgs) Handles NumericUpDown1.Validating
        Try
            If LoadFlag = 1 Then
                ' Cancelling Validating keeps focus in the control while LoadFlag is 1.
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' Relays the original sender, which is NumericUpDown1 rather than this UserNum.
        RaiseEvent ValueChanged(sender, e)
    End Sub

    Public Property pLoadFlag() As Integer
        Get
            Return Me.LoadFlag
        End Get
        Set(ByVal Value As Integer)
            Me.LoadFlag = Value
        End Set
    End Property

    Public Property Value() As Decimal
        Get
            Return Me.NumericUpDown1.Value
        End Get
        Set(ByVal Value As Decimal)
            ' NumericUpDown throws ArgumentOutOfRangeException outside Minimum..Maximum, so set
            ' the range before the value.
            Me.NumericUpDown1.Value = Value
        End Set
    End Property

    Public Property Minimum() As Decimal
        Get
            Return Me.NumericUpDown1.Minimum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown1.Minimum = Value
        End Set
    End Property

    Public Property Maximum() As Decimal
        Get
            Return Me.NumericUpDown1.Maximum
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown1.Maximum = Value
        End Set
    End Property

    Public Property NumSize() As Size
        Get
            Return Me.NumericUpDown1.Size
        End Get
        Set(ByVal Value As Size)
            Me.NumericUpDown1.Size = Value
        End Set
    End Property

    Public Property Increment() As Decimal
        Get
            Return Me.NumericUpDown1.Increment
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown1.Increment = Value
        End Set
    End Property

    Public Property DecimalPlaces() As Decimal
        Get
            Return Me.NumericUpDown1.DecimalPlaces
        End Get
        Set(ByVal Value As Decimal)
            Me.NumericUpDown1.DecimalPlaces = Value
        End Set
    End Property

End Class
End Namespace
