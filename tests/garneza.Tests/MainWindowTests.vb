Imports garneza

Public Class MainWindowTests

    <Fact>
    Public Sub Load_AppliesTheSavedSettingsAndListsLeaguesScoreboardsAndThemes()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Assert.Equal(Color.FromArgb(200, 20, 40).ToArgb(), main.tab_home.BackColor.ToArgb())
                Assert.Equal(Color.FromArgb(200, 20, 40).ToArgb(), main.mbtn_playpes.BackColor.ToArgb())
                Assert.Equal("Liga Portugal 2", main.leaguelabel_selectedleague.Text)
                Assert.Equal({1, 1, 1}, {main.gamever_selected.SelectedIndex, main.gamemode_selected.SelectedIndex, main.league_selected.SelectedIndex})
                Assert.Equal({1, 1, 0}, {main.maingraphicsselected.SelectedIndex, main.turfselected.SelectedIndex, main.skiesselected.SelectedIndex})
                Assert.Equal(1, main.autocheckselected.SelectedIndex)
                Assert.Equal("PLUS-ID-7", main.TextBox1.Text)
                Assert.Equal({"Default", "Crimson"}, main.themescb_selected.Items.Cast(Of String)())
                Assert.Equal("Crimson", main.themescb_selected.Text)
                Assert.Equal({"Broadcast", "Classic", "Retro"}, main.scoreslb_sblist.Items.Cast(Of String)().OrderBy(Function(s) s))
                Assert.Equal(0, main.scoreslb_sblist.SelectedIndex)
                Click(main.tab_leagues)
                Assert.Equal(3, main.leaguelistbox_leagues.Items.Count)
                Assert.True(main.leaguediv_3.Visible)
                Assert.False(main.leaguediv_4.Visible)
                Assert.NotNull(main.leaguediv_3.Image)
            End Sub,
            Sub(game)
                File.WriteAllText(game & "/PESIDLAUNCHER/theme.ini", "Crimson" & vbLf)
                File.WriteAllText(game & "/PESIDLAUNCHER/config.ini", "Liga Portugal 2" & vbLf & "1" & vbLf & "1" & vbLf & "1" & vbLf)
                File.WriteAllText(game & "/PESIDLAUNCHER/graphics.ini", "1" & vbLf & "1" & vbLf & "0" & vbLf)
                File.WriteAllText(game & "/PESIDLAUNCHER/autocheck.ini", "1" & vbLf)
                Dim folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/KONAMI/Pro Evolution Soccer 2013"
                Directory.CreateDirectory(folder)
                File.WriteAllText(folder & "/plus2.dat", "PLUS-ID-7" & vbLf)
            End Sub)
    End Sub

    <Fact>
    Public Sub Load_WithoutSavedSettingsKeepsTheDefaults()
        InGame(
            Sub()
                ' As in a program just started, no theme has set the shared colours yet.
                ui_main.mainbackcolor1 = Color.Empty
                ui_main.mainfontcolor1 = Color.Empty
                Dim main As ui_main = Launch()
                Assert.Equal("EFL Championship", main.leaguelabel_selectedleague.Text)
                Assert.Equal({0, 0, 0, 0}, {main.gamever_selected.SelectedIndex, main.gamemode_selected.SelectedIndex, main.league_selected.SelectedIndex, main.autocheckselected.SelectedIndex})
                Assert.Equal("", main.TextBox1.Text)
                ' Leaving a button after hovering it gives back the Default theme's colours.
                Raise(main.mbtn_playpes, "MouseEnter")
                Raise(main.mbtn_playpes, "MouseLeave")
                Assert.Equal({Color.FromArgb(2, 183, 213).ToArgb(), Color.FromArgb(116, 236, 255).ToArgb()}, {main.mbtn_playpes.BackColor.ToArgb(), main.mbtn_playpes.ForeColor.ToArgb()})
            End Sub)
    End Sub

    <Fact>
    Public Sub Tabs_ShowTheirPanelsAndHideTheOthers()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Dim tabs As Label() = {main.tab_home, main.tab_leagues, main.tab_scores, main.tab_switches, main.tab_graphics, main.tab_themes}
                Dim panels As Panel() = {main.gamemenu_home, main.gamemenu_leagues, main.gamemenu_scores, main.gamemenu_switches, main.gamemenu_graphics, main.gamemenu_themes, main.gamemenu_updates}
                For i As Integer = tabs.Length - 1 To 0 Step -1
                    Click(tabs(i))
                    Assert.Equal(i, main.tablist.SelectedIndex)
                    For j As Integer = 0 To panels.Length - 1
                        Assert.Equal(i = j, panels(j).Visible)
                    Next
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PlusTab_NotLoggedIn_SaysSoOpensHowToSubscribeAndGoesHome()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_scores)
                Dim said As List(Of String) = Messages(Sub() Click(main.tab_updates))
                Assert.Equal({"You are not PES-ID Plus subscriber."}, said)
                Assert.NotNull(OpenForm(Of ui_howtosub)())
                Assert.Equal(0, main.tablist.SelectedIndex)
                Assert.True(main.gamemenu_home.Visible)
                Assert.False(main.gamemenu_updates.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheTopBarOrItsLogoMovesTheWindow()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                For Each bar As Control In {CType(main.launcher_top, Control), main.launcher_toplogo}
                    Dim start As Point = main.Location
                    Cursor.Position = New Point(300, 200)
                    Raise(bar, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                    Cursor.Position = New Point(340, 230)
                    Raise(bar, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 45, 35, 0))
                    Assert.Equal(New Point(start.X + 40, start.Y + 30), main.Location)
                    Raise(bar, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 45, 35, 0))
                    Cursor.Position = New Point(400, 300)
                    Raise(bar, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 105, 105, 0))
                    Assert.Equal(New Point(start.X + 40, start.Y + 30), main.Location)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Minimise_MinimisesTheWindow()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.windmin)
                Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Minimized))
            End Sub)
    End Sub

End Class
