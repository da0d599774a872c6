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
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams

Module Program

    Function Main(args As String()) As Integer
        Dim name As String = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location).ToLowerInvariant()
        If name = "zlibtool.exe" Then
            If args.Length > 1 AndAlso args(1) = "-d" Then
                Using input As New InflaterInputStream(File.OpenRead(args(0))), output As FileStream = File.Create(args(0) & ".unzlib")
                    input.CopyTo(output)
                End Using
            Else
                Using input As FileStream = File.OpenRead(args(0)), output As New DeflaterOutputStream(File.Create(args(0) & ".zlib"))
                    input.CopyTo(output)
                End Using
            End If
            Return 0
        End If
        File.AppendAllText("started.log", name & " " & String.Join(" ", args) & Environment.NewLine)
        Return 0
    End Function

End Module
