' Handles the main form's tab strip, the second-league picker and the switches panel, and carries
' out the switches apply. Clicks on tab labels and option buttons only set SelectedIndex on
' selector controls (tablist, gamever_selected, gamemode_selected, league_selected). Their
' SelectedIndexChanged handlers then show the matching panel and recolor the buttons, and the
' apply later reads those same indexes. The apply copies the chosen league's files into the img
' folders, unpacks one file with zlibtool.exe, patches it and repacks it. It then decrypts the
' save, writes league and cup names at fixed offsets, re-encrypts it and records the choices in
' config.ini. Each external tool is awaited before the next step touches its output, and every
' path except the save's is relative to the working directory.
Imports System.IO

Partial Public Class ui_main
    Inherits System.Windows.Forms.Form

#Region "MAIN TAB INTERACTOR"
    ''' <summary>
    ''' Each branch shows exactly one gamemenu panel and gives its tab the main colors, while every
    ''' other tab gets the second colors. The index numbering must match the click handlers below: 0
    ''' home, 1 leagues, 2 scores, 3 switches, 4 graphics, 5 themes and 6 updates. Any other index,
    ''' such as -1, matches no branch and leaves the panels and colors as they were. Adding a tab
    ''' means adding a line to every branch as well as a new branch.
    ''' </summary>
    Private Sub tablist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tablist.SelectedIndexChanged
        If tablist.SelectedIndex = 0 Then
            gamemenu_home.Visible = True
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = False
            tab_home.BackColor = mainbackcolor1
            tab_home.ForeColor = mainfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 1 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = True
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = False
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = mainbackcolor1
            tab_leagues.ForeColor = mainfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 2 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = True
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = False
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = mainbackcolor1
            tab_scores.ForeColor = mainfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 3 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = True
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = False
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = mainbackcolor1
            tab_switches.ForeColor = mainfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 4 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = True
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = False
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = mainbackcolor1
            tab_graphics.ForeColor = mainfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 5 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = True
            gamemenu_updates.Visible = False
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = mainbackcolor1
            tab_themes.ForeColor = mainfontcolor1
            tab_updates.BackColor = secondbackcolor1
            tab_updates.ForeColor = secondfontcolor1
        ElseIf tablist.SelectedIndex = 6 Then
            gamemenu_home.Visible = False
            gamemenu_leagues.Visible = False
            gamemenu_switches.Visible = False
            gamemenu_scores.Visible = False
            gamemenu_graphics.Visible = False
            gamemenu_themes.Visible = False
            gamemenu_updates.Visible = True
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_scores.BackColor = secondbackcolor1
            tab_scores.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_themes.BackColor = secondbackcolor1
            tab_themes.ForeColor = secondfontcolor1
            tab_updates.BackColor = mainbackcolor1
            tab_updates.ForeColor = mainfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' Each tab label only sets the index, so the repainting always goes through
    ''' tablist_SelectedIndexChanged.
    ''' </summary>
    Private Sub tab_home_Click(sender As Object, e As EventArgs) Handles tab_home.Click
        tablist.SelectedIndex = 0
    End Sub
    Private Sub tab_leagues_Click(sender As Object, e As EventArgs) Handles tab_leagues.Click
        tablist.SelectedIndex = 1
    End Sub
    Private Sub tab_scores_Click(sender As Object, e As EventArgs) Handles tab_scores.Click
        tablist.SelectedIndex = 2
    End Sub
    Private Sub tab_switches_Click(sender As Object, e As EventArgs) Handles tab_switches.Click
        tablist.SelectedIndex = 3
    End Sub
    Private Sub tab_graphics_Click(sender As Object, e As EventArgs) Handles tab_graphics.Click
        tablist.SelectedIndex = 4
    End Sub
    Private Sub tab_themes_Click(sender As Object, e As EventArgs) Handles tab_themes.Click
        tablist.SelectedIndex = 5
    End Sub
    ''' <summary>
    ''' Index 6 is not set directly. It is set only after a gate on the login controls.
    ''' </summary>
    Private Sub tab_updates_Click(sender As Object, e As EventArgs) Handles tab_updates.Click
        ' When the login textbox, Label16 and the login button are all visible, the user is
        ' treated as not subscribed. VB's And evaluates all three Visible reads, which have no
        ' side effects.
        If TextBox1.Visible = True And Label16.Visible = True And mbtn_login.Visible = True Then
            MsgBox("You are not PES-ID Plus subscriber.", MsgBoxStyle.Exclamation, "PES-ID UI")
            ' Show opens the help form without blocking, so the index reset below runs at once.
            ui_howtosub.Show()
            ' Sending the view back to the home panel keeps the updates panel closed after a
            ' refusal.
            tablist.SelectedIndex = 0
        Else
            tablist.SelectedIndex = 6
        End If
    End Sub
