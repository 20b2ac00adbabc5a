Namespace ralravo

    ''' <summary>
    ''' One code of a canonical Huffman table: its length in bits (0 means unused) and its bits.
    ''' </summary>
    Friend Structure HuffmanCode
        Public Length As Integer
        Public Code As Integer
    End Structure

    ''' <summary>
    ''' The fixed tables of the format and the building of canonical codes and decoding trees.
    ''' </summary>
    Friend NotInheritable Class DeflateTables

        Friend Shared ReadOnly CodeLengthOrder As Integer() = {16, 17, 18, 0, 8, 7, 9, 6, 10, 5, 11, 4, 12, 3, 13, 2, 14, 1, 15}

        Private Shared ReadOnly LengthBases As Integer() = {3, 4, 5, 6, 7, 8, 9, 10, 11, 13, 15, 17, 19, 23, 27, 31, 35, 43, 51, 59, 67, 83, 99, 115, 131, 163, 195, 227, 258}
        Private Shared ReadOnly LengthExtraBits As Integer() = {0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 1, 1, 2, 2, 2, 2, 3, 3, 3, 3, 4, 4, 4, 4, 5, 5, 5, 5, 0}
        Private Shared ReadOnly DistanceBases As Integer() = {1, 2, 3, 4, 5, 7, 9, 13, 17, 25, 33, 49, 65, 97, 129, 193, 257, 385, 513, 769, 1025, 1537, 2049, 3073, 4097, 6145, 8193, 12289, 16385, 24577}

        ''' <summary>
        ''' Literal/length symbols 0-143 take 8 bits, 144-255 take 9, 256-279 take 7 and 280-287
        ''' take 8.
        ''' </summary>
        Friend Shared ReadOnly FixedLiteralCodes As HuffmanCode() = CreateCodes(FixedLiteralLengths())

        ''' <summary>
        ''' The 30 distance symbols all take 5 bits; codes 30 and 31 stay unused.
        ''' </summary>
        Friend Shared ReadOnly FixedDistanceCodes As HuffmanCode() = CreateCodes(Enumerable.Repeat(5, 30).ToArray())

        Friend Shared ReadOnly FixedTrees As HuffmanTree = BuildTrees(FixedLiteralCodes, FixedDistanceCodes)

        Private Shared Function FixedLiteralLengths() As Integer()
            Dim lengths(287) As Integer
            For i As Integer = 0 To 287
                If i < 144 Then
                    lengths(i) = 8
                ElseIf i < 256 Then
                    lengths(i) = 9
                ElseIf i < 280 Then
                    lengths(i) = 7
                Else
                    lengths(i) = 8
                End If
            Next
            Return lengths
        End Function

        Friend Shared Function CreateCodes(ByVal lengths() As Integer) As HuffmanCode()
            Dim codes(lengths.Length - 1) As HuffmanCode
            For i As Integer = 0 To lengths.Length - 1
                codes(i).Length = lengths(i)
            Next
            AssignCodes(codes)
            Return codes
        End Function

        ''' <summary>
        ''' Gives each used code its canonical bits: shorter codes come first, and codes of one
        ''' length follow the order of their symbols.
        ''' </summary>
        Friend Shared Sub AssignCodes(ByVal codes() As HuffmanCode)
            Dim maxLength As Integer = 0
            For Each c As HuffmanCode In codes
                maxLength = Math.Max(maxLength, c.Length)
            Next
            Dim lengthCount(maxLength) As Integer
            For Each c As HuffmanCode In codes
                If c.Length > 0 Then lengthCount(c.Length) += 1
            Next
            Dim nextCode(maxLength) As Integer
            Dim code As Integer = 0
            For bits As Integer = 1 To maxLength
                code = (code + lengthCount(bits - 1)) << 1
                nextCode(bits) = code
            Next
            For i As Integer = 0 To codes.Length - 1
                If codes(i).Length > 0 Then
                    codes(i).Code = nextCode(codes(i).Length)
                    nextCode(codes(i).Length) += 1
                End If
            Next
        End Sub

        ''' <summary>
        ''' Builds the tree DecodeSymbol walks: the top bit of a code is read first, 0 goes Left and
        ''' 1 Right. Codes of length 0 get no leaf.
        ''' </summary>
        Friend Shared Function BuildTree(ByVal codes() As HuffmanCode) As HuffmanTreeNode
            Dim root As New HuffmanTreeNode()
            For symbol As Integer = 0 To codes.Length - 1
                Dim node As HuffmanTreeNode = root
                For bit As Integer = codes(symbol).Length - 1 To 0 Step -1
                    If ((codes(symbol).Code >> bit) And 1) = 1 Then
                        If node.Right Is Nothing Then node.Right = New HuffmanTreeNode()
                        node = node.Right
                    Else
                        If node.Left Is Nothing Then node.Left = New HuffmanTreeNode()
                        node = node.Left
                    End If
                Next
                If node IsNot root Then
                    node.Flag = True
                    node.Value = CUShort(symbol)
                End If
            Next
            Return root
        End Function

        Friend Shared Function BuildTrees(ByVal literalCodes() As HuffmanCode, ByVal distanceCodes() As HuffmanCode) As HuffmanTree
            Return New HuffmanTree() With {.Root = BuildTree(literalCodes), .DistanceRoot = BuildTree(distanceCodes)}
        End Function

        ''' <summary>
        ''' Base length and extra bit count of the length symbols 257-285.
        ''' </summary>
        Friend Shared Sub GetLengthBase(ByVal symbol As Integer, ByRef base As Integer, ByRef extraBits As Integer)
            base = LengthBases(symbol - 257)
            extraBits = LengthExtraBits(symbol - 257)
        End Sub

        Friend Shared Function DistanceBase(ByVal symbol As Integer) As Integer
            Return DistanceBases(symbol)
        End Function

        ''' <summary>
        ''' Symbols 0-3 take no extra bits; from there every two symbols take one bit more.
        ''' </summary>
        Friend Shared Function DistanceExtraBits(ByVal symbol As Integer) As Integer
            If symbol < 4 Then Return 0
            Return symbol \ 2 - 1
        End Function

    End Class

End Namespace
