' Event handlers on the main form apply the league, scoreboard and graphics choices, and set hover
' colors on its buttons. League apply copies the chosen league's files into the data folders and
' inflates a packed structures file with zlibtool. It then patches that file at offset 800,
' repacks it, and edits name slots in a save file under Documents between decrypt and encrypt runs
' of an external tool, recording the choice in config.ini. Graphics apply turns folders on or off
' by renaming them with or without a trailing dash, then writes graphics.ini. Choices live in
' selector controls whose SelectedIndexChanged handlers repaint the matching buttons, so button
' clicks only set the index.
Imports System.IO
Imports PackageIO

Partial Public Class ui_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses the folder named by leaguelabel_selectedleague.Text under PESIDLAUNCHER\2ndleague;
    ''' gamemode_selected picks the structures file and league_selected picks the byte run and names
    ''' written. The order copy, inflate, patch, repack, swap files, then decrypt, patch, encrypt
    ''' the save must hold, because each tool reads what the step before left on disk.
    ''' </summary>
    Private Sub mbtn_leagueapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_leagueapply.Click
        ' One failed copy skips the remaining copies in this block, says why and stops the apply
        ' before anything is repacked or written into the save.
        Try
            ' Index 1 and index 0 both write to unnamed_1982.bin. Any other index copies neither,
            ' so the target keeps what an earlier apply left and still goes through the repack
            ' below.
            If gamemode_selected.SelectedIndex = 1 Then
                System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\structures-ml.bin", "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin", True)
            End If
            If gamemode_selected.SelectedIndex = 0 Then
                System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\structures.bin", "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin", True)
            End If
            ' The logo and the four flags overwrite fixed targets under dt04.img and dt06.img. A
            ' missing source file throws and is caught below.
            System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\logo.bin", "PES-ID\pesid-ml\img\dt04.img\unnamed_71.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-1.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_802.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-2.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1022.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-3.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1040.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-4.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1359.bin", True)
        Catch ex As Exception
            MsgBox("Failed to apply: " & ex.Message, vbExclamation, "PES-ID UI")
            Exit Sub
        End Try
        ' zlibtool with -d writes the inflated copy beside the input as unnamed_1982.bin.unzlib,
        ' which the Writer below opens.
        Dim unz_structures As ProcessStartInfo = New ProcessStartInfo()
        unz_structures.FileName = "PESIDLAUNCHER\zlibtool.exe"
        unz_structures.Arguments = "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin -d"
        unz_structures.UseShellExecute = True
        unz_structures.WindowStyle = ProcessWindowStyle.Minimized
        ' proce is a form-level Process reused by each launch. WaitForExit blocks until zlibtool
        ' finishes, so the .unzlib file exists before the Writer opens it.
        proce = Process.Start(unz_structures)
        proce.WaitForExit()
        ' FileMode.Open requires the inflated file to exist already; it is opened for writing
        ' only.
        Dim bin_structures As New Writer("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib", Endian.Big, 0L, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        ' Both league cases write 36 bytes (72 hex digits) from here, replacing bytes 800 through
        ' 835.
        bin_structures.Position = 800
        ' Case 0 installs six extra files into the pesid-id folders, creating the folders first
        ' because File.Copy does not create missing directories. Case 1 deletes those same six
        ' files, so switching back undoes case 0. Any other index writes nothing at offset 800 and
        ' leaves the folders alone.
        If league_selected.SelectedIndex = 0 Then
            bin_structures.WriteHex("EA07E907EB07ED07D507EF07A50FF107D307F007DE07EE07EC07D907D707DA07D007D107")
            If System.IO.Directory.Exists("PES-ID\pesid-id\img\dt04.img") Then
                'do nothing
            Else
                My.Computer.FileSystem.CreateDirectory("PES-ID\pesid-id\img\dt04.img")
            End If
            If System.IO.Directory.Exists("PES-ID\pesid-id\img\dt06.img") Then
                'do nothing
            Else
                My.Computer.FileSystem.CreateDirectory("PES-ID\pesid-id\img\dt06.img")
            End If
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\logo.bin", "PES-ID\pesid-id\img\dt04.img\unnamed_52.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\logo_cup.bin", "PES-ID\pesid-id\img\dt04.img\unnamed_62.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-1.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_802.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-2.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-3.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-4.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin", True)
        ElseIf league_selected.SelectedIndex = 1 Then
            ' This covers the same 36-byte span as case 0, so either case fully replaces the
            ' other.
            bin_structures.WriteHex("DD04E007F20FD20FDF048B0712018C07E004E104E207E204E404F30F8900A109E604E704")
            ' Each delete is guarded by an existence check, so a run where nothing was installed
            ' yet does not throw.
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt04.img\unnamed_52.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt04.img\unnamed_52.bin")
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt04.img\unnamed_62.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt04.img\unnamed_62.bin")
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_802.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_802.bin")
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin")
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin")
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin").Exists Then My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin")
        End If
        ' The Writer is closed before zlibtool runs, so the patched bytes are on disk and the file
        ' is no longer held open.
        bin_structures.Close(True, False)

        ' Without -d, zlibtool compresses and appends .zlib to the input name, giving
        ' unnamed_1982.bin.unzlib.zlib; the rename below depends on that name.
        Dim z_structures As ProcessStartInfo = New ProcessStartInfo()
        z_structures.FileName = "PESIDLAUNCHER\zlibtool.exe"
        z_structures.Arguments = "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib"
        z_structures.UseShellExecute = True
        z_structures.WindowStyle = ProcessWindowStyle.Minimized
        proce = Process.Start(z_structures)
        proce.WaitForExit()
        ' RenameFile does not overwrite, so the old packed file has to be removed first; errors
        ' here are ignored.
        Try
            My.Computer.FileSystem.DeleteFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin")
        Catch ex As Exception
        End Try
        ' RenameFile takes only the new name, not a path, so the result stays in dt0f.img.
        My.Computer.FileSystem.RenameFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib.zlib", "unnamed_1982.bin")
        ' The inflated working copy is no longer needed once the repacked file is in place, so a
        ' failed delete is ignored.
        Try
            My.Computer.FileSystem.DeleteFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib")
        Catch ex As Exception
        End Try

        ' The save sits at a fixed path under the user's Documents; ReadAllBytes throws if it is
        ' missing, before any tool touches it.
        Dim edit As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\psid\EDIT.bin"

        Dim edit_OLD() As Byte = File.ReadAllBytes(edit)
        Dim decrypt As ProcessStartInfo = New ProcessStartInfo()
        decrypt.FileName = "PESIDLAUNCHER\decrypt.exe"
        ' Chr(34) quotes the path because the Documents path can contain spaces. The tool works on
        ' the file in place, and the Writer below edits the result.
        decrypt.Arguments = "/decrypt:" & Chr(34) & edit & Chr(34)
        decrypt.UseShellExecute = True
        decrypt.WindowStyle = ProcessWindowStyle.Minimized
        proce2 = Process.Start(decrypt)
        proce2.WaitForExit()

        ' Each name slot is handled the same way: seek, write 32 zero bytes, seek back, write the
        ' ASCII text. Clearing first means a shorter name leaves zeros after it rather than the
        ' tail of the old name; "Liga 1" fills 6 bytes and the other 26 stay zero.
        Dim editbin As New Writer(edit, Endian.Big, 0L, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        ' Slots come in pairs 76 bytes apart: 5334138 and 5334214 take the league name, 5334334
        ' and 5334410 the cup name, so both slots in a pair get the same text. Any other index
        ' leaves these four slots untouched.
        If league_selected.SelectedIndex = 0 Then
            editbin.Position = 5334138
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334138
            editbin.WriteASCII("Liga 1")
            editbin.Position = 5334214
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334214
            editbin.WriteASCII("Liga 1")
            editbin.Position = 5334334
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334334
            editbin.WriteASCII("Piala Presiden")
            editbin.Position = 5334410
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334410
            editbin.WriteASCII("Piala Presiden")
        ElseIf league_selected.SelectedIndex = 1 Then
            editbin.Position = 5334138
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334138
            editbin.WriteASCII("Brasileiro Serie A")
            editbin.Position = 5334214
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334214
            editbin.WriteASCII("Brasileiro Serie A")
            editbin.Position = 5334334
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334334
            editbin.WriteASCII("Copa do Brasil")
            editbin.Position = 5334410
            editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
            editbin.Position = 5334410
            editbin.WriteASCII("Copa do Brasil")
        End If
        ' These pairs, 5336098/5336174 and 5334530/5334606, also 76 bytes apart, get the selected
        ' league label whatever league_selected holds. Nothing here limits the label to the 32
        ' cleared bytes.
        editbin.Position = 5336098
        editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
        editbin.Position = 5336098
        editbin.WriteASCII(leaguelabel_selectedleague.Text)
        editbin.Position = 5336174
        editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
        editbin.Position = 5336174
        editbin.WriteASCII(leaguelabel_selectedleague.Text)
        editbin.Position = 5334530
        editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
        editbin.Position = 5334530
        editbin.WriteASCII(leaguelabel_selectedleague.Text)
        editbin.Position = 5334606
        editbin.WriteHex("0000000000000000000000000000000000000000000000000000000000000000")
        editbin.Position = 5334606
        editbin.WriteASCII(leaguelabel_selectedleague.Text)
        ' The save is closed before encryption so the tool reads the finished bytes.
        editbin.Close(True, False)

        Dim encrypt As ProcessStartInfo = New ProcessStartInfo()
        encrypt.FileName = "PESIDLAUNCHER\decrypt.exe"
        encrypt.Arguments = "/encrypt:" & Chr(34) & edit & Chr(34)
        encrypt.UseShellExecute = True
        encrypt.WindowStyle = ProcessWindowStyle.Minimized
        proce2 = Process.Start(encrypt)
        proce2.WaitForExit()

        ' config.ini is overwritten with four lines: the league label, then the gamever_selected,
        ' gamemode_selected and league_selected indexes, in that order.
        Dim oWrite As New StreamWriter("PESIDLAUNCHER\config.ini")
        oWrite.WriteLine(leaguelabel_selectedleague.Text & vbNewLine & gamever_selected.SelectedIndex & vbNewLine & gamemode_selected.SelectedIndex & vbNewLine & league_selected.SelectedIndex)
        oWrite.Close()
        MsgBox("Applied!", vbInformation, "PES-ID UI")
    End Sub
    ''' <summary>
    ''' On enter a button takes the second main palette, and on leave it goes back to the first; the
    ''' hover pairs below follow the same pattern.
    ''' </summary>
    Private Sub mbtn_scorenext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scorenext.MouseEnter
        mbtn_scorenext.BackColor = mainbackcolor2
        mbtn_scorenext.ForeColor = mainfontcolor2
    End Sub
    Private Sub mbtn_scorenext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scorenext.MouseLeave
        mbtn_scorenext.BackColor = mainbackcolor1
        mbtn_scorenext.ForeColor = mainfontcolor1
    End Sub
    Private Sub mbtn_scoreprevious_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scoreprevious.MouseEnter
        mbtn_scoreprevious.BackColor = mainbackcolor2
        mbtn_scoreprevious.ForeColor = mainfontcolor2
    End Sub
    Private Sub mbtn_scoreprevious_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scoreprevious.MouseLeave
        mbtn_scoreprevious.BackColor = mainbackcolor1
        mbtn_scoreprevious.ForeColor = mainfontcolor1
    End Sub
    Private Sub mbtn_switchapply_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_switchapply.MouseEnter
        mbtn_switchapply.BackColor = mainbackcolor2
        mbtn_switchapply.ForeColor = mainfontcolor2
    End Sub
    Private Sub mbtn_switchapply_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_switchapply.MouseLeave
        mbtn_switchapply.BackColor = mainbackcolor1
        mbtn_switchapply.ForeColor = mainfontcolor1
    End Sub
    ''' <summary>
    ''' Shows the chosen scoreboard's name and preview.jpg from its folder under
    ''' PES-ID\pesid-scoreboards. The 4:3 and 16:9 indicators are enabled only when the matching 4-3
    ''' or 16-9 subfolder exists.
    ''' </summary>
    Private Sub scoreslb_sblist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scoreslb_sblist.SelectedIndexChanged
        scoreslbl_selectedsb.Text = CStr(scoreslb_sblist.SelectedItem)
        scorespb_selectedsb.Image = SafeImageFromFile("PES-ID\pesid-scoreboards\" & scoreslb_sblist.SelectedItem & "\preview.jpg")
        If System.IO.Directory.Exists("PES-ID\pesid-scoreboards\" & scoreslb_sblist.Text & "\4-3") Then
            status43.Enabled = True
        Else
            status43.Enabled = False
        End If
        If System.IO.Directory.Exists("PES-ID\pesid-scoreboards\" & scoreslb_sblist.Text & "\16-9") Then
            status169.Enabled = True
        Else
            status169.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Opens ui_sbratio without blocking; Show returns at once.
    ''' </summary>
    Private Sub scorespb_selectedsb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scorespb_selectedsb.Click
        ui_sbratio.Show()
    End Sub
    ''' <summary>
    ''' Changing the index fires SelectedIndexChanged, which refreshes the preview. An exception
    ''' from an index out of range, such as stepping past the last item, is caught and ignored, so
    ''' nothing changes.
    ''' </summary>
    Private Sub mbtn_scorenext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scorenext.Click
        Try
            scoreslb_sblist.SelectedIndex = scoreslb_sblist.SelectedIndex + 1
        Catch ex As Exception
            'do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same as the next button, one step back.
    ''' </summary>
    Private Sub mbtn_scoreprevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_scoreprevious.Click
        Try
            scoreslb_sblist.SelectedIndex = scoreslb_sblist.SelectedIndex - 1
        Catch ex As Exception
            'do nothing
        End Try
    End Sub
    Private Sub graphicslbl_apply_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicslbl_apply.MouseEnter
        graphicslbl_apply.BackColor = mainbackcolor2
        graphicslbl_apply.ForeColor = mainfontcolor2
    End Sub
    Private Sub graphicslbl_apply_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicslbl_apply.MouseLeave
        graphicslbl_apply.BackColor = mainbackcolor1
        graphicslbl_apply.ForeColor = mainfontcolor1
    End Sub
    ''' <summary>
    ''' Option buttons only set the selector index. The selector's SelectedIndexChanged handler
    ''' repaints both buttons, so the colors stay in step however the index changes.
    ''' </summary>
    Private Sub graphicsmain_pesid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsmain_pesid.Click
        maingraphicsselected.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' The chosen option gets the main palette and the other the second palette. Any index other
    ''' than 0 or 1 leaves the colors unchanged.
    ''' </summary>
    Private Sub maingraphicsselected_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maingraphicsselected.SelectedIndexChanged
        If maingraphicsselected.SelectedIndex = 1 Then
            graphicsmain_pesid.BackColor = mainbackcolor1
            graphicsmain_pesid.ForeColor = mainfontcolor1
            graphicsmain_default.BackColor = secondbackcolor1
            graphicsmain_default.ForeColor = secondfontcolor1
        ElseIf maingraphicsselected.SelectedIndex = 0 Then
            graphicsmain_default.BackColor = mainbackcolor1
            graphicsmain_default.ForeColor = mainfontcolor1
            graphicsmain_pesid.BackColor = secondbackcolor1
            graphicsmain_pesid.ForeColor = secondfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' Same highlight scheme for turf: index 0 is default, index 1 is hd.
    ''' </summary>
    Private Sub turfselected_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles turfselected.SelectedIndexChanged
        If turfselected.SelectedIndex = 0 Then
            graphicsturf_default.BackColor = mainbackcolor1
            graphicsturf_default.ForeColor = mainfontcolor1
            graphicsturf_hd.BackColor = secondbackcolor1
            graphicsturf_hd.ForeColor = secondfontcolor1
        ElseIf turfselected.SelectedIndex = 1 Then
            graphicsturf_hd.BackColor = mainbackcolor1
            graphicsturf_hd.ForeColor = mainfontcolor1
            graphicsturf_default.BackColor = secondbackcolor1
            graphicsturf_default.ForeColor = secondfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' Same highlight scheme for skies.
    ''' </summary>
    Private Sub skiesselected_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skiesselected.SelectedIndexChanged
        If skiesselected.SelectedIndex = 0 Then
            graphicsskies_default.BackColor = mainbackcolor1
            graphicsskies_default.ForeColor = mainfontcolor1
            graphicsskies_hd.BackColor = secondbackcolor1
            graphicsskies_hd.ForeColor = secondfontcolor1
        ElseIf skiesselected.SelectedIndex = 1 Then
            graphicsskies_hd.BackColor = mainbackcolor1
            graphicsskies_hd.ForeColor = mainfontcolor1
            graphicsskies_default.BackColor = secondbackcolor1
            graphicsskies_default.ForeColor = secondfontcolor1
        End If
    End Sub
    Private Sub graphicsmain_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsmain_default.Click
        maingraphicsselected.SelectedIndex = 0
    End Sub
    Private Sub graphicsturf_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsturf_hd.Click
        turfselected.SelectedIndex = 1
    End Sub
    Private Sub graphicsturf_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsturf_default.Click
        turfselected.SelectedIndex = 0
    End Sub
    Private Sub graphicsskies_hd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsskies_hd.Click
        skiesselected.SelectedIndex = 1
    End Sub
    Private Sub graphicsskies_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicsskies_default.Click
        skiesselected.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' A folder without the trailing dash is on and one with it is off. Enabling renames pesid-x-
    ''' to pesid-x and disabling does the reverse, skipped when the source folder is absent, so
    ''' applying the same choice twice does nothing. The three Try blocks are independent, so one
    ''' failed rename does not stop the others, and failures are not reported.
    ''' </summary>
    Private Sub graphicslbl_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles graphicslbl_apply.Click
        Try
            If turfselected.SelectedIndex = 1 Then
                If System.IO.Directory.Exists("PES-ID\pesid-turfs-") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-turfs-", "pesid-turfs")
                End If
            ElseIf turfselected.SelectedIndex = 0 Then
                If System.IO.Directory.Exists("PES-ID\pesid-turfs") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-turfs", "pesid-turfs-")
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If skiesselected.SelectedIndex = 1 Then
                If System.IO.Directory.Exists("PES-ID\pesid-skies-") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-skies-", "pesid-skies")
                End If
            ElseIf skiesselected.SelectedIndex = 0 Then
                If System.IO.Directory.Exists("PES-ID\pesid-skies") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-skies", "pesid-skies-")
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If maingraphicsselected.SelectedIndex = 1 Then
                If System.IO.Directory.Exists("PES-ID\pesid-graphics-") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-graphics-", "pesid-graphics")
                End If
                ' Main graphics also decides which .sfd file is copied over both pid_topBG_E
                ' files, using paths relative to the working directory.
                System.IO.File.Copy("PESIDLAUNCHER\pidtopbg.sfd", "img\pid_topBG_E_1.sfd", True)
                System.IO.File.Copy("PESIDLAUNCHER\pidtopbg.sfd", "img\pid_topBG_E_2.sfd", True)
            ElseIf maingraphicsselected.SelectedIndex = 0 Then
                If System.IO.Directory.Exists("PES-ID\pesid-graphics") Then
                    My.Computer.FileSystem.RenameDirectory("PES-ID\pesid-graphics", "pesid-graphics-")
                End If
                System.IO.File.Copy("PESIDLAUNCHER\defaulttopbg.sfd", "img\pid_topBG_E_1.sfd", True)
                System.IO.File.Copy("PESIDLAUNCHER\defaulttopbg.sfd", "img\pid_topBG_E_2.sfd", True)
            End If
        Catch ex As Exception
        End Try
        ' graphics.ini gets three lines: the main, turf and skies indexes. It is written even when
        ' a rename failed, so it records the choice rather than the folder state.
        Dim oWrite As New StreamWriter("PESIDLAUNCHER\graphics.ini")
        oWrite.WriteLine(maingraphicsselected.SelectedIndex & vbNewLine & turfselected.SelectedIndex & vbNewLine & skiesselected.SelectedIndex)
        oWrite.Close()
        MsgBox("Applied!", vbInformation, "PES-ID UI")
    End Sub
    Private Sub mbtn_themeapply_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_themeapply.MouseEnter
        mbtn_themeapply.BackColor = mainbackcolor2
        mbtn_themeapply.ForeColor = mainfontcolor2
    End Sub
    Private Sub mbtn_themeapply_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_themeapply.MouseLeave
        mbtn_themeapply.BackColor = mainbackcolor1
        mbtn_themeapply.ForeColor = mainfontcolor1
    End Sub
    ''' <summary>
    ''' The download button uses the second palette pair: secondbackcolor2 on hover and
    ''' secondbackcolor1 otherwise.
    ''' </summary>
    Private Sub sbtn_downloadthemes_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_downloadthemes.MouseEnter
        sbtn_downloadthemes.BackColor = secondbackcolor2
        sbtn_downloadthemes.ForeColor = secondfontcolor2
    End Sub
    Private Sub sbtn_downloadthemes_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_downloadthemes.MouseLeave
        sbtn_downloadthemes.BackColor = secondbackcolor1
        sbtn_downloadthemes.ForeColor = secondfontcolor1
    End Sub
End Class
