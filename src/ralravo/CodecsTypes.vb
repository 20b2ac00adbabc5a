' Huffman decoding trees: a flagged node is a leaf holding its symbol, and other nodes branch Left
' on bit 0 and Right on bit 1.
Namespace ralravo

    Friend NotInheritable Class HuffmanTreeNode
        Friend Flag As Boolean
        Friend Value As UShort
        Friend Left As HuffmanTreeNode 'for value=0
        Friend Right As HuffmanTreeNode 'for value=1
    End Class

    Friend NotInheritable Class HuffmanTree
        Friend Root As HuffmanTreeNode
        Friend DistanceRoot As HuffmanTreeNode
    End Class

End Namespace
