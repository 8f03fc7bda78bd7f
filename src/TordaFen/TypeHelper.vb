' Finds by reflection the types assignable to T in the assembly that declares T and instantiates
' them; GetImplementInstanses builds on GetImplementTypes and keeps the order in which GetTypes
' returns the types.
Imports System.Collections.ObjectModel
Imports System.Reflection

Namespace TordaFen
Friend Class TypeHelper
    Public Shared Function GetImplementTypes(Of T)() As ReadOnlyCollection(Of Type)
        Dim dTypes = System.Reflection.Assembly.GetAssembly(GetType(T)).GetTypes()
        ' IsAssignableFrom is true for T itself, so T is in this list; implementations declared in
        ' other assemblies are not found.
        Dim dImplementTypes = dTypes.Where(Function(s) GetType(T).IsAssignableFrom(s)).ToArray

        Return New ReadOnlyCollection(Of Type)(dImplementTypes)
    End Function
    Public Shared Function GetImplementInstanses(Of T)(ParamArray args() As Object) As ReadOnlyCollection(Of T)

        Dim dImplementTypes = GetImplementTypes(Of T)()
        Dim dInstanses = New List(Of T)
        For Each dImplementType In dImplementTypes
            ' T is skipped by name. Every other match must be concrete with a constructor
            ' matching args, or CreateInstance throws.
            If dImplementType.Name <> GetType(T).Name Then
                dInstanses.Add(Activator.CreateInstance(dImplementType, args))
            End If
        Next
        Return New ReadOnlyCollection(Of T)(dInstanses)
    End Function
End Class
End Namespace
