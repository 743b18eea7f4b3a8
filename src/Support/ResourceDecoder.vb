' Turns a resource stream into a byte array by optionally DES-decrypting it and then optionally
' inflating it, as chosen by a flag byte in the stream header. DecodeStream does the work.
' DecodeSynchronized runs it under a lock because both steps write into two shared MemoryStream
' buffers. DecodeWithFallback calls the locked version and retries without the lock on
' HostProtectionException. When the stored key is all zero bytes, the executing assembly's public
' key token is used as the DES key.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography


Namespace Support
Friend Class ResourceDecoder
    Private Shared ReadOnly _decryptBuffer As MemoryStream = Nothing
    Private Shared ReadOnly _inflateBuffer As MemoryStream = Nothing

    Private Shared ReadOnly _decryptCapacity As Integer = Integer.MaxValue

    Private Shared ReadOnly _inflateCapacity As Integer = Integer.MinValue

    Private Shared ReadOnly _syncRoot As Object

    ''' <summary>
    ''' Creates the two reusable buffers and the lock object before any decode can run.
    ''' </summary>
    Shared Sub New()
        _decryptBuffer = New MemoryStream(0)
        _inflateBuffer = New MemoryStream(0)
        _syncRoot = New Object()
    End Sub

    ''' <summary>
    ''' Returns the full name up to its first comma, so "Lib, Culture=neutral" gives "Lib"; a name
    ''' without a comma is returned whole.
    ''' </summary>
    Private Shared Function GetSimpleName(ByVal targetAssembly As Reflection.Assembly) As String
        Dim fullName As String = targetAssembly.FullName

        Dim commaIndex As Integer = fullName.IndexOf(","c)
        If commaIndex >= 0 Then
            fullName = fullName.Substring(0, commaIndex)
        End If
        Return fullName
    End Function

    ' Reads the public key token from the assembly's full name.
    Private Shared Function GetPublicKeyToken(ByVal targetAssembly As Reflection.Assembly) As Byte()
        Try
            Dim fullName As String = targetAssembly.FullName
            Dim tokenIndex As Integer = fullName.IndexOf("PublicKeyToken=")
            If tokenIndex < 0 Then
                tokenIndex = fullName.IndexOf("publickeytoken=")
            End If
            If tokenIndex < 0 Then
                Return Nothing
            End If

            ' Skips the 15 characters of "PublicKeyToken=" to reach the value; a value starting
            ' with n or N is "null", meaning the assembly has no token.
            tokenIndex += 15
            If fullName(tokenIndex) = "n"c OrElse fullName(tokenIndex) = "N"c Then
                Return Nothing
            End If

            Dim tokenText As String = fullName.Substring(tokenIndex, 16)

            ' The 16 hex digits are parsed as one Long; on a little-endian machine GetBytes yields
            ' the bytes reversed, so Array.Reverse restores the written order. Any parse or
            ' substring error reaches the Catch and returns Nothing.
            Dim tokenValue As Long = Long.Parse(tokenText, System.Globalization.NumberStyles.HexNumber)

            Dim tokenBytes As Byte() = BitConverter.GetBytes(tokenValue)

            Array.Reverse(tokenBytes)

            Return tokenBytes
        Catch
        End Try

        Return Nothing
    End Function

    Friend Shared Function DecodeSynchronized(ByVal input As Stream) As Byte()
        Dim data As Byte()
        ' The lock serializes callers because every decode rewinds and writes the same shared
        ' buffers.
        SyncLock _syncRoot
            data = DecodeStream(97L, input)
        End SyncLock
        Return data
    End Function

    Friend Shared Function DecodeWithFallback(ByVal storedLength As Long, ByVal input As Stream) As Byte()
        Try
            Return DecodeSynchronized(input)
        Catch ex As System.Security.HostProtectionException
            ' Same decode without the lock, for hosts that reject the locking call.
            Return DecodeStream(97L, input)
        End Try
    End Function

    Friend Shared Function DecodeStream(ByVal storedLength As Long, ByVal input As Stream) As Byte()
        Dim source As Stream = input
        Dim result As MemoryStream = Nothing
        Dim index As Integer

        ' Skips three header bytes; the fourth, bitwise inverted, is the flag set: bit 2 asks for
        ' DES decryption, bit 8 for inflation. A stored 0xF5 inverts to 0xFF0A, so both steps run;
        ' end of stream (-1) inverts to 0, so neither does.
        For index = 1 To 3
            input.ReadByte()
        Next

        Dim flags As UShort = CUShort(input.ReadByte() And &HFFFF)

        flags = CUShort(Not flags)
        If (flags And 2) <> 0 Then
            Dim des As New DESCryptoServiceProvider()
            Dim iv As Byte() = New Byte(7) {}

            ' Read the IV from the stream.
            Dim readCount As Integer
            ' The eight-byte IV and then the eight-byte key follow the flag byte.
            readCount = input.Read(iv, 0, 8)
            des.IV = iv

            ' Read the key from the stream.
            Dim key As Byte() = New Byte(7) {}
            readCount = input.Read(key, 0, 8)

            Dim allZero As Boolean = True
            For Each keyByte As Byte In key
                If keyByte <> &H0 Then
                    allZero = False
                    Exit For
                End If
            Next

            ' A key of eight zero bytes is replaced by the assembly's public key token.
            If allZero Then
                key = GetPublicKeyToken(System.Reflection.Assembly.GetExecutingAssembly())
            End If
            des.Key = key

            If _decryptBuffer Is Nothing Then
                If _decryptCapacity = Integer.MaxValue Then
                    _decryptBuffer.Capacity = CInt(input.Length)
                Else
                    _decryptBuffer.Capacity = _decryptCapacity
                End If
            End If

            ' Writing restarts at the front of the shared buffer.
            _decryptBuffer.Position = 0

            Dim transform As ICryptoTransform = des.CreateDecryptor()

            Dim inputBlockSize As Integer = transform.InputBlockSize
            Dim outputBlockSize As Integer = transform.OutputBlockSize

            Dim outputBlock As Byte() = New Byte(transform.OutputBlockSize - 1) {}
            Dim inputBlock As Byte() = New Byte(transform.InputBlockSize - 1) {}

            ' track the number of bytes read from the input stream
            Dim position As Integer

            Dim transformedCount As Integer

            position = CInt(input.Position)
            ' The strict less-than leaves the last one to eight bytes for TransformFinalBlock,
            ' which strips padding. With position 20 and length 44, blocks at 20 and 28 go through
            ' the loop and bytes 36 to 43 form the final block.
            Do While position + inputBlockSize < input.Length
                ' Pull out enough data to fill up a complete crypto block.
                readCount = input.Read(inputBlock, 0, inputBlockSize)
                ' transform this data 
                transformedCount = transform.TransformBlock(inputBlock, 0, inputBlockSize, outputBlock, 0)
                ' Store the bytes in our output store.
                _decryptBuffer.Write(outputBlock, 0, transformedCount)
                ' move forward
                position += inputBlockSize
            Loop

            ' Read the last few bytes and perform the final block transform.
            readCount = input.Read(inputBlock, 0, CInt(input.Length - position))
            ' final block!
            outputBlock = transform.TransformFinalBlock(inputBlock, 0, CInt(input.Length - position))

            _decryptBuffer.Write(outputBlock, 0, outputBlock.Length)

            ' The decrypted data becomes the input of the decompression step.
            source = _decryptBuffer
            ' reset our stream 
            source.Position = 0
            ' Recorded so that decrypted bytes are returned when no inflation follows.
            result = _decryptBuffer
        End If

        ' Inflation reads from source: the decrypted buffer if decryption ran, otherwise the raw
        ' input just after the header.
        If (flags And 8) <> 0 Then
            If _inflateBuffer Is Nothing Then
                If _inflateCapacity = Integer.MinValue Then
                    _inflateBuffer.Capacity = CInt(source.Length) * 2
                Else
                    _inflateBuffer.Capacity = _inflateCapacity
                End If
            End If

            _inflateBuffer.Position = 0

            Dim inflater As New DeflateStream(source, CompressionMode.Decompress)
            ' Read the data in chunks
            Dim chunkSize As Integer = 1000

            Dim chunk As Byte() = New Byte(chunkSize - 1) {}
            Dim bytesRead As Integer
            ' Reads 1000-byte chunks and stops at the first read that returns fewer.
            Do
                bytesRead = inflater.Read(chunk, 0, chunkSize)
                If bytesRead > 0 Then
                    _inflateBuffer.Write(chunk, 0, bytesRead)
                End If
            Loop While bytesRead >= chunkSize
            result = _inflateBuffer
        End If

        ' ToArray copies out the buffer of whichever step ran last.
        If Not result Is Nothing Then Return result.ToArray()

        ' We are in the streaming case.
        Dim remaining As Integer = CInt(input.Length - input.Position)
        Dim data As Byte() = New Byte(remaining - 1) {}
        Dim dataRead As Integer
        dataRead = input.Read(data, 0, data.Length)
        Return data
    End Function

End Class
End Namespace
