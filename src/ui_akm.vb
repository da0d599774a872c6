Imports System.IO

Public Class ui_akm
    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer
    Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            Dim ap As CreateParams = MyBase.CreateParams
            ' Adds the Win32 CS_DROPSHADOW class style, so the borderless window still casts a
            ' shadow.
            ap.ClassStyle = ap.ClassStyle Or &H20000
            Return ap
        End Get
    End Property

    Private Sub ui_akm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        drag = True
        ' Keeps the cursor's offset from the window corner so the grab point stays under the
        ' cursor. Label1 needs the same handlers because it receives its own mouse events.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub ui_akm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub ui_akm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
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

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        drag = False
    End Sub

    Private Sub ui_akm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mbtn_apply.BackColor = ui_main.mainbackcolor1
        mbtn_apply.ForeColor = ui_main.mainfontcolor1
        ComboBox2.Items.Clear()
        ' All paths are relative to the working directory.
        For Each file As String In Directory.GetDirectories("PESIDLAUNCHER\akm\")
            Dim info As New System.IO.DirectoryInfo(file)
            ComboBox2.Items.Add(info.Name)
            ' Only the first pass changes the index and raises SelectedIndexChanged. With no
            ' league folders the designer text "Premier League" is used as the folder below.
            ComboBox2.SelectedIndex = 0
        Next
        Dim reader As New System.IO.StreamReader("PESIDLAUNCHER\akm\" + ComboBox2.Text + "\teamlist.txt")
        Dim box = New RichTextBox()
        box.Text = reader.ReadToEnd()
        reader.Close()
        Dim b As Integer = 0
        While b <> box.Lines.Count
            If b = 0 Then
                ' Each teamlist.txt line is name-hyphen-path split at the first hyphen, e.g.
                ' "Arsenal-101" gives name "Arsenal" and path "101". A line with no hyphen makes
                ' Substring(0, -1) throw.
                teampath.Text = box.Lines(b).Substring((box.Lines(b).IndexOf("-"c) + 1))
                teamname.Text = box.Lines(b).Substring(0, box.Lines(b).IndexOf("-"))
            Else
                teampath.Text = teampath.Text + vbCrLf + box.Lines(b).Substring((box.Lines(b).IndexOf("-"c) + 1))
                teamname.Text = teamname.Text + vbCrLf + box.Lines(b).Substring(0, box.Lines(b).IndexOf("-"))
            End If
            b += 1
        End While
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(teamname.Lines)
        ' Raises ListBox1_SelectedIndexChanged to fill the kit list; an empty team list throws
        ' here.
        ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        teampath.Text = vbNullString
        Dim reader As New System.IO.StreamReader("PESIDLAUNCHER\akm\" + ComboBox2.Text + "\teamlist.txt")
        Dim box = New RichTextBox()
        box.Text = reader.ReadToEnd()
        reader.Close()
        Dim b As Integer = 0
        While b <> box.Lines.Count
            If b = 0 Then
                teampath.Text = box.Lines(b).Substring((box.Lines(b).IndexOf("-"c) + 1))
                teamname.Text = box.Lines(b).Substring(0, box.Lines(b).IndexOf("-"))
            Else
                teampath.Text = teampath.Text + vbCrLf + box.Lines(b).Substring((box.Lines(b).IndexOf("-"c) + 1))
                teamname.Text = teamname.Text + vbCrLf + box.Lines(b).Substring(0, box.Lines(b).IndexOf("-"))
            End If
            b += 1
        End While
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(teamname.Lines)
        ListBox1.SelectedIndex = 0
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' teampath and teamname are filled line for line, so the list index also picks the team's
        ' folder line.
        mainpath.Text = teampath.Lines(ListBox1.SelectedIndex)
        ComboBox1.Items.Clear()
        ' The active "pb" kit is always first and is skipped in the loop to avoid a duplicate
        ' entry. Index 0 is set after Clear, so the preview always reloads.
        ComboBox1.Items.Add("pb")
        ComboBox1.SelectedIndex = 0
        For Each file As String In Directory.GetDirectories("PES-ID\GDB\uni\" & mainpath.Text & "\kit_akm")
            Dim info As New System.IO.DirectoryInfo(file)
            If info.Name = "pb" Then
            Else
                ComboBox1.Items.Add(info.Name)

            End If
        Next
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' A missing or unreadable kit.png leaves the previous preview shown.
            PictureBox1.Image = SafeImageFromFile("PES-ID\GDB\uni\" & mainpath.Text & "\kit_akm\" & ComboBox1.Text & "\kit.png")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub windexit_MouseEnter(sender As Object, e As EventArgs) Handles windexit.MouseEnter
        windexit.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windexit_MouseLeave(sender As Object, e As EventArgs) Handles windexit.MouseLeave
        windexit.BackColor = Color.Transparent
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label5.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub mbtn_cancel_Click(sender As Object, e As EventArgs) Handles mbtn_apply.Click
        ' Overwrite is True, so same-named files in pb are replaced. Files only in pb remain.
        My.Computer.FileSystem.CopyDirectory("PES-ID\GDB\uni\" & mainpath.Text & "\kit_akm\" & ComboBox1.Text, "PES-ID\GDB\uni\" & mainpath.Text & "\pb", True)
        Label5.Text = "Kit (" + ComboBox1.Text + ") applied."
        Label5.Visible = True
        ' Hides the message after the 2000 ms interval; Timer1_Tick stops the timer so it fires
        ' once.
        Timer1.Start()
    End Sub

    Private Sub windexit_Click(sender As Object, e As EventArgs) Handles windexit.Click
        Me.Close()
    End Sub

    Private Sub mbtn_cancel_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_apply.MouseEnter
        mbtn_apply.BackColor = ui_main.mainbackcolor1
        mbtn_apply.ForeColor = ui_main.mainfontcolor2
    End Sub

    Private Sub mbtn_cancel_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_apply.MouseLeave
        mbtn_apply.BackColor = ui_main.mainbackcolor1
        mbtn_apply.ForeColor = ui_main.mainfontcolor1
    End Sub
End Class
