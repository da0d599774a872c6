Imports System.IO

''' <summary>
''' Image loading shared by ui_main and ui_akm.
''' </summary>
Module SafeImage
    Public Function SafeImageFromFile(ByVal path As String) As Image
        ' Reads through a read-only FileStream instead of Image.FromFile, which keeps the file
        ' locked while the image is alive.
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            Return Image.FromStream(fs)
        End Using
    End Function
End Module
