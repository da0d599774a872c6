Partial Public Class ui_main
    Inherits System.Windows.Forms.Form

    Private Sub mbtn_themeapply_Click(sender As Object, e As EventArgs) Handles mbtn_themeapply.Click
        If themescb_selected.Text = "Default" Then
            mainbackcolor1 = Color.FromArgb(2, 183, 213) 'Default main color
            mainbackcolor2 = Color.FromArgb(0, 145, 169) 'Default second main color
            mainfontcolor1 = Color.FromArgb(116, 236, 255) 'Default font color
            mainfontcolor2 = Color.FromArgb(116, 236, 255) 'Default second font color
            secondbackcolor1 = Color.FromArgb(50, 50, 50) 'Default second back color
            secondbackcolor2 = Color.FromArgb(30, 30, 30) 'Default second back color 2
            secondfontcolor1 = Color.FromArgb(128, 128, 128) 'Default second font color
            secondfontcolor2 = Color.FromArgb(128, 128, 128) 'Default second font color 2
            gamemenu_home.BackgroundImage = My.Resources.gmenu_home
            gamemenu_graphics.BackgroundImage = My.Resources.gmenu_graphics
            gamemenu_leagues.BackgroundImage = My.Resources.gmenu_leagues
            gamemenu_scores.BackgroundImage = My.Resources.gmenu_scores
            gamemenu_switches.BackgroundImage = My.Resources.gmenu_switches
            gamemenu_themes.BackgroundImage = My.Resources.gmenu_themes
            gamemenu_updates.BackgroundImage = My.Resources.gmenu_updates
            Dim DefaultFontColor As Color = Color.FromArgb(255, 255, 255)
            gamemenu_home.ForeColor = DefaultFontColor
            gamemenu_leagues.ForeColor = DefaultFontColor
            gamemenu_switches.ForeColor = DefaultFontColor
            gamemenu_scores.ForeColor = DefaultFontColor
            gamemenu_graphics.ForeColor = DefaultFontColor
            gamemenu_themes.ForeColor = DefaultFontColor
            gamemenu_updates.ForeColor = DefaultFontColor
            panelcolorind.BackColor = mainbackcolor1
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_themes.BackColor = mainbackcolor1
            tab_themes.ForeColor = mainfontcolor1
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
            graphicslbl_apply.BackColor = mainbackcolor1
            graphicslbl_apply.ForeColor = mainfontcolor1
            mbtn_checkforupdates.BackColor = mainbackcolor1
            mbtn_checkforupdates.ForeColor = mainfontcolor1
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
            mbtn_howtos.BackColor = mainbackcolor1
            mbtn_howtos.ForeColor = mainfontcolor1
            If autocheckselected.SelectedIndex = 0 Then
                indicatorautocheck.BackColor = secondbackcolor1
                indicatorautocheck.Image = Nothing
            ElseIf autocheckselected.SelectedIndex = 1 Then
                indicatorautocheck.BackColor = mainbackcolor1
                indicatorautocheck.Image = My.Resources.check
            End If
            sbtn_config.BackColor = secondbackcolor1
            sbtn_config.ForeColor = secondfontcolor1
            sbtn_downloadthemes.BackColor = secondbackcolor1
            sbtn_downloadthemes.ForeColor = secondfontcolor1
            sbtn_settings.BackColor = secondbackcolor1
            sbtn_settings.ForeColor = secondfontcolor1
        Else
            Dim rd As New IO.StreamReader("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\config.ini")
            Dim rtb5 As New RichTextBox
            rtb5.Text = rd.ReadToEnd
            rd.Close()
            mainbackcolor1 = Color.FromArgb(rtb5.Lines(1), rtb5.Lines(2), rtb5.Lines(3))
            mainbackcolor2 = Color.FromArgb(rtb5.Lines(5), rtb5.Lines(6), rtb5.Lines(7))
            mainfontcolor1 = Color.FromArgb(rtb5.Lines(9), rtb5.Lines(10), rtb5.Lines(11))
            mainfontcolor2 = Color.FromArgb(rtb5.Lines(13), rtb5.Lines(14), rtb5.Lines(15))
            secondbackcolor1 = Color.FromArgb(rtb5.Lines(17), rtb5.Lines(18), rtb5.Lines(19))
            secondbackcolor2 = Color.FromArgb(rtb5.Lines(21), rtb5.Lines(22), rtb5.Lines(23))
            secondfontcolor1 = Color.FromArgb(rtb5.Lines(25), rtb5.Lines(26), rtb5.Lines(27))
            secondfontcolor2 = Color.FromArgb(rtb5.Lines(29), rtb5.Lines(30), rtb5.Lines(31))
            Dim DefaultGamebarFontColor As Color = Nothing
            DefaultGamebarFontColor = Color.FromArgb(rtb5.Lines(33), rtb5.Lines(34), rtb5.Lines(35))
            gamemenu_home.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_home.png")
            gamemenu_home.ForeColor = DefaultGamebarFontColor
            gamemenu_leagues.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_leagues.png")
            gamemenu_leagues.ForeColor = DefaultGamebarFontColor
            gamemenu_switches.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_switches.png")
            gamemenu_switches.ForeColor = DefaultGamebarFontColor
            gamemenu_scores.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_scores.png")
            gamemenu_scores.ForeColor = DefaultGamebarFontColor
            gamemenu_graphics.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_graphics.png")
            gamemenu_graphics.ForeColor = DefaultGamebarFontColor
            gamemenu_themes.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_themes.png")
            gamemenu_themes.ForeColor = DefaultGamebarFontColor
            gamemenu_updates.BackgroundImage = SafeImageFromFile("PESIDLAUNCHER\themes\" & themescb_selected.Text & "\gmenu_updates.png")
            gamemenu_updates.ForeColor = DefaultGamebarFontColor
            panelcolorind.BackColor = mainbackcolor1
            tab_home.BackColor = secondbackcolor1
            tab_home.ForeColor = secondfontcolor1
            tab_graphics.BackColor = secondbackcolor1
            tab_graphics.ForeColor = secondfontcolor1
            tab_leagues.BackColor = secondbackcolor1
            tab_leagues.ForeColor = secondfontcolor1
            tab_switches.BackColor = secondbackcolor1
            tab_switches.ForeColor = secondfontcolor1
            tab_themes.BackColor = mainbackcolor1
            tab_themes.ForeColor = mainfontcolor1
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
            graphicslbl_apply.BackColor = mainbackcolor1
            graphicslbl_apply.ForeColor = mainfontcolor1
            mbtn_checkforupdates.BackColor = mainbackcolor1
            mbtn_checkforupdates.ForeColor = mainfontcolor1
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
            mbtn_howtos.BackColor = mainbackcolor1
            mbtn_howtos.ForeColor = mainfontcolor1
            If autocheckselected.SelectedIndex = 0 Then
                indicatorautocheck.BackColor = secondbackcolor1
                indicatorautocheck.Image = Nothing
            ElseIf autocheckselected.SelectedIndex = 1 Then
                indicatorautocheck.BackColor = mainbackcolor1
                indicatorautocheck.Image = My.Resources.check
            End If
            sbtn_config.BackColor = secondbackcolor1
            sbtn_config.ForeColor = secondfontcolor1
            sbtn_downloadthemes.BackColor = secondbackcolor1
            sbtn_downloadthemes.ForeColor = secondfontcolor1
            sbtn_settings.BackColor = secondbackcolor1
            sbtn_settings.ForeColor = secondfontcolor1
        End If
        If gamever_selected.SelectedIndex = 0 Then
            gamever_selected.SelectedIndex = 1
            gamever_selected.SelectedIndex = 0
        ElseIf gamever_selected.SelectedIndex = 1 Then
            gamever_selected.SelectedIndex = 0
            gamever_selected.SelectedIndex = 1
        End If
        If gamemode_selected.SelectedIndex = 0 Then
            gamemode_selected.SelectedIndex = 1
            gamemode_selected.SelectedIndex = 0
        ElseIf gamemode_selected.SelectedIndex = 1 Then
            gamemode_selected.SelectedIndex = 0
            gamemode_selected.SelectedIndex = 1
        End If
        If league_selected.SelectedIndex = 0 Then
            league_selected.SelectedIndex = 1
            league_selected.SelectedIndex = 0
        ElseIf league_selected.SelectedIndex = 1 Then
            league_selected.SelectedIndex = 0
            league_selected.SelectedIndex = 1
        End If
        If turfselected.SelectedIndex = 0 Then
            turfselected.SelectedIndex = 1
            turfselected.SelectedIndex = 0
        ElseIf turfselected.SelectedIndex = 1 Then
            turfselected.SelectedIndex = 0
            turfselected.SelectedIndex = 1
        End If
        If skiesselected.SelectedIndex = 0 Then
            skiesselected.SelectedIndex = 1
            skiesselected.SelectedIndex = 0
        ElseIf skiesselected.SelectedIndex = 1 Then
            skiesselected.SelectedIndex = 0
            skiesselected.SelectedIndex = 1
        End If
        If maingraphicsselected.SelectedIndex = 0 Then
            maingraphicsselected.SelectedIndex = 1
            maingraphicsselected.SelectedIndex = 0
        ElseIf maingraphicsselected.SelectedIndex = 1 Then
            maingraphicsselected.SelectedIndex = 0
            maingraphicsselected.SelectedIndex = 1
        End If
        Dim Writetxt As New IO.StreamWriter("PESIDLAUNCHER\theme.ini")
        Writetxt.WriteLine(themescb_selected.Text)
        Writetxt.Close()
        MsgBox("Theme applied to " & themescb_selected.Text & "!", MsgBoxStyle.Information, "PES-ID UI")
    End Sub

    Private Sub leaguelabel_selectedleague_TextChanged(sender As Object, e As EventArgs) Handles leaguelabel_selectedleague.TextChanged
        leaguepicture_selectedleague.Image = SafeImageFromFile("PESIDLAUNCHER\2ndleague\" & leaguelabel_selectedleague.Text & "\logo.png")
    End Sub

    Private Sub autocheckselected_SelectedIndexChanged(sender As Object, e As EventArgs) Handles autocheckselected.SelectedIndexChanged
        If autocheckselected.SelectedIndex = 0 Then
            indicatorautocheck.BackColor = secondbackcolor1
            indicatorautocheck.Image = Nothing
        ElseIf autocheckselected.SelectedIndex = 1 Then
            indicatorautocheck.BackColor = mainbackcolor1
            indicatorautocheck.Image = My.Resources.check
        End If
        Dim Writetxt As New IO.StreamWriter("PESIDLAUNCHER\autocheck.ini")
        Writetxt.WriteLine(autocheckselected.SelectedIndex)
        Writetxt.Close()
    End Sub

    Private Sub panelradioautocheck_Click(sender As Object, e As EventArgs) Handles panelradioautocheck.Click
        If autocheckselected.SelectedIndex = 0 Then
            autocheckselected.SelectedIndex = 1
        ElseIf autocheckselected.SelectedIndex = 1 Then
            autocheckselected.SelectedIndex = 0
        End If
    End Sub

    Private Sub labelautocheck_Click(sender As Object, e As EventArgs) Handles labelautocheck.Click
        If autocheckselected.SelectedIndex = 0 Then
            autocheckselected.SelectedIndex = 1
        ElseIf autocheckselected.SelectedIndex = 1 Then
            autocheckselected.SelectedIndex = 0
        End If
    End Sub

    Private Sub indicatorautocheck_Click(sender As Object, e As EventArgs) Handles indicatorautocheck.Click
        If autocheckselected.SelectedIndex = 0 Then
            autocheckselected.SelectedIndex = 1
        ElseIf autocheckselected.SelectedIndex = 1 Then
            autocheckselected.SelectedIndex = 0
        End If
    End Sub

    Private Sub mbtn_checkforupdates_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_checkforupdates.MouseEnter
        mbtn_checkforupdates.BackColor = mainbackcolor2
        mbtn_checkforupdates.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_checkforupdates_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_checkforupdates.MouseLeave
        mbtn_checkforupdates.BackColor = mainbackcolor1
        mbtn_checkforupdates.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_checkforupdates_Click(sender As Object, e As EventArgs) Handles mbtn_checkforupdates.Click
        Try
            Dim wc As New Net.WebClient
            Dim rd, rd2 As IO.StreamReader
            Dim ver, desc As String
            wc.DownloadFile("https://files.example/ui-version.txt", "PESIDLAUNCHER\ui-version.txt")
            wc.DownloadFile("https://files.example/ui-link.txt", "PESIDLAUNCHER\ui-link.txt")
            wc.DownloadFile("https://files.example/ui-desc.txt", "PESIDLAUNCHER\ui-desc.txt")
            wc.Dispose()
            rd2 = New IO.StreamReader("PESIDLAUNCHER\ui-version.txt")
            rd = New IO.StreamReader("PESIDLAUNCHER\ui-desc.txt")
            desc = rd.ReadToEnd
            rd.Close()
            ver = rd2.ReadToEnd
            rd2.Close()
            Updatetextinfo.Text = desc
            If ver.Contains(currentver) Then
                mbtn_updatenow.Visible = False
                Updatetextinfo.Text = "There's no update. You have the latest version of this patch."
            Else
                mbtn_updatenow.Visible = True
            End If
        Catch ex As Exception
            Updatetextinfo.Text = "Can't check for update, please check your internet connection."
        End Try
    End Sub

    Private Sub openingweb_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles openingweb.Tick
        Dim rd As New IO.StreamReader("PESIDLAUNCHER\ui-link.txt")
        Dim site As String = rd.ReadToEnd
        rd.Close()
        Diagnostics.Process.Start(site)
        openingweb.Stop()
    End Sub

    Private Sub Updatetextinfo_Click(sender As Object, e As EventArgs) Handles Updatetextinfo.Click
        If Updatetextinfo.Text = "There's a new update, opening PES-ID Website in 3 seconds. Click here to cancel." Then
            openingweb.Stop()
            Updatetextinfo.Text = "Opening website cancelled, please check PES-ID website at patchhome.example to update PES-ID"
        End If
    End Sub

    Private Sub windmin_Click(sender As Object, e As EventArgs) Handles windmin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub windexit_Click(sender As Object, e As EventArgs) Handles windexit.Click
        End
    End Sub

    Private Sub windmin_MouseEnter(sender As Object, e As EventArgs) Handles windmin.MouseEnter
        windmin.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windmin_MouseLeave(sender As Object, e As EventArgs) Handles windmin.MouseLeave
        windmin.BackColor = Color.Transparent
    End Sub

    Private Sub windexit_MouseEnter(sender As Object, e As EventArgs) Handles windexit.MouseEnter
        windexit.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windexit_MouseLeave(sender As Object, e As EventArgs) Handles windexit.MouseLeave
        windexit.BackColor = Color.Transparent
    End Sub

    Private Sub sbtn_downloadthemes_Click(sender As Object, e As EventArgs) Handles sbtn_downloadthemes.Click
        System.Diagnostics.Process.Start("https://themegallery.example/")
    End Sub

    Private Sub mbtn_updatenow_Click(sender As Object, e As EventArgs) Handles mbtn_updatenow.Click
        Dim wc As New Net.WebClient
        wc.DownloadFile("https://files.example/update.bin", "update.bin")
        wc.Dispose()
        Dim fz As New ICSharpCode.SharpZipLib.Zip.FastZip
        fz.ExtractZip("update.bin", Application.StartupPath, "")
        Process.Start("update.exe")
        End
    End Sub

    Private Sub mbtn_updatenow_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_updatenow.MouseEnter
        mbtn_updatenow.BackColor = mainbackcolor2
        mbtn_updatenow.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_updatenow_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_updatenow.MouseLeave
        mbtn_updatenow.BackColor = mainbackcolor1
        mbtn_updatenow.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_dtwa_Click(sender As Object, e As EventArgs) Handles mbtn_dtwa.Click
        ui_freetheme.Show()
    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles mbtn_login.Click
        If TextBox1.Text = Nothing Then
            Return
        End If
        Try
            IO.File.Delete("data.dat")
        Catch ex As Exception
        End Try
        Dim wc As New Net.WebClient
        wc.DownloadFile("https://files.example/ui-user.txt", "data.dat")
        wc.Dispose()
        Dim rd As New IO.StreamReader("data.dat")
        rtb.Text = rd.ReadToEnd()
        rd.Close()
        If rtb.Text.Contains(TextBox1.Text) Then
            Dim line = -1
            For index = 0 To rtb.Lines.Length - 1
                If rtb.Lines(index).Contains(TextBox1.Text & "-") Then
                    line = index
                    labeldateinfo.Text = rtb.Lines(line)
                    Dim s = labeldateinfo.Text
                    Dim sb = s.Substring(s.IndexOf("-"c) + 1)
                    sisahari.Text = sb
                    labeldateinfo.Text = sb & " day(s) left"
                    If IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI") Then

                    Else
                        Try
                            IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI")
                        Catch ex As Exception
                        End Try
                        Try
                            IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013")
                        Catch ex As Exception
                        End Try
                    End If
                    IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\plus2.dat")
                    Dim wrt As New IO.StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\plus2.dat")
                    wrt.WriteLine(TextBox1.Text)
                    wrt.Close()
                    IO.File.SetAttributes(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI\Pro Evolution Soccer 2013\plus2.dat", IO.FileAttributes.Hidden)
                    IO.File.Delete("data.dat")
                    tab_updates.Enabled = True
                    tablist.SelectedIndex = 6
                    fadingout.Start()
                    mbtn_login.Visible = False
                    TextBox1.Visible = False
                    Label16.Visible = False
                    Label17.Visible = False
                    mbtn_howtos.Visible = False
                    Exit For
                Else
                    Label17.Visible = True
                    mbtn_howtos.Visible = True
                End If
            Next
        Else
            Label17.Visible = True
            mbtn_howtos.Visible = True
        End If
    End Sub

    Private Sub rtb_TextChanged(sender As Object, e As EventArgs) Handles rtb.TextChanged

    End Sub

    Private Sub mbtn_login_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_login.MouseEnter
        mbtn_login.BackColor = mainbackcolor2
        mbtn_login.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_login_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_login.MouseLeave
        mbtn_login.BackColor = mainbackcolor1
        mbtn_login.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_chckstatus_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_requesttheme.MouseEnter
        mbtn_requesttheme.BackColor = mainbackcolor2
        mbtn_requesttheme.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_chckstatus_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_requesttheme.MouseLeave
        mbtn_requesttheme.BackColor = mainbackcolor1
        mbtn_requesttheme.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_awaykit_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_awaykit.MouseEnter
        mbtn_awaykit.BackColor = mainbackcolor2
        mbtn_awaykit.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_awaykit_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_awaykit.MouseLeave
        mbtn_awaykit.BackColor = mainbackcolor1
        mbtn_awaykit.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_dtwa_MouseEnter(sender As Object, e As EventArgs) Handles mbtn_dtwa.MouseEnter
        mbtn_dtwa.BackColor = mainbackcolor2
        mbtn_dtwa.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_dtwa_MouseLeave(sender As Object, e As EventArgs) Handles mbtn_dtwa.MouseLeave
        mbtn_dtwa.BackColor = mainbackcolor1
        mbtn_dtwa.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_chckstatus_Click(sender As Object, e As EventArgs) Handles mbtn_requesttheme.Click
        ui_requesttheme.Show()
    End Sub
End Class
