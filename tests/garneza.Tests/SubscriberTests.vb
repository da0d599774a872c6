Imports garneza

''' <summary>
''' The subscriber jobs against the stand-in web and mail server that the test command starts
''' (GARNEZA_SERVER). Its user list holds no subscriber, so the jobs behind the log-in are reached
''' by clicking their buttons directly.
''' </summary>
Public Class SubscriberTests

    Private Shared ReadOnly Property Served As String
        Get
            Return Environment.GetEnvironmentVariable("GARNEZA_SERVER") & "/served"
        End Get
    End Property

    Private Shared ReadOnly Property Mail As String
        Get
            Return Environment.GetEnvironmentVariable("GARNEZA_SERVER") & "/mail"
        End Get
    End Property

    <Fact>
    Public Sub LogIn_IsRefusedByLoginAndByEnterAndDoesNothingWithoutAnId()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.mbtn_login)
                Raise(main.TextBox1, "KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.False(main.Label17.Visible)
                Assert.False(File.Exists("data.dat"))

                main.TextBox1.Text = "PLUS-ID-7"
                Click(main.mbtn_login)
                Assert.True(main.Label17.Visible)
                Assert.Equal("This account is not a subscriber", main.Label17.Text)
                Assert.True(main.mbtn_howtos.Visible)
                Assert.True(main.mbtn_login.Visible)
                Assert.Equal(0, main.tablist.SelectedIndex)
                Click(main.mbtn_howtos)
                Assert.NotNull(OpenForm(Of ui_howtosub)())

                main.Label17.Visible = False
                Raise(main.TextBox1, "KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.True(main.Label17.Visible)
                Assert.True(main.TextBox1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckForUpdates_ShowsTheNewVersionOrNoUpdateOrCannotCheck()
        Dim version As String = Served & "/ui-version.txt"
        Dim original As String = File.ReadAllText(version)
        Try
            InGame(
                Sub()
                    Dim main As ui_main = Launch()
                    main.tablist.SelectedIndex = 6
                    Click(main.mbtn_checkforupdates)
                    Assert.Equal(File.ReadAllText(Served & "/ui-desc.txt"), main.Updatetextinfo.Text)
                    Assert.True(main.mbtn_updatenow.Visible)

                    File.WriteAllText(version, "8.1")
                    Click(main.mbtn_checkforupdates)
                    Assert.Equal("There's no update. You have the latest version of this patch.", main.Updatetextinfo.Text)
                    Assert.False(main.mbtn_updatenow.Visible)

                    File.Delete(version)
                    Click(main.mbtn_checkforupdates)
                    Assert.Equal("Can't check for update, please check your internet connection.", main.Updatetextinfo.Text)
                End Sub)
        Finally
            File.WriteAllText(version, original)
        End Try
    End Sub

    <Fact>
    Public Sub FreeThemes_ListsTheServedThemesWithTheirAddresses()
        Dim list As String = Served & "/ui-theme.txt"
        Dim original As String = File.ReadAllText(list)
        Try
            InGame(
                Sub()
                    Dim main As ui_main = Launch()
                    Click(main.mbtn_dtwa)
                    Dim free As ui_freetheme = OpenForm(Of ui_freetheme)()
                    Assert.Equal({"Ocean", "Forest"}, free.ListBox1.Items.Cast(Of String)())
                    Assert.Equal("https://downloads.example/Ocean.zip?dl=1", free.originallink.Text)
                    free.ListBox1.SelectedIndex = 1
                    Assert.Equal("https://downloads.example/Forest.zip?dl=1", free.originallink.Text)

                    ' A line without a hyphen, and the end of a list that ends with a newline, name
                    ' no theme.
                    free.Close()
                    File.WriteAllText(list, "Free themes" & vbLf & original & vbLf)
                    Click(main.mbtn_dtwa)
                    free = OpenForm(Of ui_freetheme)()
                    Assert.Equal({"Ocean", "Forest"}, free.ListBox1.Items.Cast(Of String)())
                    Assert.Equal("https://downloads.example/Ocean.zip?dl=1", free.originallink.Text)
                End Sub)
        Finally
            File.WriteAllText(list, original)
        End Try
    End Sub

    <Fact>
    Public Sub FreeThemes_DownloadAddsTheThemeThatThemesThenApplies()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                Click(main.mbtn_dtwa)
                Dim free As ui_freetheme = OpenForm(Of ui_freetheme)()
                free.ListBox1.SelectedIndex = 1
                Assert.Equal({"Forest Successfully downloaded, you can change your theme to Forest in the main launcher."}, Messages(Sub() Click(free.mbtn_download)))
                Assert.True(File.Exists("PESIDLAUNCHER/themes/Forest/config.ini"))
                Assert.False(File.Exists("PESIDLAUNCHER/themes.dat"))
                Dim themes As List(Of String) = main.themescb_selected.Items.Cast(Of String)().ToList()
                Assert.Equal({"Default", "Crimson", "Forest"}, themes.Take(1).Concat(themes.Skip(1).OrderBy(Function(t) t)))

                free.Close()
                Click(main.tab_themes)
                main.themescb_selected.Text = "Forest"
                Assert.Equal({"Theme applied to Forest!"}, Messages(Sub() Click(main.mbtn_themeapply)))
                Assert.Equal(Color.FromArgb(30, 140, 60).ToArgb(), main.tab_themes.BackColor.ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub RequestTheme_SendsTheNameAndRequestOrSaysItFailed()
        InGame(
            Sub()
                Dim main As ui_main = Launch()
                main.TextBox1.Text = "Requester"
                Click(main.mbtn_requesttheme)
                Dim request As ui_requesttheme = OpenForm(Of ui_requesttheme)()
                request.RichTextBox1.Text = "A dark blue theme, please"
                Dim before As Integer = Directory.GetFiles(Mail).Length
                Assert.Equal({"Theme Requested! If possible the theme will be added, please oftenly check available themes in [Download Themes Without Ads]"}, Messages(Sub() Click(request.mbtn_request)))
                Assert.Null(OpenForm(Of ui_requesttheme)())
                Dim sent As String = Directory.GetFiles(Mail).Select(Function(f) File.ReadAllText(f)).Last(Function(m) m.Contains("Requester"))
                Assert.Equal(before + 1, Directory.GetFiles(Mail).Length)
                Assert.Contains("Subject: Theme Request", sent)
                Assert.Contains("Name: Requester", sent)
                Assert.Contains("A dark blue theme, please", sent)

                ' A mail folder that can't be written to makes the server refuse the message.
                Directory.Move(Mail, Mail & ".kept")
                Try
                    File.WriteAllText(Mail, "")
                    Click(main.mbtn_requesttheme)
                    request = OpenForm(Of ui_requesttheme)()
                    request.RichTextBox1.Text = "Another theme"
                    Assert.Equal({"Failed to request theme, please check your internet connection."}, Messages(Sub() Click(request.mbtn_request)))
                    Assert.NotNull(OpenForm(Of ui_requesttheme)())
                    Assert.Equal("Another theme", request.RichTextBox1.Text)
                Finally
                    File.Delete(Mail)
                    Directory.Move(Mail & ".kept", Mail)
                End Try
            End Sub)
    End Sub

End Class
