' Stand-in for the outside PackageIO library (a binary file reader/writer), which no package
' registry serves. It holds only what garneza calls: a Writer that patches bytes in an existing
' file at a position, as hex digits or as ASCII text, and the Endian choice it is opened with.
Namespace PackageIO

    Public Enum Endian
        Little
        Big
    End Enum

    Public Class Writer
        Private ReadOnly stream As FileStream

        ''' <summary>
        ''' Opens path with the given mode, access and share, starting at position. The endian
        ''' choice only matters for numbers, which garneza does not write.
        ''' </summary>
        Public Sub New(path As String, byteOrder As Endian, position As Long, mode As FileMode, access As FileAccess, share As FileShare)
            stream = New FileStream(path, mode, access, share)
            stream.Position = position
        End Sub

        Public Property Position As Long
            Get
                Return stream.Position
            End Get
            Set(value As Long)
                stream.Position = value
            End Set
        End Property

        ''' <summary>
        ''' Writes the bytes that the hex digits spell, two digits a byte: "EA07" writes EA 07.
        ''' </summary>
        Public Sub WriteHex(hex As String)
            Dim bytes(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To bytes.Length - 1
                bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        Public Sub WriteASCII(text As String)
            Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(text)
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>
        ''' Flushes what was written when asked, and closes the file unless asked to keep it open.
        ''' </summary>
        Public Sub Close(flush As Boolean, keepOpen As Boolean)
            If flush Then stream.Flush()
            If Not keepOpen Then stream.Close()
        End Sub
    End Class

End Namespace
