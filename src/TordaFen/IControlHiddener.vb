' Contract taking a form by reference, so implementers may reassign the caller's form, and
' returning a Boolean.
Namespace TordaFen
Public Interface IControlHiddener
    Function Hidden(ByRef form As Form) As Boolean
End Interface
End Namespace
