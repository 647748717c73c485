Imports System.IO

Namespace Resources
Friend Class StringTable
    Friend Shared ReadOnly _resourceBytes As Byte()

    ''' <summary>
    ''' Loads the whole byte table once, before any GetString call can read from it.
    ''' </summary>
    Shared Sub New()
        If _resourceBytes Is Nothing Then
            Dim name As String = "UEMgQ29udHJvbFBDIENvbnRyb2w="
            Dim bytes As Byte() = Convert.FromBase64String(name)
            name = System.Text.Encoding.UTF8.GetString(bytes, 0, bytes.Length)
            Dim stream As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(name)
            _resourceBytes = StreamHelper.ReadAllBytes(0, stream)
        End If
    End Sub

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Index points at a length prefix whose width is set by the top bits of its first byte; UTF-16
    ''' text follows the prefix.
    ''' </summary>
    Friend Shared Function GetString(ByVal index As Integer) As String
        Dim length As Integer = 0
        ' High bit clear: that byte alone is the length, up to 127.
        If (_resourceBytes(index) And 128) = 0 Then
            length = _resourceBytes(index)
            index += 1
        ElseIf (_resourceBytes(index) And 64) = 0 Then
            ' Top bits 10 mean a two-byte length, so bytes 0x81 0x02 give (1 << 8) Or 2 = 258.
            length = (CInt(_resourceBytes(index)) And -129) << 8
            length = length Or CInt(_resourceBytes(index + 1))
            index += 2
        Else
            ' Top bits 11 mean a four-byte big-endian length with both flag bits cleared.
            length = (CInt(_resourceBytes(index)) And -193) << 24
            length = length Or (CInt(_resourceBytes(index + 1)) << 16)
            length = length Or (CInt(_resourceBytes(index + 2)) << 8)
            length = length Or CInt(_resourceBytes(index + 3))
            index += 4
        End If
        If length < 1 Then Return String.Empty
        ' Length counts bytes, so 258 bytes decode to 129 characters.
        Dim text As String = System.Text.Encoding.Unicode.GetString(_resourceBytes, index, length)
        Return String.Intern(text)
    End Function
End Class
End Namespace
