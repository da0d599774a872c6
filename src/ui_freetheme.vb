' Presents a borderless window that lists downloadable themes and installs the chosen one. On load
' it fetches a list of names and links, splits each line at its first hyphen, and keeps the halves
' as two parallel line lists in themename and themelink. ListBox1 is filled with the names.
' Choosing an entry copies the matching link into originallink. The download button then fetches
' that archive, extracts it under PESIDLAUNCHER\themes, deletes the archive and rebuilds the theme
' combo box on ui_main. Dragging the form or Label1 moves the window through the shared drag,
' mousex and mousey fields.
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Net
Imports System.IO

Public Class ui_freetheme
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' MouseDown on the form or Label1 sets this and MouseUp on either clears it, so both surfaces
    ''' share one drag state.
    ''' </summary>
    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer

    Private Sub ui_freetheme_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        drag = True
        ' Stores the cursor's offset from the window's top-left corner, and MouseMove subtracts it
        ' again, so the window keeps the same grip point instead of snapping its corner to the
        ' cursor.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub ui_freetheme_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        drag = False
    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub ui_freetheme_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' The download relies on originallink already holding a link, which
    ''' ListBox1_SelectedIndexChanged fills. All paths here are relative to the current directory.
    ''' </summary>
    Private Sub tab_home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_download.Click
        Dim wc As New WebClient
        wc.DownloadFile(originallink.Text, "PESIDLAUNCHER\themes.dat")
        wc.Dispose()

        ExtractThemeArchive("PESIDLAUNCHER\themes.dat", "PESIDLAUNCHER\themes")

        ' The archive is deleted only after extraction finishes, so an exception earlier leaves it
        ' on disk.
        My.Computer.FileSystem.DeleteFile("PESIDLAUNCHER\themes.dat")

        ' "Default" is added first and skipped in the folder loop, so it appears once and at the
        ' top whether or not a Default folder exists.
        ui_main.themescb_selected.Items.Clear()
        ui_main.themescb_selected.Items.Add("Default")

        Dim directory() As String = IO.Directory.GetDirectories("PESIDLAUNCHER\themes\")
        For Each folder As String In directory
            Dim di = New DirectoryInfo(folder)
            If di.Name = "Default" Then
                'do nothing
            Else
                ui_main.themescb_selected.Items.Add(di.Name)
            End If
        Next
        MsgBox(ListBox1.SelectedItem & " Successfully downloaded, you can change your theme to " & ListBox1.SelectedItem & " in the main launcher.", MsgBoxStyle.Information, "PES-ID UI")
        'application done
    End Sub

    Private Shared Sub ExtractThemeArchive(ByVal archivePath As String, ByVal targetFolder As String)
        ' The base is made absolute and given a trailing separator so the prefix test below
        ' compares whole folder names. Without the separator, a sibling such as "themes2" would
        ' also pass.
        Dim baseFull As String = Path.GetFullPath(Path.Combine(Directory.GetCurrentDirectory(), targetFolder))
        If Not baseFull.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            baseFull &= Path.DirectorySeparatorChar
        End If
        Directory.CreateDirectory(baseFull)

        Dim zf As New ZipFile(archivePath)
        Try
            For Each entry As ZipEntry In zf
                Dim dest As String = Path.GetFullPath(Path.Combine(baseFull, entry.Name))
                ' Entries that resolve outside the base are skipped. Example: with base
                ' ...\PESIDLAUNCHER\themes\, an entry named "..\x.txt" resolves to
                ' ...\PESIDLAUNCHER\x.txt, which lacks the prefix.
                If Not dest.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase) Then
                    Continue For
                End If
                If entry.IsDirectory Then
                    Directory.CreateDirectory(dest)
                ElseIf entry.IsFile Then
                    ' Parent folders are created here because a file entry may come before its
                    ' directory entry, or have none at all.
                    Directory.CreateDirectory(Path.GetDirectoryName(dest))
                    Using input As Stream = zf.GetInputStream(entry), output As FileStream = File.Create(dest)
                        input.CopyTo(output)
                    End Using
                End If
            Next
        Finally
            ' Closing in Finally releases the archive even if an entry fails, which lets the
            ' caller delete it afterwards.
            zf.Close()
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' themename and themelink grow line by line in step, so the same index picks the link
        ' belonging to the selected name.
        originallink.Text = themelink.Lines(ListBox1.SelectedIndex)
    End Sub

    Private Sub windexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windexit.Click
        Me.Close()
    End Sub

    Private Sub ui_freetheme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mbtn_download.BackColor = ui_main.mainbackcolor1
        mbtn_download.ForeColor = ui_main.mainfontcolor1

        Dim wc As New WebClient
        wc.DownloadFile("https://downloads.example/ui-theme.txt?dl=1", "PESIDLAUNCHER\freetheme.dat")
        wc.Dispose()

        Dim sr As New StreamReader("PESIDLAUNCHER\freetheme.dat")
        ' The RichTextBox serves only to split the downloaded text into Lines.
        Dim txt As New RichTextBox
        txt.Text = sr.ReadToEnd
        sr.Close()

        Dim i As Integer = 0
        Do Until i = txt.Lines.Count
            ' A line without a hyphen, such as the empty one after a final newline, names no theme.
            If txt.Lines(i).IndexOf("-"c) < 0 Then
            ElseIf themename.Text = "" Then
                ' Only the first hyphen splits the line, so "Blue-ab-c" gives the name "Blue" and
                ' the link "ab-c". The first entry is assigned directly so that neither list
                ' starts with a newline.
                themelink.Text = txt.Lines(i).Substring(txt.Lines(i).IndexOf("-"c) + 1)
                themename.Text = txt.Lines(i).Substring(0, txt.Lines(i).IndexOf("-"))
            Else
                themelink.Text = themelink.Text & vbNewLine & txt.Lines(i).Substring(txt.Lines(i).IndexOf("-"c) + 1)
                themename.Text = themename.Text & vbNewLine & txt.Lines(i).Substring(0, txt.Lines(i).IndexOf("-"))
            End If
            i += 1
        Loop

        ListBox1.Items.AddRange(themename.Lines) 'themename
        ' Setting index 0 raises SelectedIndexChanged, which puts the first link into originallink
        ' before any click.
        ListBox1.SelectedIndex = 0
    End Sub

    Private Sub windexit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windexit.MouseEnter
        windexit.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windexit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windexit.MouseLeave
        windexit.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Hovering switches the button to ui_main's second color pair, and leaving restores the first
    ''' pair that Load applied.
    ''' </summary>
    Private Sub tab_home_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_download.MouseEnter
        mbtn_download.BackColor = ui_main.mainbackcolor2
        mbtn_download.ForeColor = ui_main.mainfontcolor2
    End Sub

    Private Sub tab_home_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_download.MouseLeave
        mbtn_download.BackColor = ui_main.mainbackcolor1
        mbtn_download.ForeColor = ui_main.mainfontcolor1
    End Sub
End Class
