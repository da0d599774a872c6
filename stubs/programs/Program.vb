' Stand-in for the programs that garneza starts in the game folder, which can't be had here.
' One program serves every name; it acts by the name it is started under:
'   zlibtool.exe  the zlib tool: "FILE -d" inflates FILE into FILE.unzlib, "FILE" deflates FILE
'                 into FILE.zlib (the zlib work is SharpZipLib's).
'   decrypt.exe   the game's save cipher (/decrypt:"PATH", /encrypt:"PATH"): leaves the file as
'                 it is.
'   any other     the game (zenmefen2013.exe, zenmefen2013_100.exe), settings.exe,
'                 ZENMEFEN\config.exe and update.exe: only record that they were started.
' Every start, zlibtool's aside, appends its name and arguments to started.log in the working
' folder.
' Mono starts a program by splitting its command line as a shell does, which drops the backslashes
' of an unquoted argument: zlibtool gets PES-IDpesid-mlimg... for PES-ID\pesid-ml\img\..., and
' finds the file under the working folder whose path, without its separators, is that argument.
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams

Module Program

    Function Main(args As String()) As Integer
        Dim name As String = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location).ToLowerInvariant()
        If name = "zlibtool.exe" Then
            Dim target As String = Locate(".", args(0))
            If target Is Nothing Then Throw New FileNotFoundException("No file for " & args(0))
            If args.Length > 1 AndAlso args(1) = "-d" Then
                Using input As New InflaterInputStream(File.OpenRead(target)), output As FileStream = File.Create(target & ".unzlib")
                    input.CopyTo(output)
                End Using
            Else
                Using input As FileStream = File.OpenRead(target), output As New DeflaterOutputStream(File.Create(target & ".zlib"))
                    input.CopyTo(output)
                End Using
            End If
            Return 0
        End If
        File.AppendAllText("started.log", name & " " & String.Join(" ", args) & Environment.NewLine)
        Return 0
    End Function

    ''' <summary>
    ''' The path under folder of the file named by rest, whose separators may have been dropped.
    ''' </summary>
    Function Locate(folder As String, rest As String) As String
        If File.Exists(Path.Combine(folder, rest)) Then Return Path.Combine(folder, rest)
        For Each child As String In Directory.GetDirectories(folder)
            Dim childName As String = Path.GetFileName(child)
            If rest.StartsWith(childName, StringComparison.Ordinal) Then
                Dim found As String = Locate(child, rest.Substring(childName.Length).TrimStart("/"c, "\"c))
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

End Module
