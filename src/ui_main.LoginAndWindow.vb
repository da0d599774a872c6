Imports System.IO
Imports System.Net

Partial Public Class ui_main
    Inherits System.Windows.Forms.Form


    Private Sub TextBox1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TextBox1.Text = Nothing Then
            Else
                Try
                    System.IO.File.Delete("data.dat")
                Catch ex As Exception

                End Try

                Dim webClient As New WebClient
                webClient.DownloadFile("https://downloads.example/ui-user.txt?dl=1", "data.dat")
                webClient.Dispose()

                Dim sr As StreamReader = New StreamReader("data.dat")
                rtb.Text = sr.ReadToEnd()
                sr.Close()

                If rtb.Text.Contains(TextBox1.Text) Then
                    Dim foundline As Integer = -1
                    For i = 0 To rtb.Lines.Length - 1
                        If rtb.Lines(i).StartsWith(TextBox1.Text & "-", StringComparison.Ordinal) Then
                            foundline = i
                            labeldateinfo.Text = rtb.Lines(foundline)

                            Dim varstring As String
                            Dim expireddate As String

                            varstring = labeldateinfo.Text
                            expireddate = varstring.Substring(varstring.IndexOf("-"c) + 1)

                            sisahari.Text = expireddate
                            labeldateinfo.Text = expireddate & " day(s) left"

                            If sisahari.Text = "1" Then
                                labeldateinfo.Text = "You have 1 day left, please pay the monthly subscription to continue using Kickoff Plus services."
                            End If

                            If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI" & "\Pro Evolution Soccer 2013") Then
                            Else
                                Try
                                    Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI")
                                Catch ex As Exception

                                End Try

                                Try
                                    Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI" & "\Pro Evolution Soccer 2013")
                                Catch ex As Exception

                                End Try
                            End If

                            File.Delete(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI" & "\Pro Evolution Soccer 2013" & "\plus2.dat")

                            Dim writer As New StreamWriter(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI" & "\Pro Evolution Soccer 2013" & "\plus2.dat")
                            writer.WriteLine(TextBox1.Text) 'Plus2 BARU
                            writer.Close()

                            File.SetAttributes(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\KONAMI" & "\Pro Evolution Soccer 2013" & "\plus2.dat", IO.FileAttributes.Hidden)

                            File.Delete("data.dat")


                            tab_updates.Enabled = True
                            tablist.SelectedIndex = 6

                            fadingout.Start()

                            mbtn_howtos.Visible = False
                            Label17.Visible = False

                            mbtn_login.Visible = False


                            TextBox1.Visible = False
                            Label16.Visible = False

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
            End If
        End If
    End Sub


    Private Sub fadingout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fadingout.Tick
        Me.Opacity -= 0.1
        If Me.Opacity = 0 Then
            timechange.Start()
            fadingout.Stop()
        End If
    End Sub

    Private Sub fadingin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fadingin.Tick
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then
            fadingin.Stop()
        End If
    End Sub

    Private Sub timechange_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timechange.Tick
        launcher_toplogo.Image = My.Resources.uiplus

        timechange.Stop()
        fadingin.Start()
    End Sub

    Private Sub mbtn_howtos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_howtos.Click
        ui_howtosub.Show()
    End Sub

    Private Sub mbtn_howtos_MouseEnter(sender As Object, e As System.EventArgs) Handles mbtn_howtos.MouseEnter
        mbtn_howtos.BackColor = mainbackcolor2
        mbtn_howtos.ForeColor = mainfontcolor2
    End Sub

    Private Sub mbtn_howtos_MouseLeave(sender As Object, e As System.EventArgs) Handles mbtn_howtos.MouseLeave
        mbtn_howtos.BackColor = mainbackcolor1
        mbtn_howtos.ForeColor = mainfontcolor1
    End Sub

    Private Sub mbtn_awaykit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_awaykit.Click
        ui_akm.Show()
    End Sub

    Private Sub launcher_top_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles launcher_top.Paint

    End Sub

    ''' <summary>
    ''' The borderless window is moved by dragging the top bar or its logo, as the other windows
    ''' are moved by their form and Label1.
    ''' </summary>
    Private Sub launcher_top_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles launcher_top.MouseDown, launcher_toplogo.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub launcher_top_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles launcher_top.MouseMove, launcher_toplogo.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub launcher_top_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles launcher_top.MouseUp, launcher_toplogo.MouseUp
        drag = False
    End Sub
End Class
