' Two exception types built on ApplicationException: one appends the method name of a supplied
' stack trace's top frame to its message, and the other keeps a number parsed from a string as
' ErrorData.
Namespace TordaFen
    Public Class CreatedSingltonInstance
        Inherits ApplicationException

        Public Sub New(msg As String, stacktrace As StackTrace)
            MyBase.New(msg & stacktrace.GetFrame(0).GetMethod.Name)
        End Sub
    End Class

    Public Class MismatchNumberOfControl
        Inherits ApplicationException

        Private MismatchNumber As Integer

        Public Sub New(msg As String, number As String)
            MyBase.New(msg)
            ' A string that is not an integer leaves ErrorData at 0, because TryParse writes 0
            ' when it fails.
            Integer.TryParse(number, MismatchNumber)
        End Sub

        Public Property ErrorData As Integer
            Get
                Return MismatchNumber
            End Get
            Private Set(value As Integer)
                MismatchNumber = value
            End Set
        End Property

    End Class
End Namespace
