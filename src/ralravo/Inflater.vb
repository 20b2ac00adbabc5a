' Decompresses a stream of Huffman-coded and stored blocks, handing out output through
' Decoder.Read in chunks sized by the caller. Decompress only pumps Read into the output stream
' until Read returns zero. Read drives a small state machine. When blockType is -1 it reads a
' header, then DecodeBlock fills the buffer from the current block, and a zero result sends it
' back for the next header until the block flagged as last is used up. BitReader hands out bits
' least-significant first and keeps a bit Position. SlidingWindow holds recent output, so
' back-references can be resolved, including a match left half-copied when the caller's buffer
' filled.
Namespace ralravo

    Friend NotInheritable Class Inflater

        ''' <summary>
        ''' Copies the whole decompressed stream in 81920-byte chunks. An input that is empty or
        ''' finishes at once writes nothing.
        ''' </summary>
        Public Shared Sub Decompress(ByVal input As System.IO.Stream, ByVal output As System.IO.Stream)
            Dim buffer(81919) As Byte
            Dim reader As New Decoder(input)
            Dim count As Integer = reader.Read(buffer, 0, buffer.Length)
            While count > 0
                output.Write(buffer, 0, count)
                count = reader.Read(buffer, 0, buffer.Length)
            End While
        End Sub

        ''' <summary>
        ''' All progress is held in fields between Read calls, so a caller may ask for any chunk
        ''' size and resume in the middle of a block or a match.
        ''' </summary>
        Public NotInheritable Class Decoder
            Private bits As BitReader
            Private trees As HuffmanTree
            Private lastBlock As Boolean
            ''' <summary>
            ''' Bytes still to copy from the current stored block.
            ''' </summary>
            Private storedRemaining As Integer
            Private blockStart As Long
            Private blockEnd As Long
            Private finished As Boolean
            ''' <summary>
            ''' copyLength and copyDistance keep the unfinished part of a back-reference when the
            ''' caller's buffer ran out. DecodeBlock finishes it before decoding new symbols.
            ''' </summary>
            Private copyLength As Integer
            ''' <summary>
            ''' Set once the end-of-block symbol 256 is decoded, and set from the start for stored
            ''' blocks, so the Huffman branch of DecodeBlock is skipped.
            ''' </summary>
            Private blockEnded As Boolean
            ''' <summary>
            ''' History of recent output used to resolve back-references. Accepted distances must
            ''' stay below its capacity.
            ''' </summary>
            Private window As New SlidingWindow(32769)
            ''' <summary>
            ''' -1 means no block is active, so Read must parse a header before decoding.
            ''' </summary>
            Private blockType As Integer = -1
            Private copyDistance As Integer = -1

            Public Sub New(ByVal input As System.IO.Stream)
                Me.bits = New BitReader(input)
            End Sub

            ''' <summary>
            ''' Fills up to count bytes at offset and returns how many were written. It returns
            ''' fewer than count only once the stream has finished, and 0 when already finished or
            ''' when count is 0.
            ''' </summary>
            Public Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
                If count = 0 OrElse finished Then Return 0
                Dim total As Integer = 0
                While total < count
                    While blockType < 0 AndAlso Not finished
                        ' ReadBlockHeader returns False only after the block flagged as last,
                        ' which ends the stream.
                        finished = Not ReadBlockHeader()
                    End While
                    If finished Then Exit While
                    Dim decoded As Integer = DecodeBlock(buffer, offset + total, count - total)
                    If decoded > 0 Then
                        total += decoded
                    Else
                        ' A zero result means the block has nothing more to give (stored bytes
                        ' used up or end symbol seen), so the next pass reads a new header.
                        blockType = -1
                    End If
                End While
                Return total
            End Function

            ''' <summary>
            ''' Reads a 1-bit last flag and a 3-bit type, then sets up state by type: 3 is stored, 1
            ''' uses the prebuilt fixed trees, and 6 reads dynamic tables from the stream.
            ''' </summary>
            Private Function ReadBlockHeader() As Boolean
                Dim literalCodes() As HuffmanCode, distanceCodes() As HuffmanCode
                If lastBlock Then Return False
                blockStart = bits.Position
                lastBlock = bits.ReadBits(1) > 0
                blockType = bits.ReadBits(3)
                If blockType = 3 Then
                    bits.AlignToByte()
                    ' After alignment the bit buffer is empty. Reading exactly 16 bits uses two
                    ' whole bytes, so ReadBits empties the buffer again, which lets ReadBytes take
                    ' the stored bytes straight from the stream. The length is unmasked with a
                    ' fixed XOR.
                    storedRemaining = bits.ReadBits(16) Xor 45138
                    trees = Nothing
                    ' Marking the block as ended keeps DecodeBlock off the Huffman path, so only
                    ' storedRemaining drives it.
                    blockEnded = True
                ElseIf blockType = 1 Then
                    literalCodes = DeflateTables.FixedLiteralCodes
                    distanceCodes = DeflateTables.FixedDistanceCodes
                    storedRemaining = 0
                    trees = DeflateTables.FixedTrees
                    blockEnded = False
                ElseIf blockType = 6 Then
                    ReadDynamicTrees(bits, literalCodes, distanceCodes)
                    storedRemaining = 0
                    ' Trees are rebuilt for each dynamic block from the code lengths just read.
                    trees = DeflateTables.BuildTrees(literalCodes, distanceCodes)
                    blockEnded = False
                End If
                blockEnd = bits.Position
                Return True
            End Function

            ''' <summary>
            ''' Writes at most count decoded bytes into buffer from offset and returns the number
            ''' written. Every byte also goes into the window so that later distances can reach it.
            ''' </summary>
            Private Function DecodeBlock(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
                Dim start As Integer = offset
                If blockType = 3 Then
                    If storedRemaining > 0 Then
                        ' A stored block larger than the request is split across Read calls. For
                        ' example, with 70000 remaining and count 81920, all 70000 bytes are
                        ' copied and the next call returns 0.
                        Dim length As Integer = Math.Min(count, storedRemaining)
                        bits.ReadBytes(buffer, offset, length)
                        window.Write(buffer, offset, length)
                        storedRemaining -= length
                        count -= length
                        offset += length
                    End If
                ElseIf Not blockEnded Then
                    ' A match cut short by the previous call is finished first. CopyMatch lowers
                    ' count, so if the buffer is filled again the symbol loop is skipped.
                    If copyLength > 0 Then CopyMatch(buffer, offset, count)
                    While count > 0
                        Dim symbol As Integer = DecodeSymbol(bits, trees.Root)
                        ' Symbol 256 ends the block. blockEnded stays set, so later calls return 0
                        ' and Read moves on.
                        blockEnded = symbol = 256
                        If blockEnded Then Exit While
                        If symbol < 256 Then
                            buffer(offset) = CByte(symbol)
                            offset += 1
                            window.WriteByte(CByte(symbol))
                            count -= 1
                        ElseIf symbol <= 285 Then
                            ' Symbols 257 to 285 are lengths, and each is followed by a distance
                            ' code.
                            Dim length As Integer = ReadLength(bits, symbol)
                            Dim distance As Integer = ReadDistance(bits, trees.DistanceRoot)
                            ' Rejects a distance of zero, one the window cannot hold, or one
                            ' reaching before the first byte ever written, such as distance 5
                            ' after only 3 bytes of output.
                            If distance <= 0 OrElse distance >= window.Size OrElse distance > window.TotalWritten Then
                                Throw New System.IO.InvalidDataException()
                            End If
                            copyDistance = distance
                            copyLength = length
                            ' May copy only part of the match if count runs out. The rest stays in
                            ' copyLength, and the loop exits because count is now 0.
                            CopyMatch(buffer, offset, count)
                        End If
                    End While
                End If
                blockEnd = bits.Position
                Return offset - start
            End Function

            ''' <summary>
            ''' Copies min(copyLength, count) bytes of the pending match, advancing offset and
            ''' lowering count through ByRef. GetHistory can only return bytes already in the
            ''' window, so at most copyDistance bytes are fetched and then repeated. For example,
            ''' distance 2 and length 5 over the history ab writes ab, ab, then a, giving ababa.
            ''' </summary>
            Private Sub CopyMatch(ByVal buffer() As Byte, ByRef offset As Integer, ByRef count As Integer)
                Dim data() As Byte
                Dim length As Integer = Math.Min(copyLength, count)
                data = window.GetHistory(copyDistance, Math.Min(length, copyDistance))
                count = count - length
                copyLength -= length
                ' Each repeated chunk is also written to the window, keeping the window's position
                ' level with the output so that a match resumed later with the same copyDistance
                ' reads the right bytes.
                While length > data.Length
                    Array.Copy(data, 0, buffer, offset, data.Length)
                    offset = offset + data.Length
                    length -= data.Length
                    window.Write(data, 0, data.Length)
                End While
                Array.Copy(data, 0, buffer, offset, length)
                offset = offset + length
                window.Write(data, 0, length)
            End Sub

            ''' <summary>
            ''' Discards count bytes by decoding them into a scratch buffer. It returns False if the
            ''' stream ended before that many bytes were produced.
            ''' </summary>
            Public Function Skip(ByVal count As Integer) As Boolean
                Dim buffer(1023) As Byte
                Dim skipped As Integer
                While count > 0
                    skipped = Read(buffer, 0, Math.Min(buffer.Length, count))
                    If skipped <= 0 Then Exit While
                    count = count - skipped
                End While
                Return count <= 0
            End Function

            ''' <summary>
            ''' Decodes and discards everything left, stopping when Read returns 0.
            ''' </summary>
            Public Sub SkipToEnd()
                Dim buffer(1023) As Byte
                Do
                Loop While Read(buffer, 0, buffer.Length) > 0
            End Sub

            ''' <summary>
            ''' Walks one bit per level from node down to a flagged leaf. A missing child means a
            ''' bit pattern with no code, which is reported as InvalidDataException.
            ''' </summary>
            Private Shared Function DecodeSymbol(ByVal reader As BitReader, ByVal node As HuffmanTreeNode) As Integer
                While node IsNot Nothing AndAlso Not node.Flag
                    Dim bit As Integer = reader.ReadBits(1)
                    If bit > 0 Then
                        node = node.Right
                    Else
                        node = node.Left
                    End If
                End While
                If node Is Nothing Then Throw New System.IO.InvalidDataException()
                Return node.Value
            End Function

            ''' <summary>
            ''' GetLengthBase returns the base length and the number of extra bits for the symbol
            ''' through ByRef, and the extra bits are added to the base.
            ''' </summary>
            Private Shared Function ReadLength(ByVal reader As BitReader, ByVal symbol As Integer) As Integer
                Dim baseLength As Integer, extraBits As Integer
                DeflateTables.GetLengthBase(symbol, baseLength, extraBits)
                If extraBits > 0 Then Return baseLength + reader.ReadBits(extraBits)
                Return baseLength
            End Function

            ''' <summary>
            ''' Uses the same base-plus-extra scheme as ReadLength, except that the distance symbol
            ''' is itself Huffman-decoded from the distance tree.
            ''' </summary>
            Private Shared Function ReadDistance(ByVal reader As BitReader, ByVal tree As HuffmanTreeNode) As Integer
                Dim baseDistance As Integer, extraBits As Integer
                Dim symbol As Integer = DecodeSymbol(reader, tree)
                baseDistance = DeflateTables.DistanceBase(symbol)
                extraBits = DeflateTables.DistanceExtraBits(symbol)
                If extraBits <= 0 Then Return baseDistance
                Return baseDistance + reader.ReadBits(extraBits)
            End Function

            ''' <summary>
            ''' Header counts are 257 to 288 literal/length codes, 1 to 32 distance codes and 4 to
            ''' 19 code-length codes. Code-length lengths arrive 3 bits each in CodeLengthOrder
            ''' order, and entries not listed stay 0.
            ''' </summary>
            Private Sub ReadDynamicTrees(ByVal reader As BitReader, ByRef literalCodes() As HuffmanCode, ByRef distanceCodes() As HuffmanCode)
                Dim distanceCount As Integer, codeLengthCount As Integer
                Dim codeLengths() As Integer, lengths() As Integer
                Dim root As HuffmanTreeNode
                Dim literalCount As Integer = reader.ReadBits(5) + 257
                distanceCount = reader.ReadBits(5) + 1
                codeLengthCount = reader.ReadBits(4) + 4
                codeLengths = New Integer(18) {}
                For i As Integer = 0 To codeLengthCount - 1
                    codeLengths(DeflateTables.CodeLengthOrder(i)) = reader.ReadBits(3)
                Next
                root = DeflateTables.BuildTree(DeflateTables.CreateCodes(codeLengths))
                ' Literal and distance lengths are read as one run, so a repeat code may span from
                ' the last literal lengths into the distance lengths. The run is then split at
                ' literalCount.
                lengths = ReadCodeLengths(reader, root, literalCount + distanceCount)
                literalCodes = New HuffmanCode(literalCount - 1) {}
                For i As Integer = 0 To literalCount - 1
                    literalCodes(i).Length = lengths(i)
                Next
                DeflateTables.AssignCodes(literalCodes)
                distanceCodes = New HuffmanCode(distanceCount - 1) {}
                For i As Integer = 0 To distanceCount - 1
                    distanceCodes(i).Length = lengths(i + literalCount)
                Next
                DeflateTables.AssignCodes(distanceCodes)
            End Sub

            ''' <summary>
            ''' Symbols 0 to 15 are lengths, 16 repeats the previous length 3 to 6 times, 17 gives 3
            ''' to 10 zeros and 18 gives 11 to 138 zeros. Zero runs only advance i, relying on the
            ''' new array being zero-filled.
            ''' </summary>
            Private Shared Function ReadCodeLengths(ByVal reader As BitReader, ByVal root As HuffmanTreeNode, ByVal count As Integer) As Integer()
                Dim lengths(count - 1) As Integer
                Dim i As Integer = 0
                While i < count
                    Dim symbol As Integer = DecodeSymbol(reader, root)
                    If symbol < 16 Then
                        lengths(i) = symbol
                    ElseIf symbol = 16 Then
                        Dim repeat As Integer = reader.ReadBits(2) + 3
                        ' A repeat needs a previous length, and no run may pass count. For
                        ' example, i=255 with count 257 rejects a run of 3.
                        If i = 0 OrElse i + repeat > count Then Throw New System.IO.InvalidDataException()
                        For j As Integer = 0 To repeat - 1
                            lengths(i + j) = lengths(i - 1)
                        Next
                        ' The minus one makes up for the shared i += 1 below.
                        i += repeat - 1
                    ElseIf symbol = 17 Then
                        Dim zeros As Integer = reader.ReadBits(3) + 3
                        If i + zeros > count Then Throw New System.IO.InvalidDataException()
                        i += zeros - 1
                    ElseIf symbol = 18 Then
                        Dim longZeros As Integer = reader.ReadBits(7) + 11
                        If i + longZeros > count Then Throw New System.IO.InvalidDataException()
                        i += longZeros - 1
                    End If
                    i += 1
                End While
                Return lengths
            End Function
        End Class

        ''' <summary>
        ''' Bytes are loaded into a 32-bit buffer one at a time, and each new byte sits above the
        ''' bits already held. Position counts bits consumed so far.
        ''' </summary>
        Private NotInheritable Class BitReader
            Private bitBuffer As UInteger
            ''' <summary>
            ''' bitOffset is how many low bits of bitBuffer are already used, and bitCount is how
            ''' many bits are loaded.
            ''' </summary>
            Private bitOffset As Integer
            Private bitCount As Integer
            Private input As System.IO.Stream
            Friend Position As Long

            Friend Sub New(ByVal input As System.IO.Stream)
                Me.input = input
            End Sub

            'read X bits
            Friend Function ReadBits(ByVal count As Integer) As Integer
                ' Loads only as many bytes as the request lacks. From empty, ReadBits(3) loads one
                ' byte and returns its low 3 bits, leaving offset 3. ReadBits(7) then lacks 2
                ' bits, so it loads a second byte at bit 8 and returns bits 3 to 9. Since offset
                ' 10 is at least 8, the buffer shifts right 10, leaving 6 bits.
                Position = Position + count
                Dim needed As Integer = count - (bitCount - bitOffset)
                While needed > 0
                    Dim nextByte As Integer = input.ReadByte()
                    If nextByte < 0 Then Throw New System.IO.EndOfStreamException()
                    bitBuffer = bitBuffer Or (CUInt(nextByte) << bitCount)
                    bitCount += 8
                    needed -= 8
                End While
                ' Shifting right by bitOffset drops the used bits, and the mask keeps exactly
                ' count bits.
                Dim value As Integer = CInt((bitBuffer >> bitOffset) And CUInt((1 << count) - 1))
                bitOffset += count
                ' When every loaded bit is used the buffer resets to empty, which means the stream
                ' sits at a byte boundary.
                If bitCount = bitOffset Then
                    bitCount = 0 : bitOffset = 0
                    bitBuffer = 0UI
                    Return value
                End If
                ' Drops whole used bytes so that bitCount does not keep growing across calls.
                If bitOffset >= 8 Then
                    bitBuffer >>= bitOffset
                    bitCount -= bitOffset
                    bitOffset = 0
                End If
                Return value
            End Function

            Friend Sub AlignToByte()
                ' Unused bits all belong to the last loaded byte, so dropping them, and counting
                ' them into Position, moves the next read to a fresh byte.
                If bitCount <> bitOffset Then Position += bitCount - bitOffset
                bitCount = 0 : bitOffset = 0
                bitBuffer = 0UI
            End Sub

            ''' <summary>
            ''' Reads straight from input, so it must follow AlignToByte, which empties the bit
            ''' buffer. A stream may return fewer bytes than asked, so it reads until count is met.
            ''' </summary>
            Friend Sub ReadBytes(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
                While count > 0
                    Dim bytesRead As Integer = input.Read(buffer, offset, count)
                    If bytesRead <= 0 Then Throw New System.IO.EndOfStreamException()
                    ' Position is in bits, so each byte adds 8.
                    Position += bytesRead << 3
                    offset += bytesRead
                    count -= bytesRead
                End While
            End Sub
        End Class

        ''' <summary>
        ''' Circular buffer of the last Size output bytes. position is where the next byte goes, and
        ''' TotalWritten counts every byte ever written, including overwritten ones.
        ''' </summary>
        Private NotInheritable Class SlidingWindow
            Private data() As Byte
            Private position As Integer
            Friend Size As Integer
            Friend TotalWritten As Long

            Friend Sub New(ByVal capacity As Integer)
                Size = capacity
                Me.data = New Byte(capacity - 1) {}
            End Sub

            Friend Sub WriteByte(ByVal value As Byte)
                data(position) = value
                position += 1
                If position >= Size Then position = 0
                TotalWritten += 1
            End Sub

            Friend Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
                TotalWritten += count
                ' A block at least Size long overwrites everything, so only its last Size bytes
                ' are kept, laid out from index 0 with position 0.
                If count >= Size Then
                    Array.Copy(buffer, offset + count - Size, data, 0, Size)
                    position = 0
                    Return
                End If
                ' A write that wraps is split in two. For example, Size 10, position 8 and count 5
                ' stores 2 bytes at 8 to 9 and 3 at 0 to 2, leaving position 3.
                If position + count > Size Then
                    Dim first As Integer = Size - position
                    Dim rest As Integer = position + count - Size
                    Array.Copy(buffer, offset, data, position, first)
                    Array.Copy(buffer, offset + first, data, 0, rest)
                    position = rest
                    Return
                End If
                Array.Copy(buffer, offset, data, position, count)
                position += count
                If position = Size Then position = 0
            End Sub

            ''' <summary>
            ''' Returns length bytes starting distance bytes back from position. CopyMatch keeps
            ''' length at most distance, so the bytes already exist. For example, Size 10, position
            ''' 3 and distance 5 give a wrap of 2, so for length 4 the copy takes indexes 8 to 9 and
            ''' then 0 to 1.
            ''' </summary>
            Friend Function GetHistory(ByVal distance As Integer, ByVal length As Integer) As Byte()
                Dim result(length - 1) As Byte
                If position < distance Then
                    Dim wrap As Integer = distance - position
                    If wrap < length Then
                        Array.Copy(data, Size - wrap, result, 0, wrap)
                        Array.Copy(data, 0, result, wrap, length - wrap)
                    Else
                        ' The whole range lies in the tail of the array, before the wrap point.
                        Array.Copy(data, Size - wrap, result, 0, length)
                    End If
                Else
                    Array.Copy(data, position - distance, result, 0, length)
                End If
                Return result
            End Function
        End Class

    End Class

End Namespace
