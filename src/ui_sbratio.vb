' A dialog that switches the scoreboard chosen in ui_main between its 4:3 and 16:9 variants. On
' load, each ratio button's Enabled state mirrors ui_main's status43 or status169 control, and the
' colour fields imported from ui_main are applied. Clicking a ratio replaces the img\dt06.img
' folder with the matching variant folder, reports the switch and closes the form. All paths are
' relative to the current working directory.
Imports garneza.ui_main

Public Class ui_sbratio

    Private Sub ratio43_MouseEnter(sender As Object, e As EventArgs) Handles ratio43.MouseEnter
        ' Hover uses colour set 2. MouseLeave restores set 1, which Load also applies, so the two
        ' handlers always swap between the same pair.
        ratio43.BackColor = secondbackcolor2
        ratio43.ForeColor = secondfontcolor2
    End Sub

    Private Sub ratio43_MouseLeave(sender As Object, e As EventArgs) Handles ratio43.MouseLeave
        ratio43.BackColor = secondbackcolor1
        ratio43.ForeColor = secondfontcolor1
    End Sub

    Private Sub ratio169_MouseEnter(sender As Object, e As EventArgs) Handles ratio169.MouseEnter
        ratio169.BackColor = secondbackcolor2
        ratio169.ForeColor = secondfontcolor2
    End Sub

    Private Sub ratio169_MouseLeave(sender As Object, e As EventArgs) Handles ratio169.MouseLeave
        ratio169.BackColor = secondbackcolor1
        ratio169.ForeColor = secondfontcolor1
    End Sub

    Private Sub ratio169_Click(sender As Object, e As EventArgs) Handles ratio169.Click
        Try
            ' Any exception from this delete is swallowed, so a target folder that does not exist
            ' yet does not stop the copy below.
            My.Computer.FileSystem.DeleteDirectory("PES-ID\pesid-scoreboards\img\dt06.img", FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        ' The source is built from the label text, so a selected scoreboard "X" copies from
        ' "PES-ID\pesid-scoreboards\X\16-9\dt06.img". Overwrite is True. Unlike the delete, this
        ' copy is unguarded, so its exceptions skip the message and Close.
        My.Computer.FileSystem.CopyDirectory("PES-ID\pesid-scoreboards\" & ui_main.scoreslbl_selectedsb.Text & "\16-9\dt06.img", "PES-ID\pesid-scoreboards\img\dt06.img", True)
        MsgBox("Scoreboard switched to " & ui_main.scoreslbl_selectedsb.Text & "!", MsgBoxStyle.Information, "PES-ID UI")
        Me.Close()
    End Sub

    Private Sub ratio43_Click(sender As Object, e As EventArgs) Handles ratio43.Click
        Try
            My.Computer.FileSystem.DeleteDirectory("PES-ID\pesid-scoreboards\img\dt06.img", FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        ' Same as the 16:9 handler, but reads from the scoreboard's 4-3 subfolder.
        My.Computer.FileSystem.CopyDirectory("PES-ID\pesid-scoreboards\" & ui_main.scoreslbl_selectedsb.Text & "\4-3\dt06.img", "PES-ID\pesid-scoreboards\img\dt06.img", True)
        MsgBox("Scoreboard switched to " & ui_main.scoreslbl_selectedsb.Text & "!", MsgBoxStyle.Information, "PES-ID UI")
        Me.Close()
    End Sub

    Private Sub ui_sbratio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The If/ElseIf pair copies ui_main's Enabled value into this button, so a ratio whose
        ' status is disabled there cannot be clicked here.
        If ui_main.status43.Enabled = True Then
            ratio43.Enabled = True
        ElseIf ui_main.status43.Enabled = False Then
            ratio43.Enabled = False
        End If

        If ui_main.status169.Enabled = True Then
            ratio169.Enabled = True
        ElseIf ui_main.status169.Enabled = False Then
            ratio169.Enabled = False
        End If

        ' Initial colours match the MouseLeave colours so hover starts from a consistent state.
        ' The cancel button uses the main palette, and the ratio buttons use the second palette.
        mbtn_cancel.BackColor = mainbackcolor1
        mbtn_cancel.ForeColor = mainfontcolor1
        ratio169.BackColor = secondbackcolor1
        ratio169.ForeColor = secondfontcolor1
        ratio43.BackColor = secondbackcolor1
        ratio43.ForeColor = secondfontcolor1
    End Sub

    Private Sub mbtn_cancel_Click(sender As Object, e As EventArgs) Handles mbtn_cancel.Click
        Me.Close()
    End Sub

    Private Sub mbtn_cancel_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_cancel.MouseEnter
        mbtn_cancel.BackColor = mainbackcolor2
        mbtn_cancel.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_cancel_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_cancel.MouseLeave
        mbtn_cancel.BackColor = mainbackcolor1
        mbtn_cancel.ForeColor = mainfontcolor1
    End Sub
End Class
