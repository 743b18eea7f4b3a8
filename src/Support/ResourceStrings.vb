' Loads a string table once from an embedded resource decoded by ResourceDecoder, then serves
' strings from it by byte offset. Each entry is a variable-length byte count followed by UTF-16
' text. ReadString interns its results so repeated lookups share one instance.
Imports System.IO

Namespace Support
Friend Class ResourceStrings
    Shared Sub New()
        If CompressedData Is Nothing Then
            ' The resource name is stored as Base64 and turned into UTF-8 text before lookup.
            Dim resourceName As String = "Q29uZmlndXJhdGlvbiBJZmFjZSQ="
            Dim nameBytes As Byte() = System.Convert.FromBase64String(resourceName)
            resourceName = System.Text.Encoding.UTF8.GetString(nameBytes, 0, nameBytes.Length)
            Dim resourceStream As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
            CompressedData = ResourceDecoder.DecodeWithFallback(97, resourceStream)
        End If
    End Sub
    Friend Shared Function ReadString(ByVal offset As Integer) As String
        Dim length As Integer = 0
        ' High bit clear: one-byte length 0 to 127. Bits 10: two bytes, 14-bit length, so 0x81
        ' 0x04 gives (1<<8)|4 = 260 bytes, 130 characters. Bits 11: four bytes with the top two
        ' bits masked off.
        If (CompressedData(offset) And 128) = 0 Then
            length = CompressedData(offset)
            offset += 1
        ElseIf (CompressedData(offset) And 64) = 0 Then
            length = (CompressedData(offset) And -129) << 8
            length = length Or CompressedData(offset + 1)
            offset += 2
        Else
            length = (CompressedData(offset) And -193) << 24
            length = length Or (CInt(CompressedData(offset + 1)) << 16)
            length = length Or (CInt(CompressedData(offset + 2)) << 8)
            length = length Or CompressedData(offset + 3)
            offset += 4
        End If
        ' Zero lengths return the empty string without decoding.
        If length < 1 Then
            Return String.Empty
        End If
        Dim text As String = System.Text.Encoding.Unicode.GetString(CompressedData, offset, length)
        Return String.Intern(text)
    End Function
    Friend Shared ReadOnly CompressedData As Byte()
End Class
End Namespace