#End Region
#Region "LEAGUES OPTION TAB INTERACTOR"
    ''' <summary>
    ''' Picture n maps to list item n-1, so leaguelistbox_leagues must hold at least nine names in
    ''' the same order as the pictures. The chosen name is later used as the folder under
    ''' PESIDLAUNCHER\2ndleague and is written into the save.
    ''' </summary>
    Private Sub leaguediv_1_Click(sender As Object, e As EventArgs) Handles leaguediv_1.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(0)
        leaguepicture_selectedleague.Image = leaguediv_1.Image
    End Sub
    Private Sub leaguediv_2_Click(sender As Object, e As EventArgs) Handles leaguediv_2.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(1)
        leaguepicture_selectedleague.Image = leaguediv_2.Image
    End Sub
    Private Sub leaguediv_3_Click(sender As Object, e As EventArgs) Handles leaguediv_3.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(2)
        leaguepicture_selectedleague.Image = leaguediv_3.Image
    End Sub
    Private Sub leaguediv_4_Click(sender As Object, e As EventArgs) Handles leaguediv_4.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(3)
        leaguepicture_selectedleague.Image = leaguediv_4.Image
    End Sub
    Private Sub leaguediv_5_Click(sender As Object, e As EventArgs) Handles leaguediv_5.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(4)
        leaguepicture_selectedleague.Image = leaguediv_5.Image
    End Sub
    Private Sub leaguediv_6_Click(sender As Object, e As EventArgs) Handles leaguediv_6.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(5)
        leaguepicture_selectedleague.Image = leaguediv_6.Image
    End Sub
    Private Sub leaguediv_7_Click(sender As Object, e As EventArgs) Handles leaguediv_7.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(6)
        leaguepicture_selectedleague.Image = leaguediv_7.Image
    End Sub
    Private Sub leaguediv_8_Click(sender As Object, e As EventArgs) Handles leaguediv_8.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(7)
        leaguepicture_selectedleague.Image = leaguediv_8.Image
    End Sub
    Private Sub leaguediv_9_Click(sender As Object, e As EventArgs) Handles leaguediv_9.Click
        leaguelabel_selectedleague.Text = leaguelistbox_leagues.Items(8)
        leaguepicture_selectedleague.Image = leaguediv_9.Image
    End Sub
    ''' <summary>
    ''' Hover swaps the apply button to the second color pair and restores the first on leave, so
    ''' the resting look must be mainbackcolor1 on mainfontcolor1.
    ''' </summary>
    Private Sub mbtn_leagueapply_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_leagueapply.MouseEnter
        mbtn_leagueapply.BackColor = mainbackcolor2
        mbtn_leagueapply.ForeColor = mainfontcolor2
    End Sub
    Private Sub mbtn_leagueapply_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_leagueapply.MouseLeave
        mbtn_leagueapply.BackColor = mainbackcolor1
        mbtn_leagueapply.ForeColor = mainfontcolor1
    End Sub
#End Region
#Region "SWITCHES TAB INTERACTOR"
    ''' <summary>
    ''' Only indexes 0 and 1 are painted, so each selector pairs two buttons, with one holding the
    ''' main colors and the other the second colors. In this file the game version index is used
    ''' only by being saved to config.ini.
    ''' </summary>
    Private Sub gamever_selected_SelectedIndexChanged(sender As Object, e As EventArgs) Handles gamever_selected.SelectedIndexChanged
        If gamever_selected.SelectedIndex = 0 Then
            btngamever_100.BackColor = mainbackcolor1
            btngamever_100.ForeColor = mainfontcolor1
            btngamever_103.BackColor = secondbackcolor1
            btngamever_103.ForeColor = secondfontcolor1
        ElseIf gamever_selected.SelectedIndex = 1 Then
            btngamever_103.BackColor = mainbackcolor1
            btngamever_103.ForeColor = mainfontcolor1
            btngamever_100.BackColor = secondbackcolor1
            btngamever_100.ForeColor = secondfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' At apply, the mode index chooses the structures file: 0 copies structures.bin and 1 copies
    ''' structures-ml.bin.
    ''' </summary>
    Private Sub gamemode_selected_SelectedIndexChanged(sender As Object, e As EventArgs) Handles gamemode_selected.SelectedIndexChanged
        If gamemode_selected.SelectedIndex = 0 Then
            btnmode_default.BackColor = mainbackcolor1
            btnmode_default.ForeColor = mainfontcolor1
            btnmode_mlbal.BackColor = secondbackcolor1
            btnmode_mlbal.ForeColor = secondfontcolor1
        ElseIf gamemode_selected.SelectedIndex = 1 Then
            btnmode_mlbal.BackColor = mainbackcolor1
            btnmode_mlbal.ForeColor = mainfontcolor1
            btnmode_default.BackColor = secondbackcolor1
            btnmode_default.ForeColor = secondfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' At apply, the league index chooses the bytes patched at &amp;H320, whether the pesid-id logo
    ''' and flag files are copied or deleted, and the fixed names written into the Y04 fields of the
    ''' save.
    ''' </summary>
    Private Sub league_selected_SelectedIndexChanged(sender As Object, e As EventArgs) Handles league_selected.SelectedIndexChanged
        If league_selected.SelectedIndex = 0 Then
            btnleague_indonesian.BackColor = mainbackcolor1
            btnleague_indonesian.ForeColor = mainfontcolor1
            btnleague_brazilian.BackColor = secondbackcolor1
            btnleague_brazilian.ForeColor = secondfontcolor1
        ElseIf league_selected.SelectedIndex = 1 Then
            btnleague_brazilian.BackColor = mainbackcolor1
            btnleague_brazilian.ForeColor = mainfontcolor1
            btnleague_indonesian.BackColor = secondbackcolor1
            btnleague_indonesian.ForeColor = secondfontcolor1
        End If
    End Sub
    ''' <summary>
    ''' Each option button only sets its selector's index, and the matching SelectedIndexChanged
    ''' handler does the recoloring.
    ''' </summary>
    Private Sub btngamever_103_Click(sender As Object, e As EventArgs) Handles btngamever_103.Click
        gamever_selected.SelectedIndex = 1
    End Sub
    Private Sub btngamever_100_Click(sender As Object, e As EventArgs) Handles btngamever_100.Click
        gamever_selected.SelectedIndex = 0
    End Sub
    Private Sub btnmode_default_Click(sender As Object, e As EventArgs) Handles btnmode_default.Click
        gamemode_selected.SelectedIndex = 0
    End Sub
    Private Sub btnmode_mlbal_Click(sender As Object, e As EventArgs) Handles btnmode_mlbal.Click
        gamemode_selected.SelectedIndex = 1
    End Sub
    Private Sub btnleague_indonesian_Click(sender As Object, e As EventArgs) Handles btnleague_indonesian.Click
        league_selected.SelectedIndex = 0
    End Sub
    Private Sub btnleague_brazilian_Click(sender As Object, e As EventArgs) Handles btnleague_brazilian.Click
        league_selected.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' The steps run in a fixed order: copy the league files, unpack, patch, repack, then decrypt,
    ''' patch, re-encrypt, and last write config.ini. Each step reads a file the step before left on
    ''' disk. Outside the first Try nothing is caught, so an exception stops the remaining steps
    ''' wherever it happens.
    ''' </summary>
    Private Sub mbtn_switchapply_Click(sender As Object, e As EventArgs) Handles mbtn_switchapply.Click
        ' A failed copy skips the rest of this block, says why and stops the apply before
        ' anything is repacked or written into the save.
        Try
            ' If the mode index is neither 0 nor 1, no structures file is copied and the existing
            ' unnamed_1982.bin is unpacked as it is. Every copy passes True, so it overwrites the
            ' target.
            If gamemode_selected.SelectedIndex = 1 Then
                File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\structures-ml.bin", "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin", True)
            End If
            If gamemode_selected.SelectedIndex = 0 Then
                File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\structures.bin", "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin", True)
            End If
            ' The logo goes into dt04.img and the four flags into dt06.img, all read from the
            ' folder named by the selected league label.
            File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\logo.bin", "PES-ID\pesid-ml\img\dt04.img\unnamed_71.bin", True)
            File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-1.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_802.bin", True)
            File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-2.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1022.bin", True)
            File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-3.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1040.bin", True)
            File.Copy("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\flag-4.bin", "PES-ID\pesid-ml\img\dt06.img\unnamed_1359.bin", True)
        Catch ex As Exception
            MsgBox("Failed to apply: " & ex.Message, MsgBoxStyle.Exclamation, "PES-ID UI")
            Exit Sub
        End Try
        ' The writer below opens the unnamed_1982.bin.unzlib file this run is expected to leave
        ' beside its input. WaitForExit makes sure the tool has finished before that file is
        ' opened.
        Dim psi_z As New ProcessStartInfo()
        psi_z.FileName = "PESIDLAUNCHER\zlibtool.exe"
        psi_z.Arguments = "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin -d"
        psi_z.UseShellExecute = True
        psi_z.WindowStyle = ProcessWindowStyle.Minimized
        proce = Process.Start(psi_z)
        proce.WaitForExit()
        ' FileMode.Open throws if the unpacked file does not exist. Only writes are done, and they
        ' overwrite bytes in place.
        Dim writer_league As New PackageIO.Writer("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib", PackageIO.Endian.Big, 0L, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        ' &H320 is byte 800. Both hex strings below have 72 hex digits, so either branch covers
        ' the same span the other one wrote. This lets the two choices replace each other cleanly.
        writer_league.Position = &H320
        ' If the league index is neither 0 nor 1, nothing is written and the file is repacked
        ' unchanged.
        If league_selected.SelectedIndex = 0 Then
            writer_league.WriteHex("EA07E907EB07ED07D507EF07A50FF107D307F007DE07EE07EC07D907D707DA07D007D107") '_LEAGUE_1ST_IND_INSERT
            ' File.Copy throws when the destination folder is missing, so both pesid-id folders
            ' are created first.
            If Directory.Exists("PES-ID\pesid-id\img\dt04.img") Then
            Else
                My.Computer.FileSystem.CreateDirectory("PES-ID\pesid-id\img\dt04.img")
            End If
            If Directory.Exists("PES-ID\pesid-id\img\dt06.img") Then
            Else
                My.Computer.FileSystem.CreateDirectory("PES-ID\pesid-id\img\dt06.img")
            End If
            ' These six target names are the same ones the index 1 branch deletes, so switching
            ' leagues adds or removes the same set of files.
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\logo.bin", "PES-ID\pesid-id\img\dt04.img\unnamed_52.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\logo_cup.bin", "PES-ID\pesid-id\img\dt04.img\unnamed_62.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-1.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_802.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-2.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-3.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin", True)
            System.IO.File.Copy("PESIDLAUNCHER\indonesianleague\flag-4.bin", "PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin", True)
        ElseIf league_selected.SelectedIndex = 1 Then
            writer_league.WriteHex("DD04E007F20FD20FDF048B0712018C07E004E104E207E204E404F30F8900A109E604E704") '_LEAGUE_1ST_BRA_INSERT
            ' The Exists checks also keep a missing file, or a missing dt04.img or dt06.img
            ' folder, from failing the delete, because DeleteFile throws when either is absent.
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt04.img\unnamed_52.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt04.img\unnamed_52.bin")
            End If
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt04.img\unnamed_62.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt04.img\unnamed_62.bin")
            End If
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_802.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_802.bin")
            End If
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1022.bin")
            End If
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1040.bin")
            End If
            If My.Computer.FileSystem.GetFileInfo("PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin").Exists Then
                My.Computer.FileSystem.DeleteFile("PES-ID\pesid-id\img\dt06.img\unnamed_1359.bin")
            End If
        End If
        ' The writer is closed before repacking so that zlibtool reads a file with every write in
        ' it.
        writer_league.Close(True, False)
        ' Run without -d, the tool is expected to write unnamed_1982.bin.unzlib.zlib, which is the
        ' name renamed below.
        Dim psi_zz As New ProcessStartInfo()
        psi_zz.FileName = "PESIDLAUNCHER\zlibtool.exe"
        psi_zz.Arguments = "PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib"
        psi_zz.UseShellExecute = True
        psi_zz.WindowStyle = ProcessWindowStyle.Minimized
        proce = Process.Start(psi_zz)
        proce.WaitForExit()
        ' The old packed file must go first, because the rename below cannot take a name that is
        ' still in use. Any failure here is ignored.
        Try
            My.Computer.FileSystem.DeleteFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin")
        Catch ex As Exception
        End Try
        ' RenameFile takes only the new file name, so the result stays in the dt0f.img folder.
        My.Computer.FileSystem.RenameFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib.zlib", "unnamed_1982.bin")
        ' This removes the unpacked intermediate file, and a failure is ignored because the packed
        ' file is already in place.
        Try
            My.Computer.FileSystem.DeleteFile("PES-ID\pesid-ml\img\dt0f.img\unnamed_1982.bin.unzlib")
        Catch ex As Exception
        End Try
        ' The save lives under the user's Documents folder, unlike every other path here.
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\psid\EDIT.bin"
        ' ReadAllBytes throws if the save is missing, and by then the img files have already been
        ' changed.
        Dim fbuffer As Byte() = File.ReadAllBytes(path)
        ' decrypt.exe works on the save in place. The writer below opens the same path, so it must
        ' wait for the tool to exit.
        Dim psi_dec As New ProcessStartInfo()
        psi_dec.FileName = "PESIDLAUNCHER\decrypt.exe"
        psi_dec.Arguments = "/decrypt:" & ControlChars.Quote & path & ControlChars.Quote
        psi_dec.UseShellExecute = True
        psi_dec.WindowStyle = ProcessWindowStyle.Minimized
        proce2 = Process.Start(psi_dec)
        proce2.WaitForExit()
        Dim writer_saved_game As New PackageIO.Writer(path, PackageIO.Endian.Big, 0L, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        ' The Y04 league and cup names are fixed strings chosen by the league index. The Y05 names
        ' further down always come from the selected league label.
        If league_selected.SelectedIndex = 0 Then
            writer_saved_game.Position = &H51647A '_Y04_LEAGUENAME_STRING_IND_CONT_1
            ' Each name field is zeroed over 32 bytes before the name is written, so a shorter
            ' name does not keep the tail of an older one. Without this, writing "Liga 1" over
            ' "Brasileiro Serie A" would leave "Liga 1eiro Serie A". A name longer than 32
            ' characters would run past the cleared span.
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51647A '_Y04_LEAGUENAME_STRING_IND_CONT_1
            writer_saved_game.WriteASCII("Liga 1")
            ' The second copy sits &H4C (76) bytes after the first, and every name pair in this
            ' method uses that same gap.
            writer_saved_game.Position = &H5164C6 '_Y04_LEAGUENAME_STRING_IND_CONT_2
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H5164C6 '_Y04_LEAGUENAME_STRING_IND_CONT_2
            writer_saved_game.WriteASCII("Liga 1")
            writer_saved_game.Position = &H51653E '_Y04_CUPNAME_STRING_IND_CONT_1
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51653E '_Y04_CUPNAME_STRING_IND_CONT_1
            writer_saved_game.WriteASCII("Piala Presiden")
            writer_saved_game.Position = &H51658A '_Y04_CUPNAME_STRING_IND_CONT_2
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51658A '_Y04_CUPNAME_STRING_IND_CONT_2
            writer_saved_game.WriteASCII("Piala Presiden")
        ElseIf league_selected.SelectedIndex = 1 Then
            writer_saved_game.Position = &H51647A '_Y04_LEAGUENAME_STRING_BRA_CONT_1
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51647A '_Y04_LEAGUENAME_STRING_BRA_CONT_1
            writer_saved_game.WriteASCII("Brasileiro Serie A")
            writer_saved_game.Position = &H5164C6 '_Y04_LEAGUENAME_STRING_BRA_CONT_2
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H5164C6 '_Y04_LEAGUENAME_STRING_BRA_CONT_2
            writer_saved_game.WriteASCII("Brasileiro Serie A")
            writer_saved_game.Position = &H51653E '_Y04_CUPNAME_STRING_BRA_CONT_1
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51653E '_Y04_CUPNAME_STRING_BRA_CONT_1
            writer_saved_game.WriteASCII("Copa do Brasil")
            writer_saved_game.Position = &H51658A '_Y04_CUPNAME_STRING_BRA_CONT_2
            writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
            writer_saved_game.Position = &H51658A '_Y04_CUPNAME_STRING_BRA_CONT_2
            writer_saved_game.WriteASCII("Copa do Brasil")
        End If
        ' These writes run for any league index. Their order does not matter, because each one
        ' seeks to an absolute position first, even where the cup offsets (&H516602) are lower
        ' than the league offsets (&H516C22).
        writer_saved_game.Position = &H516C22 '_Y05_LEAGUENAME_STRING_CONT_1
        writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
        writer_saved_game.Position = &H516C22 '_Y05_LEAGUENAME_STRING_CONT_1
        writer_saved_game.WriteASCII(leaguelabel_selectedleague.Text)
        writer_saved_game.Position = &H516C6E '_Y05_LEAGUENAME_STRING_CONT_2
        writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
        writer_saved_game.Position = &H516C6E '_Y05_LEAGUENAME_STRING_CONT_2
        writer_saved_game.WriteASCII(leaguelabel_selectedleague.Text)
        writer_saved_game.Position = &H516602 '_Y05_CUPNAME_STRING_CONT_1
        writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
        writer_saved_game.Position = &H516602 '_Y05_CUPNAME_STRING_CONT_1
        writer_saved_game.WriteASCII(leaguelabel_selectedleague.Text)
        writer_saved_game.Position = &H51664E '_Y05_CUPNAME_STRING_CONT_2
        writer_saved_game.WriteHex("0000000000000000000000000000000000000000000000000000000000000000") '_EMPTY
        writer_saved_game.Position = &H51664E '_Y05_CUPNAME_STRING_CONT_2
        writer_saved_game.WriteASCII(leaguelabel_selectedleague.Text)
        ' The writer is closed before encryption so that decrypt.exe reads the patched bytes.
        writer_saved_game.Close(True, False)
        Dim psi_enc As New ProcessStartInfo()
        psi_enc.FileName = "PESIDLAUNCHER\decrypt.exe"
        psi_enc.Arguments = "/encrypt:" & ControlChars.Quote & path & ControlChars.Quote
        psi_enc.UseShellExecute = True
        psi_enc.WindowStyle = ProcessWindowStyle.Minimized
        ' Encryption must finish before the message is shown, so that the game or another apply
        ' never meets a save that is still decrypted.
        proce2 = Process.Start(psi_enc)
        proce2.WaitForExit()
        ' The StreamWriter replaces any existing config.ini rather than appending to it.
        Dim sw As New IO.StreamWriter("PESIDLAUNCHER\config.ini")
        ' This writes four lines, in order: the league name, the game version index, the mode
        ' index and the league index, followed by a trailing newline from WriteLine. For example,
        ' with the second league, mode 1 and version 0, the lines after the name are 0, 1 and 1.
        sw.WriteLine(leaguelabel_selectedleague.Text & ControlChars.NewLine & Me.gamever_selected.SelectedIndex & ControlChars.NewLine & Me.gamemode_selected.SelectedIndex & ControlChars.NewLine & Me.league_selected.SelectedIndex)
        sw.Close()

        ' The message appears only after every step above has finished without an exception.
        MsgBox("Applied!", MsgBoxStyle.Information, "PES-ID UI")
    End Sub
#End Region
End Class
