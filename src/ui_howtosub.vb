''' <summary>
''' The how-to-subscribe window: shows the subscription instructions picture.
''' </summary>
Public Class ui_howtosub

    Private Sub ui_howtosub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.BackColor = ui_main.mainbackcolor1
        Label1.ForeColor = ui_main.mainfontcolor1
    End Sub

    Private Sub windexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windexit.Click
        Me.Close()
    End Sub

    Private Sub windexit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles windexit.MouseEnter
        windexit.BackColor = Color.FromArgb(50, 50, 50)
    End Sub

    Private Sub windexit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles windexit.MouseLeave
        windexit.BackColor = Color.Transparent
    End Sub

End Class
