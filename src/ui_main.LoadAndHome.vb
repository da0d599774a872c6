' Sets up the main form when it loads and handles the launch, settings and hover actions of a few
' buttons. Load works in stages, and most of them sit in their own Try with an empty Catch. It
' applies the theme named in theme.ini, then lists the league, scoreboard and theme folders. Next
' it sets fixed default selections, and last it restores saved selections from graphics.ini,
' config.ini and autocheck.ini. This order matters: each saved value overwrites a default set just
' before it, so a missing or bad file leaves that default in place. The MouseEnter and MouseLeave
' handlers read the shared colour fields again when they fire, so whatever Load put there decides
' the hover colours.
Imports System.IO

Partial Public Class ui_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Suffix 1 is the resting colour and suffix 2 the hover colour. Main colours serve tab_home
    ''' and the mbtn_ buttons, and second colours serve the other tabs and the sbtn_ buttons. Load
    ''' starts them at the Default theme's colours, the designer's, which stand when the theme is
    ''' Default or fails before they are set.
    ''' </summary>
    Public Shared mainbackcolor1, mainbackcolor2, mainfontcolor1, mainfontcolor2, secondbackcolor1, secondbackcolor2, secondfontcolor1, secondfontcolor2 As Color

    ''' <summary>
    ''' A failure in one stage ends only that stage, because each Try swallows its exception. The
    ''' form therefore still opens even when every ini file and folder is missing.
    ''' </summary>
    Private Sub ui_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fadingin.Start()
        ' The Default theme's colours stand until a theme's config.ini replaces them below.
        mainbackcolor1 = Color.FromArgb(2, 183, 213)
        mainbackcolor2 = Color.FromArgb(0, 145, 169)
        mainfontcolor1 = Color.FromArgb(116, 236, 255)
        mainfontcolor2 = Color.FromArgb(116, 236, 255)
        secondbackcolor1 = Color.FromArgb(50, 50, 50)
        secondbackcolor2 = Color.FromArgb(30, 30, 30)
        secondfontcolor1 = Color.FromArgb(128, 128, 128)
        secondfontcolor2 = Color.FromArgb(128, 128, 128)
        Try
            Dim themestr As New StreamReader("PESIDLAUNCHER\theme.ini")
            Dim themetxtbox As New TextBox
            themetxtbox.Text = themestr.ReadToEnd
            themestr.Close()
            themetxtbox.Text = themetxtbox.Lines(0)
            ' The name is shown before the theme folders are added to themescb_selected further
            ' down, so it can appear even if no such folder exists.
            themescb_selected.Text = themetxtbox.Text
            ' For Default, no config.ini is read and no control is recoloured, so the designer's
            ' colours stay on screen.
            If Not themetxtbox.Text = "Default" Then
                ' A theme name that points to a missing folder or file throws here, before any
                ' shared field changes.
                Dim colorstr As New StreamReader("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\config.ini")
                Dim configstr As New RichTextBox
                configstr.Text = colorstr.ReadToEnd
                colorstr.Close()
                mainbackcolor1 = Color.FromArgb(CInt(configstr.Lines(1)), CInt(configstr.Lines(2)), CInt(configstr.Lines(3)))
                mainbackcolor2 = Color.FromArgb(CInt(configstr.Lines(5)), CInt(configstr.Lines(6)), CInt(configstr.Lines(7)))
                mainfontcolor1 = Color.FromArgb(CInt(configstr.Lines(9)), CInt(configstr.Lines(10)), CInt(configstr.Lines(11)))
                mainfontcolor2 = Color.FromArgb(CInt(configstr.Lines(13)), CInt(configstr.Lines(14)), CInt(configstr.Lines(15)))
                secondbackcolor1 = Color.FromArgb(CInt(configstr.Lines(17)), CInt(configstr.Lines(18)), CInt(configstr.Lines(19)))
                secondbackcolor2 = Color.FromArgb(CInt(configstr.Lines(21)), CInt(configstr.Lines(22)), CInt(configstr.Lines(23)))
                secondfontcolor1 = Color.FromArgb(CInt(configstr.Lines(25)), CInt(configstr.Lines(26)), CInt(configstr.Lines(27)))
                secondfontcolor2 = Color.FromArgb(CInt(configstr.Lines(29)), CInt(configstr.Lines(30)), CInt(configstr.Lines(31)))
                Dim menuname As Color = Color.FromArgb(CInt(configstr.Lines(33)), CInt(configstr.Lines(34)), CInt(configstr.Lines(35)))
                ' Each game-menu panel takes its background from a png in the theme folder whose
                ' name matches the panel's suffix.
                gamemenu_home.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_home.png")
                gamemenu_home.ForeColor = menuname
                gamemenu_leagues.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_leagues.png")
                gamemenu_leagues.ForeColor = menuname
                gamemenu_switches.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_switches.png")
                gamemenu_switches.ForeColor = menuname
                gamemenu_scores.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_scores.png")
                gamemenu_scores.ForeColor = menuname
                gamemenu_graphics.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_graphics.png")
                gamemenu_graphics.ForeColor = menuname
                gamemenu_themes.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_themes.png")
                gamemenu_themes.ForeColor = menuname
                gamemenu_updates.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themetxtbox.Text & "\gmenu_updates.png")
                gamemenu_updates.ForeColor = menuname
                ' From here the controls take their resting colours. tab_home and the mbtn_
                ' buttons get the main pair, and the other tabs get the second pair.
                panelcolorind.BackColor = mainbackcolor1
                tab_home.BackColor = mainbackcolor1
                tab_home.ForeColor = mainfontcolor1
                tab_graphics.BackColor = secondbackcolor1
                tab_graphics.ForeColor = secondfontcolor1
                tab_leagues.BackColor = secondbackcolor1
                tab_leagues.ForeColor = secondfontcolor1
                tab_switches.BackColor = secondbackcolor1
                tab_switches.ForeColor = secondfontcolor1
                tab_themes.BackColor = secondbackcolor1
                tab_themes.ForeColor = secondfontcolor1
                tab_updates.BackColor = secondbackcolor1
                tab_updates.ForeColor = secondfontcolor1
                tab_scores.BackColor = secondbackcolor1
                tab_scores.ForeColor = secondfontcolor1
                mbtn_playpes.BackColor = mainbackcolor1
                mbtn_playpes.ForeColor = mainfontcolor1
                mbtn_leagueapply.BackColor = mainbackcolor1
                mbtn_leagueapply.ForeColor = mainfontcolor1
                mbtn_scorenext.BackColor = mainbackcolor1
                mbtn_scorenext.ForeColor = mainfontcolor1
                mbtn_scoreprevious.BackColor = mainbackcolor1
                mbtn_scoreprevious.ForeColor = mainfontcolor1
                mbtn_switchapply.BackColor = mainbackcolor1
                mbtn_switchapply.ForeColor = mainfontcolor1
                mbtn_themeapply.BackColor = mainbackcolor1
                mbtn_themeapply.ForeColor = mainfontcolor1
                mbtn_awaykit.BackColor = mainbackcolor1
                mbtn_awaykit.ForeColor = mainfontcolor1
                mbtn_requesttheme.BackColor = mainbackcolor1
                mbtn_requesttheme.ForeColor = mainfontcolor1
                mbtn_dtwa.BackColor = mainbackcolor1
                mbtn_dtwa.ForeColor = mainfontcolor1
                mbtn_login.BackColor = mainbackcolor1
                mbtn_login.ForeColor = mainfontcolor1
                mbtn_updatenow.BackColor = mainbackcolor1
                mbtn_updatenow.ForeColor = mainfontcolor1
                ' graphicslbl_apply is not an mbtn_ control, yet it follows the main colours like
                ' one.
                graphicslbl_apply.BackColor = mainbackcolor1
                graphicslbl_apply.ForeColor = mainfontcolor1
                mbtn_checkforupdates.BackColor = mainbackcolor1
                mbtn_checkforupdates.ForeColor = mainfontcolor1
                mbtn_howtos.BackColor = mainbackcolor1
                mbtn_howtos.ForeColor = mainfontcolor1
                ' This runs before autocheckselected is set further down, so it sees the
                ' designer's index. With any index other than 0 or 1, the indicator keeps its
                ' designer look.
                If autocheckselected.SelectedIndex = 0 Then
                    indicatorautocheck.BackColor = secondbackcolor1
                    indicatorautocheck.Image = Nothing
                ElseIf autocheckselected.SelectedIndex = 1 Then
                    indicatorautocheck.BackColor = mainbackcolor1
                    indicatorautocheck.Image = My.Resources.check
                End If
                ' The sbtn_ MouseLeave handlers restore exactly these two values, so the resting
                ' look stays the same after a hover.
                sbtn_config.BackColor = secondbackcolor1
                sbtn_config.ForeColor = secondfontcolor1
                sbtn_downloadthemes.BackColor = secondbackcolor1
                sbtn_downloadthemes.ForeColor = secondfontcolor1
                sbtn_settings.BackColor = secondbackcolor1
                sbtn_settings.ForeColor = secondfontcolor1
            End If
        Catch ex As Exception
        End Try
        Try
            ' The relative path resolves against the working directory. Each subfolder's last path
            ' segment, taken through DirectoryInfo.Name, becomes one list entry. If the folder is
            ' missing, GetDirectories throws, the list stays empty and no slot is revealed.
            Dim sub_leaguenames() As String = Directory.GetDirectories("PESIDLAUNCHER\2ndleague\")
            Dim sub_leaguenamecounter As Integer = 0
            While sub_leaguenamecounter < sub_leaguenames.Length
                Dim sub_currentdirname As String = sub_leaguenames(sub_leaguenamecounter)
                Dim sub_subdir As DirectoryInfo = New DirectoryInfo(sub_currentdirname)
                leaguelistbox_leagues.Items.Add(sub_subdir.Name)
                sub_leaguenamecounter = sub_leaguenamecounter + 1
            End While
            ' The first N slots are revealed, and all nine for nine leagues or more. With zero
            ' leagues, every slot is left as it was.
            If leaguelistbox_leagues.Items.Count = 1 Then
                leaguediv_1.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 2 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 3 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 4 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 5 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
                leaguediv_5.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 6 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
                leaguediv_5.Visible = True
                leaguediv_6.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 7 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
                leaguediv_5.Visible = True
                leaguediv_6.Visible = True
                leaguediv_7.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count = 8 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
                leaguediv_5.Visible = True
                leaguediv_6.Visible = True
                leaguediv_7.Visible = True
                leaguediv_8.Visible = True
            ElseIf leaguelistbox_leagues.Items.Count >= 9 Then
                leaguediv_1.Visible = True
                leaguediv_2.Visible = True
                leaguediv_3.Visible = True
                leaguediv_4.Visible = True
                leaguediv_5.Visible = True
                leaguediv_6.Visible = True
                leaguediv_7.Visible = True
                leaguediv_8.Visible = True
                leaguediv_9.Visible = True
            End If
        Catch ex As Exception
        End Try
        Try
            ' List index n feeds slot n+1, the same pairing as the reveal above. With fewer than
            ' nine leagues, the first missing index throws ArgumentOutOfRangeException. For
            ' example, with 4 leagues, slots 1 to 4 get logos and the throw at Items(4) leaves
            ' slots 5 to 9 unchanged.
            leaguediv_1.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(0) & "\logo.png")
            leaguediv_2.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(1) & "\logo.png")
            leaguediv_3.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(2) & "\logo.png")
            leaguediv_4.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(3) & "\logo.png")
            leaguediv_5.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(4) & "\logo.png")
            leaguediv_6.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(5) & "\logo.png")
            leaguediv_7.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(6) & "\logo.png")
            leaguediv_8.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(7) & "\logo.png")
            leaguediv_9.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelistbox_leagues.Items(8) & "\logo.png")
        Catch ex As Exception
        End Try
        Try
            ' Scoreboards come from a different root folder than the leagues. A subfolder named
            ' exactly img is left out of the list.
            Dim sub_scbnames() As String = Directory.GetDirectories("PES-ID\pesid-scoreboards\")
            Dim sub_scbnamecounter As Integer = 0
            While sub_scbnamecounter < sub_scbnames.Length
                Dim sub_currentdirname As String = sub_scbnames(sub_scbnamecounter)
                Dim sub_subdir As DirectoryInfo = New DirectoryInfo(sub_currentdirname)
                If sub_subdir.Name = "img" Then

                Else
                    scoreslb_sblist.Items.Add(sub_subdir.Name)
                End If
                sub_scbnamecounter = sub_scbnamecounter + 1
            End While
            ' Setting index 0 on an empty list would throw, so the first scoreboard is picked only
            ' when at least one exists.
            If scoreslb_sblist.Items.Count > 0 Then scoreslb_sblist.SelectedIndex = 0
        Catch ex As Exception
        End Try
        Try
            ' Default is left out here, so only folders with a config.ini of their own appear as
            ' choices.
            Dim sub_themenames() As String = Directory.GetDirectories("PESIDLAUNCHER\themes\")
            Dim sub_themenamecounter As Integer = 0
            While sub_themenamecounter < sub_themenames.Length
                Dim sub_currentdirname As String = sub_themenames(sub_themenamecounter)
                Dim sub_subdir As DirectoryInfo = New DirectoryInfo(sub_currentdirname)
                If sub_subdir.Name = "Default" Then

                Else
                    themescb_selected.Items.Add(sub_subdir.Name)
                End If
                sub_themenamecounter = sub_themenamecounter + 1
            End While
        Catch ex As Exception
        End Try
        ' These fixed settings run outside any Try. They apply even when every stage above failed.
        tablist.SelectedIndex = 0
        gamemenu_home.Dock = DockStyle.Fill
        gamemenu_leagues.Dock = DockStyle.Fill
        gamemenu_scores.Dock = DockStyle.Fill
        gamemenu_switches.Dock = DockStyle.Fill
        gamemenu_graphics.Dock = DockStyle.Fill
        gamemenu_themes.Dock = DockStyle.Fill
        gamemenu_updates.Dock = DockStyle.Fill
        ' Each selector starts at index 0 as a fallback. The saved files read below replace these
        ' values when they parse.
        league_selected.SelectedIndex = 0
        gamemode_selected.SelectedIndex = 0
        gamever_selected.SelectedIndex = 0
        maingraphicsselected.SelectedIndex = 0
        turfselected.SelectedIndex = 0
        skiesselected.SelectedIndex = 0
        ' When autocheck.ini exists, the index is left for the read further down to set. If that
        ' read then fails, the index keeps its designer value rather than 0.
        If File.Exists("PESIDLAUNCHER\autocheck.ini") Then

        Else
            autocheckselected.SelectedIndex = 0
        End If
        Try
            Dim readgraphics As New StreamReader("PESIDLAUNCHER\graphics.ini")
            Dim rtxtgraphics As New RichTextBox
            rtxtgraphics.Text = readgraphics.ReadToEnd
            readgraphics.Close()
            maingraphicsselected.SelectedIndex = CInt(rtxtgraphics.Lines(0))
            turfselected.SelectedIndex = CInt(rtxtgraphics.Lines(1))
            skiesselected.SelectedIndex = CInt(rtxtgraphics.Lines(2))
        Catch ex As Exception

        End Try
        Try
            Dim readconfig As New StreamReader("PESIDLAUNCHER\config.ini")
            Dim rtxt As New RichTextBox
            rtxt.Text = readconfig.ReadToEnd
            readconfig.Close()
            leaguelabel_selectedleague.Text = rtxt.Lines(0)
            gamever_selected.SelectedIndex = CInt(rtxt.Lines(1))
            gamemode_selected.SelectedIndex = CInt(rtxt.Lines(2))
            league_selected.SelectedIndex = CInt(rtxt.Lines(3))
        Catch ex As Exception
        End Try
        Try
            Dim readcheck As New StreamReader("PESIDLAUNCHER\autocheck.ini")
            Dim rtxtautocheck As New RichTextBox
            rtxtautocheck.Text = readcheck.ReadToEnd
            readcheck.Close()
            autocheckselected.SelectedIndex = CInt(rtxtautocheck.Lines(0))
            If autocheckselected.SelectedIndex = 1 Then
                Dim readotherconfig As New StreamReader(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\plus2.dat")
                Dim rtxtother As New RichTextBox
                rtxtother.Text = readotherconfig.ReadToEnd
                readotherconfig.Close()
                TextBox1.Text = rtxtother.Lines(0)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The program is started by a relative name. If the start fails, the exception is swallowed,
    ''' so the click does nothing visible.
    ''' </summary>
    Private Sub sbtn_settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_settings.Click
        Try
            Process.Start("settings.exe")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This follows the same pattern as sbtn_settings: a relative start whose failure is silently
    ''' ignored.
    ''' </summary>
    Private Sub sbtn_config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_config.Click
        Try
            Process.Start("ZENMEFEN\config.exe")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The chosen library is copied over pid.dll before the start, so pid.dll always matches the
    ''' build being launched. Index 0 pairs pid_100.dll with zenmefen2013_100.exe, and index 1 pairs
    ''' pid_104.dll with zenmefen2013.exe. Any other index does nothing, and if the copy or the start
    ''' throws, a message says why.
    ''' </summary>
    Private Sub mbtn_playpes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_playpes.Click
        Try
            If gamever_selected.SelectedIndex = 0 Then
                ' The third argument, True, lets the copy overwrite an existing pid.dll. Without
                ' it, every launch after the first would throw, because the file already exists.
                File.Copy("PESIDLAUNCHER\pid_100.dll", "pid.dll", True)
                Process.Start("zenmefen2013_100.exe")
            ElseIf gamever_selected.SelectedIndex = 1 Then
                File.Copy("PESIDLAUNCHER\pid_104.dll", "pid.dll", True)
                Process.Start("zenmefen2013.exe")
            End If
        Catch ex As Exception
            MsgBox("Failed to start the game: " & ex.Message, MsgBoxStyle.Exclamation, "PES-ID UI")
        End Try
    End Sub

    ''' <summary>
    ''' On enter, each hover handler swaps in the colour-2 pair, and on leave it restores the
    ''' colour-1 pair. Both read the shared fields at event time, so they follow whatever theme Load
    ''' applied.
    ''' </summary>
    Private Sub sbtn_config_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_config.MouseEnter
        sbtn_config.BackColor = secondbackcolor2
        sbtn_config.ForeColor = secondfontcolor2
    End Sub

    Private Sub sbtn_config_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_config.MouseLeave
        sbtn_config.BackColor = secondbackcolor1
        sbtn_config.ForeColor = secondfontcolor1
    End Sub

    Private Sub sbtn_settings_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_settings.MouseEnter
        sbtn_settings.BackColor = secondbackcolor2
        sbtn_settings.ForeColor = secondfontcolor2
    End Sub

    Private Sub sbtn_settings_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtn_settings.MouseLeave
        sbtn_settings.BackColor = secondbackcolor1
        sbtn_settings.ForeColor = secondfontcolor1
    End Sub

    ''' <summary>
    ''' The mbtn_ buttons swap between the main pair, while the sbtn_ buttons above use the second
    ''' pair.
    ''' </summary>
    Private Sub mbtn_playpes_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_playpes.MouseEnter
        mbtn_playpes.BackColor = mainbackcolor2
        mbtn_playpes.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_playpes_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_playpes.MouseLeave
        mbtn_playpes.BackColor = mainbackcolor1
        mbtn_playpes.ForeColor = mainfontcolor1
    End Sub


End Class
