Imports garneza

Public Class GameFolderTests

    Private Shared Function StartedLog() As String
        Return If(File.Exists("started.log"), File.ReadAllText("started.log"), "")
    End Function

    ''' <summary>
    ''' Selections take the theme's colours, which stay unset until a theme is applied.
    ''' </summary>
    Private Shared Sub UseCrimson(game As String)
        File.WriteAllText(game & "/PESIDLAUNCHER/theme.ini", "Crimson")
    End Sub

    ''' <summary>
    ''' A blank game save, so the names an apply writes into it are its own.
    ''' </summary>
    Private Shared Sub BlankSave(game As String)
        File.WriteAllBytes(Save, New Byte(5399999) {})
    End Sub

    Private Shared ReadOnly Property Save As String
        Get
            Return My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/KONAMI/Pro Evolution Soccer 2013/psid/EDIT.bin"
        End Get
    End Property

    ''' <summary>
    ''' The 32-byte name slots of the save at offsets, without their trailing zeros.
    ''' </summary>
    Private Shared Function SavedNames(ParamArray offsets As Integer()) As String()
        Dim data As Byte() = File.ReadAllBytes(Save)
        Return offsets.Select(Function(at) Text.Encoding.ASCII.GetString(data, at, 32).TrimEnd(Chr(0))).ToArray()
    End Function

    ''' <summary>
    ''' zlib data inflated, and with block written over it at 0x320 when one is given.
    ''' </summary>
    Private Shared Function Inflated(file As String, Optional block As String = Nothing) As Byte()
        Using input As New ICSharpCode.SharpZipLib.Zip.Compression.Streams.InflaterInputStream(IO.File.OpenRead(file)), output As New MemoryStream()
            input.CopyTo(output)
            Dim data As Byte() = output.ToArray()
            For i As Integer = 0 To If(block, "").Length \ 2 - 1
                data(&H320 + i) = Convert.ToByte(block.Substring(i * 2, 2), 16)
            Next
            Return data
        End Using
    End Function

    Private Const IndonesianBlock As String = "EA07E907EB07ED07D507EF07A50FF107D307F007DE07EE07EC07D907D707DA07D007D107"
    Private Const BrazilianBlock As String = "DD04E007F20FD20FDF048B0712018C07E004E104E207E204E404F30F8900A109E604E704"

    <Fact>
    Public Sub Play_CopiesTheVersionsPidAndStartsItsGame()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.mbtn_playpes)
                Assert.Equal(File.ReadAllText("PESIDLAUNCHER/pid_100.dll"), File.ReadAllText("pid.dll"))
                Assert.True(WaitFor(Function() StartedLog().Contains("zenmefen2013_100.exe")))
                Click(main.btngamever_103)
                Click(main.mbtn_playpes)
                Assert.Equal(File.ReadAllText("PESIDLAUNCHER/pid_104.dll"), File.ReadAllText("pid.dll"))
                Assert.True(WaitFor(Function() StartedLog().Contains("zenmefen2013.exe")))
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsAndConfig_StartTheirPrograms()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.sbtn_settings)
                Assert.True(WaitFor(Function() StartedLog().Contains("settings.exe")))
                Click(main.sbtn_config)
                Assert.True(WaitFor(Function() StartedLog().Contains("config.exe")))
            End Sub)
    End Sub

    <Fact>
    Public Sub Leagues_PickingALogoShowsThatLeague()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_leagues)
                Click(main.leaguediv_2)
                Assert.Equal(CStr(main.leaguelistbox_leagues.Items(1)), main.leaguelabel_selectedleague.Text)
                Assert.Same(main.leaguediv_2.Image, main.leaguepicture_selectedleague.Image)
                Click(main.leaguediv_3)
                Assert.Equal(CStr(main.leaguelistbox_leagues.Items(2)), main.leaguelabel_selectedleague.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Switches_TheChosenButtonTakesTheMainColours()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_switches)
                Dim chosen As Color = main.mbtn_switchapply.BackColor
                Click(main.btngamever_103)
                Click(main.btnmode_mlbal)
                Click(main.btnleague_brazilian)
                Assert.Equal({1, 1, 1}, {main.gamever_selected.SelectedIndex, main.gamemode_selected.SelectedIndex, main.league_selected.SelectedIndex})
                Assert.Equal({chosen, chosen, chosen}, {main.btngamever_103.BackColor, main.btnmode_mlbal.BackColor, main.btnleague_brazilian.BackColor})
                Assert.DoesNotContain(chosen, {main.btngamever_100.BackColor, main.btnmode_default.BackColor, main.btnleague_indonesian.BackColor})
                Click(main.btnleague_indonesian)
                Assert.Equal(0, main.league_selected.SelectedIndex)
                Assert.Equal({chosen, main.btnmode_default.BackColor}, {main.btnleague_indonesian.BackColor, main.btnleague_brazilian.BackColor})
            End Sub, AddressOf UseCrimson)
    End Sub

    <Fact>
    Public Sub Leagues_ApplyCopiesTheLeaguePatchesItsStructuresAndNamesTheSave()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_switches)
                Click(main.btngamever_100)
                Click(main.btnmode_default)
                Click(main.btnleague_indonesian)
                Click(main.tab_leagues)
                Click(main.leaguediv_3)
                Dim league As String = main.leaguelabel_selectedleague.Text
                Dim source As String = "PESIDLAUNCHER/2ndleague/" & league & "/"
                Assert.Equal({"Applied!"}, Messages(Sub() Click(main.mbtn_leagueapply)))
                Assert.Equal(File.ReadAllBytes(source & "logo.bin"), File.ReadAllBytes("PES-ID/pesid-ml/img/dt04.img/unnamed_71.bin"))
                Assert.Equal(File.ReadAllBytes(source & "flag-4.bin"), File.ReadAllBytes("PES-ID/pesid-ml/img/dt06.img/unnamed_1359.bin"))
                Assert.Equal(Inflated(source & "structures.bin", IndonesianBlock), Inflated("PES-ID/pesid-ml/img/dt0f.img/unnamed_1982.bin"))
                Assert.Equal({"unnamed_1982.bin"}, Directory.GetFiles("PES-ID/pesid-ml/img/dt0f.img").Select(Function(f) Path.GetFileName(f)))
                Assert.Equal({"Liga 1", "Liga 1", "Piala Presiden", "Piala Presiden", league, league, league, league},
                             SavedNames(&H51647A, &H5164C6, &H51653E, &H51658A, &H516C22, &H516C6E, &H516602, &H51664E))
                Assert.Equal({league, "0", "0", "0"}, File.ReadAllLines("PESIDLAUNCHER/config.ini"))

                ' A league that lacks one of its files says so and leaves the save and config.ini.
                Click(main.leaguediv_2)
                File.Delete("PESIDLAUNCHER/2ndleague/" & main.leaguelabel_selectedleague.Text & "/flag-4.bin")
                Assert.StartsWith("Failed to apply: ", Assert.Single(Messages(Sub() Click(main.mbtn_leagueapply))))
                Assert.Equal({league, league}, SavedNames(&H516C22, &H516602))
                Assert.Equal({league, "0", "0", "0"}, File.ReadAllLines("PESIDLAUNCHER/config.ini"))
            End Sub, AddressOf BlankSave)
    End Sub

    <Fact>
    Public Sub Switches_ApplyCopiesTheIndonesianLeagueAndTheBrazilianOneRemovesIt()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_switches)
                Click(main.btngamever_103)
                Click(main.btnmode_mlbal)
                Click(main.btnleague_indonesian)
                Assert.Equal({"Applied!"}, Messages(Sub() Click(main.mbtn_switchapply)))
                Dim sources As String() = {"logo.bin", "logo_cup.bin", "flag-1.bin", "flag-2.bin", "flag-3.bin", "flag-4.bin"}
                Dim copies As String() = {"dt04.img/unnamed_52.bin", "dt04.img/unnamed_62.bin", "dt06.img/unnamed_802.bin", "dt06.img/unnamed_1022.bin", "dt06.img/unnamed_1040.bin", "dt06.img/unnamed_1359.bin"}
                For i As Integer = 0 To 5
                    Assert.Equal(File.ReadAllBytes("PESIDLAUNCHER/indonesianleague/" & sources(i)), File.ReadAllBytes("PES-ID/pesid-id/img/" & copies(i)))
                Next

                Click(main.btnleague_brazilian)
                Assert.Equal({"Applied!"}, Messages(Sub() Click(main.mbtn_switchapply)))
                Assert.DoesNotContain(copies, Function(f) File.Exists("PES-ID/pesid-id/img/" & f))
                Dim league As String = main.leaguelabel_selectedleague.Text
                Assert.Equal(Inflated("PESIDLAUNCHER/2ndleague/" & league & "/structures-ml.bin", BrazilianBlock), Inflated("PES-ID/pesid-ml/img/dt0f.img/unnamed_1982.bin"))
                Assert.Equal({"Brasileiro Serie A", "Brasileiro Serie A", "Copa do Brasil", "Copa do Brasil", league},
                             SavedNames(&H51647A, &H5164C6, &H51653E, &H51658A, &H516C22))
                Assert.Equal({league, "1", "1", "1"}, File.ReadAllLines("PESIDLAUNCHER/config.ini"))

                ' Without the league's files nothing is applied, and the message says why.
                File.Delete("PESIDLAUNCHER/2ndleague/" & league & "/flag-4.bin")
                Click(main.btnleague_indonesian)
                Assert.StartsWith("Failed to apply: ", Assert.Single(Messages(Sub() Click(main.mbtn_switchapply))))
                Assert.DoesNotContain(copies, Function(f) File.Exists("PES-ID/pesid-id/img/" & f))
                Assert.Equal({"Brasileiro Serie A", league}, SavedNames(&H51647A, &H516C22))
                Assert.Equal({league, "1", "1", "1"}, File.ReadAllLines("PESIDLAUNCHER/config.ini"))
            End Sub, AddressOf BlankSave)
    End Sub

    <Fact>
    Public Sub Scores_BrowseScoreboardsAndSwitchTheRatio()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_scores)
                Dim names As List(Of String) = main.scoreslb_sblist.Items.Cast(Of String)().ToList()
                Dim classic As Integer = names.IndexOf("Classic")
                main.scoreslb_sblist.SelectedIndex = 0
                For i As Integer = 1 To names.Count - 1
                    Click(main.mbtn_scorenext)
                    Assert.Equal(names(i), main.scoreslbl_selectedsb.Text)
                Next
                Click(main.mbtn_scorenext)
                Assert.Equal(names.Count - 1, main.scoreslb_sblist.SelectedIndex)
                While main.scoreslb_sblist.SelectedIndex > names.IndexOf("Broadcast")
                    Click(main.mbtn_scoreprevious)
                End While
                Assert.Equal("Broadcast", main.scoreslbl_selectedsb.Text)
                Assert.NotNull(main.scorespb_selectedsb.Image)
                Assert.False(main.status43.Enabled)
                Assert.True(main.status169.Enabled)

                Click(main.scorespb_selectedsb)
                Dim ratio As ui_sbratio = OpenForm(Of ui_sbratio)()
                Assert.False(ratio.ratio43.Enabled)
                Assert.True(ratio.ratio169.Enabled)
                Click(ratio.mbtn_cancel)
                Assert.Null(OpenForm(Of ui_sbratio)())

                main.scoreslb_sblist.SelectedIndex = names.IndexOf("Retro")
                Assert.True(main.status43.Enabled)
                Assert.False(main.status169.Enabled)
                Click(main.scorespb_selectedsb)
                ratio = OpenForm(Of ui_sbratio)()
                Assert.Equal({"Scoreboard switched to Retro!"}, Messages(Sub() Click(ratio.ratio43)))
                Assert.Null(OpenForm(Of ui_sbratio)())
                Assert.Equal({"unnamed_1.bin"}, Directory.GetFiles("PES-ID/pesid-scoreboards/img/dt06.img").Select(Function(f) Path.GetFileName(f)))
                Assert.Equal("Retro 4-3", File.ReadAllText("PES-ID/pesid-scoreboards/img/dt06.img/unnamed_1.bin").Trim())
            End Sub)
    End Sub

    <Fact>
    Public Sub Graphics_ApplyRenamesTheFoldersCopiesTheBackgroundAndIsIdempotent()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_graphics)
                Click(main.graphicsmain_pesid)
                Click(main.graphicsturf_hd)
                Assert.Equal(main.graphicsmain_pesid.BackColor, main.graphicsturf_hd.BackColor)
                Assert.NotEqual(main.graphicsmain_pesid.BackColor, main.graphicsskies_hd.BackColor)
                For Each round As Integer In {1, 2}
                    Assert.Equal({"Applied!"}, Messages(Sub() Click(main.graphicslbl_apply)))
                    Assert.True(Directory.Exists("PES-ID/pesid-graphics"))
                    Assert.True(Directory.Exists("PES-ID/pesid-turfs"))
                    Assert.True(Directory.Exists("PES-ID/pesid-skies-"))
                    Assert.False(Directory.Exists("PES-ID/pesid-graphics-") OrElse Directory.Exists("PES-ID/pesid-turfs-") OrElse Directory.Exists("PES-ID/pesid-skies"))
                    Assert.Equal(File.ReadAllText("PESIDLAUNCHER/pidtopbg.sfd"), File.ReadAllText("img/pid_topBG_E_1.sfd"))
                    Assert.Equal(File.ReadAllText("PESIDLAUNCHER/pidtopbg.sfd"), File.ReadAllText("img/pid_topBG_E_2.sfd"))
                    Assert.Equal({"1", "1", "0"}, File.ReadAllLines("PESIDLAUNCHER/graphics.ini"))
                Next
                Click(main.graphicsmain_default)
                Messages(Sub() Click(main.graphicslbl_apply))
                Assert.True(Directory.Exists("PES-ID/pesid-graphics-"))
                Assert.Equal(File.ReadAllText("PESIDLAUNCHER/defaulttopbg.sfd"), File.ReadAllText("img/pid_topBG_E_1.sfd"))
            End Sub, AddressOf UseCrimson)
    End Sub

    <Fact>
    Public Sub Themes_ApplyAThemeOrDefaultAndTheChoiceIsLoadedAtTheNextStart()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.tab_themes)
                main.themescb_selected.Text = "Crimson"
                Assert.Equal({"Theme applied to Crimson!"}, Messages(Sub() Click(main.mbtn_themeapply)))
                Assert.Equal(Color.FromArgb(200, 20, 40).ToArgb(), main.tab_themes.BackColor.ToArgb())
                Assert.Equal(Color.FromArgb(200, 20, 40).ToArgb(), main.mbtn_leagueapply.BackColor.ToArgb())
                Assert.Equal(Color.FromArgb(24, 100, 120).ToArgb(), main.tab_home.BackColor.ToArgb())
                Assert.Equal(Color.FromArgb(104, 180, 200).ToArgb(), main.gamemenu_home.ForeColor.ToArgb())
                Assert.Equal({"Crimson"}, File.ReadAllLines("PESIDLAUNCHER/theme.ini"))

                main.Dispose()
                Forms.ui_main = Nothing
                main = Launch()
                Assert.Equal("Crimson", main.themescb_selected.Text)
                Assert.Equal(Color.FromArgb(200, 20, 40).ToArgb(), main.tab_home.BackColor.ToArgb())

                main.themescb_selected.Text = "Default"
                Assert.Equal("Default", main.themescb_selected.Text)
                Assert.Equal({"Theme applied to Default!"}, Messages(Sub() Click(main.mbtn_themeapply)))
                Assert.Equal(Color.FromArgb(2, 183, 213).ToArgb(), main.tab_themes.BackColor.ToArgb())
                Assert.Equal(Color.FromArgb(50, 50, 50).ToArgb(), main.tab_home.BackColor.ToArgb())
                ' The built-in menu pictures (16 by 16 placeholders) replace the theme's (32 by 32).
                Assert.Equal(New Size(16, 16), main.gamemenu_home.BackgroundImage.Size)
                Assert.Equal(New Size(16, 16), main.gamemenu_updates.BackgroundImage.Size)
                Assert.Equal({"Default"}, File.ReadAllLines("PESIDLAUNCHER/theme.ini"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AwayKitManager_ListsKitsAndAppliesTheChosenOne()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.mbtn_awaykit)
                Dim akm As ui_akm = OpenForm(Of ui_akm)()
                akm.ComboBox2.SelectedItem = "Premier League"
                Assert.Equal({"Arsenal", "Chelsea"}, akm.ListBox1.Items.Cast(Of String)())
                akm.ListBox1.SelectedIndex = 1
                Assert.Equal("102", akm.mainpath.Text)
                Assert.Equal({"pb", "away", "retro"}, akm.ComboBox1.Items.Cast(Of String)().Take(1).Concat(akm.ComboBox1.Items.Cast(Of String)().Skip(1).OrderBy(Function(k) k)))
                akm.ComboBox1.SelectedItem = "retro"
                Dim preview As Bitmap = CType(akm.PictureBox1.Image, Bitmap)
                Assert.Equal(Color.Yellow.ToArgb(), preview.GetPixel(0, 0).ToArgb())
                Click(akm.mbtn_apply)
                Assert.Equal("Kit (retro) applied.", akm.Label5.Text)
                Assert.Equal(File.ReadAllBytes("PES-ID/GDB/uni/102/kit_akm/retro/kit.png"), File.ReadAllBytes("PES-ID/GDB/uni/102/pb/kit.png"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RememberId_TogglingWritesTheChoiceAndTheNextStartFillsTheId()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.panelradioautocheck)
                Assert.Equal({"1"}, File.ReadAllLines("PESIDLAUNCHER/autocheck.ini"))
                Click(main.labelautocheck)
                Assert.Equal({"0"}, File.ReadAllLines("PESIDLAUNCHER/autocheck.ini"))
                Click(main.indicatorautocheck)
                Assert.Equal({"1"}, File.ReadAllLines("PESIDLAUNCHER/autocheck.ini"))

                Dim folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/KONAMI/Pro Evolution Soccer 2013"
                Directory.CreateDirectory(folder)
                File.WriteAllText(folder & "/plus2.dat", "REMEMBERED-ID" & vbLf)
                main.Dispose()
                Forms.ui_main = Nothing
                main = Launch()
                Assert.Equal("REMEMBERED-ID", main.TextBox1.Text)
            End Sub)
    End Sub

End Class
