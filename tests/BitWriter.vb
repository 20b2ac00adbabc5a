''' <summary>
''' Writes test inputs for Inflater: plain values least significant bit first, Huffman codes top
''' bit first, as the decoder reads them.
''' </summary>
Friend Class BitWriter
    Private ReadOnly bytes As New List(Of Byte)
    Private bitCount As Integer

    Public Function Bits(value As Integer, count As Integer) As BitWriter
        For i As Integer = 0 To count - 1
            If bitCount Mod 8 = 0 Then bytes.Add(0)
            If ((value >> i) And 1) = 1 Then bytes(bytes.Count - 1) = CByte(bytes(bytes.Count - 1) Or (1 << (bitCount Mod 8)))
            bitCount += 1
        Next
        Return Me
    End Function

    Public Function Code(value As Integer, length As Integer) As BitWriter
        For i As Integer = length - 1 To 0 Step -1
            Bits((value >> i) And 1, 1)
        Next
        Return Me
    End Function

    ''' <summary>
    ''' A stored block: header, byte boundary, length XORed with the format's constant, raw bytes.
    ''' </summary>
    Public Function Stored(last As Boolean, text As String) As BitWriter
        Bits(If(last, 1, 0), 1).Bits(3, 3)
        bitCount = bytes.Count * 8
        Bits(text.Length Xor 45138, 16)
        For Each c As Char In text
            Bits(AscW(c), 8)
        Next
        Return Me
    End Function

    Public Function ToStream() As MemoryStream
        Return New MemoryStream(bytes.ToArray())
    End Function
End Class
