Imports System.IO

Namespace Resources
Friend NotInheritable Class StreamHelper

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Reads the stream from the given position to its end.
    ''' </summary>
    Friend Shared Function ReadAllBytes(ByVal offset As Long, ByVal stream As Stream) As Byte()
        stream.Position = offset
        Using buffer As New MemoryStream()
            stream.CopyTo(buffer)
            Return buffer.ToArray()
        End Using
    End Function
End Class
End Namespace
