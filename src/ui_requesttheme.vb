' Shows a dialog where the user types a theme request and sends it by email. The sender's name
' comes from the main form's text box. Pressing on the form or on Label1 starts a drag that moves
' the window with the cursor until release, using shared offset fields. The send button takes its
' idle and hover colours from the main form's shared colour values. A successful send closes the
' dialog.
Imports System.Net.Mail
Public Class ui_requesttheme

#Region "Create Window Shadow"
    Protected Overrides ReadOnly Property CreateParams() As Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the window-class style bit the region refers to, so the window gets a drop
            ' shadow; the other base parameters are kept as they are.
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Shared by the form and Label1 handlers: drag is raised by a press on either and cleared by a
    ''' release on either, and the offsets record where the cursor grabbed the window.
    ''' </summary>
    Private drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
    Private Sub ui_requesttheme_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        drag = True
        ' Stores the cursor's offset from the window's top-left corner; for example, cursor X 500
        ' with Left 300 gives mousex 200.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub ui_requesttheme_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If drag Then
            ' Subtracting the stored offset keeps the grab point under the cursor: with mousex
            ' 200, a cursor X of 550 puts Left at 350.
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        drag = False
    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        drag = True
        ' Repeats the form's logic because a press on the label raises the label's events, not the
        ' form's, so dragging also works from the label.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub ui_requesttheme_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        drag = False
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
    Private Sub tab_home_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mbtn_request.MouseEnter
        mbtn_request.BackColor = ui_main.mainbackcolor2
        mbtn_request.ForeColor = ui_main.mainfontcolor2
    End Sub

    Private Sub tab_home_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mbtn_request.MouseLeave
        mbtn_request.BackColor = ui_main.mainbackcolor1
        mbtn_request.ForeColor = ui_main.mainfontcolor1
    End Sub
    Private Sub ui_requesttheme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the idle colours on load so the button matches the main form's theme before any
        ' hover.
        mbtn_request.BackColor = ui_main.mainbackcolor1
        mbtn_request.ForeColor = ui_main.mainfontcolor1
    End Sub

    Private Sub tab_home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mbtn_request.Click
        Dim newmessage As New MailMessage
        Try
            newmessage.From = New MailAddress("themes@requests.example")
            newmessage.To.Add("requests@themes.example")
            newmessage.Subject = "Theme Request"
            ' The body is the name line, then a newline, then the request text.
            newmessage.Body = "Name: " & My.Forms.ui_main.TextBox1.Text & vbNewLine & Me.RichTextBox1.Text
            ' Uses SMTP submission on port 587 with SSL enabled before credentials are sent.
            Dim client As New SmtpClient("smtp.gmail.com")
            client.Port = 587
            client.EnableSsl = True
            ' The mail account is read from garneza.exe.config (App.config), not built into the
            ' program.
            client.Credentials = New System.Net.NetworkCredential(System.Configuration.ConfigurationManager.AppSettings("SmtpUser"), System.Configuration.ConfigurationManager.AppSettings("SmtpPassword"))
            ' Send is synchronous, so the dialog waits for the server. Any exception from building
            ' or sending the message lands in the Catch and shows the connection message, leaving
            ' the dialog open.
            client.Send(newmessage)
            MsgBox("Theme Requested! If possible the theme will be added, please oftenly check available themes in [Download Themes Without Ads]", MsgBoxStyle.Information, "ZENMEFEN UI")
            ' Reached only after a successful send.
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to request theme, please check your internet connection.", MsgBoxStyle.Exclamation, "ZENMEFEN UI")
        End Try

    End Sub
    Private Sub windexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windexit.Click
        Me.Close()
    End Sub

    Private Sub windexit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles windexit.MouseEnter
        ' Dark grey hover highlight for the close button, cleared back to transparent on leave.
        windexit.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windexit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles windexit.MouseLeave
        windexit.BackColor = Color.Transparent
    End Sub

End Class
