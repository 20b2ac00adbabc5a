' A growable integer list that doubles its backing array when full, plus plain tree-node and
' node-pair holders with no behavior of their own.
Namespace ralravo
Friend NotInheritable Class IntList

    Private items As Integer()

    Private itemCount As Integer

    Public ReadOnly Property Count() As Integer
        Get
            Return itemCount
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As Integer
        Get
            Return items(index)
        End Get
    End Property


    Public Sub New()
        items = New Integer(15) {}
    End Sub

    Public Function Add(value As Integer) As Integer
        If itemCount = items.Length Then
            ' Doubles capacity; starting from 16 slots, the 17th Add grows the array to 32 and
            ' copies the existing 16 values.
            Dim copy As Integer() = New Integer(itemCount * 2 - 1) {}
            Array.Copy(items, 0, copy, 0, itemCount)
            items = copy
        End If
        items(itemCount) = value
        itemCount += 1
        ' Returns the index the value was stored at, so the first Add returns 0.
        Return itemCount - 1
    End Function

    Public Function ToArray() As Integer()
        ' Sized exactly to Count, so an empty list yields an empty array.
        Dim copy As Integer() = New Integer(itemCount - 1) {}
        Array.Copy(items, 0, copy, 0, itemCount)
        Return copy
    End Function
End Class


Friend NotInheritable Class TreeNode
    Friend Flag As Boolean
    Friend Value As UShort
    Friend Left As TreeNode
    Friend Right As TreeNode
End Class

Friend NotInheritable Class NodePair
    Friend First As TreeNode
    Friend Second As TreeNode
End Class
End Namespace
