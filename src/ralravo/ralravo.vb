' Declares an internal interface for entries with an id, static and virtual flags and an Invoke
' call, plus three plain two-field structures.
Namespace ralravo

Friend Interface IMemberEntry
    ReadOnly Property Id As Long
    ReadOnly Property IsStatic As Boolean
    ReadOnly Property IsVirtual As Boolean
    Function Invoke(ByVal target As Object, ByVal args As Object()) As Object
End Interface

Friend Structure KeyedValue
    Public Key As Integer
    Public Value As Object
End Structure

Friend Structure IndexRange
    Public Start As Integer
    Public Count As Integer
End Structure

Friend Structure IntPair
    Public First As Integer
    Public Second As Integer
End Structure

End Namespace
